' Supplies the month-view control's appearance properties, its weekday header labels, its today
' button and its month grid for Gregorian, Hijri and Jalali calendars. Most property setters store
' the value and then call GetToday so the view is rebuilt at once. RefreshWeekdayHeaders decides
' which calendar's names to use. Day_Labels_Caller rotates a Saturday-based day numbering so the
' chosen start day comes first, and GetWeekdayName maps each number to a full or short name for
' the seven header buttons. UpdateTodayButton writes today's display text and date Tag in the
' current calendar, and RefreshCalendar clears the day cells, finds the month's first weekday and
' length, passes them to FillDayCells and writes the month caption.
Imports System.ComponentModel
Imports System.Globalization
Imports GARTALIN.Date.Hijri

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Number of days the Hijri display is shifted. Setting it clears the month step, then
    ''' rebuilds the today button and the month so both use the new value.
    ''' </summary>
    <Category("Calendar Options")> _
    Public Property HijriCorrection() As Integer
        Get
            Return _hijriCorrection
        End Get
        Set(ByVal value As Integer)
            _hijriCorrection = value
            ' _monthStep is zeroed before GetToday runs, so the rebuilt view starts with no month
            ' step from earlier navigation.
            _monthStep = 0
            UpdateTodayButton()
            GetToday()
            ' These two lines repeat the reset that UpdateTodayButton already made, this time
            ' after GetToday has run.
            btnSelected.Visible = False
            tblConversions.ColumnStyles(0).Width = 0
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public ReadOnly Property SelectedDate() As String
        Get
            ' There is no setter, so callers can only read the text last stored in
            ' _selectedDateText.
            Return _selectedDateText
        End Get
    End Property

    <Category("Calendar Appearance")> _
    Public Property TodayMark() As TodaySign
        Get
            Return _todayMark
        End Get
        Set(ByVal value As TodaySign)
            ' Like the colour properties below, this setter calls GetToday straight after storing
            ' the value, so the change shows without any further call.
            _todayMark = value
            GetToday()
        End Set
    End Property

    <Category("Calendar Appearance")> _
   Public Property TodayBackColor() As Color
        Get
            Return _todayBackColor
        End Get
        Set(ByVal value As Color)
            _todayBackColor = value
            GetToday()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property DaysBackColor() As Color
        Get
            Return _daysBackColor
        End Get
        Set(ByVal value As Color)
            _daysBackColor = value
            GetToday()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property DaysTitleBackColor() As Color
        Get
            Return _daysTitleBackColor
        End Get
        Set(ByVal value As Color)
            _daysTitleBackColor = value
            GetToday()
        End Set
    End Property

    Public Property ComplexFont() As Font
        Get
            Return _complexFont
        End Get
        Set(ByVal value As Font)
            ' Unlike the appearance setters, this one only stores the font and does not call
            ' GetToday or redraw anything.
            _complexFont = value
        End Set
    End Property

    ''' <summary>
    ''' DayType.Local follows CalenderType, and any style other than Gregorian or Hijri is treated
    ''' as Jalali. Any other DayViewType is passed through unchanged, so header names can come from
    ''' a different calendar than the grid.
    ''' </summary>
    Private Sub RefreshWeekdayHeaders()
        Dim TitleDisplayType As WeekDayGregorian = WeekStartDay
        Dim DayDisplayType As DayType = DayViewType

        If (DayDisplayType = DayType.Local) Then
            If (Me.CalenderType = CalendarStyle.Gregorian) Then
                Day_Labels_Caller(DayType.Gregorian, TitleDisplayType)
            ElseIf (Me.CalenderType = CalendarStyle.Hijri) Then
                Day_Labels_Caller(DayType.Hijri, TitleDisplayType)
            Else
                Day_Labels_Caller(DayType.Jalali, TitleDisplayType)
            End If
        Else
            Day_Labels_Caller(DayViewType, TitleDisplayType)
        End If
    End Sub
    ''' <summary>
    ''' Days are numbered from 1 for Saturday to 7 for Friday, and each case rotates that sequence
    ''' so the start day lands in the first button. Example: a Monday start gives {3,4,5,6,7,1,2},
    ''' so WeekdayButton1 gets day 3 (Monday) and WeekdayButton7 gets day 2 (Sunday).
    ''' </summary>
    Private Sub Day_Labels_Caller(ByVal DayDisplayType As DayType, ByVal TitleDisplayType As WeekDayGregorian)
        ' If TitleDisplayType matches no case, this array keeps seven zeros. GetWeekdayName then
        ' returns Nothing for each entry, and every header is left blank.
        Dim SortedDays(6) As Integer
        Select Case TitleDisplayType
            Case WeekDayGregorian.Saturday
                SortedDays = New Integer() {1, 2, 3, 4, 5, 6, 7}
            Case WeekDayGregorian.Sunday
                SortedDays = New Integer() {2, 3, 4, 5, 6, 7, 1}
            Case WeekDayGregorian.Monday
                SortedDays = New Integer() {3, 4, 5, 6, 7, 1, 2}
            Case WeekDayGregorian.Tuesday
                SortedDays = New Integer() {4, 5, 6, 7, 1, 2, 3}
            Case WeekDayGregorian.Wednesday
                SortedDays = New Integer() {5, 6, 7, 1, 2, 3, 4}
            Case WeekDayGregorian.Thursday
                SortedDays = New Integer() {6, 7, 1, 2, 3, 4, 5}
            Case WeekDayGregorian.Friday
                SortedDays = New Integer() {7, 1, 2, 3, 4, 5, 6}
        End Select
        Dim SortedDaysName() As String
        SortedDaysName = GetWeekdayNames(SortedDays, DayDisplayType)
        WeekdayButton1.Text = SortedDaysName(0)
        WeekdayButton2.Text = SortedDaysName(1)
        WeekdayButton3.Text = SortedDaysName(2)
        WeekdayButton4.Text = SortedDaysName(3)
        WeekdayButton5.Text = SortedDaysName(4)
        WeekdayButton6.Text = SortedDaysName(5)
        WeekdayButton7.Text = SortedDaysName(6)

    End Sub
    ''' <summary>
    ''' dname holds seven names, so SortedDays must have at most seven entries. Every array that
    ''' Day_Labels_Caller can pass has exactly seven.
    ''' </summary>
    Private Function GetWeekdayNames(ByVal SortedDays() As Integer, ByVal DayDisplayType As DayType) As String()
        Dim dname(6) As String
        For i As Integer = 0 To (SortedDays.Length - 1)
            dname(i) = GetWeekdayName(SortedDays(i), DayDisplayType)
        Next
        Return dname
    End Function
    ''' <summary>
    ''' In Full mode the text is the ToString of an enum member, so a header shows that member's
    ''' identifier exactly as declared. In any other TitleType, fixed short strings are returned for
    ''' each calendar.
    ''' </summary>
    Private Function GetWeekdayName(ByVal DayNumber As Integer, ByVal DayDisplayType As DayType) As String

        If (TitleType = TitleMode.Full) Then
            If DayDisplayType = DayType.Gregorian Then
                If (DayNumber = 1) Then
                    Return WeekDayGregorian.Saturday.ToString()
                ElseIf DayNumber = 2 Then
                    Return WeekDayGregorian.Sunday.ToString()
                ElseIf DayNumber = 3 Then
                    Return WeekDayGregorian.Monday.ToString()
                ElseIf DayNumber = 4 Then
                    Return WeekDayGregorian.Tuesday.ToString()
                ElseIf DayNumber = 5 Then
                    Return WeekDayGregorian.Wednesday.ToString()
                ElseIf DayNumber = 6 Then
                    Return WeekDayGregorian.Thursday.ToString()
                ElseIf DayNumber = 7 Then
                    Return WeekDayGregorian.Friday.ToString()
                End If
            ElseIf DayDisplayType = DayType.Hijri Then
                If DayNumber = 1 Then
                    Return WeekdayHijri.السَّبْتْ.ToString()
                ElseIf DayNumber = 2 Then
                    Return WeekdayHijri.الأَحَد.ToString()
                ElseIf DayNumber = 3 Then
                    Return WeekdayHijri.الإِثْنَيْنْ.ToString()
                ElseIf DayNumber = 4 Then
                    Return WeekdayHijri.الثُّلاَثَاءْ.ToString()
                ElseIf DayNumber = 5 Then
                    Return WeekdayHijri.الأَرْبِعَاء.ToString()
                ElseIf DayNumber = 6 Then
                    Return WeekdayHijri.الْخَمِيْسْ.ToString()
                ElseIf DayNumber = 7 Then
                    Return WeekdayHijri.الْجُمْعَة.ToString()
                End If
            ElseIf DayDisplayType = DayType.Jalali Then
                If DayNumber = 1 Then
                    Return WeekdayJalali.شنبه.ToString()
                ElseIf DayNumber = 2 Then
                    Return WeekdayJalali.یکشنبه.ToString()
                ElseIf DayNumber = 3 Then
                    Return WeekdayJalali.دوشنبه.ToString()
                ElseIf DayNumber = 4 Then
                    Return WeekdayJalali.سه‌شنبه.ToString()
                ElseIf DayNumber = 5 Then
                    Return WeekdayJalali.چهارشنبه.ToString()
                ElseIf DayNumber = 6 Then
                    Return WeekdayJalali.پنجشنبه.ToString()
                ElseIf DayNumber = 7 Then
                    Return WeekdayJalali.جمعه.ToString()
                End If
            Else
                Return Nothing
            End If
        Else
            ' The short names are literal strings chosen by calendar and day number. No culture
            ' object is consulted, so changing the cultures does not change them.
            If DayDisplayType = DayType.Gregorian Then
                If (DayNumber = 1) Then
                    Return "شنب"
                ElseIf DayNumber = 2 Then
                    Return "یکشن"
                ElseIf DayNumber = 3 Then
                    Return "دوشن"
                ElseIf DayNumber = 4 Then
                    Return "سہ‌شنبہ"
                ElseIf DayNumber = 5 Then
                    Return "چہار"
                ElseIf DayNumber = 6 Then
                    Return "پنجشن"
                ElseIf DayNumber = 7 Then
                    Return "جم"
                End If
            ElseIf DayDisplayType = DayType.Hijri Then
                If DayNumber = 1 Then
                    Return "سبت"
                ElseIf DayNumber = 2 Then
                    Return "احد"
                ElseIf DayNumber = 3 Then
                    Return "اثنین"
                ElseIf DayNumber = 4 Then
                    Return "ثلاثاء"
                ElseIf DayNumber = 5 Then
                    Return "اربعا"
                ElseIf DayNumber = 6 Then
                    Return "خمیس"
                ElseIf DayNumber = 7 Then
                    Return "جمعہ"
                End If
            ElseIf DayDisplayType = DayType.Jalali Then
                If DayNumber = 1 Then
                    Return "شخ"
                ElseIf DayNumber = 2 Then
                    Return "یک"
                ElseIf DayNumber = 3 Then
                    Return "دو"
                ElseIf DayNumber = 4 Then
                    Return "سبت"
                ElseIf DayNumber = 5 Then
                    Return "چہ"
                ElseIf DayNumber = 6 Then
                    Return "پنج"
                ElseIf DayNumber = 7 Then
                    Return "جمعہ"
                End If
            Else
                Return Nothing
            End If
        End If
        ' This line is reached only when DayNumber is outside 1 to 7 for one of the three known
        ' display types.
        Return Nothing
    End Function

    ''' <summary>
    ''' Text is the human-readable form of today. Tag holds the date as a string in the active
    ''' calendar: yyyy/MM/dd for Gregorian and Jalali, and whatever Dates.HDateNow returns for
    ''' Hijri.
    ''' </summary>
    Private Sub UpdateTodayButton()

        If CalenderType = CalendarStyle.Gregorian Then
            ' Both strings are formatted with _gregorianCulture, so the weekday and month names
            ' and the digits follow that culture rather than the machine's current one.
            DToday.Text = Date.Now.ToString("dddd , dd MMMM yyyy", _gregorianCulture)

            DToday.Tag = Date.Now.ToString("yyyy/MM/dd", _gregorianCulture)

        ElseIf CalenderType = CalendarStyle.Hijri Then
            ' Both Hijri strings take _hijriCorrection, so today moves with HijriCorrection.
            DToday.Text = Dates.HDateNowLong(_hijriCorrection)

            DToday.Tag = Dates.HDateNow(_hijriCorrection)

        Else
            ' Today is first formatted as a Gregorian yyyy/MM/dd string. Mid then cuts it apart by
            ' position (characters 1-4, 6-7 and 9-10), and the parts are rebuilt as a Date through
            ' an explicit GregorianCalendar. _persianCalendar then splits that Date into Jalali
            ' year, month and day.
            Dim tagdate = Date.Now.ToString("yyyy/MM/dd", _gregorianCulture)
            Dim g As New GregorianCalendar
            Dim d1 As New Date(CInt(Mid(tagdate, 1, 4)), CInt(Mid(tagdate, 6, 2)), CInt(Mid(tagdate, 9, 2)), g)
            ' Month and day are padded with Format "00", so month 5 and day 9 become 05 and 09.
            ' This gives the fixed-width year/month/day string that each SunCalendar helper
            ' receives.
            Dim JalaliDate As String = _persianCalendar.GetYear(d1) & "/" & Format(_persianCalendar.GetMonth(d1), "00") & "/" & Format(_persianCalendar.GetDayOfMonth(d1), "00")
            DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiMonthName(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiYear(JalaliDate)
            ' The Tag is built from the same three parts as JalaliDate, so it equals that string.
            DToday.Tag = _persianCalendar.GetYear(d1) & "/" & Format(_persianCalendar.GetMonth(d1), "00") & "/" & Format(_persianCalendar.GetDayOfMonth(d1), "00")

        End If

        ' Every call, whatever the calendar, ends by hiding the selected-date button and
        ' collapsing the first column of tblConversions to zero width.
        btnSelected.Visible = False

        tblConversions.ColumnStyles(0).Width = 0
    End Sub

    ''' <summary>
    ''' pYear and pMonth are read in the calendar chosen by CalenderType. They are parsed as
    ''' Gregorian, built through the Hijri culture's calendar, or built through _persianCalendar.
    ''' </summary>
    Private Sub RefreshCalendar(ByVal pYear As Integer, ByVal pMonth As Integer)
        Dim firstWeekday As Integer = -1

        ' All 42 cells are blanked first, so any cell that FillDayCells does not write keeps no
        ' text from the previously shown month.
        For k As Integer = 1 To 42
            tblDays.Controls("D" & k).Text = ""
        Next


        If CalenderType = CalendarStyle.Gregorian Then

            Dim d1 As Date
            ' pMonth is padded to two digits so the text matches the MM part of the exact pattern.
            ' For example, month 3 becomes 03.
            d1 = Date.ParseExact(pYear & "/" & Format(pMonth, "00") & "/01", "yyyy/MM/dd", _gregorianCulture)
            Dim DayOfWeek1st As String

            ' WeekdayNumber gets the culture's abbreviated weekday name, so it must recognise
            ' abbreviations in that culture's language.
            DayOfWeek1st = d1.ToString("ddd", _gregorianCulture)
            firstWeekday = WeekdayNumber(DayOfWeek1st)

            ' The length comes from the Gregorian DaysInMonth, so February gives 29 in a leap year
            ' and 28 otherwise.
            Dim DaysToPrint As Integer = System.DateTime.DaysInMonth(d1.Year, d1.Month)

            FillDayCells(firstWeekday, DaysToPrint, d1.Year, d1.Month)


        ElseIf CalenderType = CalendarStyle.Hijri Then

            Dim hc = _hijriCulture.Calendar
            ' Year, month and day here are read as Hijri values through hc, the calendar that the
            ' cells' month lengths and dates come from.
            Dim d1 As New DateTime(pYear, pMonth, 1, hc)
            ' The weekday comes from the first of the Hijri month moved back by _hijriCorrection
            ' days, so a correction of 1 takes the weekday of the day before. Unlike the other two
            ' branches, ToString here uses the current culture, so WeekdayNumber receives that
            ' culture's abbreviation.
            Dim DayOfWeek1st = d1.AddDays(-1 * _hijriCorrection).ToString("ddd")
            firstWeekday = WeekdayNumber(DayOfWeek1st)
            ' The month length comes from the culture's calendar and does not include _hijriCorrection.
            Dim DaysToPrint = _hijriCulture.Calendar.GetDaysInMonth(pYear, pMonth)
            FillDayCells(firstWeekday, DaysToPrint, pYear, pMonth)

        Else

            ' Building the Date through _persianCalendar means pYear and pMonth are Jalali values
            ' here. The abbreviated weekday is then formatted with _jalaliCulture.
            Dim d1 As New Date(pYear, pMonth, 1, _persianCalendar)
            Dim DayOfWeek1st = d1.ToString("ddd", _jalaliCulture)
            firstWeekday = WeekdayNumber(DayOfWeek1st)

            ' In this branch the month length comes from SunCalendar.DaysInMonth rather than from
            ' _persianCalendar.
            Dim DaysToPrint = SunCalendar.SunCalendar.DaysInMonth(pYear, pMonth)

            FillDayCells(firstWeekday, DaysToPrint, pYear, pMonth)

        End If


        ' pMonth is cast to the month enum of the active calendar, and the caption uses that
        ' enum's ToString. It shows the member's name when pMonth matches a member and the bare
        ' number otherwise.
        Dim gMonth As GregorianMonth
        Dim hMonth As HijriMonth
        Dim jMonth As JalaliMonth
        If CalenderType = CalendarStyle.Gregorian Then
            gMonth = CType(pMonth, GregorianMonth)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            hMonth = CType(pMonth, HijriMonth)
        Else
            jMonth = CType(pMonth, JalaliMonth)
        End If

        If CalenderType = CalendarStyle.Gregorian Then

            DMonth.Text = gMonth.ToString & " " & pYear & "/" & Format(pMonth, "00") & " میلادی"
            ' Only the Gregorian branch sets btnToday's direction, to left-to-right. The Hijri and
            ' Jalali branches switch DMonth to right-to-left and leave btnToday as it was.
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
            btnToday.RightToLeft = System.Windows.Forms.RightToLeft.No

        ElseIf CalenderType = CalendarStyle.Hijri Then

            DMonth.Text = hMonth.ToString & " " & pYear & "/" & Format(pMonth, "00") & " هجری قمری"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes

        Else
            DMonth.Text = jMonth.ToString & " " & pYear & "/" & Format(pMonth, "00") & " هجری شمسی"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If

    End Sub

End Class
