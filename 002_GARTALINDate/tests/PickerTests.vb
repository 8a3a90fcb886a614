Imports System.ComponentModel
Imports System.IO
Imports GARTALIN.Date.Example
Imports GARTALIN.Windows.Forms
Imports Xunit

''' <summary>Picker as the example opens it: in a PopupControl.Popup under its button.</summary>
Public Class PickerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new form and opens the picker with the example's PickButton. That must
    ''' leave exactly one open Popup, whose first control is the Picker.
    ''' </summary>
    Private ReadOnly form As New ExampleForm
    Private ReadOnly dropDown As PopupControl.Popup
    Private ReadOnly picker As Picker

    Public Sub New()
        form.Show()
        form.PickButton.PerformClick()
        dropDown = Application.OpenForms.OfType(Of PopupControl.Popup).Single()
        picker = CType(dropDown.Controls(0), Picker)
    End Sub

    ''' <summary>
    ''' The popup is an open form of its own, so it is disposed separately from the example form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dropDown.Dispose()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' The picker's cells are named Day1 to Day42, where MonthViewCAL uses D1 to D42.
    ''' </summary>
    Private Function Cell(ByVal n As Integer) As CButton
        Return CType(picker.tblDays.Controls("Day" & n), CButton)
    End Function

    Private Function CellOf(ByVal tag As String) As Integer
        Return Enumerable.Range(1, 42).Single(Function(n) CStr(Cell(n).Tag) = tag)
    End Function

    <Fact>
    Public Sub ExampleButton_OpensThePickerOnTheCurrentMonth()
        Dim today = Date.Today
        Assert.True(dropDown.Visible)
        Assert.Equal(today.ToString("dddd , dd MMMM yyyy", New Globalization.CultureInfo("en-US")), picker.DToday.Text)
        ' The picker's title holds only the month name and the year, with no yyyy/MM part.
        Assert.Equal(CType(today.Month, MonthViewCAL.GregorianMonth).ToString() & " " & today.Year, picker.DMonth.Text)
        Assert.Equal({"Saturday", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday"},
                     {picker.WeekdayHeader1, picker.WeekdayHeader2, picker.WeekdayHeader3, picker.WeekdayHeader4, picker.WeekdayHeader5, picker.WeekdayHeader6, picker.WeekdayHeader7}.Select(Function(b) b.Text))
        Dim n = CellOf(today.ToString("yyyy/MM/dd"))
        ' Here columns count from 0: (DayOfWeek + 1) Mod 7 makes Saturday 0 and Friday 6.
        Assert.Equal((CInt(today.DayOfWeek) + 1) Mod 7, (n - 1) Mod 7)
        Assert.NotNull(Cell(n).Image)
        ' Nothing is selected yet, so today's cell must be the only one with an image.
        Assert.Equal(1, Enumerable.Range(1, 42).Count(Function(i) Cell(i).Image IsNot Nothing))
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
        picker.WeekStartDay = start
        Assert.Equal(start.ToString(), picker.WeekdayHeader1.Text)
        Dim firstDay = New Date(Date.Today.Year, Date.Today.Month, 1)
        ' This is the first day's Saturday-based number, so a Sunday gives 2. The expected cell is
        ' its distance from the week start plus one.
        Dim weekday = (CInt(firstDay.DayOfWeek) + 1) Mod 7 + 1
        Dim n = CellOf(firstDay.ToString("yyyy/MM/dd"))
        Assert.Equal((weekday - CInt(start) + 7) Mod 7 + 1, n)
        If n > 1 Then Assert.Equal(firstDay.AddDays(-1).ToString("yyyy/MM/dd"), Cell(n - 1).Tag)
    End Sub

    <Fact>
    Public Sub NavigationStepsMonthsAcrossTheYearEndAndZoomsThroughYearDecadeAndCentury()
        Dim year = Date.Today.Year
        Dim century = year - year Mod 100
        ' The zoom works as in MonthViewCAL, but the lists use CellButton1 to CellButton12.
        picker.DMonth.PerformClick()
        Assert.Equal(100, picker.tblViewer.ColumnStyles(2).Width)
        Assert.Equal(CStr(year), picker.btnT.Text)
        picker.CellButton12.PerformClick()
        Assert.Equal("December " & year, picker.DMonth.Text)
        picker.DNextMonth.PerformClick()
        Assert.Equal("January " & year + 1, picker.DMonth.Text)
        Assert.Equal("01", Cell(CellOf((year + 1) & "/01/01")).Text)
        picker.DPrevMonth.PerformClick()
        Assert.Equal("December " & year, picker.DMonth.Text)

        picker.DMonth.PerformClick()
        ' Two clicks on the title go from the year to its decade and then to its century.
        picker.btnT.PerformClick()
        picker.btnT.PerformClick()
        Assert.Equal(century & " - " & century + 99, picker.btnT.Text)
        picker.CellButton3.PerformClick()
        Assert.Equal(century + 10 & " - " & century + 19, picker.btnT.Text)
        picker.CellButton5.PerformClick()
        Assert.Equal(CStr(century + 13), picker.btnT.Text)
        picker.CellButton3.PerformClick()
        Assert.Equal("March " & century + 13, picker.DMonth.Text)
        Assert.Equal(100, picker.tblViewer.ColumnStyles(1).Width)

        picker.DMonth.PerformClick()
        picker.btnToday.PerformClick()
        Assert.Equal(CType(Date.Today.Month, MonthViewCAL.GregorianMonth).ToString() & " " & year, picker.DMonth.Text)
    End Sub

    <Fact>
    Public Sub ClickingADay_SetsTheDatesRaisesDayClickAndClosesThePopup()
        ' Console output is redirected only around the click and is put back in Finally even if
        ' the click throws, so the DayClick log line can be read without leaving the writer in
        ' place for other tests.
        Dim written As New StringWriter
        Dim console = System.Console.Out
        System.Console.SetOut(written)
        Dim day = New Date(Date.Today.Year, Date.Today.Month, If(Date.Today.Day = 1, 2, 1))
        Try
            Cell(CellOf(day.ToString("yyyy/MM/dd"))).PerformClick()
        Finally
            System.Console.SetOut(console)
        End Try
        Assert.Equal(day.ToString("yyyy/MM/dd"), picker.SelectedDate)
        Assert.Equal(day, picker.GregDate)
        ' GregDate is logged as yyyy-MM-dd, while SelectedDate keeps its slashes.
        Assert.Contains("Picker DayClick: SelectedDate=" & day.ToString("yyyy/MM/dd") & " GregDate=" & day.ToString("yyyy-MM-dd"), written.ToString())
        Assert.False(dropDown.Visible)
    End Sub

    <Fact>
    Public Sub Hijri_ShowsTheCorrectedHijriMonthAndJalaliIsRefused()
        picker.CalenderType = MonthViewCAL.CalendarStyle.Hijri
        ' The correction is set after the switch to Hijri, and today's tag and mark must then move
        ' by one day.
        picker.HijriCorrection = 1
        Dim today = Hijri.Dates.HDateNow(1)
        Assert.Equal(today, picker.DToday.Tag)
        Assert.Equal(CType(CInt(today.Substring(5, 2)), MonthViewCAL.HijriMonth).ToString() & " " & CInt(today.Substring(0, 4)), picker.DMonth.Text)
        Assert.NotNull(Cell(CellOf(today)).Image)
        Cell(CellOf(today)).PerformClick()
        ' Clicking the corrected Hijri today must give the real Gregorian today, so GregDate does
        ' not keep the correction.
        Assert.Equal(Date.Today, picker.GregDate)

        Dim refused = Assert.Throws(Of TypeInitializationException)(Sub() picker.CalenderType = MonthViewCAL.CalendarStyle.Jalali)
        Assert.IsType(Of LicenseException)(refused.InnerException)
    End Sub

    <Fact>
    Public Sub RightToLeftAndResizing_RedrawTheMarks()
        Dim chosen = New Date(Date.Today.Year, Date.Today.Month, If(Date.Today.Day = 1, 2, 1)).ToString("yyyy/MM/dd")
        ' The selection is set before RightToLeft changes, so the handler takes its SelectedDate
        ' branch and redraws both the selected mark and today's mark.
        picker.SelectedDate = chosen
        ' One button of each arrow pair is cleared, so non-null images afterwards show that the
        ' handler assigned the icons again.
        picker.GlassButton1.Image = Nothing
        picker.GlassButton3.Image = Nothing
        picker.RightToLeft = RightToLeft.Yes
        Assert.NotNull(picker.GlassButton1.Image)
        Assert.NotNull(picker.GlassButton3.Image)
        Assert.NotNull(Cell(CellOf(chosen)).Image)
        Assert.NotNull(Cell(CellOf(Date.Today.ToString("yyyy/MM/dd"))).Image)

        ' After the popup is resized, the test expects today's mark to be refitted to its cell
        ' with a 2-pixel margin on each side.
        dropDown.ClientSize = New Size(400, 360)
        Dim today = Cell(CellOf(Date.Today.ToString("yyyy/MM/dd")))
        Assert.Equal(New Size(today.Width - 4, today.Height - 4), today.ImageSize)
        Assert.NotNull(today.Image)
    End Sub

End Class
