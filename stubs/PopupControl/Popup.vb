' Stand-in for PopupControl.Popup (a library that cannot be had): a borderless window that hosts one
' control as its only child, drops down below the control it is shown for, and closes when it loses
' the focus or its content calls Close.
Namespace PopupControl

    Public Class Popup
        Inherits Form

        Public Sub New(ByVal content As Control)
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            ClientSize = content.Size
            content.Dock = DockStyle.Fill
            Controls.Add(content)
        End Sub

        Public Overloads Sub Show(ByVal owner As Control)
            Location = owner.PointToScreen(New Point(0, owner.Height))
            MyBase.Show(owner.FindForm())
        End Sub

        Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
            MyBase.OnDeactivate(e)
            Close()
        End Sub

    End Class

End Namespace
