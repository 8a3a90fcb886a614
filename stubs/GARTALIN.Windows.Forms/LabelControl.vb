' Stand-in for GARTALIN.Windows.Forms.Controls.LabelControl (the maker's control library cannot be
' had): a label that draws the borders it is given.
Namespace GARTALIN.Windows.Forms.Controls

    Public Class LabelControl
        Inherits Label

        Public Enum Direction
            Normal
        End Enum

        Public Property AutoSized As Boolean
        Public Property BorderColor As Color = Color.Black
        Public Property BorderThickness As Single = 1
        Public Property BottomBorder As Boolean
        Public Property LeftBorder As Boolean
        Public Property RightBorder As Boolean
        Public Property TopBorder As Boolean
        Public Property DrawMode As Text.TextRenderingHint
        Public Property LabelBorderStyle As Drawing2D.DashStyle
        Public Property TextDirection As Direction

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.TextRenderingHint = DrawMode
            MyBase.OnPaint(e)
            Using border As New Pen(BorderColor, BorderThickness) With {.DashStyle = LabelBorderStyle}
                If TopBorder Then e.Graphics.DrawLine(border, 0, 0, Width - 1, 0)
                If BottomBorder Then e.Graphics.DrawLine(border, 0, Height - 1, Width - 1, Height - 1)
                If LeftBorder Then e.Graphics.DrawLine(border, 0, 0, 0, Height - 1)
                If RightBorder Then e.Graphics.DrawLine(border, Width - 1, 0, Width - 1, Height - 1)
            End Using
        End Sub

    End Class

End Namespace
