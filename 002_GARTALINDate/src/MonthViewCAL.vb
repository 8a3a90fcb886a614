Partial Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Header and day grid are refreshed only after InitializeCalendar has run.
    ''' </summary>
    Private Sub OnCalendarLoad(sender As Object, e As EventArgs)
        InitializeCalendar()
        UpdateHeader()
        UpdateDays()
    End Sub

    ''' <summary>
    ''' Gives each back and forward button the opposite image when RightToLeft is Yes. In that case
    ''' DNext shows GoNIcon24 and DPrev shows GoIcon24; in all other cases the two are swapped.
    ''' </summary>
    Private Sub ApplyNavigationIcons(sender As Object, e As EventArgs)
        ' GlassButton4 always takes DNext's image and GlassButton3 always takes DPrev's. A new
        ' arrow button must be set in both branches, or it keeps a stale image after the layout
        ' direction changes.
        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            DNext.Image = My.Resources.AppResources.GoNIcon24
            DPrev.Image = My.Resources.AppResources.GoIcon24
            GlassButton4.Image = My.Resources.AppResources.GoNIcon24
            GlassButton3.Image = My.Resources.AppResources.GoIcon24
        Else
            DPrev.Image = My.Resources.AppResources.GoNIcon24
            DNext.Image = My.Resources.AppResources.GoIcon24
            GlassButton3.Image = My.Resources.AppResources.GoNIcon24
            GlassButton4.Image = My.Resources.AppResources.GoIcon24
        End If
    End Sub
End Class
