Partial Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets up the three calendars' cultures and the default fonts, colours and options that the
    ''' drawing code reads.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _gregorianCulture = New System.Globalization.CultureInfo("en-US")
        _hijriCulture = New System.Globalization.CultureInfo("ar-SA")
        _jalaliCulture = New System.Globalization.CultureInfo("fa-IR")
        _persianCalendar = New System.Globalization.PersianCalendar()

        _titleFont = New Font("Segoe UI", 9.25!, FontStyle.Bold)
        _subtitleFont = New Font("Segoe UI", 9.25!)
        _daysFont = New Font("Segoe UI", 9.25!)
        _prevMonthDaysFont = New Font("Segoe UI", 8.25!)
        _nextMonthDaysFont = New Font("Segoe UI", 8.25!)
        _monthNameFont = New Font("Segoe UI", 9.25!)
        _optionButtonFont = New Font("Segoe UI", 8.25!)
        _thisMonthDayColor = Color.Black
        _lastMonthDayColor = Color.Gray
        _nextMonthDaysColor = Color.Gray
        _holidaysColor = Color.Red
        _calendarBorderColor = Color.Silver
        _todayBackColor = Color.LightSkyBlue
        _daysBackColor = Color.White
        _daysTitleBackColor = Color.Gainsboro

        _weekStartDay = WeekDayGregorian.Saturday
        _firstHoliday = WeekDayGregorian.Friday
        _secondHoliday = WeekDayGregorian.None
        _dayType = DayType.Local
        _todayMark = TodaySign.Bold
        _showPrevMonth = True
        _showNextMonth = True
    End Sub

    ''' <summary>The date pattern of the current culture, shown beside the long dates.</summary>
    Private ReadOnly Property sysDateFormat As String
        Get
            Return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Get
    End Property

    ''' <summary>
    ''' The weekday number, 1 for Saturday to 7 for Friday as in WeekDayGregorian, of an abbreviated
    ''' day name in the current culture or one of the three calendars' cultures; -1 if none knows it.
    ''' </summary>
    Private Function WeekdayNumber(ByVal dayName As String) As Integer
        For Each culture In {System.Globalization.CultureInfo.CurrentCulture, _gregorianCulture, _hijriCulture, _jalaliCulture}
            Dim index As Integer = Array.IndexOf(culture.DateTimeFormat.AbbreviatedDayNames, dayName)
            If index >= 0 Then Return (index + 1) Mod 7 + 1
        Next
        Return -1
    End Function

    Private Enum ResS
        JAN = 1
        FEB = 2
        MAR = 3
        APR = 4
        MAY = 5
        JUN = 6
        JUL = 7
        AUG = 8
        SEP = 9
        OCT = 10
        NOV = 11
        DEC = 12
    End Enum

    ''' <summary>The month's name in the current UI culture.</summary>
    Private Function GetString(ByVal month As ResS) As String
        Return System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.GetMonthName(month)
    End Function

    ''' <summary>
    ''' Today's caption comes first: the weekday header and the day grid, which marks today, follow it.
    ''' </summary>
    Private Sub OnCalendarLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        UpdateTodayButton()
        RefreshWeekdayHeaders()
        GetToday()
    End Sub

    ''' <summary>
    ''' Gives each back and forward button the opposite image when RightToLeft is Yes. In that case
    ''' DNext shows GoNIcon24 and DPrev shows GoIcon24; in all other cases the two are swapped.
    ''' </summary>
    Private Sub ApplyNavigationIcons(sender As Object, e As EventArgs) Handles MyBase.RightToLeftChanged
        ' GlassButton4 always takes DNext's image and GlassButton3 always takes DPrev's. A new
        ' arrow button must be set in both branches, or it keeps a stale image after the layout
        ' direction changes.
        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            DNext.Image = My.Resources.AppResources.GoNIcon24
            DPrev.Image = My.Resources.AppResources.GoIcon24
            GlassButton4.Image = My.Resources.AppResources.GoNIcon24
            GlassButton3.Image = My.Resources.AppResources.GoIcon24
        Else
            DPrev.Image = My.Resources.AppResources.GoNIcon24
            DNext.Image = My.Resources.AppResources.GoIcon24
            GlassButton3.Image = My.Resources.AppResources.GoNIcon24
            GlassButton4.Image = My.Resources.AppResources.GoIcon24
        End If
    End Sub
End Class
