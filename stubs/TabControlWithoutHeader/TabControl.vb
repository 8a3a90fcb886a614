' Stand-in for TabControlWithoutHeader.Dotnetrix.Samples.VB.TabControl (a sample library that cannot
' be had): a TabControl whose HideTabs lets the selected page fill the whole control, headers hidden.
Namespace TabControlWithoutHeader.Dotnetrix.Samples.VB

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl

        Private tabsHidden As Boolean

        Public Property HideTabs As Boolean
            Get
                Return tabsHidden
            End Get
            Set(ByVal value As Boolean)
                tabsHidden = value
                PerformLayout()
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If tabsHidden Then Return ClientRectangle
                Return MyBase.DisplayRectangle
            End Get
        End Property

    End Class

End Namespace
