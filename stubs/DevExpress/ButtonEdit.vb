' Stand-in for DevExpress.XtraEditors.ButtonEdit (a commercial library that cannot be had): a text
' box with one button per EditorButton in Properties.Buttons, each raising ButtonClick.
Namespace DevExpress.XtraEditors

    Public Class ButtonEdit
        Inherits TextBox

        Public Event ButtonClick(ByVal sender As Object, ByVal e As Controls.ButtonPressedEventArgs)

        Public ReadOnly Property Properties As New Repository.RepositoryItemButtonEdit

        Public Sub New()
            AddHandler Properties.Buttons.Added, AddressOf AddButton
            AddHandler Properties.Appearance.Changed, Sub() If Properties.Appearance.Options.UseFont Then Font = Properties.Appearance.Font
        End Sub

        Private Sub AddButton(ByVal button As Controls.EditorButton)
            Dim shown As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "...", .Cursor = Cursors.Default}
            ' In this stub ButtonClick always carries empty ButtonPressedEventArgs, unlike
            ' DevExpress, whose arguments give the pressed EditorButton in their Button property.
            AddHandler shown.Click, Sub() RaiseEvent ButtonClick(Me, New Controls.ButtonPressedEventArgs())
            Me.Controls.Add(shown)
        End Sub

    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Class EditorButton
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
    End Class

    Public Class EditorButtonCollection
        Inherits Collections.ObjectModel.Collection(Of EditorButton)

        Public Event Added(ByVal button As EditorButton)

        Public Sub AddRange(ByVal buttons As EditorButton())
            For Each button As EditorButton In buttons
                Add(button)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.InsertItem(index, item)
            RaiseEvent Added(item)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemButtonEdit
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Appearance.OnChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils

    Public Class AppearanceObject
        Public Event Changed()

        Public ReadOnly Property Options As New AppearanceOptions
        Public Property Font As Font

        Friend Sub OnChanged()
            RaiseEvent Changed()
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

End Namespace
