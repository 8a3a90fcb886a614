' Stand-in for GARTALIN.Windows.Forms.GroupBoxControl (the maker's control library cannot be had): a
' panel with a coloured title bar holding its text, and an optional border.
Namespace GARTALIN.Windows.Forms

    Public Class GroupBoxControl
        Inherits Panel

        Public Enum CheckMode
            None
        End Enum

        Public Property BorderColor As Color = Color.Black
        Public Property CheckStyle As CheckMode
        Public Property HeaderAlignment As HorizontalAlignment
        Public Property HeaderFont As Font = SystemFonts.DefaultFont
        Public Property HeaderSpliterColor As Color = Color.Black
        Public Property ShowBorder As Boolean = True
        Public Property ShowCollapseButton As Boolean
        Public Property TextRenderMode As Text.TextRenderingHint
        Public Property TitleBackColor As Color = Color.LightSteelBlue

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim header As New Rectangle(0, 0, Width - 1, Math.Max(Padding.Top - 2, 0))
            e.Graphics.TextRenderingHint = TextRenderMode
            Using fill As New SolidBrush(TitleBackColor), spliter As New Pen(HeaderSpliterColor)
                e.Graphics.FillRectangle(fill, header)
                e.Graphics.DrawLine(spliter, 0, header.Bottom, Width, header.Bottom)
            End Using
            Dim align As TextFormatFlags = If(HeaderAlignment = HorizontalAlignment.Center, TextFormatFlags.HorizontalCenter,
                If(HeaderAlignment = HorizontalAlignment.Right, TextFormatFlags.Right, TextFormatFlags.Left))
            TextRenderer.DrawText(e.Graphics, Text, HeaderFont, header, ForeColor, align Or TextFormatFlags.VerticalCenter)
            If ShowBorder Then
                Using border As New Pen(BorderColor)
                    e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

    End Class

End Namespace
