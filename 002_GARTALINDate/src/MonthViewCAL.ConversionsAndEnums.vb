' Formats a selected date for the month-view control in the Gregorian, Hijri or Jalali calendar,
' and declares the enums its options use. Both formatting functions first run the same layout
' step. The chosen style's button is hidden, the tblConversions column tied to it gets zero width,
' and the other two columns get 50 each. FormatDateForStyle then fills the button texts, while
' FormatSelectedDate returns the date as a string. When the host loads, today is marked before the
' navigation icons are set.
Imports cWindow = GARTALIN.Windows.Forms
Imports System.Globalization

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shows the buttons for the two calendars other than style, sizes their columns and fills
    ''' their long date texts. Any style other than Gregorian or Hijri takes the Jalali branch. It
    ''' always returns Nothing and is called only for these side effects.
    ''' </summary>
    Private Function FormatDateForStyle(ByVal selectedDay As DateTime, ByVal style As CalendarStyle)

        ' In every branch, the column set to zero goes with the hidden button. Giving the
        ' remaining two columns 50 each keeps the visible buttons the same width.
        If style = CalendarStyle.Gregorian Then

            btnGreg.Visible = False
            HijriButton.Visible = True
            btnJalali.Visible = True

            tblConversions.ColumnStyles(1).Width = 0
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 50

            ' The long form is weekday, comma, two-digit day, full month name and four-digit year,
            ' followed by the sysDateFormat form in parentheses. Both parts use the Gregorian
            ' culture's DateTimeFormat.
            btnGreg.Text = selectedDay.ToString("dddd', 'dd' 'MMMM yyyy", _gregorianCulture.DateTimeFormat) & " (" & selectedDay.ToString(sysDateFormat, _gregorianCulture.DateTimeFormat) & ")"

        ElseIf style = CalendarStyle.Hijri Then

            HijriButton.Visible = False
            btnGreg.Visible = True
            btnJalali.Visible = True

            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 0
            tblConversions.ColumnStyles(3).Width = 50

            btnGreg.Text = selectedDay.ToString("dddd', 'dd' 'MMMM yyyy", _gregorianCulture.DateTimeFormat) & " (" & selectedDay.ToString(sysDateFormat, _gregorianCulture.DateTimeFormat) & ")"
            ' The Hijri text uses the same pattern as the Gregorian text. Its names and numbers
            ' come from whatever calendar _hijriCulture's DateTimeFormat uses, and the Gregorian
            ' text is refreshed alongside it.
            HijriButton.Text = selectedDay.ToString("dddd', 'dd' 'MMMM yyyy", _hijriCulture.DateTimeFormat) & " (" & selectedDay.ToString(sysDateFormat, _hijriCulture.DateTimeFormat) & ")"

        Else

            btnJalali.Visible = False
            btnGreg.Visible = True
            HijriButton.Visible = True

            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 0


            ' The year is used as is, while the month and day are padded by Format "00", so month
            ' 7 becomes 07. The result is slash-separated text in year/month/day order.
            Dim FaDate As String = _persianCalendar.GetYear(selectedDay) & "/" & _
                                   Format(_persianCalendar.GetMonth(selectedDay), "00") & "/" & _
                                   Format(_persianCalendar.GetDayOfMonth(selectedDay), "00")
            Dim MiDateTime As DateTime = SunCalendar.SunCalendar.Shamsi2Miladi(FaDate)

            ' FaDate holds the Persian calendar's year, month and day of selectedDay. The SunCalendar
            ' helpers then turn this text into the weekday, month name and year shown on the button.
            btnJalali.Text = SunCalendar.SunCalendar.ShamsiWeekDay(FaDate) & " " &
                             SunCalendar.SunCalendar.ShamsiDay(FaDate) & " " &
                             SunCalendar.SunCalendar.ShamsiMonthName(FaDate) & " " &
                             SunCalendar.SunCalendar.ShamsiYear(FaDate) & " (" & FaDate & ")"

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Does the same button and column layout as FormatDateForStyle, and returns the selected
    ''' date as text in the calendar given by style.
    ''' </summary>
    Private Function FormatSelectedDate(ByVal selectedDay As DateTime, ByVal style As CalendarStyle)

        ' This layout repeats FormatDateForStyle's branches line for line, so any change to the
        ' buttons or column widths has to be made in both functions.
        If style = CalendarStyle.Gregorian Then

            btnGreg.Visible = False
            HijriButton.Visible = True
            btnJalali.Visible = True

            tblConversions.ColumnStyles(1).Width = 0
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 50

            ' Unlike FormatDateForStyle, this function returns only the short sysDateFormat form,
            ' with no weekday or month name.
            Return selectedDay.ToString(sysDateFormat, _gregorianCulture.DateTimeFormat)

        ElseIf style = CalendarStyle.Hijri Then

            HijriButton.Visible = False
            btnGreg.Visible = True
            btnJalali.Visible = True

            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 0
            tblConversions.ColumnStyles(3).Width = 50

            Return selectedDay.ToString(sysDateFormat, _hijriCulture.DateTimeFormat)

        Else

            btnJalali.Visible = False
            btnGreg.Visible = True
            HijriButton.Visible = True

            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 0


            Dim FaDate As String = _persianCalendar.GetYear(selectedDay) & "/" & _
                                   Format(_persianCalendar.GetMonth(selectedDay), "00") & "/" & _
                                   Format(_persianCalendar.GetDayOfMonth(selectedDay), "00")

            Dim MiDateTime As DateTime = SunCalendar.SunCalendar.Shamsi2Miladi(FaDate)

            ' The Jalali branch returns the padded slash-separated text built above rather than a
            ' culture-formatted string, so sysDateFormat has no effect on Jalali output.
            Return FaDate

        End If

    End Function

    ''' <summary>
    ''' Marks today on the day cells and sets the arrow images once when the host loads, in this order.
    ''' </summary>
    Private Sub OnHostLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateToday()
        ApplyNavigationIcons(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The values 0, 1 and 2 match DayType's members of the same names, so an integer maps between
    ''' the two enums for these calendars.
    ''' </summary>
    Public Enum CalendarStyle As Integer
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    ''' <summary>
    ''' Local sits at 4, outside CalendarStyle's range, and no member takes the value 3.
    ''' </summary>
    Public Enum DayType As Integer
        Local = 4
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    ''' <summary>
    ''' The month enums are numbered 1 to 12, which matches the month numbers returned by the
    ''' GetMonth methods of the System.Globalization calendars.
    ''' </summary>
    Public Enum GregorianMonth As Integer
        January = 1
        February = 2
        March = 3
        April = 4
        May = 5
        June = 6
        July = 7
        August = 8
        September = 9
        October = 10
        November = 11
        December = 12
    End Enum

    ''' <summary>
    ''' The member names are the month names themselves, with underscores standing in for spaces.
    ''' </summary>
    Public Enum HijriMonth As Integer
        المحرّم = 1
        صفر = 2
        ربيع_الأوّل = 3
        ربيع_الثاني = 4
        جمادى_الأولى = 5
        جمادى_الآخرة = 6
        رجب = 7
        شعبان = 8
        رمضان = 9
        شوّال = 10
        ذو_القعدة = 11
        ذو_الحجة = 12
    End Enum

    Public Enum JalaliMonth As Integer
        فروردین = 1
        اردیبهشت = 2
        خرداد = 3
        تیر = 4
        مرداد = 5
        شهریور = 6
        مهر = 7
        آبان = 8
        آذر = 9
        دی = 10
        بهمن = 11
        اسفند = 12
    End Enum

    Public Enum TitleMode As Integer
        Full = 0
        Brief = 1
    End Enum

    ''' <summary>
    ''' None is the last value rather than 0, so a field left at its zero default means Image.
    ''' </summary>
    Public Enum TodaySign As Integer
        Image = 0
        Italic = 1
        Bold = 2
        Bold_Italic = 3
        Underline = 4
        None = 5
    End Enum

    ''' <summary>
    ''' The members run from the shortest span to the longest, in steps of one from 0 to 3.
    ''' </summary>
    Public Enum ViewMode As Integer
        Month = 0
        Year = 1
        Decade = 2
        Century = 3
    End Enum

    ''' <summary>
    ''' The week starts at Saturday with 1, unlike System.DayOfWeek where Sunday is 0, so values
    ''' cannot be cast directly between the two. None at 8 lies outside the week.
    ''' </summary>
    Public Enum WeekDayGregorian As Integer
        Saturday = 1
        Sunday = 2
        Monday = 3
        Tuesday = 4
        Wednesday = 5
        Thursday = 6
        Friday = 7
        None = 8
    End Enum

    ''' <summary>
    ''' The numbering is the same as WeekDayGregorian's, from Saturday at 1 to Friday at 7, but
    ''' without a None member.
    ''' </summary>
    Public Enum WeekdayHijri As Integer
        السَّبْتْ = 1
        الأَحَد = 2
        الإِثْنَيْنْ = 3
        الثُّلاَثَاءْ = 4
        الأَرْبِعَاء = 5
        الْخَمِيْسْ = 6
        الْجُمْعَة = 7
    End Enum

    ''' <summary>
    ''' This enum uses the same 1 to 7 numbering from Saturday, so a value converts across the three
    ''' weekday enums without remapping.
    ''' </summary>
    Public Enum WeekdayJalali As Integer
        شنبه = 1
        یکشنبه = 2
        دوشنبه = 3
        سه‌شنبه = 4
        چهارشنبه = 5
        پنجشنبه = 6
        جمعه = 7
    End Enum

End Class
