' Handles the picker's forward and back navigation and exposes its designer-visible appearance and
' option properties. The two click handlers set _monthStep to +1 or -1 and then branch on
' CalendarViewMode. In month view they step the year and month fields of the active calendar style
' through AddMonthsToYearMonth and redraw with UpdateMonthView. In the other views they rewrite
' btnT's caption and Tag and relabel CellButton1 to CellButton12 directly, with btnT.Tag carrying
' the numeric start of the shown decade or century between clicks. Most property setters store a
' backing field and then call UpdateDayNames, ApplyFonts, UpdateTodayButton or RefreshDates, so
' the change shows at once.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System
Imports System.Windows.Forms.Design
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.ComponentModel.Design
Imports System.Security.Permissions

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl


#Region "Private Objects"

    ''' <summary>
    ''' Backing field for LastMonthDayColor; its setter redraws the days through RefreshDates after
    ''' changing it.
    ''' </summary>
    Dim _lastMonthDayColor As Color
#End Region


#Region "Next / Previous Operators"
    ''' <summary>
    ''' Runs for DNextMonth, GlassButton1 and GlassButton4. _monthStep stays at 1 after the call
    ''' returns, so anything that reads it afterwards sees the forward direction.
    ''' </summary>
    Private Sub NavigateNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles DNextMonth.Click, GlassButton1.Click, GlassButton4.Click
        _monthStep = 1
        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                ' AddMonthsToYearMonth returns the stepped date as text, which is split on "/"
                ' before its first two pieces go to UpdateMonthView for redrawing. Each calendar
                ' style keeps its own year and month fields, so only the active style's pair is
                ' stepped, and a CalenderType matching none of the three branches does nothing.
                Dim VA() As String = AddMonthsToYearMonth(_gregorianYear, _gregorianMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim VA() As String = AddMonthsToYearMonth(_hijriYear, _hijriMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim VA() As String = AddMonthsToYearMonth(_jalaliYear, _jalaliMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            End If
        Else
            If CalendarViewMode = ViewMode.Year Then
                ' In year view btnT's caption holds the shown year. VB converts the text to a
                ' number, adds 1 and writes the result back as text, so a non-numeric caption
                ' raises an InvalidCastException.
                btnT.Text += 1
            ElseIf CalendarViewMode = ViewMode.Decade Then
                ' The caption is built from the old Tag before Tag advances. With Tag 2010 the
                ' caption becomes 2020, the separator string and 2029, and Tag becomes 2020.
                btnT.Text = btnT.Tag + 10 & "Chr13jqMTh" & btnT.Tag + 19
                btnT.Tag += 10
                ' The twelve cells cover one year on each side of the ten-year span. With Tag 2020
                ' they read 2019 through 2030.
                Dim int As Integer = btnT.Tag
                CellButton1.Text = int - 1
                CellButton2.Text = int
                CellButton3.Text = int + 1
                CellButton4.Text = int + 2
                CellButton5.Text = int + 3
                CellButton6.Text = int + 4
                CellButton7.Text = int + 5
                CellButton8.Text = int + 6
                CellButton9.Text = int + 7
                CellButton10.Text = int + 8
                CellButton11.Text = int + 9
                CellButton12.Text = int + 10
            Else
                ' The remaining view steps by a century, and Tag holds the span's first year. With
                ' Tag 1900, Tag becomes 2000 and the caption reads 2000, the separator and 2099.
                btnT.Tag += 100
                btnT.Text = btnT.Tag & "Chr13jqMTh" & btnT.Tag + 99
                Dim int = btnT.Tag
                btnT.Text = int & "Chr13jqMTh" & int + 99
                ' Each cell shows a ten-year range, starting one decade before the century and
                ' ending one after it. With int 2000, CellButton1 reads 1990 to 1999 and
                ' CellButton12 reads 2100 to 2109.
                CellButton1.Text = int - 10 & "Chr13jqMTh" & int - 1
                CellButton2.Text = int & "Chr13jqMTh" & int + 9
                CellButton3.Text = int + 10 & "Chr13jqMTh" & int + 19
                CellButton4.Text = int + 20 & "Chr13jqMTh" & int + 29
                CellButton5.Text = int + 30 & "Chr13jqMTh" & int + 39
                CellButton6.Text = int + 40 & "Chr13jqMTh" & int + 49
                CellButton7.Text = int + 50 & "Chr13jqMTh" & int + 59
                CellButton8.Text = int + 60 & "Chr13jqMTh" & int + 69
                CellButton9.Text = int + 70 & "Chr13jqMTh" & int + 79
                CellButton10.Text = int + 80 & "Chr13jqMTh" & int + 89
                CellButton11.Text = int + 90 & "Chr13jqMTh" & int + 99
                CellButton12.Text = int + 100 & "Chr13jqMTh" & int + 109

            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors NavigateNext for GlassButton2, DPrevMonth and GlassButton3. It sets _monthStep to
    ''' -1, so month view steps back one month through the same AddMonthsToYearMonth and
    ''' UpdateMonthView path.
    ''' </summary>
    Private Sub NavigatePrevious(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlassButton2.Click, DPrevMonth.Click, GlassButton3.Click
        _monthStep = -1
        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                Dim VA() As String = AddMonthsToYearMonth(_gregorianYear, _gregorianMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim VA() As String = AddMonthsToYearMonth(_hijriYear, _hijriMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim VA() As String = AddMonthsToYearMonth(_jalaliYear, _jalaliMonth, _monthStep).Split("/")
                UpdateMonthView(VA(0), VA(1))
            End If
        Else
            If CalendarViewMode = ViewMode.Year Then
                ' Same numeric round trip as the forward case. A caption of 2024 becomes 2023.
                btnT.Text -= 1
            ElseIf CalendarViewMode = ViewMode.Decade Then
                ' The caption is taken from Tag before it shrinks. With Tag 2020 the caption reads
                ' 2010, the separator and 2019, Tag becomes 2010, and the cells below read 2009
                ' through 2020.
                btnT.Text = btnT.Tag - 10 & "Chr13jqMTh" & btnT.Tag - 1
                btnT.Tag -= 10
                Dim int As Integer = btnT.Tag
                CellButton1.Text = int - 1
                CellButton2.Text = int
                CellButton3.Text = int + 1
                CellButton4.Text = int + 2
                CellButton5.Text = int + 3
                CellButton6.Text = int + 4
                CellButton7.Text = int + 5
                CellButton8.Text = int + 6
                CellButton9.Text = int + 7
                CellButton10.Text = int + 8
                CellButton11.Text = int + 9
                CellButton12.Text = int + 10
            Else

                ' Here Tag decreases before the caption is built. Tag 2000 becomes 1900, the
                ' caption reads 1900 to 1999, and the cells run from 1890–1899 up to 2000–2009.
                btnT.Tag -= 100
                btnT.Text = btnT.Tag & "Chr13jqMTh" & btnT.Tag + 99
                Dim int = btnT.Tag
                btnT.Text = int & "Chr13jqMTh" & int + 99
                CellButton1.Text = int - 10 & "Chr13jqMTh" & int - 1
                CellButton2.Text = int & "Chr13jqMTh" & int + 9
                CellButton3.Text = int + 10 & "Chr13jqMTh" & int + 19
                CellButton4.Text = int + 20 & "Chr13jqMTh" & int + 29
                CellButton5.Text = int + 30 & "Chr13jqMTh" & int + 39
                CellButton6.Text = int + 40 & "Chr13jqMTh" & int + 49
                CellButton7.Text = int + 50 & "Chr13jqMTh" & int + 59
                CellButton8.Text = int + 60 & "Chr13jqMTh" & int + 69
                CellButton9.Text = int + 70 & "Chr13jqMTh" & int + 79
                CellButton10.Text = int + 80 & "Chr13jqMTh" & int + 89
                CellButton11.Text = int + 90 & "Chr13jqMTh" & int + 99
                CellButton12.Text = int + 100 & "Chr13jqMTh" & int + 109


            End If
        End If
    End Sub
#End Region


#Region "Responsible To Update Child(Upper Left Buttons) And Parent Objects"
    ''' <summary>
    ''' Only stores the value. The setter triggers no redraw, unlike the setters that follow.
    ''' </summary>
    Public Property TextAlignment() As ContentAlignment
        Get
            Return _textAlignment
        End Get
        Set(ByVal value As ContentAlignment)
            _textAlignment = value
        End Set
    End Property

    ''' <summary>
    ''' Changing the title mode rebuilds the weekday header through UpdateDayNames but leaves the
    ''' day cells untouched.
    ''' </summary>
    <CategoryAttribute("Calendar Appearance")> _
    Public Property TitleType() As TitleMode
        Get
            Return _titleMode
        End Get
        Set(ByVal value As TitleMode)
            _titleMode = value
            UpdateDayNames()
        End Set
    End Property
    ''' <summary>
    ''' The title, subtitle, month-name and option-button fonts all go through ApplyFonts. The three
    ''' day fonts below redraw the grid with RefreshDates instead.
    ''' </summary>
    <CategoryAttribute("Calendar Appearance")> _
    Public Property TitleFont() As Font
        Get
            Return _titleFont
        End Get
        Set(ByVal value As Font)
            _titleFont = value
            ApplyFonts()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
    Public Property SubtitleFont() As Font
        Get
            Return _subtitleFont
        End Get
        Set(ByVal value As Font)
            _subtitleFont = value
            ApplyFonts()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
     Public Property DaysFont() As Font
        Get
            Return _daysFont
        End Get
        Set(ByVal value As Font)
            _daysFont = value
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Applies to the leading cells taken from the previous month. ShowPrevMonth controls whether
    ''' those cells are filled.
    ''' </summary>
    <CategoryAttribute("Calendar Appearance")> _
    Public Property PrevMonthDaysFont() As Font
        Get
            Return _prevMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _prevMonthDaysFont = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
    Public Property NextMonthDaysFont() As Font
        Get
            Return _nextMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _nextMonthDaysFont = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
   Public Property MonthNameFont() As Font
        Get
            Return _monthNameFont
        End Get
        Set(ByVal value As Font)
            _monthNameFont = value
            ApplyFonts()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
Public Property OptionButtonFont() As Font
        Get
            Return _optionButtonFont
        End Get
        Set(ByVal value As Font)
            _optionButtonFont = value
            ApplyFonts()
        End Set
    End Property

    ''' <summary>
    ''' All four day colors, including the holiday color, take effect through RefreshDates, so each
    ''' change repaints the whole date grid once.
    ''' </summary>
    <CategoryAttribute("Calendar Appearance")> _
                  Public Property ThisMonthDayColor() As Color
        Get
            Return _thisMonthDayColor
        End Get
        Set(ByVal value As Color)
            _thisMonthDayColor = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
        Public Property LastMonthDayColor() As Color
        Get
            Return _lastMonthDayColor
        End Get
        Set(ByVal value As Color)
            _lastMonthDayColor = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
Public Property NextMonthDaysColor() As Color
        Get
            Return _nextMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _nextMonthDaysColor = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Appearance")> _
    Public Property HolidaysColor() As Color
        Get
            Return _holidayColor
        End Get
        Set(ByVal value As Color)
            _holidayColor = value
            RefreshDates()
        End Set
    End Property

    ''' <summary>
    ''' Calls three refreshes in turn: the day-name header, the today button and then the dates. A
    ''' style switch therefore updates all three without a separate call.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
       Public Property CalenderType() As CalendarStyle
        Get
            Return _calendarStyle
        End Get
        Set(ByVal value As CalendarStyle)
            _calendarStyle = value
            UpdateDayNames()
            UpdateTodayButton()
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Toggling either adjacent-month flag repaints through RefreshDates. The matching font and
    ''' color properties above style those cells.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
 Public Property ShowPrevMonth() As Boolean
        Get
            Return _showPrevMonth
        End Get
        Set(ByVal value As Boolean)
            _showPrevMonth = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Options")> _
   Public Property ShowNextMonth() As Boolean
        Get
            Return _showNextMonth
        End Get
        Set(ByVal value As Boolean)
            _showNextMonth = value
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Refreshes both the day-name header and the dates, because the start day affects both.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
 Public Property WeekStartDay() As WeekDayGregorian
        Get
            Return _weekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)
            _weekStartDay = value
            UpdateDayNames()
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Refreshes only the header names. Day cells are not redrawn by this setter.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
     Public Property DayViewType() As DayType
        Get
            Return _dayKind
        End Get
        Set(ByVal value As DayType)
            _dayKind = value
            UpdateDayNames()
        End Set
    End Property
    ''' <summary>
    ''' The two holiday weekdays are stored independently, and nothing here stops them from being
    ''' the same day. Each change repaints through RefreshDates.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
 Public Property FirstHoliday() As WeekDayGregorian
        Get
            Return _firstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _firstHoliday = value
            RefreshDates()
        End Set
    End Property
    <CategoryAttribute("Calendar Options")> _
Public Property SecondHoliday() As WeekDayGregorian
        Get
            Return _secondHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _secondHoliday = value
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Has no setter, so the navigation handlers above only read it to choose between month, year,
    ''' decade and the remaining view.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
 Public ReadOnly Property CalendarViewMode() As ViewMode
        Get
            Return _viewMode
        End Get
    End Property
    ''' <summary>
    ''' Clears _monthStep to 0 so no leftover navigation direction remains when UpdateTodayButton
    ''' and RefreshDates recompute with the new Hijri offset.
    ''' </summary>
    <CategoryAttribute("Calendar Options")> _
Public Property HijriCorrection() As Integer
        Get
            Return _hijriCorrection
        End Get
        Set(ByVal value As Integer)
            _hijriCorrection = value
            _monthStep = 0
            UpdateTodayButton()
            RefreshDates()
        End Set
    End Property
    ''' <summary>
    ''' Stored as plain text with no parsing, format check or redraw.
    ''' </summary>
    <CategoryAttribute("Calendar Appearance")> _
    Public Property SelectedDate() As String
        Get
            Return _selectedDate
        End Get
        Set(ByVal value As String)
            _selectedDate = value
        End Set
    End Property

#End Region


End Class
