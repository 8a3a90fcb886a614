' Part of the month-view control that marks today's cell, loads the current month in the active
' calendar, fills the conversion bar, resizes its optional rows, assigns fonts and shifts year and
' month values. GetToday reads the present year and month in the Gregorian, Hijri and Persian
' calendars into shared fields and passes the active pair to RefreshCalendar.
' FillConversionButtons writes the picked day into qDate and fills the two visible conversion
' buttons. UpdateToday runs on every resize of tblDays and compares each day button's Tag with
' DToday.Tag to style today's cell. NextMonth and PrevMonth shift a year and month by a signed
' count and return the result as "year/month" text.
Imports GARTALIN.Windows.Forms
Imports System.Globalization
Imports System.Environment
Imports GARTALIN.Date.SunCalendar.SunCalendar
Partial Public Class MonthViewCAL
    Inherits UserControl

#Region " Private Methods "

    ''' <summary>
    ''' Runs whenever tblDays changes size, so cell images are rescaled and today's marking is
    ''' applied again after each layout pass. A cell is today's when its Tag equals DToday.Tag. That
    ''' cell gets TodayBackColor and the mark chosen by TodayMark. Every other cell has its image
    ''' cleared and gets DaysBackColor. Font styles are set only on today's cell, and other cells'
    ''' fonts are not touched here.
    ''' </summary>
    Private Sub UpdateToday() Handles tblDays.SizeChanged
        Dim J As Integer
        ' 42 cells are six rows of seven days. The loop stops at the first missing "DN" button,
        ' so no later cells are updated.
        For J = 1 To 42
            Dim Cmd As Windows.Forms.CButton = tblDays.Controls("D" & J)
            If Cmd Is Nothing Then Exit Sub
            ' The image is kept 20 pixels narrower and 6 pixels shorter than its button, so a 60
            ' by 40 cell gets a 40 by 34 image.
            Cmd.ImageSize = New Size(Cmd.Width - 20, Cmd.Height - 6)
            ' Only TodaySign.Image marks today with a picture, and the font-style branches clear
            ' the image. Any TodayMark value not listed falls to the last branch, which marks
            ' today by back color alone.
            If TodayMark = TodaySign.Image Then
                ' Tag and DToday.Tag are Objects, so this = comparison is resolved at run time on
                ' their values.
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = My.Resources.AppResources.TodaySe
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Italic Then
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = Nothing
                    ' The marked font takes its name and size from _daysFont, so _daysFont must be
                    ' set before tblDays first resizes.
                    Cmd.Font = New Font(_daysFont.Name, _daysFont.Size, FontStyle.Italic)
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Bold Then
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = Nothing
                    Cmd.Font = New Font(_daysFont.Name, _daysFont.Size, FontStyle.Bold)
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Bold_Italic Then
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = Nothing
                    Cmd.Font = New Font(_daysFont.Name, _daysFont.Size, FontStyle.Bold Or FontStyle.Italic)
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Underline Then
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = Nothing
                    Cmd.Font = New Font(_daysFont.Name, _daysFont.Size, FontStyle.Underline)
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            Else
                If tblDays.Controls("D" & J).Tag = DToday.Tag Then
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = TodayBackColor
                Else
                    Cmd.Image = Nothing
                    Cmd.ColorFillSolid = DaysBackColor
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets _monthStep back to zero before reloading the month that contains the current moment.
    ''' </summary>
    Private Sub GetToday()
        _monthStep = 0
        ' Each calendar keeps its shown year and month: the formatted strings convert implicitly
        ' to Integer.
        _gregorianMonth = Now.ToString("MM", _gregorianCulture.DateTimeFormat)
        ' _hijriCorrection shifts only the Hijri values. The Gregorian and Persian values always use
        ' the unshifted Now.
        _hijriMonth = Now.AddDays(_hijriCorrection).ToString("MM", _hijriCulture.DateTimeFormat)
        _jalaliMonth = _persianCalendar.GetMonth(Now)
        _gregorianYear = Now.ToString("yyyy", _gregorianCulture.DateTimeFormat)
        _hijriYear = Now.AddDays(_hijriCorrection).ToString("yyyy", _hijriCulture.DateTimeFormat)
        _jalaliYear = _persianCalendar.GetYear(Now)
        ' Each style passes its own year and then month. Any other CalenderType leaves the view as
        ' it was.
        Select Case CalenderType
            Case CalendarStyle.Gregorian
                RefreshCalendar(_gregorianYear, _gregorianMonth)
            Case CalendarStyle.Hijri
                RefreshCalendar(_hijriYear, _hijriMonth)
            Case CalendarStyle.Jalali
                RefreshCalendar(_jalaliYear, _jalaliMonth)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the conversion bar for selectedDay. The button for the active calendar is hidden and
    ''' the other two show the same day in their calendars.
    ''' </summary>
    Private Sub FillConversionButtons(ByVal selectedDay As DateTime)
        ' Each branch sets qDate and zeroes the tblConversions column of the active calendar. The
        ' other two columns get width 50 each, so the two visible buttons share the bar equally.
        Select Case CalenderType
            Case (CalendarStyle.Gregorian)
                qDate = selectedDay
                btnGreg.Visible = False
                HijriButton.Visible = True
                btnJalali.Visible = True
                Me.tblConversions.ColumnStyles(1).Width = 0
                Me.tblConversions.ColumnStyles(2).Width = 50
                Me.tblConversions.ColumnStyles(3).Width = 50
                ' The Persian date is built as year/MM/dd, so year 1402, month 7, day 5 gives
                ' "1402/07/05". The Shamsi helpers below read this string for the weekday, day,
                ' month name and year.
                Dim jalaliDate As String = _persianCalendar.GetYear(selectedDay) & "/" & Format(_persianCalendar.GetMonth(selectedDay), "00") & "/" & Format(_persianCalendar.GetDayOfMonth(selectedDay), "00")
                ' btnGreg is hidden in this mode, yet its text is still filled from selectedDay.
                btnGreg.Text = selectedDay.ToString("dddd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine & selectedDay.ToString("yyyyMMdd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine
                ' The weekday comes from the unshifted date, while the day number and full date
                ' are shifted by _hijriCorrection.
                HijriButton.Text = selectedDay.ToString("ddd", _hijriCulture.DateTimeFormat) & selectedDay.AddDays(_hijriCorrection).ToString("dd", _hijriCulture.DateTimeFormat) & [Environment].NewLine & selectedDay.AddDays(_hijriCorrection).ToString("yyyyMMdd", _hijriCulture.DateTimeFormat) & [Environment].NewLine
                btnJalali.Text = ShamsiWeekDay(jalaliDate) & " " & ShamsiDay(jalaliDate) & " " & ShamsiMonthName(jalaliDate) & " " & ShamsiYear(jalaliDate) & [Environment].NewLine & jalaliDate & [Environment].NewLine
            Case (CalendarStyle.Hijri)
                qDate = selectedDay
                HijriButton.Visible = False
                btnGreg.Visible = True
                btnJalali.Visible = True
                Me.tblConversions.ColumnStyles(1).Width = 50
                Me.tblConversions.ColumnStyles(2).Width = 0
                Me.tblConversions.ColumnStyles(3).Width = 50
                Dim jalaliDate As String = _persianCalendar.GetYear(selectedDay) & "/" & Format(_persianCalendar.GetMonth(selectedDay), "00") & "/" & Format(_persianCalendar.GetDayOfMonth(selectedDay), "00")
                btnGreg.Text = selectedDay.ToString("dddd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine & selectedDay.ToString("yyyyMMdd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine
                ' Here the Hijri text is built from selectedDay with no _hijriCorrection shift.
                HijriButton.Text = selectedDay.ToString("dddd", _hijriCulture.DateTimeFormat) & [Environment].NewLine & selectedDay.ToString("yyyyMMdd", _hijriCulture.DateTimeFormat) & [Environment].NewLine
                btnJalali.Text = ShamsiWeekDay(jalaliDate) & " " & ShamsiDay(jalaliDate) & " " & ShamsiMonthName(jalaliDate) & " " & ShamsiYear(jalaliDate) & [Environment].NewLine & jalaliDate & [Environment].NewLine
            ' Case Else covers Jalali and any other CalenderType value. The Jalali column is
            ' hidden, and the Gregorian and Hijri buttons show the converted day.
            Case Else
                btnJalali.Visible = False
                btnGreg.Visible = True
                HijriButton.Visible = True
                Me.tblConversions.ColumnStyles(1).Width = 50
                Me.tblConversions.ColumnStyles(2).Width = 50
                Me.tblConversions.ColumnStyles(3).Width = 0
                ' The parts are padded as yyyy/MM/dd, so year 1402, month 7, day 5 gives
                ' "1402/07/05", the text passed to Shamsi2Miladi.
                Dim GreFormatedDate As String = selectedDay.Year & "/" & Format(selectedDay.Month, "00") & "/" & Format(selectedDay.Day, "00")
                ' In Jalali mode, selectedDay's Year, Month and Day are read as Jalali parts and
                ' converted to a Gregorian date. qDate receives that Gregorian result.
                Dim GregDate As Date = Shamsi2Miladi(GreFormatedDate)
                HijriButton.Text = GregDate.ToString("ddd", _hijriCulture.DateTimeFormat) & GregDate.AddDays(_hijriCorrection).ToString("dd", _hijriCulture.DateTimeFormat) & [Environment].NewLine & GregDate.AddDays(_hijriCorrection).ToString("yyyyMMdd", _hijriCulture.DateTimeFormat) & [Environment].NewLine
                btnGreg.Text = GregDate.ToString("dddd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine & GregDate.ToString("yyyyMMdd", _gregorianCulture.DateTimeFormat) & [Environment].NewLine
                qDate = GregDate
        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the conversion row, row 1 of tblMain, as _conversionsExpanded says. When
    ''' expanding a control that is not docked Fill, the control grows by 50 pixels so the other
    ''' rows keep their size. When it is docked Fill, only the row height changes. Collapsing always
    ''' takes 50 pixels off Height, so each call should match one change of _conversionsExpanded.
    ''' Two collapsing calls in a row take off 100 pixels.
    ''' </summary>
    Private Sub ToggleConversionLayout()
        If _conversionsExpanded Then
            If Me.Dock = DockStyle.Fill Then
                Me.tblMain.RowStyles(1).Height = 50
                Me.tblConversions.Visible = True
            Else
                Me.Height = Me.Height + 50
                Me.tblConversions.Visible = True
                Me.tblMain.RowStyles(1).Height = 50
            End If
        Else
            Me.Height = Me.Height - 50
            Me.tblConversions.Visible = False
            Me.tblMain.RowStyles(1).Height = 0
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ToggleConversionLayout for the events row, row 2 of tblMain. It
    ''' is driven by _eventsExpanded and shows or hides btnEvents, with the same 50-pixel height
    ''' changes.
    ''' </summary>
    Private Sub ToggleEventLayout()
        If _eventsExpanded Then
            If Me.Dock = DockStyle.Fill Then
                Me.tblMain.RowStyles(2).Height = 50
                Me.btnEvents.Visible = True
            Else
                Me.Height = Me.Height + 50
                Me.btnEvents.Visible = True
                Me.tblMain.RowStyles(2).Height = 50
            End If
        Else
            Me.Height = Me.Height - 50
            Me.btnEvents.Visible = False
            Me.tblMain.RowStyles(2).Height = 0
        End If
    End Sub

    ''' <summary>
    ''' Copies the control's font properties onto its child controls. TitleFont and SubtitleFont go
    ''' to the headers and the today button, MonthNameFont goes to the twelve month buttons, and
    ''' OptionButtonFont goes to the events and conversion buttons. A font changed later reaches
    ''' these controls only when this runs again.
    ''' </summary>
    Private Sub UpdateFonts()
        Me.DToday.Font = Me.TitleFont
        Me.DMonth.Font = Me.SubtitleFont

        Me.btnT.Font = Me.TitleFont
        Me.btnToday.Font = Me.SubtitleFont
        MonthButton1.Font = Me.MonthNameFont
        MonthButton2.Font = Me.MonthNameFont
        MonthButton3.Font = Me.MonthNameFont
        MonthButton4.Font = Me.MonthNameFont
        MonthButton5.Font = Me.MonthNameFont
        MonthButton6.Font = Me.MonthNameFont
        MonthButton7.Font = Me.MonthNameFont
        MonthButton8.Font = Me.MonthNameFont
        MonthButton9.Font = Me.MonthNameFont
        MonthButton10.Font = Me.MonthNameFont
        MonthButton11.Font = Me.MonthNameFont
        MonthButton12.Font = Me.MonthNameFont

        btnEvents.Font = Me.OptionButtonFont
        btnGreg.Font = Me.OptionButtonFont
        HijriButton.Font = Me.OptionButtonFont
        btnJalali.Font = Me.OptionButtonFont

    End Sub

    ''' <summary>
    ''' Maps a month name to 1 through 12, accepting either the resource string from GetString or
    ''' the English name. A name that matches neither reaches End Function and returns 0, the
    ''' default Integer value.
    ''' </summary>
    Private Function GetMonthNumber(ByVal MonthName As String) As Integer
        If MonthName = GetString(ResS.JAN) Or MonthName = "January" Then Return 1
        If MonthName = GetString(ResS.FEB) Or MonthName = "February" Then Return 2
        If MonthName = GetString(ResS.MAR) Or MonthName = "March" Then Return 3
        If MonthName = GetString(ResS.APR) Or MonthName = "April" Then Return 4
        If MonthName = GetString(ResS.MAY) Or MonthName = "May" Then Return 5
        If MonthName = GetString(ResS.JUN) Or MonthName = "June" Then Return 6
        If MonthName = GetString(ResS.JUL) Or MonthName = "July" Then Return 7
        If MonthName = GetString(ResS.AUG) Or MonthName = "August" Then Return 8
        If MonthName = GetString(ResS.SEP) Or MonthName = "September" Then Return 9
        If MonthName = GetString(ResS.OCT) Or MonthName = "October" Then Return 10
        If MonthName = GetString(ResS.NOV) Or MonthName = "November" Then Return 11
        If MonthName = GetString(ResS.DEC) Or MonthName = "December" Then Return 12
    End Function

    ''' <summary>
    ''' Shifts MyYear and MyMonth by AMonth months and writes the result back through the ByRef
    ''' arguments. It returns the result as unpadded "year/month" text, such as "2021/2". A zero or
    ''' negative AMonth counts backward.
    ''' </summary>
    Private Function NextMonth(ByRef MyYear As Integer, ByRef MyMonth As Integer, ByVal AMonth As Integer) As String
        Dim NumMonth As Integer = 0
        Dim NumYear As Integer = 0
        If AMonth > 0 Then
            If AMonth + MyMonth <= 12 Then
                NumMonth = AMonth + MyMonth
                NumYear = MyYear
            Else
                ' A is the number of months that land past December of MyYear. MyMonth 11 and
                ' AMonth 3 give A = 3 - 1 = 2, which is month 2 of MyYear + 1.
                Dim A As Integer = AMonth - (12 - MyMonth)
                NumYear = MyYear + 1
                NumMonth = A Mod 12
                If NumMonth = 0 Then NumMonth = 12
                ' Extra years are added only when A spans more than one year. With MyMonth 11 and
                ' AMonth 25, A = 24, and the month 24 Mod 12 = 0 becomes 12. Then A \ 12 = 2 and
                ' the year is MyYear + 1 + 2 - 1 = MyYear + 2. With A = 13 the month is 1 of
                ' MyYear + 2. With A = 12 it is month 12 of MyYear + 1.
                If A / 12 > 1 Then
                    If (A Mod 12) = 0 Then
                        Dim Y As Integer = A \ 12
                        NumYear = NumYear + Y - 1
                    Else
                        Dim Y As Integer = A \ 12
                        NumYear += Y
                    End If
                End If
            End If
        Else
            ' Going back exactly MyMonth months lands on December of the previous year. AMonth 0
            ' reaches the last branch and leaves the month unchanged.
            If Math.Abs(AMonth) = MyMonth Then
                NumMonth = 12
                NumYear = MyYear - 1
            ElseIf Math.Abs(AMonth) > MyMonth Then
                ' A is negative here, and VB's Mod keeps the dividend's sign, so A Mod 12 lies
                ' between -11 and 0. With MyMonth 3 and AMonth -16, A = -13 and the month is 12 -
                ' 1 = 11. Since -13 \ 12 = -1 truncates toward zero, the year is MyYear - 2. With
                ' A = -2 the result is month 10 of MyYear - 1.
                Dim A As Integer = MyMonth + AMonth
                NumYear = MyYear - 1
                NumMonth = 12 + (A Mod 12)
                If Math.Abs(A / 12) >= 1 Then
                    Dim Y As Integer = (A \ 12)
                    NumYear = NumYear + Y
                Else

                End If
            Else
                NumMonth = MyMonth + AMonth
                NumYear = MyYear
            End If
        End If
        MyYear = NumYear
        MyMonth = NumMonth
        Return NumYear & "/" & NumMonth
    End Function

    ''' <summary>
    ''' Works like NextMonth's backward case, but the arguments are ByVal. Only the returned
    ''' "year/month" text carries the result, and the caller's year and month stay as they were.
    ''' </summary>
    Private Function PrevMonth(ByVal MyYear As Integer, ByVal MyMonth As Integer, ByVal AMonth As Integer) As String
        Dim NumMonth As Integer = 0
        Dim NumYear As Integer = 0
        If AMonth + MyMonth < 1 Then
            ' Going back exactly MyMonth months gives December of the previous year, as with
            ' MyMonth 3 and AMonth -3.
            If AMonth + MyMonth = 0 Then
                NumMonth = 12
                NumYear = MyYear - 1
            Else
                ' For example, MyMonth 3 and AMonth -5 give a sum of -2, so month 12 - 2 = 10, and
                ' Floor((-2 - 1) / 12) = -1 gives MyYear - 1. A sum of -12 gives month 12 of MyYear - 2.
                NumMonth = 12 - (Math.Abs(MyMonth + AMonth) Mod 12)
                NumYear = MyYear + Math.Floor((AMonth + MyMonth - 1) / 12)
            End If
        Else
            ' A sum of 1 or more keeps MyYear and is used as the month directly, so MyMonth 5 and
            ' AMonth -2 give month 3.
            NumMonth = MyMonth + AMonth
            NumYear = MyYear
        End If
        Return NumYear & "/" & NumMonth
    End Function

#End Region

End Class
