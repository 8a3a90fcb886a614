' Handles the clicks of a month calendar control that shows dates in the Gregorian, Hijri or
' another calendar style chosen by CalenderType. A click on one of the 42 day cells turns that
' cell's Tag text into a DateTime in qDate, shows or hides btnSelected, and raises DayClick. The
' other handlers move between views, and _viewMode records which view is showing: the day grid is
' column 1 of tblViewer and the twelve MonthButtons are column 2. The title button btnT climbs
' from Year to Decade to Century, and a MonthButton click steps back down again. btnT's Text
' carries the year or range being shown, and the Year-view click copies that year into the active
' calendar's year and month fields before calling RefreshCalendar. DToday and btnToday both reset
' _monthStep and call GetToday.
Option Explicit On
Imports System.Globalization
Partial Public Class MonthViewCAL
    Inherits UserControl

    ''' <summary>
    ''' Raised by OnSelectedDateClick and OnTodayClick with the clicked control as sender, after
    ''' qDate or _selectedDateText has been updated.
    ''' </summary>
    Public Event DayClick As DayClickEventHandler


    ''' <summary>
    ''' Handles all 42 day cells (six weeks of seven days). Each cell's Tag holds its date as
    ''' "yyyy/MM/dd" in the active calendar, as FillDayCells writes it.
    ''' </summary>
    Private Sub OnSelectedDateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            DM1.Click, DM2.Click, DM3.Click, DM4.Click, DM5.Click, DM6.Click, DM7.Click, DM8.Click, DM9.Click, DM10.Click,
            DM11.Click, DM12.Click, DM13.Click, DM14.Click, DM15.Click, DM16.Click, DM17.Click, DM18.Click, DM19.Click,
            DM20.Click, DM21.Click, DM22.Click, DM23.Click, DM24.Click, DM25.Click, DM26.Click, DM27.Click, DM28.Click,
            DM29.Click, DM30.Click, DM31.Click, DM32.Click, DM33.Click, DM34.Click, DM35.Click, DM36.Click, DM37.Click,
            DM38.Click, DM39.Click, DM40.Click, DM41.Click, DM42.Click
        Dim cellDate As String
        ' The late-bound Tag read gives the cell's "yyyy/MM/dd" text; this same string is later
        ' compared with DToday.Tag, so both must use the same format and calendar.
        cellDate = sender.Tag
        _selectedDateText = cellDate

        Dim clickedDate As DateTime
        ' qDate and _selectedDateText are set before DayClick is raised, so handlers can read the
        ' chosen date.
        If Me.CalenderType = CalendarStyle.Gregorian Then
            ' ParseExact reads the digits in the calendar of the culture passed in, so with the
            ' Gregorian culture "2024/03/05" becomes 5 March 2024 with no further conversion.
            clickedDate = DateTime.ParseExact(cellDate, "yyyy/MM/dd", _gregorianCulture)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.No


            btnSelected.Text = "Selected Date: " & cellDate
            qDate = clickedDate
        ElseIf Me.CalenderType = CalendarStyle.Hijri Then
            ' Under _hijriCulture the same "yyyy/MM/dd" digits are read as a Hijri year, month and
            ' day and come back as an ordinary DateTime. With _hijriCorrection = 1, the next line
            ' moves that result back one day.
            clickedDate = DateTime.ParseExact(cellDate, "yyyy/MM/dd", _hijriCulture)
            ' Hijri cells are shifted by _hijriCorrection days, so the shift is removed after parsing
            ' to get qDate.
            clickedDate = clickedDate.AddDays(-1 * _hijriCorrection)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            btnSelected.Text = " تاريخ مختار : " & cellDate
            qDate = clickedDate

        Else
            ' Every style that is neither Gregorian nor Hijri lands here. qDate comes from
            ' SunCalendar.SunCalendar.Shamsi2MiladiD applied to the raw cell text, and no
            ' correction offset is applied.
            Dim s2g As String = SunCalendar.SunCalendar.Shamsi2Miladi(cellDate)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            btnSelected.Text = " تاريخ مختار : " & cellDate
            qDate = SunCalendar.SunCalendar.Shamsi2MiladiD(cellDate)

        End If
        ' This is a plain string comparison of Tags. Clicking the cell whose Tag matches today's
        ' collapses column 0 of tblConversions and hides btnSelected; any other date shows the
        ' button and widens that column to 100.
        If cellDate = DToday.Tag Then
            btnSelected.Visible = False
            tblConversions.ColumnStyles(0).Width = 0


        Else
            btnSelected.Visible = True

            tblConversions.ColumnStyles(0).Width = 100
        End If


        ' The original cell is passed on as sender, so handlers can read its Tag or Text directly.
        RaiseEvent DayClick(sender, e)
    End Sub


    ''' <summary>
    ''' Switches from the day grid to the twelve-button panel by zeroing column 1 and widening
    ''' column 2, then labels the buttons with the active calendar's month names.
    ''' </summary>
    Private Sub ShowYearView(ByVal sender As Object, ByVal e As System.EventArgs) Handles DMonth.Click
        _viewMode = ViewMode.Year
        tblViewer.ColumnStyles(1).Width = 0
        tblViewer.ColumnStyles(2).Width = 100

        If _calendarStyle = CalendarStyle.Gregorian Then
            ' Enum ToString returns the member name, so the button text is exactly the enum
            ' member's spelling, including any underscores in the Hijri names.
            MonthButton1.Text = GregorianMonth.January.ToString()
            MonthButton2.Text = GregorianMonth.February.ToString()
            MonthButton3.Text = GregorianMonth.March.ToString()
            MonthButton4.Text = GregorianMonth.April.ToString()
            MonthButton5.Text = GregorianMonth.May.ToString()
            MonthButton6.Text = GregorianMonth.June.ToString()
            MonthButton7.Text = GregorianMonth.July.ToString()
            MonthButton8.Text = GregorianMonth.August.ToString()
            MonthButton9.Text = GregorianMonth.September.ToString()
            MonthButton10.Text = GregorianMonth.October.ToString()
            MonthButton11.Text = GregorianMonth.November.ToString()
            MonthButton12.Text = GregorianMonth.December.ToString()
        ElseIf _calendarStyle = CalendarStyle.Hijri Then
            MonthButton1.Text = HijriMonth.المحرّم.ToString()
            MonthButton2.Text = HijriMonth.صفر.ToString()
            MonthButton3.Text = HijriMonth.ربيع_الأوّل.ToString()
            MonthButton4.Text = HijriMonth.ربيع_الثاني.ToString()
            MonthButton5.Text = HijriMonth.جمادى_الأولى.ToString()
            MonthButton6.Text = HijriMonth.جمادى_الآخرة.ToString()
            MonthButton7.Text = HijriMonth.رجب.ToString()
            MonthButton8.Text = HijriMonth.شعبان.ToString()
            MonthButton9.Text = HijriMonth.رمضان.ToString()
            MonthButton10.Text = HijriMonth.شوّال.ToString()
            MonthButton11.Text = HijriMonth.ذو_القعدة.ToString()
            MonthButton12.Text = HijriMonth.ذو_الحجة.ToString()
        Else
            MonthButton1.Text = JalaliMonth.فروردین.ToString()
            MonthButton2.Text = JalaliMonth.اردیبهشت.ToString()
            MonthButton3.Text = JalaliMonth.خرداد.ToString()
            MonthButton4.Text = JalaliMonth.تیر.ToString()
            MonthButton5.Text = JalaliMonth.مرداد.ToString()
            MonthButton6.Text = JalaliMonth.شهریور.ToString()
            MonthButton7.Text = JalaliMonth.مهر.ToString()
            MonthButton8.Text = JalaliMonth.آبان.ToString()
            MonthButton9.Text = JalaliMonth.آذر.ToString()
            MonthButton10.Text = JalaliMonth.دی.ToString()
            MonthButton11.Text = JalaliMonth.بهمن.ToString()
            MonthButton12.Text = JalaliMonth.اسفند.ToString()
        End If
        ' OnMonthButtonClick reads these Tags as the month number in Year view. Decade and Century
        ' views change only the Text, so the Tags keep 1 to 12 throughout.
        MonthButton1.Tag = 1
        MonthButton2.Tag = 2
        MonthButton3.Tag = 3
        MonthButton4.Tag = 4
        MonthButton5.Tag = 5
        MonthButton6.Tag = 6
        MonthButton7.Tag = 7
        MonthButton8.Tag = 8
        MonthButton9.Tag = 9
        MonthButton10.Tag = 10
        MonthButton11.Tag = 11
        MonthButton12.Tag = 12

        ' btnT holds the year being viewed, from the active calendar's year field, which
        ' OnMonthButtonClick sets back from it.
        If Me.CalenderType = CalendarStyle.Gregorian Then
            ' btnT shows the year of the active calendar. In Year view OnMonthButtonClick converts
            ' this text back to an Integer, so it must stay a plain number here.
            btnT.Text = CStr(_gregorianYear)
        ElseIf Me.CalenderType = CalendarStyle.Hijri Then
            btnT.Text = CStr(_hijriYear)
        Else
            btnT.Text = CStr(_jalaliYear)
        End If

        ' btnToday mirrors DToday so the Year, Decade and Century panels keep a way back to today
        ' through OnMonthViewClick.
        btnToday.Text = DToday.Text
        btnToday.Tag = DToday.Tag
    End Sub


    Private Sub OnTitleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnT.Click
        ' Each title click climbs one level: Year goes to Decade, and Decade goes to Century.
        ' Century stays Century, and in Month view neither block below runs.
        If _viewMode = ViewMode.Year Then
            _viewMode = ViewMode.Decade
        ElseIf _viewMode = ViewMode.Decade Then
            _viewMode = ViewMode.Century
        End If

        If _viewMode = ViewMode.Decade Then
            Dim mrem As Integer
            ' btnT.Text is converted implicitly to a number. Example: "2024" gives 2024 - 4 =
            ' 2020, so the title becomes "2020-2029" and the Tag becomes 2020.
            mrem = btnT.Text - (btnT.Text Mod 10)
            btnT.Text = mrem & "-" & mrem + 9
            btnT.Tag = mrem

            ' The twelve buttons hold the ten years of the decade plus one year on each side. For
            ' 2020 they read 2019, 2020 … 2029, 2030.
            MonthButton1.Text = mrem - 1

            MonthButton2.Text = mrem

            MonthButton3.Text = mrem + 1
            MonthButton4.Text = mrem + 2
            MonthButton5.Text = mrem + 3
            MonthButton6.Text = mrem + 4
            MonthButton7.Text = mrem + 5
            MonthButton8.Text = mrem + 6
            MonthButton9.Text = mrem + 7
            MonthButton10.Text = mrem + 8
            MonthButton11.Text = mrem + 9
            MonthButton12.Text = mrem + 10


        End If


        If _viewMode = ViewMode.Century Then
            Dim mrem As Integer
            Dim oldre() As String
            oldre = btnT.Text.Split(CChar("-"))
            ' Only the start of the decade range is used. "2020-2029" gives "2020", and 2020 - 20
            ' = 2000, so the title becomes "2000-2099". A second click while in Century recomputes
            ' the same "2000-2099".
            mrem = oldre(0) - (oldre(0) Mod 100)
            btnT.Tag = mrem
            btnT.Text = mrem & "-" & mrem + 99
            ' Each button shows a ten-year range. The list starts one decade before the century
            ' ("1990-1999") and ends one decade after it ("2100-2109").
            MonthButton1.Text = mrem - 10 & "-" & mrem - 1
            MonthButton2.Text = mrem & "-" & mrem + 9
            MonthButton3.Text = mrem + 10 & "-" & mrem + 19
            MonthButton4.Text = mrem + 20 & "-" & mrem + 29
            MonthButton5.Text = mrem + 30 & "-" & mrem + 39
            MonthButton6.Text = mrem + 40 & "-" & mrem + 49
            MonthButton7.Text = mrem + 50 & "-" & mrem + 59
            MonthButton8.Text = mrem + 60 & "-" & mrem + 69
            MonthButton9.Text = mrem + 70 & "-" & mrem + 79
            MonthButton10.Text = mrem + 80 & "-" & mrem + 89
            MonthButton11.Text = mrem + 90 & "-" & mrem + 99
            MonthButton12.Text = mrem + 100 & "-" & mrem + 109


        End If
    End Sub
    ''' <summary>
    ''' Steps one level down from the view that is showing. In Year view a month is chosen and the
    ''' day grid is rebuilt. In Decade view the clicked year becomes the title and the month names
    ''' come back. In Century view the clicked range becomes a decade list.
    ''' </summary>
    Private Sub OnMonthButtonClick(sender As Object, e As EventArgs) Handles MonthButton12.Click, MonthButton11.Click, MonthButton10.Click, MonthButton9.Click, MonthButton8.Click, MonthButton7.Click, MonthButton6.Click, MonthButton5.Click, MonthButton4.Click, MonthButton3.Click, MonthButton2.Click, MonthButton1.Click
        If _viewMode = ViewMode.Year Then
            _viewMode = ViewMode.Month
            tblViewer.ColumnStyles(1).Width = 100

            tblViewer.ColumnStyles(2).Width = 0

            If Me.CalenderType = CalendarStyle.Gregorian Then
                ' The year comes from btnT's text and the month from the clicked button's Tag.
                ' Only the fields of the active calendar are updated.
                _gregorianYear = CType(btnT.Text, Integer)
                _gregorianMonth = CType(sender.Tag, Integer)
            ElseIf Me.CalenderType = CalendarStyle.Hijri Then
                _hijriYear = CType(btnT.Text, Integer)
                _hijriMonth = CType(sender.Tag, Integer)
            Else

                _jalaliYear = CType(btnT.Text, Integer)
                _jalaliMonth = CType(sender.Tag, Integer)


            End If
            ' RefreshCalendar receives the same year and month that were just stored, so the grid
            ' and the stored fields agree.
            RefreshCalendar(CType(btnT.Text, Integer), CType(sender.Tag, Integer))
        ElseIf _viewMode = ViewMode.Decade Then
            ' The clicked button's text is a single year. The two edge buttons therefore jump to
            ' the year just outside the decade, for example 2019 or 2030.
            btnT.Text = sender.Text
            btnT.Tag = sender.Text
            _viewMode = ViewMode.Year


            If _calendarStyle = CalendarStyle.Gregorian Then
                MonthButton1.Text = GregorianMonth.January.ToString()
                MonthButton2.Text = GregorianMonth.February.ToString()
                MonthButton3.Text = GregorianMonth.March.ToString()
                MonthButton4.Text = GregorianMonth.April.ToString()
                MonthButton5.Text = GregorianMonth.May.ToString()
                MonthButton6.Text = GregorianMonth.June.ToString()
                MonthButton7.Text = GregorianMonth.July.ToString()
                MonthButton8.Text = GregorianMonth.August.ToString()
                MonthButton9.Text = GregorianMonth.September.ToString()
                MonthButton10.Text = GregorianMonth.October.ToString()
                MonthButton11.Text = GregorianMonth.November.ToString()
                MonthButton12.Text = GregorianMonth.December.ToString()
            ElseIf _calendarStyle = CalendarStyle.Hijri Then
                MonthButton1.Text = HijriMonth.المحرّم.ToString()
                MonthButton2.Text = HijriMonth.صفر.ToString()
                MonthButton3.Text = HijriMonth.ربيع_الأوّل.ToString()
                MonthButton4.Text = HijriMonth.ربيع_الثاني.ToString()
                MonthButton5.Text = HijriMonth.جمادى_الأولى.ToString()
                MonthButton6.Text = HijriMonth.جمادى_الآخرة.ToString()
                MonthButton7.Text = HijriMonth.رجب.ToString()
                MonthButton8.Text = HijriMonth.شعبان.ToString()
                MonthButton9.Text = HijriMonth.رمضان.ToString()
                MonthButton10.Text = HijriMonth.شوّال.ToString()
                MonthButton11.Text = HijriMonth.ذو_القعدة.ToString()
                MonthButton12.Text = HijriMonth.ذو_الحجة.ToString()
            Else
                MonthButton1.Text = JalaliMonth.فروردین.ToString()
                MonthButton2.Text = JalaliMonth.اردیبهشت.ToString()
                MonthButton3.Text = JalaliMonth.خرداد.ToString()
                MonthButton4.Text = JalaliMonth.تیر.ToString()
                MonthButton5.Text = JalaliMonth.مرداد.ToString()
                MonthButton6.Text = JalaliMonth.شهریور.ToString()
                MonthButton7.Text = JalaliMonth.مهر.ToString()
                MonthButton8.Text = JalaliMonth.آبان.ToString()
                MonthButton9.Text = JalaliMonth.آذر.ToString()
                MonthButton10.Text = JalaliMonth.دی.ToString()
                MonthButton11.Text = JalaliMonth.بهمن.ToString()
                MonthButton12.Text = JalaliMonth.اسفند.ToString()

            End If
            MonthButton1.Tag = 1
            MonthButton2.Tag = 2
            MonthButton3.Tag = 3
            MonthButton4.Tag = 4
            MonthButton5.Tag = 5
            MonthButton6.Tag = 6
            MonthButton7.Tag = 7
            MonthButton8.Tag = 8
            MonthButton9.Tag = 9
            MonthButton10.Tag = 10
            MonthButton11.Tag = 11
            MonthButton12.Tag = 12
        ElseIf _viewMode = ViewMode.Century Then
            _viewMode = ViewMode.Decade
            ' The button text is a range such as "1990-1999". Its start already ends in 0, so 1990
            ' - 0 = 1990, and the decade list is built as in OnTitleClick. "2100-2109" from the
            ' last button moves on to the next century's first decade.
            btnT.Text = sender.Text
            Dim ssp() As String = btnT.Text.Split(CChar("-"))

            Dim mrem As Integer
            mrem = ssp(0) - (ssp(0) Mod 10)

            btnT.Text = mrem & "-" & mrem + 9
            btnT.Tag = mrem

            MonthButton1.Text = mrem - 1

            MonthButton2.Text = mrem

            MonthButton3.Text = mrem + 1
            MonthButton4.Text = mrem + 2
            MonthButton5.Text = mrem + 3
            MonthButton6.Text = mrem + 4
            MonthButton7.Text = mrem + 5
            MonthButton8.Text = mrem + 6
            MonthButton9.Text = mrem + 7
            MonthButton10.Text = mrem + 8
            MonthButton11.Text = mrem + 9
            MonthButton12.Text = mrem + 10


        End If
    End Sub

#Region "OnMonthViewClick"

    ''' <summary>
    ''' Jumps straight back to the current month from Year, Decade or Century view. It clears
    ''' _monthStep first so GetToday starts without a pending month step.
    ''' </summary>
    Private Sub OnMonthViewClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToday.Click
        _monthStep = 0
        _viewMode = ViewMode.Month


        GetToday()

        ' Collapsing column 0 of tblConversions and hiding btnSelected drops any earlier selection
        ' display. The two tblViewer widths then undo what ShowYearView set.
        btnSelected.Visible = False

        tblConversions.ColumnStyles(0).Width = 0
        tblViewer.ColumnStyles(1).Width = 100

        tblViewer.ColumnStyles(2).Width = 0

    End Sub


#End Region

#Region "OnTodayClick"
    Private Sub OnTodayClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DToday.Click
        ' Clicking the today cell also goes back to the current month. It clears _monthStep before
        ' GetToday, the same as OnMonthViewClick.
        _monthStep = 0

        GetToday()

        ' _selectedDateText is set after GetToday, so DayClick handlers see the clicked
        ' text.
        _selectedDateText = sender.text


        ' _selectedDateText here comes from DToday's Text, not its Tag as with the day cells.
        ' DayClick is raised before btnSelected is hidden, so handlers run while the button still
        ' has its earlier visibility.
        RaiseEvent DayClick(sender, e)
        btnSelected.Visible = False


        tblConversions.ColumnStyles(0).Width = 0


    End Sub
#End Region


End Class
