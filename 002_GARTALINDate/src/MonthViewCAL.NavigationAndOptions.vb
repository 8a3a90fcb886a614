' Moves the calendar forward or backward from its navigation buttons and exposes the
' designer-visible appearance and option properties. Both navigation handlers branch on
' CalendarViewMode. In month mode they pass the active calendar style's year and month to
' NextMonth, then hand the result to RefreshCalendar. In the year, decade and century modes they
' only relabel btnT and the twelve MonthButtons, and btnT.Tag carries the first year of the shown
' range between clicks. Most property setters store a backing field and then re-run GetToday,
' RefreshWeekdayHeaders, UpdateFonts or a layout toggle, so a change shows at once.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports PopupControl
Imports System.Globalization
Partial Public Class MonthViewCAL
    Inherits UserControl
#Region "Calendar Navigation"
    ''' <summary>
    ''' Serves three buttons. In month mode it changes the displayed month. In the other modes it
    ''' only shifts button labels, so no date field changes there.
    ''' </summary>
    Private Sub NavigateNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles DNextMonth.Click, DNext.Click, GlassButton4.Click
        ' The step is stored in the field before NextMonth gets it. Forward is always +1
        ' month, one step per click.
        _monthStep = 1
        ' Only the year and month pair of the active calendar style is passed. The other styles'
        ' fields are not touched here, and a CalenderType outside these three does nothing.
        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                ' NextMonth moves the year and month fields and returns them slash-separated. Its
                ' first two fields go to RefreshCalendar in the same order.
                Dim parts = NextMonth(_gregorianYear, _gregorianMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                ' Each calendar style keeps its own year and month fields, so the Hijri view moves
                ' independently of the Gregorian one.
                Dim parts = NextMonth(_hijriYear, _hijriMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim parts = NextMonth(_jalaliYear, _jalaliMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            End If
        ElseIf CalendarViewMode = ViewMode.Year Then
            ' Year mode: btnT.Text holds a single year. VB's + on a string and a number adds
            ' numerically, so "1403" becomes 1404.
            btnT.Text += 1
        ElseIf CalendarViewMode = ViewMode.Decade Then
            ' Decade mode: the title is built from the old Tag before Tag moves. For example, Tag
            ' 2020 gives the title "2030 - 2039" and then Tag becomes 2030.
            btnT.Text = (btnT.Tag + 10) & " - " & (btnT.Tag + 19)
            btnT.Tag += 10
            Dim firstYear As Integer = btnT.Tag
            ' Twelve buttons show one year before the decade, its ten years and one year after.
            ' With Tag 2030 that is 2029 through 2040.
            MonthButton1.Text = firstYear - 1
            MonthButton2.Text = firstYear
            MonthButton3.Text = firstYear + 1
            MonthButton4.Text = firstYear + 2
            MonthButton5.Text = firstYear + 3
            MonthButton6.Text = firstYear + 4
            MonthButton7.Text = firstYear + 5
            MonthButton8.Text = firstYear + 6
            MonthButton9.Text = firstYear + 7
            MonthButton10.Text = firstYear + 8
            MonthButton11.Text = firstYear + 9
            MonthButton12.Text = firstYear + 10
        Else
            ' Century mode: Tag holds the century's first year and moves before the labels are
            ' built. For example, 2000 becomes 2100 and the title reads "2100 - 2199".
            btnT.Tag += 100
            btnT.Text = btnT.Tag & " - " & btnT.Tag + 99
            Dim firstYear = btnT.Tag
            btnT.Text = firstYear & " - " & firstYear + 99
            ' Because & binds looser than + and -, each side of the dash is computed before
            ' concatenation. The twelve ranges run from the decade before the century to the
            ' decade after it, e.g. "2090 - 2099" through "2200 - 2209" for Tag 2100.
            MonthButton1.Text = firstYear - 10 & " - " & firstYear - 1
            MonthButton2.Text = firstYear & " - " & firstYear + 9
            MonthButton3.Text = firstYear + 10 & " - " & firstYear + 19
            MonthButton4.Text = firstYear + 20 & " - " & firstYear + 29
            MonthButton5.Text = firstYear + 30 & " - " & firstYear + 39
            MonthButton6.Text = firstYear + 40 & " - " & firstYear + 49
            MonthButton7.Text = firstYear + 50 & " - " & firstYear + 59
            MonthButton8.Text = firstYear + 60 & " - " & firstYear + 69
            MonthButton9.Text = firstYear + 70 & " - " & firstYear + 79
            MonthButton10.Text = firstYear + 80 & " - " & firstYear + 89
            MonthButton11.Text = firstYear + 90 & " - " & firstYear + 99
            MonthButton12.Text = firstYear + 100 & " - " & firstYear + 109
        End If
    End Sub
    ''' <summary>
    ''' Mirrors NavigateNext in every mode, with the step and all offsets reversed.
    ''' </summary>
    Private Sub NavigatePrevious(ByVal sender As Object, ByVal e As System.EventArgs) Handles DPrevMonth.Click, DPrev.Click, GlassButton3.Click
        ' Backward is always -1 month and goes through the same NextMonth path as forward.
        _monthStep = -1
        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                Dim parts = NextMonth(_gregorianYear, _gregorianMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim parts = NextMonth(_hijriYear, _hijriMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim parts = NextMonth(_jalaliYear, _jalaliMonth, _monthStep).Split("/")
                RefreshCalendar(parts(0), parts(1))
            End If
        ElseIf CalendarViewMode = ViewMode.Year Then
            ' The - operator converts the year text to a number before subtracting one.
            btnT.Text -= 1
        ElseIf CalendarViewMode = ViewMode.Decade Then
            ' For example, Tag 2030 gives the title "2020 - 2029" and Tag then becomes 2020. The
            ' buttons then show 2019 through 2030.
            btnT.Text = (btnT.Tag - 10) & " - " & (btnT.Tag - 1)
            btnT.Tag -= 10
            Dim firstYear As Integer = btnT.Tag
            MonthButton1.Text = firstYear - 1
            MonthButton2.Text = firstYear
            MonthButton3.Text = firstYear + 1
            MonthButton4.Text = firstYear + 2
            MonthButton5.Text = firstYear + 3
            MonthButton6.Text = firstYear + 4
            MonthButton7.Text = firstYear + 5
            MonthButton8.Text = firstYear + 6
            MonthButton9.Text = firstYear + 7
            MonthButton10.Text = firstYear + 8
            MonthButton11.Text = firstYear + 9
            MonthButton12.Text = firstYear + 10
        Else
            ' For example, Tag 2000 becomes 1900, the title reads "1900 - 1999" and the buttons
            ' span "1890 - 1899" to "2000 - 2009".
            btnT.Tag -= 100
            btnT.Text = btnT.Tag & " - " & btnT.Tag + 99
            Dim firstYear = btnT.Tag
            btnT.Text = firstYear & " - " & firstYear + 99
            MonthButton1.Text = firstYear - 10 & " - " & firstYear - 1
            MonthButton2.Text = firstYear & " - " & firstYear + 9
            MonthButton3.Text = firstYear + 10 & " - " & firstYear + 19
            MonthButton4.Text = firstYear + 20 & " - " & firstYear + 29
            MonthButton5.Text = firstYear + 30 & " - " & firstYear + 39
            MonthButton6.Text = firstYear + 40 & " - " & firstYear + 49
            MonthButton7.Text = firstYear + 50 & " - " & firstYear + 59
            MonthButton8.Text = firstYear + 60 & " - " & firstYear + 69
            MonthButton9.Text = firstYear + 70 & " - " & firstYear + 79
            MonthButton10.Text = firstYear + 80 & " - " & firstYear + 89
            MonthButton11.Text = firstYear + 90 & " - " & firstYear + 99
            MonthButton12.Text = firstYear + 100 & " - " & firstYear + 109
        End If
    End Sub
#End Region
#Region " Configuration "
    ''' <summary>
    ''' Unlike most setters here, this one only stores the color and calls no refresh method.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property CalendarBorderColor As Color
        Get
            Return _calendarBorderColor
        End Get
        Set(ByVal value As Color)
            _calendarBorderColor = value
        End Set
    End Property
    ''' <summary>
    ''' Stores the selected date and calls Control.Refresh, which invalidates the control and
    ''' repaints it immediately.
    ''' </summary>
    Property qDate As Date
        Get
            Return _selectedDate
        End Get
        Set(ByVal value As Date)
            _selectedDate = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' The title mode only affects the weekday headers, so only those are rebuilt.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property TitleType As TitleMode
        Get
            Return _titleMode
        End Get
        Set(ByVal value As TitleMode)
            _titleMode = value
            RefreshWeekdayHeaders()
        End Set
    End Property
    ''' <summary>
    ''' Title, subtitle, month-name and option-button fonts are applied through UpdateFonts. The
    ''' day-grid fonts below go through GetToday instead.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property TitleFont As Font
        Get
            Return _titleFont
        End Get
        Set(ByVal value As Font)
            _titleFont = value
            UpdateFonts()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property SubtitleFont As Font
        Get
            Return _subtitleFont
        End Get
        Set(ByVal value As Font)
            _subtitleFont = value
            UpdateFonts()
        End Set
    End Property
    ''' <summary>
    ''' Day-grid fonts re-run GetToday so the grid is rebuilt with the new font.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property DaysFont As Font
        Get
            Return _daysFont
        End Get
        Set(ByVal value As Font)
            _daysFont = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property PrevMonthDaysFont As Font
        Get
            Return _prevMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _prevMonthDaysFont = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property NextMonthDaysFont As Font
        Get
            Return _nextMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _nextMonthDaysFont = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property MonthNameFont As Font
        Get
            Return _monthNameFont
        End Get
        Set(ByVal value As Font)
            _monthNameFont = value
            UpdateFonts()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property OptionButtonFont As Font
        Get
            Return _optionButtonFont
        End Get
        Set(ByVal value As Font)
            _optionButtonFont = value
            UpdateFonts()
        End Set
    End Property
    ''' <summary>
    ''' Each day-grid color re-runs GetToday so the change shows without navigating.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property ThisMonthDayColor As Color
        Get
            Return _thisMonthDayColor
        End Get
        Set(ByVal value As Color)
            _thisMonthDayColor = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property LastMonthDayColor As Color
        Get
            Return _lastMonthDayColor
        End Get
        Set(ByVal value As Color)
            _lastMonthDayColor = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Property NextMonthDaysColor As Color
        Get
            Return _nextMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _nextMonthDaysColor = value
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' Holiday coloring depends on FirstHoliday and SecondHoliday as well, and all three re-run
    ''' GetToday.
    ''' </summary>
    <Category("Calendar Appearance")>
    Property HolidaysColor As Color
        Get
            Return _holidaysColor
        End Get
        Set(ByVal value As Color)
            _holidaysColor = value
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' The order matters for what depends on the new style: the headers and the today button are
    ''' updated before GetToday rebuilds the grid.
    ''' </summary>
    <Category("Calendar Options")>
    Property CalenderType As CalendarStyle
        Get
            Return _calendarStyle
        End Get
        Set(ByVal value As CalendarStyle)
            _calendarStyle = value
            RefreshWeekdayHeaders()
            UpdateTodayButton()
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' Turning adjacent-month days on or off changes the grid's filler cells, so the grid is
    ''' rebuilt.
    ''' </summary>
    <Category("Calendar Options")>
    Property ShowPrevMonth As Boolean
        Get
            Return _showPrevMonth
        End Get
        Set(ByVal value As Boolean)
            _showPrevMonth = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Options")>
    Property ShowNextMonth As Boolean
        Get
            Return _showNextMonth
        End Get
        Set(ByVal value As Boolean)
            _showNextMonth = value
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' The start day changes the column order, so both the headers and the grid are rebuilt.
    ''' </summary>
    <Category("Calendar Options")>
    Property WeekStartDay As WeekDayGregorian
        Get
            Return _weekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)
            _weekStartDay = value
            RefreshWeekdayHeaders()
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' Only the header text depends on the day view type, so the grid is left as is.
    ''' </summary>
    <Category("Calendar Options")>
    Property DayViewType As DayType
        Get
            Return _dayType
        End Get
        Set(ByVal value As DayType)
            _dayType = value
            RefreshWeekdayHeaders()
        End Set
    End Property
    ''' <summary>
    ''' A holiday change recolors day cells, so GetToday runs again.
    ''' </summary>
    <Category("Calendar Options")>
    Property FirstHoliday As WeekDayGregorian
        Get
            Return _firstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _firstHoliday = value
            GetToday()
        End Set
    End Property
    <Category("Calendar Options")>
    Property SecondHoliday As WeekDayGregorian
        Get
            Return _secondHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _secondHoliday = value
            GetToday()
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue(False) makes the designer skip serializing the property while it is False. The
    ''' setter applies the new state through ToggleConversionLayout.
    ''' </summary>
    <Category("Calendar Options")>
    <DefaultValue(False)>
    Property ShowConversions As Boolean
        Get
            Return _conversionsExpanded
        End Get
        Set(ByVal value As Boolean)
            _conversionsExpanded = value
            ToggleConversionLayout()
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as ShowConversions, applied to the events panel through ToggleEventLayout.
    ''' </summary>
    <Category("Calendar Options")>
    <DefaultValue(False)>
    Property ShowEvents As Boolean
        Get
            Return _eventsExpanded
        End Get
        Set(ByVal value As Boolean)
            _eventsExpanded = value
            ToggleEventLayout()
        End Set
    End Property
    ''' <summary>
    ''' Read-only, so code outside the class cannot switch views. The mode is kept in _viewMode,
    ''' which both navigation handlers branch on.
    ''' </summary>
    <Category("Calendar Options")>
    ReadOnly Property CalendarViewMode As ViewMode
        Get
            Return _viewMode
        End Get
    End Property
#End Region
End Class
