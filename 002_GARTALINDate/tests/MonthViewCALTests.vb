Imports System.ComponentModel
Imports System.Globalization
Imports GARTALIN.Date.Example
Imports GARTALIN.Windows.Forms
Imports Xunit

''' <summary>MonthViewCAL as the example's form hosts it.</summary>
Public Class MonthViewCALTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a newly built and shown form,
    ''' and view is that form's own MonthViewCAL with the example's settings.
    ''' </summary>
    Private ReadOnly form As New ExampleForm
    Private ReadOnly view As MonthViewCAL = form.MonthView
    Private ReadOnly english As New CultureInfo("en-US")

    Public Sub New()
        form.Show()
    End Sub

    ''' <summary>
    ''' Disposing the form also disposes its child controls, so the view goes with it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Day cells are named D1 to D42 and run row by row from the top left. The cast fails if a name
    ''' is missing.
    ''' </summary>
    Private Function Cell(ByVal n As Integer) As CButton
        Return CType(view.tblDays.Controls("D" & n), CButton)
    End Function

    ''' <summary>The number of the cell holding the given date.</summary>
    Private Function CellOf(ByVal tag As String) As Integer
        ' Single fails the test when the text yyyy/MM/dd is in no cell or in more than one, so
        ' every shown date must appear once among the 42 cells.
        Return Enumerable.Range(1, 42).Single(Function(n) CStr(Cell(n).Tag) = tag)
    End Function

    Private Function Headers() As String()
        Return {view.WeekdayButton1, view.WeekdayButton2, view.WeekdayButton3, view.WeekdayButton4, view.WeekdayButton5, view.WeekdayButton6, view.WeekdayButton7}.Select(Function(b) b.Text).ToArray()
    End Function

    ''' <summary>Saturday 1 to Friday 7, as WeekDayGregorian numbers the days.</summary>
    Private Shared Function WeekdayNumber(ByVal day As Date) As Integer
        ' DayOfWeek counts Sunday as 0 and Saturday as 6. Adding 1, taking Mod 7 and adding 1 maps
        ' Saturday (6) to 1, Sunday (0) to 2 and Friday (5) to 7.
        Return (CInt(day.DayOfWeek) + 1) Mod 7 + 1
    End Function

    ''' <summary>
    ''' Clicking the title opens the month list, where MonthButton1 to MonthButton12 stand for
    ''' January to December. Clicking one of them shows that month of the year on display.
    ''' </summary>
    Private Sub ShowMonth(ByVal month As Integer)
        view.DMonth.PerformClick()
        CType(view.Controls.Find("MonthButton" & month, True)(0), CButton).PerformClick()
    End Sub

    <Fact>
    Public Sub Gregorian_ShowsTheCurrentMonthWithTodayMarked()
        Dim today = Date.Today
        ' The long date uses US English names and a space on each side of the comma: weekday,
        ' comma, two-digit day, month name, four-digit year.
        Assert.Equal(today.ToString("dddd , dd MMMM yyyy", english), view.DToday.Text)
        ' The title begins with the month's enum name and then yyyy/MM. StartsWith leaves room for
        ' text after that.
        Assert.StartsWith(CType(today.Month, MonthViewCAL.GregorianMonth).ToString() & " " & today.ToString("yyyy/MM"), view.DMonth.Text)
        Assert.Equal({"Saturday", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday"}, Headers())
        Dim n = CellOf(today.ToString("yyyy/MM/dd"))
        Assert.Equal(today.ToString("dd"), Cell(n).Text)
        ' The column of cell n is (n - 1) Mod 7 + 1. With the default Saturday start it must equal
        ' today's Saturday-based number, so a Sunday lands in column 2.
        Assert.Equal(WeekdayNumber(today), (n - 1) Mod 7 + 1)
        Assert.True(Cell(n).Font.Bold)
        Assert.Equal(view.TodayBackColor, Cell(n).ColorFillSolid)
        ' Cells 7, 14, …, 42 form the last column, which is Friday under the default start, and
        ' each of them must take HolidaysColor.
        For row = 0 To 5
            Assert.Equal(view.HolidaysColor, Cell(7 + 7 * row).ForeColor)
        Next
        Dim first = CellOf(today.ToString("yyyy/MM/01"))
        Dim last = CellOf(today.ToString("yyyy/MM/") & Date.DaysInMonth(today.Year, today.Month))
        ' By default the cells before the month's first day and after its last day show days of
        ' the neighbouring months, so none of them is empty. Turning off ShowPrevMonth and
        ' ShowNextMonth must blank them.
        Assert.All(Enumerable.Range(1, 42).Where(Function(i) i < first OrElse i > last), Sub(i) Assert.NotEqual("", Cell(i).Text))
        view.ShowPrevMonth = False
        view.ShowNextMonth = False
        Assert.All(Enumerable.Range(1, 42).Where(Function(i) i < first OrElse i > last), Sub(i) Assert.Equal("", Cell(i).Text))
    End Sub

    <Theory>
    <InlineData(MonthViewCAL.WeekDayGregorian.Saturday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Sunday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Monday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Tuesday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Wednesday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Thursday)>
    <InlineData(MonthViewCAL.WeekDayGregorian.Friday)>
    Public Sub WeekStartDay_PutsEachDayUnderItsWeekday(ByVal start As MonthViewCAL.WeekDayGregorian)
        view.WeekStartDay = start
        Assert.Equal(start.ToString(), Headers()(0))
        Dim firstDay = New Date(Date.Today.Year, Date.Today.Month, 1)
        Dim n = CellOf(firstDay.ToString("yyyy/MM/dd"))
        Assert.InRange(n, 1, 7)
        ' This formula needs WeekDayGregorian to number the days as WeekdayNumber does. For a
        ' month starting on Tuesday (4) with a Monday (3) start, (4 - 3 + 7) Mod 7 + 1 = 2. Adding
        ' 7 keeps the difference from going negative before the Mod.
        Assert.Equal((WeekdayNumber(firstDay) - CInt(start) + 7) Mod 7 + 1, n)
        ' When the month does not begin in column 1, the cell before its first day must hold the
        ' previous calendar day, so the grid is filled with consecutive dates.
        If n > 1 Then Assert.Equal(firstDay.AddDays(-1).ToString("yyyy/MM/dd"), Cell(n - 1).Tag)
    End Sub

    <Fact>
    Public Sub PrevNextButtons_StepOneMonthAcrossTheYearEnd()
        Dim year = Date.Today.Year
        ' Starting from December makes the next click cross into January of the following year.
        ' The two back clicks then cross back and step once more within the same year.
        ShowMonth(12)
        Assert.StartsWith("December " & year & "/12", view.DMonth.Text)
        view.DNextMonth.PerformClick()
        Assert.StartsWith("January " & year + 1 & "/01", view.DMonth.Text)
        Assert.Equal("01", Cell(CellOf((year + 1) & "/01/01")).Text)
        view.DPrevMonth.PerformClick()
        Assert.StartsWith("December " & year & "/12", view.DMonth.Text)
        view.DPrevMonth.PerformClick()
        Assert.StartsWith("November " & year & "/11", view.DMonth.Text)
    End Sub

    <Fact>
    Public Sub TitleZoomsOutToYearDecadeAndCenturyAndCellsZoomBackIn()
        Dim year = Date.Today.Year
        ' The decade and the century round the year down, so 1987 gives 1980 and 1900.
        Dim decade = year - year Mod 10
        Dim century = year - year Mod 100
        view.DMonth.PerformClick()
        ' The month list is showing when column 2 of tblViewer takes the full width of 100. The
        ' day grid is column 1, as the checks near the end show.
        Assert.Equal(100, view.tblViewer.ColumnStyles(2).Width)
        Assert.Equal("January", view.MonthButton1.Text)
        Assert.Equal(CStr(year), view.btnT.Text)
        ' In the month list GlassButton4 moves one year forward and GlassButton3 one year back, so
        ' the second click returns to the current year before zooming out.
        view.GlassButton4.PerformClick()
        Assert.Equal(CStr(year + 1), view.btnT.Text)
        view.GlassButton3.PerformClick()
        view.btnT.PerformClick()
        Assert.Equal(decade & "-" & decade + 9, view.btnT.Text)
        ' The decade list starts with the year before the decade, for example 1979 for 1980-1989.
        Assert.Equal(CStr(decade - 1), view.MonthButton1.Text)
        view.btnT.PerformClick()
        ' The title of the current range has no spaces around its hyphen, while the title after
        ' GlassButton4 and the decade buttons have spaces. The strings are compared exactly, so
        ' this difference matters.
        Assert.Equal(century & "-" & century + 99, view.btnT.Text)
        view.GlassButton4.PerformClick()
        Assert.Equal(century + 100 & " - " & century + 199, view.btnT.Text)
        view.GlassButton3.PerformClick()
        ' After GlassButton3 steps back to the current century, the third button holds that
        ' century's second decade.
        Assert.Equal(century + 10 & " - " & century + 19, view.MonthButton3.Text)
        view.MonthButton3.PerformClick()
        Assert.Equal(century + 10 & "-" & century + 19, view.btnT.Text)
        view.MonthButton5.PerformClick()
        ' The fifth button of a decade list is the decade's fourth year, because decade - 1 comes
        ' first; this gives century + 13.
        Assert.Equal(CStr(century + 13), view.btnT.Text)
        Assert.Equal("March", view.MonthButton3.Text)
        view.MonthButton3.PerformClick()
        Assert.Equal(100, view.tblViewer.ColumnStyles(1).Width)
        ' Choosing a month returns to the day grid, with column 1 at full width, on March of that
        ' year.
        Assert.StartsWith("March " & century + 13 & "/03", view.DMonth.Text)
        view.DMonth.PerformClick()
        view.btnToday.PerformClick()
        Assert.Equal(100, view.tblViewer.ColumnStyles(1).Width)
        Assert.StartsWith(CType(Date.Today.Month, MonthViewCAL.GregorianMonth).ToString() & " " & Date.Today.ToString("yyyy/MM"), view.DMonth.Text)
    End Sub

    <Fact>
    Public Sub ClickingADay_ReportsItAndShowsItInTheStrip()
        Dim reported As New List(Of String)
        ' The handler records SelectedDate at the moment DayClick is raised, so the list shows
        ' what the control had set before it raised the event.
        AddHandler view.DayClick, Sub(sender, e) reported.Add(view.SelectedDate)
        view.ShowConversions = True
        Dim today = Date.Today
        ' The test uses a day other than today: the 1st, or the 2nd when today is the 1st.
        Dim other = New Date(today.Year, today.Month, If(today.Day = 1, 2, 1))
        Cell(CellOf(other.ToString("yyyy/MM/dd"))).PerformClick()
        Assert.Equal({other.ToString("yyyy/MM/dd")}, reported)
        Assert.Equal(other, view.qDate)
        ' The selected-date strip is shown only for a day that is not today. Clicking today hides
        ' the strip, while DayClick is still raised.
        Assert.True(view.btnSelected.Visible)
        Assert.Equal("Selected Date: " & other.ToString("yyyy/MM/dd"), view.btnSelected.Text)
        Cell(CellOf(today.ToString("yyyy/MM/dd"))).PerformClick()
        Assert.Equal(today.ToString("yyyy/MM/dd"), reported.Last())
        Assert.False(view.btnSelected.Visible)
    End Sub

    <Fact>
    Public Sub Hijri_ShowsTheCurrentHijriMonthMovedByTheCorrection()
        view.CalenderType = MonthViewCAL.CalendarStyle.Hijri
        Assert.Equal(Hijri.Dates.HDateNowLong(0), view.DToday.Text)
        Dim today = Hijri.Dates.HDateNow(0)
        ' HDateNow gives yyyy/MM/dd, so zero-based characters 5 and 6 hold the month and the first
        ' seven characters hold yyyy/MM.
        Dim month = CInt(today.Substring(5, 2))
        Assert.StartsWith(CType(month, MonthViewCAL.HijriMonth).ToString() & " " & today.Substring(0, 7), view.DMonth.Text)
        Assert.EndsWith(" هجری قمری", view.DMonth.Text)
        Assert.True(Cell(CellOf(today)).Font.Bold)
        ' A correction of 2 makes the date two Hijri days on count as today: its cell is bold, and
        ' it stands in the column of today's real weekday.
        view.HijriCorrection = 2
        Assert.Equal(Hijri.Dates.HDateNow(2), view.DToday.Tag)
        Assert.True(Cell(CellOf(Hijri.Dates.HDateNow(2))).Font.Bold)
        Assert.Equal(WeekdayNumber(Date.Today), (CellOf(Hijri.Dates.HDateNow(2)) - 1) Mod 7 + 1)
    End Sub

    <Fact>
    Public Sub Jalali_StopsAtTheSunCalendarLicenceCheck()
        ' Jalali needs SunCalendar, whose initialiser refuses the licence, so the setter throws
        ' the wrapped LicenseException.
        Dim refused = Assert.Throws(Of TypeInitializationException)(Sub() view.CalenderType = MonthViewCAL.CalendarStyle.Jalali)
        Assert.IsType(Of LicenseException)(refused.InnerException)
    End Sub

    <Fact>
    Public Sub OptionsChangeTheRowsTheArrowsAndTheShownMonth()
        view.ShowConversions = True
        view.ShowEvents = True
        ' Conversions and events each take a row 50 high, rows 1 and 2 of tblMain. Turning
        ' conversions off shrinks row 1 to 0 and hides tblConversions.
        Assert.Equal(50, view.tblMain.RowStyles(1).Height)
        Assert.Equal(50, view.tblMain.RowStyles(2).Height)
        view.ShowConversions = False
        Assert.Equal(0, view.tblMain.RowStyles(1).Height)
        Assert.False(view.tblConversions.Visible)

        ' The arrow images are cleared first, so the asserts prove that the RightToLeft change
        ' sets them again.
        view.DNext.Image = Nothing
        view.DPrev.Image = Nothing
        view.RightToLeft = RightToLeft.Yes
        Assert.NotNull(view.DNext.Image)
        Assert.NotNull(view.DPrev.Image)

        ' The 3rd or the 20th is chosen so the day is at least one day away from today, and
        ' today's own colour cannot be what the fill check sees.
        Dim plain = New Date(Date.Today.Year, Date.Today.Month, If(Date.Today.Day > 15, 3, 20))
        view.DaysFont = New Font("Segoe UI", 12)
        view.HolidaysColor = Color.Green
        view.DaysBackColor = Color.Yellow
        Dim n = CellOf(plain.ToString("yyyy/MM/dd"))
        Assert.Equal(12, Cell(n).Font.Size)
        Assert.Equal(Color.Yellow, Cell(n).ColorFillSolid)
        ' Cell 7 is the Friday column of the first row, so it takes the new HolidaysColor.
        Assert.Equal(Color.Green, Cell(7).ForeColor)
    End Sub

End Class
