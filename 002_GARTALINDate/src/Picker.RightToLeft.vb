' When the control's right-to-left setting changes at run time, this swaps the arrow images on the
' four navigation buttons and redraws the month. If a date is selected, it takes the year and
' month from SelectedDate for the active calendar style, rebuilds the month view, and marks the
' selected and today cells. Otherwise it defers to RefreshDates.
Imports GARTALIN.Windows.Forms

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    Private Sub Picker_RightToLeftChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.RightToLeftChanged

        If DesignMode Then Exit Sub

        ' Under RightToLeft.Yes, buttons 1 and 4 get GoNIcon24 and buttons 2 and 3 get GoIcon24;
        ' the Else branch reverses this pairing.
        If Me.RightToLeft = RightToLeft.Yes Then
            GlassButton1.Image = My.Resources.AppResources.GoNIcon24
            GlassButton2.Image = My.Resources.AppResources.GoIcon24
            GlassButton4.Image = My.Resources.AppResources.GoNIcon24
            GlassButton3.Image = My.Resources.AppResources.GoIcon24
        Else
            GlassButton2.Image = My.Resources.AppResources.GoNIcon24
            GlassButton1.Image = My.Resources.AppResources.GoIcon24
            GlassButton3.Image = My.Resources.AppResources.GoNIcon24
            GlassButton4.Image = My.Resources.AppResources.GoIcon24
        End If
        If SelectedDate <> "" Then
            If CalenderType = CalendarStyle.Gregorian Then
                ' Mid is 1-based, so "2023-07-15" gives year "2023" and month "07", skipping the
                ' separator at position 5.
                _gregorianYear = Mid(SelectedDate, 1, 4)
                _gregorianMonth = Mid(SelectedDate, 6, 2)
                UpdateMonthView(_gregorianYear, _gregorianMonth)
            ElseIf CalenderType = CalendarStyle.Hijri Then
                _hijriYear = Mid(SelectedDate, 1, 4)
                _hijriMonth = Mid(SelectedDate, 6, 2)
                UpdateMonthView(_hijriYear, _hijriMonth)
            ElseIf CalenderType = CalendarStyle.Jalali Then
                _jalaliYear = Mid(SelectedDate, 1, 4)
                _jalaliMonth = Mid(SelectedDate, 6, 2)
                UpdateMonthView(_jalaliYear, _jalaliMonth)
            End If

            ' The day grid is 6 rows × 7 columns, so cells Day1 to Day42 must all exist in tblDays.
            For i = 1 To 42
                With CType(tblDays.Controls.Item("Day" & i), CButton)

                    ' The image is inset 2 pixels per side, so a 30×30 cell gets a 26×26 image.
                    .ImageSize = New Size(.Width - 4, .Height - 4)

                    ' The selected-date check comes first, so when today is also selected, the
                    ' cell shows TodaysR.
                    If tblDays.Controls.Item("Day" & i).Tag = SelectedDate Then
                        .Image = My.Resources.AppResources.TodaysR
                    ElseIf tblDays.Controls.Item("Day" & i).Tag = DToday.Tag Then
                        .Image = My.Resources.AppResources.TodaysS
                    Else
                        .Image = Nothing
                    End If
                End With
            Next
        Else
            RefreshDates()
        End If

    End Sub

End Class
