' Stand-in for GARTALIN.Windows.Forms.TableLayoutControl (the maker's control library cannot be
' had): a table layout panel that draws a border in the given colour and dash style.
Namespace GARTALIN.Windows.Forms

    Public Class TableLayoutControl
        Inherits TableLayoutPanel

        Public Property BorderColor As Color = Color.Black
        Public Property BorderType As Drawing2D.DashStyle
        Public Property ShowBorder As Boolean

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ShowBorder Then
                Using border As New Pen(BorderColor) With {.DashStyle = BorderType}
                    e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

    End Class

End Namespace
