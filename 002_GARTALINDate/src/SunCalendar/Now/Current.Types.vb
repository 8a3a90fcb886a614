Namespace SunCalendar.Now

Partial Public Module Current

    ''' <summary>The Gregorian day before 1331/01/01, from which the Shamsi day numbers count.</summary>
    Private Const DT As String = "1952/03/20"
    ''' <summary>Appended to a year to make the short date of its first day.</summary>
    Private Const SB As String = "/01/01"
    ''' <summary>Appended to a year and month to make the short date of the month's first day.</summary>
    Private Const SSB As String = "/01"

    Private Const SH_MONTH1 As String = "فروردین"
    Private Const SH_MONTH2 As String = "اردیبهشت"
    Private Const SH_MONTH3 As String = "خرداد"
    Private Const SH_MONTH4 As String = "تیر"
    Private Const SH_MONTH5 As String = "مرداد"
    Private Const SH_MONTH6 As String = "شهریور"
    Private Const SH_MONTH7 As String = "مهر"
    Private Const SH_MONTH8 As String = "آبان"
    Private Const SH_MONTH9 As String = "آذر"
    Private Const SH_MONTH10 As String = "دی"
    Private Const SH_MONTH11 As String = "بهمن"
    Private Const SH_MONTH12 As String = "اسفند"

    ''' <summary>The Shamsi weekday names.</summary>
    Private NotInheritable Class Ngh
        Public Const ShanbehSH As String = "شنبه"
        Public Const YekshanbehSH As String = "یکشنبه"
        Public Const DoshanbehSH As String = "دوشنبه"
        Public Const SehshanbehSH As String = "سه شنبه"
        Public Const ChaharshanbehSH As String = "چهارشنبه"
        Public Const PanjshanbehSH As String = "پنج شنبه"
        Public Const JomehSH As String = "جمعه"
    End Class

    ''' <summary>Weekdays numbered from Saturday (1) to Friday (7).</summary>
    Public Enum WeekDay
        Shanbeh = 1
        Yekshanbeh = 2
        Doshanbeh = 3
        Sehshanbeh = 4
        Chaharshanbeh = 5
        Panjshanbeh = 6
        Jomeh = 7
    End Enum

    ''' <summary>The Shamsi months, from 1 to 12.</summary>
    Public Enum MonthOfYear
        Farvardin = 1
        Ordibehesht = 2
        Khordad = 3
        Tir = 4
        Mordad = 5
        Shahrivar = 6
        Mehr = 7
        Aban = 8
        Azar = 9
        Dey = 10
        Bahman = 11
        Esfand = 12
    End Enum

    ''' <summary>SH is the short date yyyy/mm/dd; SA the long one, weekday-day-month-year.</summary>
    Public Enum DateFormat2
        SH = 0
        SA = 1
    End Enum

    Public Enum TimePart
        Hourse_F = 0
        Minute_F = 1
    End Enum

    Public Enum DatePart
        Year_G = 0
        Month_G = 1
        Day_G = 2
    End Enum

End Module

End Namespace
