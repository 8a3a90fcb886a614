' Stand-in for GARTALIN.Windows.Forms.Controls.TextBoxControl (the maker's control library cannot be
' had): a text box with a button on its right, whose click raises btn2Click, and a hidden extra
' button on its left.
Namespace GARTALIN.Windows.Forms.Controls

    Public Class TextBoxControl
        Inherits UserControl

        Private ReadOnly box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = System.Windows.Forms.BorderStyle.None}

        Public Event btn2Click(ByVal sender As Object, ByVal e As EventArgs)

        Public ReadOnly Property EventButton As New CButton With {.Dock = DockStyle.Right, .Width = 20, .Text = "..."}
        Public ReadOnly Property ExtraButtons As New CButton With {.Dock = DockStyle.Left, .Width = 20, .Visible = False}
        Public Property CheckLengthLimit As Integer
        Public Property ErrorText As String
        Public Property Hint As String
        Public Property HintColor As Color = Color.Gray
        Public Property HintFont As Font
        Public Property HintLocation As ContentAlignment

        Public Sub New()
            Controls.Add(box)
            Controls.Add(EventButton)
            Controls.Add(ExtraButtons)
            AddHandler EventButton.Click, Sub(sender, e) RaiseEvent btn2Click(Me, e)
        End Sub

        Public Overrides Property Text As String
            Get
                Return box.Text
            End Get
            Set(ByVal value As String)
                box.Text = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return box.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                box.ReadOnly = value
            End Set
        End Property

        Public Property ShowButton As Boolean
            Get
                Return EventButton.Visible
            End Get
            Set(ByVal value As Boolean)
                EventButton.Visible = value
            End Set
        End Property

    End Class

End Namespace
