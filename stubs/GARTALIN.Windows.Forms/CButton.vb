' Stand-in for GARTALIN.Windows.Forms.CButton (the maker's control library cannot be had): a button
' that draws its fill colour, border, its image centred behind the text, and the text, and raises
' ClickButtonArea on each click.
Namespace GARTALIN.Windows.Forms

    Public Class CButton
        Inherits Button

        Public Enum eFillType
            Solid
            ColorFillSolid
        End Enum

        Public Enum eShape
            Rectangle
        End Enum

        Public Class CornersProperty
            Public Property All As Short
            Public Property LowerLeft As Short
            Public Property LowerRight As Short
            Public Property UpperLeft As Short
            Public Property UpperRight As Short
        End Class

        Public Class FocalPointsProperty
            Public Property CenterPtX As Single
            Public Property CenterPtY As Single
            Public Property FocusPtX As Single
            Public Property FocusPtY As Single
        End Class

        Public Event ClickButtonArea(ByVal Sender As Object, ByVal e As MouseEventArgs)

        Public ReadOnly Property Corners As New CornersProperty
        Public ReadOnly Property FocalPoints As New FocalPointsProperty
        Public Property BorderColor As Color = Color.Black
        Public Property ColorFillSolid As Color = SystemColors.Control
        Public Property ColorFillBlend As cBlendItems
        Public Property FillType As eFillType
        Public Property FillTypeLinear As Drawing2D.LinearGradientMode
        Public Property CenterPtTracker As DesignerRectTracker
        Public Property FocusPtTracker As DesignerRectTracker
        Public Property ImageSize As New Size(16, 16)
        Public Property Shape As eShape
        Public Property ShortcutKey As Keys
        Public Property SideImage As Image
        Public Property SideImageSize As New Size(48, 48)
        Public Property TextMargin As New Padding(2)
        Public Property TextShadowShow As Boolean

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim mouse As MouseEventArgs = TryCast(e, MouseEventArgs)
            If mouse Is Nothing Then mouse = New MouseEventArgs(MouseButtons.Left, 1, Width \ 2, Height \ 2, 0)
            RaiseEvent ClickButtonArea(Me, mouse)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim area As New Rectangle(0, 0, Width - 1, Height - 1)
            Using fill As New SolidBrush(ColorFillSolid), border As New Pen(BorderColor)
                e.Graphics.FillRectangle(fill, area)
                e.Graphics.DrawRectangle(border, area)
            End Using
            If Image IsNot Nothing Then
                e.Graphics.DrawImage(Image, New Rectangle((Width - ImageSize.Width) \ 2, (Height - ImageSize.Height) \ 2, ImageSize.Width, ImageSize.Height))
            End If
            Dim textArea As New Rectangle(TextMargin.Left, TextMargin.Top, Width - TextMargin.Horizontal, Height - TextMargin.Vertical)
            Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            If Not UseMnemonic Then flags = flags Or TextFormatFlags.NoPrefix
            TextRenderer.DrawText(e.Graphics, Text, Font, textArea, If(Enabled, ForeColor, SystemColors.GrayText), flags)
        End Sub

    End Class

    Public Class DesignerRectTracker
        Public Property IsActive As Boolean
        Public Property TrackerRectangle As RectangleF
    End Class

    Public Class cBlendItems
        Public Property iColor As Color()
        Public Property iPoint As Single()
    End Class

End Namespace
