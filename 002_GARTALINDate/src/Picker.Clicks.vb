' Handles every click on a calendar drop-down control hosted in a popup: the day cells, the title
' and grid buttons for moving between month, year, decade and century views, and the two today
' buttons. _viewMode holds the current level and decides which branch ExpandViewRange and
' SelectViewCell take. The btnT title text is both what is shown and the input that those methods
' parse back into numbers. tblViewer switches views by column width, with column 1 used in Month
' mode and column 2 holding the shared 12-button grid. A day click turns the cell's date string
' into a Date for the active calendar, stores it for GregDate, raises DayClick and closes the host
' popup.
Imports PopupControl

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by ConfirmSelection and SelectDay with the clicked button as sender and the original
    ''' click arguments.
    ''' </summary>
    Public Event DayClick As DayClickEventHandler

    ''' <summary>
    ''' Handles the 42 day cells. sender is the clicked button and its Tag is read late-bound. Each
    ''' cell's Tag holds its full date in the active calendar, as FillDayCells writes it.
    ''' </summary>
    Private Sub ConfirmSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DM1.Click, DM2.Click, DM3.Click, DM4.Click, DM5.Click, DM6.Click, DM7.Click, DM8.Click, DM9.Click, DM10.Click, DM11.Click, DM12.Click, DM13.Click, DM14.Click, DM15.Click, DM16.Click, DM17.Click, DM18.Click, DM19.Click, DM20.Click, DM21.Click, DM22.Click, DM23.Click, DM24.Click, DM25.Click, DM26.Click, DM27.Click, DM28.Click, DM29.Click, DM30.Click, DM31.Click, DM32.Click, DM33.Click, DM34.Click, DM35.Click, DM36.Click, DM37.Click, DM38.Click, DM39.Click, DM40.Click, DM41.Click, DM42.Click
        ' Tag is converted implicitly to String. The same text goes unchanged into _selectedDate,
        ' so _selectedDate stays in the active calendar, while _displayedDate below holds the
        ' converted Date.
        Dim cellDate As String = sender.Tag
        _selectedDate = cellDate
        Dim chosenDate As Date
        Dim hostPopup As Popup
        If CalenderType = CalendarStyle.Gregorian Then
            ' Gregorian cells parse directly. For example, a Tag of 2024/3/9 becomes 9 March 2024,
            ' since "M" and "d" accept one- or two-digit parts.
            chosenDate = Date.ParseExact(cellDate, "yyyy/M/d", _gregorianCulture)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            ' The culture is rebuilt on every click and kept in _hijriCulture. ParseExact reads
            ' the year, month and day in that culture's calendar, so the numbers in the Tag are
            ' taken as Hijri and the resulting Date holds the matching Gregorian day.
            _hijriCulture = New System.Globalization.CultureInfo("ar-SA")
            chosenDate = Date.ParseExact(cellDate, "yyyy/M/d", _hijriCulture)

            ' Shifts the parsed Hijri date back by _hijriCorrection days, so a _hijriCorrection of 1
            ' yields the Gregorian day before the one parsed. The Gregorian and Persian branches apply
            ' no such shift.
            chosenDate = chosenDate.AddDays(-1 * _hijriCorrection)

        Else
            Dim miladiParts() As String = SunCalendar.SunCalendar.Shamsi2Miladi(cellDate).Split("/")
            ' Converts the Persian solar date string in cellDate straight to a Gregorian Date.
            chosenDate = SunCalendar.SunCalendar.Shamsi2MiladiD(cellDate)

        End If
        ' Stored before the event is raised, so DayClick handlers that read GregDate already see
        ' the new day.
        _displayedDate = chosenDate
        RaiseEvent DayClick(sender, e)
        ' Parent is converted implicitly to Popup, so a day click needs the control to sit
        ' directly in a Popup. The popup closes only after DayClick handlers have returned.
        hostPopup = Parent
        hostPopup.Close()

    End Sub
    ''' <summary>
    ''' For the Gregorian and Hijri styles the value is stored as given. For the Persian style its
    ''' Year, Month and Day are read as a Persian date. For example, 1402, 1 and 5 become the string
    ''' 1402/01/05, which Shamsi2Miladi converts, and its result is converted implicitly to Date.
    ''' </summary>
    Private Sub SetSelectedDate(ByVal e As System.DateTime)
        If CalenderType = CalendarStyle.Gregorian Then
            _displayedDate = e
        ElseIf CalenderType = CalendarStyle.Hijri Then
            _displayedDate = e
        Else

            Dim DateL As String = e.Year & "/" & Format(e.Month, "00") & "/" & Format(e.Day, "00")
            Dim DD As Date
            DD = SunCalendar.SunCalendar.Shamsi2Miladi(DateL)
            _displayedDate = DD
        End If


    End Sub
    ''' <summary>
    ''' The chosen day as a Date whatever calendar is displayed. It is set by ConfirmSelection and
    ''' SetSelectedDate but not by SelectDay.
    ''' </summary>
    Public ReadOnly Property GregDate() As Date
        Get
            Return _displayedDate
        End Get
    End Property
    ''' <summary>
    ''' Opens the 12-cell grid as a month list for the year currently tracked for the active
    ''' calendar. Column 1 of tblViewer collapses and column 2 takes the width. Each cell's Tag gets
    ''' its month number 1 to 12, which SelectViewCell later passes to UpdateMonthView.
    ''' </summary>
    Private Sub ShowYearView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMonth.Click
        _viewMode = ViewMode.Year
        Me.tblViewer.ColumnStyles(1).Width = 0
        Me.tblViewer.ColumnStyles(2).Width = 100
        If _calendarStyle = CalendarStyle.Gregorian Then
            Me.CellButton1.Text = GregorianMonth.January.ToString
            Me.CellButton2.Text = GregorianMonth.February.ToString
            Me.CellButton3.Text = GregorianMonth.March.ToString
            Me.CellButton4.Text = GregorianMonth.April.ToString
            Me.CellButton5.Text = GregorianMonth.May.ToString
            Me.CellButton6.Text = GregorianMonth.June.ToString
            Me.CellButton7.Text = GregorianMonth.July.ToString
            Me.CellButton8.Text = GregorianMonth.August.ToString
            Me.CellButton9.Text = GregorianMonth.September.ToString
            Me.CellButton10.Text = GregorianMonth.October.ToString
            Me.CellButton11.Text = GregorianMonth.November.ToString
            Me.CellButton12.Text = GregorianMonth.December.ToString
        ElseIf _calendarStyle = CalendarStyle.Hijri Then
            Me.CellButton1.Text = HijriMonth.المحرّم.ToString
            Me.CellButton2.Text = HijriMonth.صفر.ToString
            ' CType(n, HijriMonth).ToString gives the name of the member whose value is n, or n
            ' itself as text if no member has that value.
            Me.CellButton3.Text = CType(3, HijriMonth).ToString
            Me.CellButton4.Text = CType(4, HijriMonth).ToString
            Me.CellButton5.Text = CType(5, HijriMonth).ToString
            Me.CellButton6.Text = CType(6, HijriMonth).ToString
            Me.CellButton7.Text = HijriMonth.رجب.ToString
            Me.CellButton8.Text = HijriMonth.شعبان.ToString
            Me.CellButton9.Text = HijriMonth.رمضان.ToString
            Me.CellButton10.Text = HijriMonth.شوّال.ToString
            Me.CellButton11.Text = CType(11, HijriMonth).ToString
            Me.CellButton12.Text = CType(12, HijriMonth).ToString

        Else

            Me.CellButton1.Text = JalaliMonth.فروردین.ToString
            Me.CellButton2.Text = JalaliMonth.اردیبهشت.ToString
            Me.CellButton3.Text = JalaliMonth.خرداد.ToString
            Me.CellButton4.Text = JalaliMonth.تیر.ToString
            Me.CellButton5.Text = JalaliMonth.مرداد.ToString
            Me.CellButton6.Text = JalaliMonth.شهریور.ToString
            Me.CellButton7.Text = JalaliMonth.مهر.ToString
            Me.CellButton8.Text = JalaliMonth.آبان.ToString
            Me.CellButton9.Text = JalaliMonth.آذر.ToString
            Me.CellButton10.Text = JalaliMonth.دی.ToString
            Me.CellButton11.Text = JalaliMonth.بهمن.ToString
            Me.CellButton12.Text = JalaliMonth.اسفند.ToString
        End If
        Me.CellButton1.Tag = 1
        Me.CellButton2.Tag = 2
        Me.CellButton3.Tag = 3
        Me.CellButton4.Tag = 4
        Me.CellButton5.Tag = 5
        Me.CellButton6.Tag = 6
        Me.CellButton7.Tag = 7
        Me.CellButton8.Tag = 8
        Me.CellButton9.Tag = 9
        Me.CellButton10.Tag = 10
        Me.CellButton11.Tag = 11
        Me.CellButton12.Tag = 12
        If CalenderType = CalendarStyle.Gregorian Then
            Me.btnT.Text = _gregorianYear
        ElseIf CalenderType = CalendarStyle.Hijri Then
            Me.btnT.Text = _hijriYear
        Else
            Me.btnT.Text = _jalaliYear
        End If
        ' The grid's today button mirrors DToday's text and Tag.
        Me.btnToday.Text = Me.DToday.Text
        Me.btnToday.Tag = Me.DToday.Tag
        Me.tblMonth.Visible = True
    End Sub
    ''' <summary>
    ''' Each click on the title widens the 12-cell grid by one level only, from Year to Decade or
    ''' from Decade to Century. In Century mode it just recomputes the same century, and in Month
    ''' mode nothing changes. Cells 1 and 12 are grayed because they show the neighbours just
    ''' outside the range.
    ''' </summary>
    Private Sub ExpandViewRange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT.Click
        If _viewMode = ViewMode.Year Then
            Me.CellButton1.ForeColor = Drawing.Color.Gray
            Me.CellButton12.ForeColor = Drawing.Color.Gray
            _viewMode = ViewMode.Decade
        ElseIf _viewMode = ViewMode.Decade Then
            Me.CellButton1.ForeColor = Drawing.Color.Gray
            Me.CellButton12.ForeColor = Drawing.Color.Gray
            _viewMode = ViewMode.Century
        End If
        If _viewMode = ViewMode.Decade Then
            ' The title still holds a single year here and is converted implicitly to a number.
            ' For example, 2023 gives MI = 2023 - 3 = 2020, a title of 2020 - 2029 and cells 2019
            ' through 2030.
            Dim MI As Integer = (Me.btnT.Text) - ((Me.btnT.Text) Mod 10)
            Me.btnT.Text = MI & " - " & MI + 9
            Me.btnT.Tag = MI
            Me.CellButton1.Text = MI - 1
            Me.CellButton2.Text = MI
            Me.CellButton3.Text = MI + 1
            Me.CellButton4.Text = MI + 2
            Me.CellButton5.Text = MI + 3
            Me.CellButton6.Text = MI + 4
            Me.CellButton7.Text = MI + 5
            Me.CellButton8.Text = MI + 6
            Me.CellButton9.Text = MI + 7
            Me.CellButton10.Text = MI + 8
            Me.CellButton11.Text = MI + 9
            Me.CellButton12.Text = MI + 10
        End If
        If _viewMode = ViewMode.Century Then
            ' The title is now a range such as 2020 - 2029. Its first part, trailing space
            ' included, converts to 2020, so MI = 2000, the title becomes 2000 - 2099 and the
            ' cells run from 1990 - 1999 to 2100 - 2109.
            Dim titleRange() As String = Me.btnT.Text.Split("-")
            Dim MI As Integer = (titleRange(0)) - ((titleRange(0)) Mod 100)
            Me.btnT.Tag = MI
            Me.btnT.Text = MI & " - " & MI + 99
            Me.CellButton1.Text = MI - 10 & " - " & MI - 1
            Me.CellButton2.Text = MI & " - " & MI + 9
            Me.CellButton3.Text = MI + 10 & " - " & MI + 19
            Me.CellButton4.Text = MI + 20 & " - " & MI + 29
            Me.CellButton5.Text = MI + 30 & " - " & MI + 39
            Me.CellButton6.Text = MI + 40 & " - " & MI + 49
            Me.CellButton7.Text = MI + 50 & " - " & MI + 59
            Me.CellButton8.Text = MI + 60 & " - " & MI + 69
            Me.CellButton9.Text = MI + 70 & " - " & MI + 79
            Me.CellButton10.Text = MI + 80 & " - " & MI + 89
            Me.CellButton11.Text = MI + 90 & " - " & MI + 99
            Me.CellButton12.Text = MI + 100 & " - " & MI + 109
        End If
    End Sub
    ''' <summary>
    ''' Moves the 12-cell grid down one level from the mode that was showing: a month opens that
    ''' month's day grid, a year opens its month list, and a decade opens its years. The grayed edge
    ''' cells act the same way, so clicking 2019 under 2020 - 2029 opens 2019.
    ''' </summary>
    Private Sub SelectViewCell(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CellButton12.Click, CellButton11.Click, CellButton10.Click, CellButton9.Click, CellButton8.Click, CellButton7.Click, CellButton6.Click, CellButton5.Click, CellButton4.Click, CellButton3.Click, CellButton2.Click, CellButton1.Click
        If _viewMode = ViewMode.Year Then
            _viewMode = ViewMode.Month
            Me.tblViewer.ColumnStyles(1).Width = 100
            Me.tblViewer.ColumnStyles(2).Width = 0
            If CalenderType = CalendarStyle.Gregorian Then
                ' The title year and the cell's month Tag are copied only into the fields of the
                ' active calendar; the other calendars' fields keep their values.
                _gregorianYear = Me.btnT.Text
                _gregorianMonth = sender.tag
            ElseIf CalenderType = CalendarStyle.Hijri Then
                _hijriYear = Me.btnT.Text
                _hijriMonth = sender.tag
            Else
                _jalaliYear = Me.btnT.Text
                _jalaliMonth = sender.tag
            End If
            Me.tblMonth.Visible = False
            UpdateMonthView(btnT.Text, sender.tag)
        ElseIf _viewMode = ViewMode.Decade Then
            ' Here btnT.Tag gets the year as text, while ExpandViewRange and the Century branch
            ' store an Integer, so the Tag may hold either type.
            Me.btnT.Text = sender.text
            Me.btnT.Tag = sender.text
            Me.CellButton1.ForeColor = Drawing.Color.Black
            Me.CellButton12.ForeColor = Drawing.Color.Black

            _viewMode = ViewMode.Year

            If _calendarStyle = CalendarStyle.Gregorian Then
                Me.CellButton1.Text = GregorianMonth.January.ToString
                Me.CellButton2.Text = GregorianMonth.February.ToString
                Me.CellButton3.Text = GregorianMonth.March.ToString
                Me.CellButton4.Text = GregorianMonth.April.ToString
                Me.CellButton5.Text = GregorianMonth.May.ToString
                Me.CellButton6.Text = GregorianMonth.June.ToString
                Me.CellButton7.Text = GregorianMonth.July.ToString
                Me.CellButton8.Text = GregorianMonth.August.ToString
                Me.CellButton9.Text = GregorianMonth.September.ToString
                Me.CellButton10.Text = GregorianMonth.October.ToString
                Me.CellButton11.Text = GregorianMonth.November.ToString
                Me.CellButton12.Text = GregorianMonth.December.ToString
            ElseIf _calendarStyle = CalendarStyle.Hijri Then
                Me.CellButton1.Text = HijriMonth.المحرّم.ToString
                Me.CellButton2.Text = HijriMonth.صفر.ToString
                Me.CellButton3.Text = CType(3, HijriMonth).ToString
                Me.CellButton4.Text = CType(4, HijriMonth).ToString
                Me.CellButton5.Text = CType(5, HijriMonth).ToString
                Me.CellButton6.Text = CType(6, HijriMonth).ToString
                Me.CellButton7.Text = HijriMonth.رجب.ToString
                Me.CellButton8.Text = HijriMonth.شعبان.ToString
                Me.CellButton9.Text = HijriMonth.رمضان.ToString
                Me.CellButton10.Text = HijriMonth.شوّال.ToString
                Me.CellButton11.Text = CType(11, HijriMonth).ToString
                Me.CellButton12.Text = CType(12, HijriMonth).ToString
            Else
                Me.CellButton1.Text = JalaliMonth.فروردین.ToString
                Me.CellButton2.Text = JalaliMonth.اردیبهشت.ToString
                Me.CellButton3.Text = JalaliMonth.خرداد.ToString
                Me.CellButton4.Text = JalaliMonth.تیر.ToString
                Me.CellButton5.Text = JalaliMonth.مرداد.ToString
                Me.CellButton6.Text = JalaliMonth.شهریور.ToString
                Me.CellButton7.Text = JalaliMonth.مهر.ToString
                Me.CellButton8.Text = JalaliMonth.آبان.ToString
                Me.CellButton9.Text = JalaliMonth.آذر.ToString
                Me.CellButton10.Text = JalaliMonth.دی.ToString
                Me.CellButton11.Text = JalaliMonth.بهمن.ToString
                Me.CellButton12.Text = JalaliMonth.اسفند.ToString
            End If
            Me.CellButton1.Tag = 1
            Me.CellButton2.Tag = 2
            Me.CellButton3.Tag = 3
            Me.CellButton4.Tag = 4
            Me.CellButton5.Tag = 5
            Me.CellButton6.Tag = 6
            Me.CellButton7.Tag = 7
            Me.CellButton8.Tag = 8
            Me.CellButton9.Tag = 9
            Me.CellButton10.Tag = 10
            Me.CellButton11.Tag = 11
            Me.CellButton12.Tag = 12
        ElseIf _viewMode = ViewMode.Century Then
            ' A range such as 2010 - 2019 gives MI = 2010, the title 2010 - 2019 and cells 2009
            ' through 2020. Cells 1 and 12 keep the gray set when Century mode opened.
            _viewMode = ViewMode.Decade
            Me.btnT.Text = sender.text
            Dim titleRange() As String = Me.btnT.Text.Split("-")
            Dim MI As Integer = (titleRange(0)) - ((titleRange(0)) Mod 10)
            Me.btnT.Text = MI & " - " & MI + 9
            Me.btnT.Tag = MI
            Me.CellButton1.Text = MI - 1
            Me.CellButton2.Text = MI
            Me.CellButton3.Text = MI + 1
            Me.CellButton4.Text = MI + 2
            Me.CellButton5.Text = MI + 3
            Me.CellButton6.Text = MI + 4
            Me.CellButton7.Text = MI + 5
            Me.CellButton8.Text = MI + 6
            Me.CellButton9.Text = MI + 7
            Me.CellButton10.Text = MI + 8
            Me.CellButton11.Text = MI + 9
            Me.CellButton12.Text = MI + 10
        End If
    End Sub
    ''' <summary>
    ''' Returns from any grid level to Month mode. _monthStep is cleared before RefreshDates runs,
    ''' so RefreshDates works from a zero step; the edge cells lose their gray and column 1 of
    ''' tblViewer is widened again.
    ''' </summary>
    Private Sub ResetToMonthView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        _monthStep = 0
        _viewMode = ViewMode.Month
        Me.CellButton1.ForeColor = Drawing.Color.Black
        Me.CellButton12.ForeColor = Drawing.Color.Black
        RefreshDates()
        Me.tblViewer.ColumnStyles(1).Width = 100
        Me.tblViewer.ColumnStyles(2).Width = 0

    End Sub
    ''' <summary>
    ''' Unlike ConfirmSelection, this keeps the button's Text rather than a Tag in _selectedDate,
    ''' leaves _displayedDate unchanged and does not close the popup.
    ''' </summary>
    Private Sub SelectDay(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToday.Click
        _monthStep = 0
        RefreshDates()
        _selectedDate = sender.Text

        RaiseEvent DayClick(sender, e)
    End Sub

End Class
