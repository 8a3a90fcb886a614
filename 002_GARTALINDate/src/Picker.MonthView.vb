Imports GARTALIN.Windows.Forms

Partial Public Class Picker
    Inherits UserControl

    ''' <summary>
    ''' Sets up the cultures and the default fonts, colours and options, then shows today's month.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _gregorianCulture = New Globalization.CultureInfo("en-US")
        _hijriCulture = New Globalization.CultureInfo("ar-SA")
        _jalaliCulture = New Globalization.CultureInfo("fa-IR")
        _persianCalendar = New Globalization.PersianCalendar()

        _titleFont = New Font("Segoe UI", 9.25!, FontStyle.Bold)
        _subtitleFont = New Font("Segoe UI", 9.25!)
        _daysFont = New Font("Segoe UI", 9.25!)
        _prevMonthDaysFont = New Font("Segoe UI", 8.25!)
        _nextMonthDaysFont = New Font("Segoe UI", 8.25!)
        _monthNameFont = New Font("Segoe UI", 9.25!)
        _thisMonthDayColor = Color.Black
        _lastMonthDayColor = Color.Gray
        _nextMonthDaysColor = Color.Gray
        _holidayColor = Color.Red
        _textAlignment = ContentAlignment.MiddleCenter

        _weekStartDay = WeekDayGregorian.Saturday
        _firstHoliday = WeekDayGregorian.Friday
        _secondHoliday = WeekDayGregorian.None
        _dayKind = DayType.Local
        _showPrevMonth = True
        _showNextMonth = True

        ApplyFonts()
        UpdateDayNames()
        UpdateTodayButton()
        RefreshDates()
    End Sub

    ''' <summary>
    ''' Takes today's year and month in each calendar (the Hijri one moved by HijriCorrection) and
    ''' shows the active calendar's month.
    ''' </summary>
    Private Sub RefreshDates()
        Dim hijriToday As Date = Date.Today.AddDays(_hijriCorrection)
        _gregorianYear = Date.Today.Year
        _gregorianMonth = Date.Today.Month
        _hijriYear = _hijriCulture.Calendar.GetYear(hijriToday)
        _hijriMonth = _hijriCulture.Calendar.GetMonth(hijriToday)
        _jalaliYear = _persianCalendar.GetYear(Date.Today)
        _jalaliMonth = _persianCalendar.GetMonth(Date.Today)
        Select Case CalenderType
            Case CalendarStyle.Gregorian
                UpdateMonthView(_gregorianYear, _gregorianMonth)
            Case CalendarStyle.Hijri
                UpdateMonthView(_hijriYear, _hijriMonth)
            Case Else
                UpdateMonthView(_jalaliYear, _jalaliMonth)
        End Select
    End Sub

    ''' <summary>
    ''' Shows year and month of the active calendar: the caption, and the 42 cells emptied and filled
    ''' again. The month becomes that calendar's shown month.
    ''' </summary>
    Private Sub UpdateMonthView(ByVal year As Integer, ByVal month As Integer)
        For i As Integer = 1 To 42
            tblDays.Controls("Day" & i).Text = ""
            tblDays.Controls("Day" & i).Tag = Nothing
        Next
        Dim first As Date
        Dim days As Integer
        If CalenderType = CalendarStyle.Gregorian Then
            _gregorianYear = year
            _gregorianMonth = month
            first = New Date(year, month, 1)
            days = Date.DaysInMonth(year, month)
            DMonth.Text = CType(month, GregorianMonth).ToString() & " " & year
        ElseIf CalenderType = CalendarStyle.Hijri Then
            _hijriYear = year
            _hijriMonth = month
            ' The cells carry the Hijri dates moved by HijriCorrection, so their weekdays move back.
            first = New Date(year, month, 1, _hijriCulture.Calendar).AddDays(-_hijriCorrection)
            days = _hijriCulture.Calendar.GetDaysInMonth(year, month)
            DMonth.Text = CType(month, HijriMonth).ToString() & " " & year
        Else
            _jalaliYear = year
            _jalaliMonth = month
            first = New Date(year, month, 1, _persianCalendar)
            days = SunCalendar.SunCalendar.DaysInMonth(year, month)
            DMonth.Text = CType(month, JalaliMonth).ToString() & " " & year
        End If
        ' FillDayCells numbers the weekdays as WeekDayGregorian does, Saturday 1 to Friday 7.
        FillDayCells((first.DayOfWeek + 1) Mod 7 + 1, days, year, month)
    End Sub

    ''' <summary>The year and month that lie months after (before, when negative) year/month.</summary>
    Private Function AddMonthsToYearMonth(ByVal year As Integer, ByVal month As Integer, ByVal months As Integer) As String
        Dim total As Integer = year * 12 + month - 1 + months
        Return total \ 12 & "/" & total Mod 12 + 1
    End Function

    ''' <summary>
    ''' Names the weekday headers from WeekStartDay on, in the DayViewType calendar (Local follows
    ''' CalenderType): the full names, or the culture's short ones when TitleType is Brief.
    ''' </summary>
    Private Sub UpdateDayNames()
        Dim kind As DayType = If(DayViewType = DayType.Local, CType(CalenderType, DayType), DayViewType)
        Dim culture = If(kind = DayType.Hijri, _hijriCulture, If(kind = DayType.Jalali, _jalaliCulture, _gregorianCulture))
        Dim headers = {WeekdayHeader1, WeekdayHeader2, WeekdayHeader3, WeekdayHeader4, WeekdayHeader5, WeekdayHeader6, WeekdayHeader7}
        For i As Integer = 0 To 6
            Dim day As Integer = (CInt(WeekStartDay) - 1 + i) Mod 7 + 1
            If TitleType = TitleMode.Brief Then
                headers(i).Text = culture.DateTimeFormat.AbbreviatedDayNames((day + 5) Mod 7)
            ElseIf kind = DayType.Hijri Then
                headers(i).Text = CType(day, WeekdayHijri).ToString()
            ElseIf kind = DayType.Jalali Then
                headers(i).Text = CType(day, WeekdayJalali).ToString()
            Else
                headers(i).Text = CType(day, WeekDayGregorian).ToString()
            End If
        Next
    End Sub

    Private Sub ApplyFonts()
        DToday.Font = TitleFont
        btnT.Font = TitleFont
        DMonth.Font = SubtitleFont
        btnToday.Font = SubtitleFont
        For Each cell In {CellButton1, CellButton2, CellButton3, CellButton4, CellButton5, CellButton6, CellButton7, CellButton8, CellButton9, CellButton10, CellButton11, CellButton12}
            cell.Font = MonthNameFont
        Next
    End Sub

    ''' <summary>
    ''' Text holds today's long form and Tag today as yyyy/MM/dd, in the active calendar.
    ''' </summary>
    Private Sub UpdateTodayButton()
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = Date.Now.ToString("dddd , dd MMMM yyyy", _gregorianCulture)
            DToday.Tag = Date.Now.ToString("yyyy/MM/dd", _gregorianCulture)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DToday.Text = Hijri.Dates.HDateNowLong(_hijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_hijriCorrection)
        Else
            Dim today As String = _persianCalendar.GetYear(Date.Today) & "/" & Format(_persianCalendar.GetMonth(Date.Today), "00") & "/" & Format(_persianCalendar.GetDayOfMonth(Date.Today), "00")
            DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(today) & " " & SunCalendar.SunCalendar.ShamsiDay(today) & " " & SunCalendar.SunCalendar.ShamsiMonthName(today) & " " & SunCalendar.SunCalendar.ShamsiYear(today)
            DToday.Tag = today
        End If
    End Sub

    ''' <summary>
    ''' Marks the selected day and today on the day cells, each mark 4 px smaller than its cell.
    ''' </summary>
    Private Sub UpdateTodayImages()
        For i As Integer = 1 To 42
            Dim cell As CButton = CType(tblDays.Controls("Day" & i), CButton)
            If cell Is Nothing Then Exit Sub
            cell.ImageSize = New Size(cell.Width - 4, cell.Height - 4)
            If SelectedDate <> "" AndAlso CStr(cell.Tag) = SelectedDate Then
                cell.Image = My.Resources.AppResources.TodaysR
            ElseIf CStr(cell.Tag) = CStr(DToday.Tag) Then
                cell.Image = My.Resources.AppResources.TodaysS
            Else
                cell.Image = Nothing
            End If
        Next
    End Sub

    Private Sub tblDays_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles tblDays.Resize
        UpdateTodayImages()
    End Sub

End Class
