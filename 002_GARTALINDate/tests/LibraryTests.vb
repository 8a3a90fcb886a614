Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Started by the Calendar test as a process of its own: it uses Calendar, and would end at once
''' if the type finished initialising.
''' </summary>
Public Module CalendarRun
    ''' <summary>
    ''' The test runs this process and takes an exit as failure, so Main has no work beyond building
    ''' the Calendar.
    ''' </summary>
    Public Sub Main()
        Dim calendar As New Calendar()
    End Sub
End Module

Public Class LibraryTests

    <Theory>
    <InlineData(CalendarView.ViewMode.StyleOne, 1, 0, 0, 3)>
    <InlineData(CalendarView.ViewMode.StyleTwo, 2, 1, 0, 3)>
    <InlineData(CalendarView.ViewMode.StyleThree, 3, 1, 1, 1)>
    Public Sub CalendarViewMode_RearrangesTheButtons(ByVal mode As CalendarView.ViewMode, ByVal arrowRows As Integer, ByVal captionColumn As Integer, ByVal monthColumn As Integer, ByVal monthSpan As Integer)
        ' The view is put on a shown form before the mode is set, so its handle and layout exist
        ' when CalendarViewMode rearranges them.
        Using form As New Form, view As New CalendarView
            form.Controls.Add(view)
            form.Show()
            view.CalendarViewMode = mode
            Dim grid = view.tlpMonthView
            Assert.Equal(arrowRows, grid.GetRowSpan(view.btnPrevMonth))
            Assert.Equal(arrowRows, grid.GetRowSpan(view.btnNextMonth))
            Assert.Equal(captionColumn, grid.GetColumn(view.btnCurrentMonth))
            ' The caption spans three columns when it sits in column 0 (StyleOne) and one column
            ' otherwise, so the expected span comes from captionColumn and is not a separate
            ' argument.
            Assert.Equal(If(captionColumn = 0, 3, 1), grid.GetColumnSpan(view.btnCurrentMonth))
            Assert.Equal(monthColumn, grid.GetColumn(view.tlpMonth))
            Assert.Equal(monthSpan, grid.GetColumnSpan(view.tlpMonth))
        End Using
    End Sub

    <Fact>
    Public Sub SunCalendarAndCurrent_AreRefusedAtTheLicenceCheck()
        ' Both types fail in their static initialiser, so the LicenseException arrives wrapped in
        ' TypeInitializationException; .NET throws that wrapper again on any later use of either
        ' type in the same process.
        Dim sun = Assert.Throws(Of TypeInitializationException)(Function() SunCalendar.SunCalendar.IsShamsi("1402/01/01"))
        Assert.IsType(Of LicenseException)(sun.InnerException)
        Dim now = Assert.Throws(Of TypeInitializationException)(Function() SunCalendar.Now.Current.ShortDate)
        Assert.IsType(Of LicenseException)(now.InnerException)
    End Sub

    <Fact>
    Public Sub Calendar_NeverGetsPastItsIntegrityCheck()
        ' The test assembly itself is the program, so mono enters CalendarRun.Main; its path is
        ' the base directory joined with the assembly's file name.
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileName(GetType(CalendarRun).Assembly.Location))
        Using process = Diagnostics.Process.Start(New ProcessStartInfo("mono", """" & program & """") With {.UseShellExecute = False})
            ' The test passes only if the child is still running after five seconds, which means
            ' Calendar's constructor never returned. A running child is killed so it does not
            ' outlive the test.
            Dim ended = process.WaitForExit(5000)
            If Not ended Then process.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(-2)>
    Public Sub HijriDates_GiveTodayMovedByTheOffset(ByVal offset As Integer)
        ' The default calendar of ar-SA is Um Al Qura, so the expected value is today moved by
        ' offset days, read in that calendar and padded as yyyy/MM/dd. For example, offset -2
        ' checks the Hijri date of the day before yesterday.
        Dim umAlQura = New CultureInfo("ar-SA").Calendar
        Dim day = Date.Today.AddDays(offset)
        Dim expected = $"{umAlQura.GetYear(day):0000}/{umAlQura.GetMonth(day):00}/{umAlQura.GetDayOfMonth(day):00}"
        Assert.Equal(expected, Hijri.Dates.HDateNow(offset))
        Dim culture As New CultureInfo("ar-SA")
        ' The long form is checked only in pieces: the day name, the month name, the two-digit day
        ' followed by a space, and the four-digit year at the end. Word order and other separators
        ' are not fixed by the test.
        Dim longDate = Hijri.Dates.HDateNowLong(offset)
        Assert.Contains(culture.DateTimeFormat.GetDayName(day.DayOfWeek), longDate)
        Assert.Contains(culture.DateTimeFormat.GetMonthName(umAlQura.GetMonth(day)), longDate)
        Assert.Contains($"{umAlQura.GetDayOfMonth(day):00} ", longDate)
        Assert.EndsWith($"{umAlQura.GetYear(day):0000}", longDate)
    End Sub

End Class
