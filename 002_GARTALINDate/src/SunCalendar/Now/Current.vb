' Works out today's Shamsi date from the system clock and offers text helpers that validate,
' split, shift and convert dates written as yyyy/mm/dd with years from 1331 on. GetDate(format)
' counts the days from DT to now, peels off 365-day years (one extra day every fourth pass) and
' then 31- and 30-day months, and hands the padded text to GetDate(text, format). That function
' stores the parts in Selected_Year, Selected_Month and Selected_Day and formats them short or
' long. DayOfWeek and DayOfYear read those three fields, so a ShortDate or LongDate read has to
' come first. Day counting in DateToLong, AddDays and the weekday helpers treats every fourth year
' from 1331 as leap through IsKabiseh, while DayOfYear and DayOfWeek use the 33-year residues of
' IsLeapYear. Many helpers answer bad input with a message box and an empty string or zero.
Imports System.ComponentModel
Imports System.Globalization

Namespace SunCalendar.Now

<LicenseProvider(GetType(Licensing.ControlLicenseProvider))> Partial Public Module Current
#Region " Declaration "

    ''' <summary>
    ''' Days before each Gregorian month as running totals of the month lengths. Row 0 is for common
    ''' years and row 1 for leap years, where every value from the third month on is one higher.
    ''' Column 12 holds the year length, 365 or 366.
    ''' </summary>
    Private Days_Before_Month_MG As Integer(,) _
            = {{0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334, 365},
               {0, 31, 60, 91, 121, 152, 182, 213, 244, 274, 305, 335, 366}}
    ''' <summary>
    ''' Days before each Shamsi month, in the same layout: six months of 31 days, then five of 30,
    ''' so column 6 is 186 and column 11 is 336. The two rows differ only in column 12, the year
    ''' length. GetDayOfYear picks the row by IsLeapYear and indexes it by month minus one.
    ''' </summary>
    Private Days_Before_Month_SH As Integer(,) = {{0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 365},
                                           {0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 366}}

    ''' <summary>
    ''' Selected_Year, Selected_Month and Selected_Day are module-wide state, written only by
    ''' GetDate(text, format) and read by GetDayOfYear and GetDayName. A module has one copy of each
    ''' field for the whole program, so every caller and every thread sees the last date parsed.
    ''' </summary>
    Private Selected_Year As Integer
    Private Selected_Month As Integer
    Private Selected_Day As Integer

    Private Culture_SH As New CultureInfo("en-US")
    Private Hijri_Calendar_SH As New System.Globalization.HijriCalendar
    Private Gregorian_Calendar_MG As New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.USEnglish)

    ''' <summary>
    ''' A module's Sub New runs once, before any member is first used. If LicenseManager.Validate
    ''' throws, the type initializer fails, and later uses of the module fail with
    ''' TypeInitializationException.
    ''' </summary>
    Sub New()
        LicenseManager.Validate(GetType(Current))
    End Sub

#End Region

#Region " GETDATE "

    ''' <summary>
    ''' Get short shamsi-date (yyyy/mm/dd)
    ''' </summary>
    Public ReadOnly Property ShortDate() As String
        Get
            ' Each read recomputes today's date from the clock and, through GetDate(text, SH),
            ' overwrites the Selected_* fields. The result is zero-padded, for example 1402/07/05;
            ' the fixed Mid offsets in the other helpers depend on that.
            Return CStr(GetDate(DateFormat2.SH))
        End Get
    End Property

    ''' <summary>
    ''' Get long shamsi-date (weekday-day-month-year)
    ''' </summary>
    Public ReadOnly Property LongDate() As String
        Get
            ' Reads take the same path, but the day is not padded, so the fifth appears as "5".
            ' The weekday comes from DayOfWeek and the month name from a cast to MonthOfYear.
            Return CStr(GetDate(DateFormat2.SA))
        End Get
    End Property

    ''' <summary>
    ''' Weekday name of the first day of the current month
    ''' </summary>
    Public ReadOnly Property MonthFirstDayName() As String
        Get
            ' GetDay replaces the day part with 01, so the name is for day one of the current
            ' month, whatever today is.
            Return GetDay(ShortDate)
        End Get
    End Property

    ''' <summary>
    ''' Weekday number of the first day of the current month
    ''' </summary>
    Public ReadOnly Property MonthFirstDayNum() As String
        Get
            Return GetDayNum(ShortDate)
        End Get
    End Property

    ''' <summary>
    ''' Weekday name of today (Now)
    ''' </summary>
    Public ReadOnly Property TodayName() As String
        Get
            ' The weekday is computed from the day count of ShortDate, not from
            ' DateTime.Now.DayOfWeek as GetTodayName does.
            Return GetToday(ShortDate)
        End Get
    End Property

    ''' <summary>
    ''' Get Count Day Of Month
    ''' </summary>
    Public ReadOnly Property MonthLength() As Integer
        Get
            ' Characters 6 and 7 of ShortDate are the two-digit month, so "07" gives 7 and 30
            ' days. Month 12 matches no case and falls through to the leap test.
            Select Case CInt(Mid(ShortDate, 6, 2))
                Case 1 To 6 : Return 31
                Case 7 To 11 : Return 30
            End Select
            ' IsKabiseh is the every-fourth-year rule counted from 1331: 1403 gives 30 days, and
            ' 1404 gives 29.
            If IsKabiseh(ShortDate) = True Then
                Return 30
            Else
                Return 29
            End If
        End Get
    End Property

    ''' <summary>
    ''' VALUES ::= Farvardin,Ordibehesht,Khordad,Tir,Mordad,Shahrivar,Mehr,Aban,Azar,Dey,Bahman,Esfand
    ''' </summary>
    Public ReadOnly Property MonthNameS() As String
        Get
            ' Calls the parameterless overload, which reads today's month from the clock.
            Return GetMonthNameS()
        End Get
    End Property

    ''' <summary>
    ''' Get Number Of Day Sal
    ''' </summary>
    Public ReadOnly Property DayOfYear() As Integer
        Get
            ' Reads Selected_Year, Selected_Month and Selected_Day just as DayOfWeek does, so it
            ' reports the last date parsed, which is not necessarily today.
            Return GetDayOfYear()
        End Get
    End Property

    ''' <summary>
    ''' Needs Selected_Year, Selected_Month and Selected_Day to already hold a date, as they
    ''' do after reading ShortDate or LongDate. They start at zero.
    ''' </summary>
    Public ReadOnly Property DayOfWeek() As Integer
        Get
            Return GetDayName()
        End Get
    End Property

    Public ReadOnly Property CurrentYear() As Integer
        Get
            ' Goes through the parameterless GetYear, which rebuilds today's date; CInt then turns
            ' "1402" into 1402.
            Return CInt(GetYear())
        End Get
    End Property

    ''' <summary>
    ''' Returns two-digit text such as "07", unlike CurrentYear, which is an Integer.
    ''' </summary>
    Public ReadOnly Property CurrentMonth() As String
        Get
            Return GetMonth()
        End Get
    End Property

    ''' <summary>
    ''' Day text from the parameterless GetDays, such as "05".
    ''' </summary>
    Public ReadOnly Property CurrentDay() As String
        Get
            Return GetDays()
        End Get
    End Property

#End Region

#Region " is Date "

    ''' <summary>
    ''' A looser check than IsValidShortDate. After trimming, it takes 8 to 10 characters, allows an
    ''' unpadded month and day, and checks the day against the month length. 1402/7/5 passes here
    ''' but fails IsValidShortDate, which wants exactly 10 characters.
    ''' </summary>
    Private Function IsRightDate(ByVal _date As String) As Boolean
        '/************************/'
        Dim Char_Slash As String = "0"
        Dim Year As String = ""
        Dim Month As String = ""
        Dim Day As String = ""
        Dim Slash_Count As Integer
        '/************************/'
        _date = Trim(_date)
        ' Lengths 8 to 10 cover yyyy/m/d up to yyyy/mm/dd; any other length is rejected at once.
        Select Case _date.Length
            Case 8 To 10
                For i As Integer = 1 To Len(_date)
                    Const Sabet As String = "/"
                    Dim _string As String = Mid(_date, i, 1)
                    ' The first slash closes the year, and blanking _string stops that same slash
                    ' from also closing the month. The second slash closes the month. In that same
                    ' pass, the day is taken as everything past the second slash and the loop
                    ' ends.
                    If _string = Sabet And Char_Slash = "0" Then
                        Year = Mid(_date, 1, (i - 1))
                        _string = ""
                        Slash_Count = i
                    End If
                    If Len(Year) > 0 Then Char_Slash = "1"
                    If _string = Sabet And Char_Slash = "1" Then
                        Month = Mid(_date, (Slash_Count + 1), (i - (Slash_Count + 1)))
                        _string = ""
                        Slash_Count = i
                    End If
                    If Len(Month) > 0 Then Char_Slash = "2"
                    If Char_Slash = "2" Then
                        ' For 1402/07/05, Slash_Count is 8 and the length is 10, so Mid takes two
                        ' characters, 05.
                        Day = Mid(_date, Slash_Count + 1, Len(_date) - (Slash_Count))
                        _string = ""
                        Slash_Count = i
                        Exit For
                    End If
                Next i
                ' Val reads leading digits and gives 0 for empty text, so a missing month fails
                ' the 1 to 12 test here.
                If Val(Year) >= 1331 And Val(Month) >= 1 And Val(Month) <= 12 Then
                Else
                    Return False
                End If
            Case Else
                Return False
        End Select
        ' Month 6 matches this first branch and so gets 31 days; the next branch only adds months
        ' 7 to 11.
        If Val(Month) <= 6 And Val(Month) >= 1 Then
            If Val(Day) >= 1 And Val(Day) <= 31 Then
                Return True
            Else
                Return False
            End If
        ElseIf Val(Month) <= 11 And Val(Month) >= 6 Then
            If Val(Day) >= 1 And Val(Day) <= 30 Then
                Return True
            Else
                Return False
            End If
        ElseIf Val(Month) = 12 Then
            Dim b As Boolean = False
            ' Day 30 of month 12 is allowed only when the year is 1331 plus a multiple of four, as
            ' IsKabiseh has it. b keeps the result of the last comparison, which is against the last
            ' year reached by stepping in fours. 1403 = 1331 + 72 allows day 30, and 1405 allows only
            ' 29.
            For i As Integer = 1331 To CInt(Val(Year)) Step 4
                If i = CDbl(Year) Then
                    b = True
                Else
                    b = False
                End If
            Next
            If b = False Then
                If Val(Day) >= 1 And Val(Day) <= 29 Then
                    Return True
                Else
                    Return False
                End If
            Else
                If Val(Day) >= 1 And Val(Day) <= 30 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

#End Region

#Region " is Kabiseh "

    ''' <summary>
    ''' Returns True when the year in the first four characters equals 1331 plus a multiple of four.
    ''' The loop walks 1331, 1335, 1339 and so on up to the year, and bBool ends up holding the test
    ''' for the last value reached. 1403 ends on 1403 and gives True; 1404 also ends on 1403 and
    ''' gives False.
    ''' </summary>
    Private Function IsKabiseh(ByVal _shortdate As String) As Boolean
        '/***************************************************/'
        Dim bBool As Boolean
        Dim yearS As String
        Dim year As Long
        Dim Start_Year As Long
        '/***************************************************/'
        yearS = Mid(_shortdate, 1, 4)
        ' The whole argument has to pass IsValidShortDate, not just the year, so callers pass
        ' ShortDate or the year joined with SB. On failure a message box appears and the function
        ' returns False, the Boolean default.
        If IsValidShortDate(_shortdate) = False Then
            MsgBox(_shortdate & " ERROR ! ", MsgBoxStyle.Critical, 0)
            Exit Function
        Else
            Start_Year = CLng(Val(yearS))
            year = 1331
        End If
        Do While year <= Start_Year
            If year = CDbl(yearS) Then
                bBool = True
            Else
                bBool = False
            End If
            If year > CDbl(yearS) Then Exit Do
            year += 4
        Loop
        Return bBool
    End Function

#End Region

#Region " get Month/Day Name "

    ''' <summary>
    ''' The first eight characters keep "yyyy/mm/", so the input must already be padded.
    ''' WeekdayNumber values outside 1 to 7 give an empty string.
    ''' </summary>
    Private Function GetDay(ByVal _date As String) As String
        '/*****************************************************/'
        Dim _s As String = Mid(_date, 1, 8) & "01"
        '/*****************************************************/'
        Select Case WeekdayNumber(_s)
            Case 5
                Return WeekDay.Chaharshanbeh.ToString()
            Case 6
                Return WeekDay.Panjshanbeh.ToString()
            Case 7
                Return WeekDay.Jomeh.ToString()
            Case 1
                Return WeekDay.Shanbeh.ToString()
            Case 2
                Return WeekDay.Yekshanbeh.ToString()
            Case 3
                Return WeekDay.Doshanbeh.ToString()
            Case 4
                Return WeekDay.Sehshanbeh.ToString()
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns the weekday number as text, "1" to "7", or empty text when WeekdayNumber returns
    ''' anything else.
    ''' </summary>
    Private Function GetDayNum(ByVal _date As String) As String
        '/*****************************************************/'
        Dim _s As String = Mid(_date, 1, 8) & "01"
        '/*****************************************************/'
        Select Case WeekdayNumber(_s)
            Case 4
                Return 4
            Case 5
                Return 5
            Case 6
                Return 6
            Case 7
                Return 7
            Case 1
                Return 1
            Case 2
                Return 2
            Case 3
                Return 3
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Keeps only the first five characters, the year and its slash, before adding 01. The weekday
    ''' numbers map to the same names as in GetDay.
    ''' </summary>
    Private Function GetDays(ByVal _date As String) As String
        '/**************************************************/'
        Dim _s As String = Mid(_date, 1, 5) & "01"
        '/**************************************************/'
        Select Case WeekdayNumber(_s)
            Case 5
                Return WeekDay.Chaharshanbeh.ToString()
            Case 6
                Return WeekDay.Panjshanbeh.ToString()
            Case 7
                Return WeekDay.Jomeh.ToString()
            Case 1
                Return WeekDay.Shanbeh.ToString()
            Case 2
                Return WeekDay.Yekshanbeh.ToString()
            Case 3
                Return WeekDay.Doshanbeh.ToString()
            Case 4
                Return WeekDay.Sehshanbeh.ToString()
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

#Region " Get Xyz From ShortDateTime "
#Region " Get Year From ShortDateTime "
    ''' <summary>
    ''' Returns the year text only for input that passes IsValidShortDate, and an empty string
    ''' otherwise; WeekdayNumber uses this when it rebuilds its argument.
    ''' </summary>
    Private Function GetYear(ByVal _shortdate As String) As String
        If IsValidShortDate(_shortdate) Then
            Return Mid(_shortdate, 1, 4)
        Else
            Return ""
        End If
    End Function
#End Region
#Region " Get Month From ShortDateTime "
    Private Function GetMonth(ByVal _shortdate As String) As String
        If IsValidShortDate(_shortdate) Then
            Return Mid(_shortdate, 6, 2)
        Else
            Return ""
        End If
    End Function
#End Region
#Region " Get Day From ShortDateTime "
    ''' <summary>
    ''' Characters 9 and 10 are the day in a padded date.
    ''' </summary>
    Private Function GetDayPart(ByVal _shortdate As String) As String
        If IsValidShortDate(_shortdate) Then
            Return Mid(_shortdate, 9, 2)
        Else
            Return ""
        End If
    End Function
#End Region
#End Region

#Region " Day Of Year / Day Of Week "

    ''' <summary>
    ''' Day of the year is the days before the month from Days_Before_Month_SH plus the day. The row
    ''' follows IsLeapYear, not IsKabiseh.
    ''' </summary>
    Private Function GetDayOfYear() As Integer
        ' Example: month 7, day 10 gives column 6, which is 186, plus 10, so 196. Columns 0 to 11
        ' are equal in both rows, so for months 1 to 12 the row choice gives the same sum.
        If IsLeapYear(Selected_Year) Then
            ' Selected_Month must be 1 to 12. Its starting value of 0 would index column -1 and
            ' throw IndexOutOfRangeException.
            Return Days_Before_Month_SH(1, Selected_Month - 1) + Selected_Day
        Else
            Return Days_Before_Month_SH(0, Selected_Month - 1) + Selected_Day
        End If
    End Function

    ''' <summary>
    ''' Weekday number, 1 to 7, of the Selected_* date, counted from 1376. A 365-day year moves the
    ''' weekday on by one, since 365 mod 7 is 1, so each year past 1376 adds one and each IsLeapYear
    ''' year adds one more.
    ''' </summary>
    Private Function GetDayName() As Integer
        ' Example: 1402 with day of year 1 gives 26 + 1 = 27. The loop below finds IsLeapYear true
        ' for 1383, 1387, 1391, 1395 and 1399, which makes 32, and 32 mod 7 leaves 4.
        Dim _count As Integer = Selected_Year - 1376 + DayOfYear
        If Selected_Year > 1380 Then
            For i As Integer = 1380 To Selected_Year - 1
                If IsLeapYear(i) Then _count += 1
            Next
        Else
            ' For years up to 1380, the loop runs from the year through 1380 and subtracts each
            ' leap year, so the count can go negative.
            For i As Integer = Selected_Year To 1380
                If IsLeapYear(i) Then _count -= 1
            Next
        End If
        ' VB Mod keeps the sign of the dividend, so a negative count leaves -6 to -1. Adding 7
        ' brings that to 1 to 6, and a remainder of 0 becomes 7.
        Dim _result As Integer = _count Mod 7
        If _result < 0 Then _result += 7
        If _result = 0 Then
            Return 7
        Else
            Return _result
        End If
    End Function

#End Region

#Region " Get Current Year/Month/Day "

    ''' <summary>
    ''' Each of these three reads the clock again through GetDate(SH) and cuts fixed positions from
    ''' the padded text: 1 to 4 for the year, 6 and 7 for the month, 9 and 10 for the day. Each call
    ''' also overwrites the Selected_* fields.
    ''' </summary>
    Private Function GetYear() As String
        Dim _date As String = CStr(GetDate(DateFormat2.SH))
        Return Mid(_date, 1, 4)
    End Function

    Private Function GetMonth() As String
        Dim _date As String = CStr(GetDate(DateFormat2.SH))
        Return Mid(_date, 6, 2)
    End Function

    Private Function GetDays() As String
        Dim _date As String = CStr(GetDate(DateFormat2.SH))
        Return Mid(_date, 9, 2)
    End Function

#End Region

#Region " Get Month UN_ShamsiName "
    ''' <summary>
    ''' Return month name in shamsi
    ''' </summary>
    Private Function GetMonthNameS(ByVal _shortdate As String) As String
        Dim _month As String = ""
        If IsValidShortDate(_shortdate) Then
            ' Val of "07" is 7, which drops the leading zero so the Select matches the number.
            ' Input that fails validation leaves _month empty and shows a message box.
            _month = CStr(Val(GetMonth(_shortdate)))
            Select Case Val(_month)
                Case 1
                    _month = SH_MONTH1
                Case 2
                    _month = SH_MONTH2
                Case 3
                    _month = SH_MONTH3
                Case 4
                    _month = SH_MONTH4
                Case 5
                    _month = SH_MONTH5
                Case 6
                    _month = SH_MONTH6
                Case 7
                    _month = SH_MONTH7
                Case 8
                    _month = SH_MONTH8
                Case 9
                    _month = SH_MONTH9
                Case 10
                    _month = SH_MONTH10
                Case 11
                    _month = SH_MONTH11
                Case 12
                    _month = SH_MONTH12
            End Select
        Else
            MsgBox(_shortdate & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _month
    End Function

    Private Function GetMonthNameS() As String
        ' Uses today's month from GetDate(SH); unlike the overload above, it never shows a message
        ' box.
        Dim _month As String = Mid(CStr(GetDate(DateFormat2.SH)), 6, 2)
        Select Case Val(_month)
            Case 1
                _month = SH_MONTH1
            Case 2
                _month = SH_MONTH2
            Case 3
                _month = SH_MONTH3
            Case 4
                _month = SH_MONTH4
            Case 5
                _month = SH_MONTH5
            Case 6
                _month = SH_MONTH6
            Case 7
                _month = SH_MONTH7
            Case 8
                _month = SH_MONTH8
            Case 9
                _month = SH_MONTH9
            Case 10
                _month = SH_MONTH10
            Case 11
                _month = SH_MONTH11
            Case 12
                _month = SH_MONTH12
        End Select
        Return _month
    End Function

#End Region

#Region " Get Today(Now) Shanbeh _Yekshanbeh ... "

    ''' <summary>
    ''' Weekday name of a padded date, worked out from its day count since 1331 with the same
    ''' arithmetic as DateToLong. Invalid input shows a message box and returns an empty string.
    ''' </summary>
    Private Function GetToday(ByVal _date As String) As String
        '/*********************************/'
        Dim Selected_Day_We As String = ""
        Dim _monthDays As Double
        Dim _extraDays As Double
        Dim _esfandDays As Double
        '/*********************************/'
        If IsValidShortDate(_date) = True Then
            Dim _year As Double = CDbl(Mid(_date, 1, 4))
            Dim _month As Double = CDbl(Mid(_date, 6, 2)) - 1
            Dim _day As Double = CDbl(Mid(_date, 9, 2))
            ' Years count as (year - 1331) * 365, plus one day for every four whole years elapsed,
            ' then one less when the year itself passes IsKabiseh. For 1335 that is 1460 + 1 - 1 =
            ' 1460.
            _year -= 1331
            _year *= 365
            _year += Fix((CLng(_year) \ 365) / 4)
            If IsKabiseh(Mid(_date, 1, 4) & SB) Then _year -= 1
            ' _month holds the months already finished. Up to six of them are 31 days each, so
            ' month 7 gives 6 * 31 = 186. Months 8 to 12 give 186 plus 30 for each finished month
            ' past the sixth, so month 12 gives 186 + 150 = 336.
            If _month <= 6 Then _monthDays = _month * 31
            If Val(_month) >= 7 And Val(_month) <= 11 Then
                _monthDays = 186
                _extraDays = (_month - 6) * 30
            End If
            If _month = 12 Then
                _monthDays = 186
                _extraDays = (_month - 6) * 30
                _esfandDays = 29
            End If
            Dim _total As Double = _day + _year + _monthDays + _extraDays + _esfandDays
            ' Same mapping as WeekdayNumber: remainder 0 gives "6", remainder 1 gives "7" and any
            ' other r gives r - 1. The text then picks the name below.
            Selected_Day_We = CStr(_total Mod 7 - 1)
            If _total Mod 7 - 1 = -1 Then Selected_Day_We = CStr(6)
            If _total Mod 7 - 1 = 0 Then Selected_Day_We = CStr(7)
            Selected_Day_We = CStr(Val(Selected_Day_We))
            Select Case Selected_Day_We
                Case "1" '"شنبه"
                    Selected_Day_We = Ngh.ShanbehSH
                Case "2" '"یکشنبه"
                    Selected_Day_We = Ngh.YekshanbehSH
                Case "3" '"دوشنبه"
                    Selected_Day_We = Ngh.DoshanbehSH
                Case "4" '"سه شنبه"
                    Selected_Day_We = Ngh.SehshanbehSH
                Case "5" '"چهارشنبه"
                    Selected_Day_We = Ngh.ChaharshanbehSH
                Case "6" '"پنج شنبه"
                    Selected_Day_We = Ngh.PanjshanbehSH
                Case "7" '"جمعه"
                    Selected_Day_We = Ngh.JomehSH
            End Select
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return Selected_Day_We
    End Function

    ''' <summary>
    ''' DateTime.Now.DayOfWeek runs from Sunday 0 to Saturday 6, so this gives Sunday 1 to Saturday
    ''' 7.
    ''' </summary>
    Private Function GetToday() As Integer
        GetToday = CInt(System.DateTime.Now.DayOfWeek) + 1
        If GetToday >= 8 Then
            GetToday = 1
        End If
    End Function

    ''' <summary>
    ''' Day number of a yyyy/mm/dd date, counted from year 1331. AddDays, SubtractDays, DateDiff and
    ''' ConvertToMiladi use it, and GetToday and WeekdayNumber repeat the same arithmetic inline.
    ''' Example: 1402/01/01 gives 1 + 25932 + 0 = 25933. Input failing IsValidShortDate shows a message box
    ''' and returns 0.
    ''' </summary>
    Private Function DateToLong(ByVal _date As String) As Long
        Dim _year As Double
        Dim _month As Double
        Dim _day As Double
        Dim _monthDays As Double
        Dim _extraDays As Double
        Dim _esfandDays As Double
        If IsValidShortDate(_date) = True Then
            _year = CDbl(Mid(_date, 1, 4))
            _month = CDbl(Mid(_date, 6, 2)) - 1
            _day = CDbl(Mid(_date, 9, 2))
            ' By these rules 1331/01/01 gives 0 and 1332/01/01 gives 365 + 1 = 366, so the result
            ' counts days since 1331/01/01. ConvertToMiladi adds this count to DT.
            _year -= 1331
            _year *= 365
            _year += Fix((CLng(_year) \ 365) / 4)
            If IsKabiseh(Mid(_date, 1, 4) & SB) Then _year -= 1
            If _month <= 6 Then _monthDays = _month * 31
            If Val(_month) >= 7 And Val(_month) <= 11 Then
                _monthDays = 186
                _extraDays = (_month - 6) * 30
            End If
            If _month = 12 Then
                _monthDays = 186
                _extraDays = (_month - 6) * 30
                _esfandDays = 29
            End If
            Dim _total As Double = _day + _year + _monthDays + _extraDays + _esfandDays
            Return CLng(_total)
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
    End Function

    ''' <summary>
    ''' Shifts DateTime.Now.DayOfWeek by two, with wrap, so that Saturday is 1. Saturday 6 becomes
    ''' 7, then 8, which wraps to 1; Sunday 0 becomes 2; Friday 5 becomes 7.
    ''' </summary>
    Private Function GetTodayName() As String
        '/*********************************/'
        Dim Selected_Day_We As String
        '/*********************************/'
        Selected_Day_We = CStr(CInt(System.DateTime.Now.DayOfWeek) + 1)
        Select Case Val(Selected_Day_We) + 1
            Case Is >= 8
                Selected_Day_We = "1"
            Case Else
                Selected_Day_We = CStr(Val(Selected_Day_We) + 1)
        End Select
        Select Case Selected_Day_We
            Case "1" '"شنبه"
                Selected_Day_We = Ngh.ShanbehSH
            Case "2" '"یکشنبه"
                Selected_Day_We = Ngh.YekshanbehSH
            Case "3" '"دوشنبه"
                Selected_Day_We = Ngh.DoshanbehSH
            Case "4" '"سه شنبه"
                Selected_Day_We = Ngh.SehshanbehSH
            Case "5" '"چهارشنبه"
                Selected_Day_We = Ngh.ChaharshanbehSH
            Case "6" '"پنج شنبه"
                Selected_Day_We = Ngh.PanjshanbehSH
            Case "7" '"جمعه"
                Selected_Day_We = Ngh.JomehSH
        End Select
        Return Selected_Day_We
    End Function

    ''' <summary>
    ''' Positive when _date_a is the later date. Each side goes through DateToLong, so an invalid
    ''' date counts as 0 after its message box.
    ''' </summary>
    Private Function DateDiff(ByVal _date_a As String, ByVal _date_b As String) As Long
        Dim _A As Long = DateToLong(_date_a)
        Dim _B As Long = DateToLong(_date_b)
        Return (_A - _B)
    End Function

#End Region

#Region " CONVERT MILADI-SH "

    ''' <summary>
    ''' Turns a text date that IsDate accepts into padded Shamsi yyyy/mm/dd. It starts from the day
    ''' count between DT and the date and then peels off years and months the same way
    ''' GetDate(format) does. Text that IsDate rejects shows a message box and returns an empty
    ''' string.
    ''' </summary>
    Private Function ConvertToShamsi(ByVal _date As String) As String
        '/*************************/'
        Dim _days As Double
        Dim Month_We As String = ""
        Dim DateYear As Double
        Dim Day_We As String = ""
        Dim _result As String = ""
        '/*************************/'
        If IsDate(_date) Then
            _days = DateAndTime.DateDiff("d", DT, _date)
            Dim StartingYear As Integer = 4
            ' Each pass removes a 365-day year. StartingYear counts down from 4, and every fourth
            ' pass takes one extra day, so passes 4, 8, 12 and so on take 366 days. DateYear
            ' counts the passes and becomes the year once 1331 is added.
            Do While _days >= 365
                _days -= 365
                StartingYear -= 1
                If StartingYear = 0 Then
                    StartingYear = 4
                    _days -= 1
                End If
                DateYear += 1
            Loop
            '/******************************************/'
            DateYear += 1331
            Dim Year_S As String = CStr(DateYear) & SB
            If IsKabiseh(Year_S) Then _days += 1
            '/******************************************/'
            If Val(_days) <= 186 Then
                ' What is left is read as a one-based day of the year, and days 1 to 186 fall in
                ' the six 31-day months. For 100: 100 \ 31 + 1 = 4 and 100 mod 31 = 7, so month 4,
                ' day 7. A remainder of 0 means the last day of the month before, so 31 gives
                ' month 1, day 31.
                Month_We = CStr(CLng(_days) \ 31 + 1)
                Day_We = CStr(_days Mod 31)
                If Val(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "31"
                End If
            End If
            '/*******************************************/'
            If Val(_days) >= 187 And _days <= 336 Then
                ' Days 187 to 336 fall in the five 30-day months after day 186. For 250: 64 is
                ' left, 64 \ 30 = 2 and 64 mod 30 = 4, and adding 7 gives month 9, day 4. For 216:
                ' 30 is left with remainder 0, which gives month 7, day 30.
                _days -= 186
                Month_We = CStr(CLng(_days) \ 30)
                Day_We = CStr(_days Mod 30)
                If CDbl(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "30"
                End If
                Month_We = CStr(Val(Month_We) + 7)
            End If
            ' Day 337 and later go to month 12 as day _days - 336; a result of 31 is cut back to
            ' 30 below.
            If Val(_days) >= 337 Then
                Month_We = "12"
                Day_We = CStr(_days - 336)
            End If
            '/*******************************************/'
            '/* Check Last Day Month 30,31 */'
            Year_S = CStr(DateYear - 1) & SB
            ' Month 0 with day 31 comes from _days = 0, and it stands for the last day of the year
            ' before. That is day 30 of month 12 when that year passes IsKabiseh, and day 29
            ' otherwise.
            If Val(Month_We) = 0 And Val(Day_We) = 31 Then
                Month_We = "12"
                If IsKabiseh(Year_S) Then
                    Month_We = "12"
                    DateYear = Val(DateYear) - 1
                    Day_We = "30"
                Else
                    Day_We = "29"
                    Month_We = "12"
                    DateYear = Val(DateYear) - 1
                End If
            Else
            End If
            'Check Month <> 31
            If Val(Month_We) = 12 And Val(Day_We) = 31 Then
                Month_We = "12"
                Day_We = "30"
            End If
            'Ezafh Sefr
            If Val(Month_We) <= 9 Then Month_We = "0" & Month_We
            If Val(Day_We) <= 9 Then Day_We = "0" & Day_We
            ' DateYear is a Double, and CStr of a whole Double has no decimal part, so 1402 prints
            ' as 1402.
            _result = CStr(DateYear) & "/" & Month_We & "/" & Day_We
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

    ''' <summary>
    ''' Adds DateToLong of the date to DT as a number of days, so 1331/01/01 gives DT itself. Input
    ''' that fails IsValidShortDate shows a message box and returns an empty string.
    ''' </summary>
    Private Function ConvertToMiladi(ByVal _date As String) As String
        Dim _result As String = ""
        Dim _days As Double
        Dim _start As Date = CDate(DT)
        If IsValidShortDate(_date) Then
            _days = DateToLong(_date)
            _result = CStr(DateAdd(DateInterval.Day, _days, _start))
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

#End Region

#Region " ADD/SUBTRACT DAYS "

    ''' <summary>
    ''' Moves a padded date _count days forward: DateToLong turns it into a day count, _count is
    ''' added, and the total is split back into year, month and day with the same steps as
    ''' GetDate(format). Input that fails IsValidShortDate shows a message box and returns an empty
    ''' string.
    ''' </summary>
    Private Function AddDays(ByVal _date As String, ByVal _count As Long) As String
        '/*************************/'
        Dim _days As Double
        Dim Month_We As String = ""
        Dim DateYear As Double
        Dim _total As Double
        Dim Day_We As String = ""
        Dim _result As String = ""
        '/*************************/'
        DateYear = 0
        If IsValidShortDate(_date) Then
            _total = DateToLong(_date)
            _total += _count
            _days = _total
            Dim StartingYear As Integer = 4
            Do While _days >= 365
                _days -= 365
                StartingYear -= 1
                If StartingYear = 0 Then
                    StartingYear = 4
                    _days -= 1
                End If
                DateYear += 1
            Loop
            '/******************************************/'
            DateYear += 1331
            Dim Year_S As String = CStr(DateYear) & SB
            If IsKabiseh(Year_S) Then _days += 1
            '/******************************************/'
            If Val(_days) <= 186 Then
                Month_We = CStr(CLng(_days) \ 31 + 1)
                Day_We = CStr(_days Mod 31)
                If Val(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "31"
                End If
            End If
            '/*******************************************/'
            If Val(_days) >= 187 And _days <= 336 Then
                _days -= 186
                Month_We = CStr(CLng(_days) \ 30)
                Day_We = CStr(_days Mod 30)
                If CDbl(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "30"
                End If
                Month_We = CStr(Val(Month_We) + 7)
            End If
            If Val(_days) >= 337 Then
                Month_We = "12"
                Day_We = CStr(_days - 336)
            End If
            '/*******************************************/'
            '/* Check Last Day Month 30,31 */'
            Year_S = CStr(DateYear - 1) & SB
            If Val(Month_We) = 0 And Val(Day_We) = 31 Then
                Month_We = "12"
                If IsKabiseh(Year_S) Then
                    Month_We = "12"
                    DateYear -= 1
                    Day_We = "30"
                Else
                    Day_We = "29"
                    Month_We = "12"
                    DateYear -= 1
                End If
            Else
            End If
            'Check Month <> 31
            If Val(Month_We) = 12 And Val(Day_We) = 31 Then
                Month_We = "12"
                Day_We = "30"
            End If
            'Ezafh Sefr
            If Val(Month_We) <= 9 Then Month_We = "0" & Month_We
            If Val(Day_We) <= 9 Then Day_We = "0" & Day_We
            _result = CStr(DateYear) & "/" & Month_We & "/" & Day_We
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

    ''' <summary>
    ''' Works like AddDays but subtracts _count. DateYear is text here; Val of its empty starting
    ''' text is 0, so the first pass makes it "1".
    ''' </summary>
    Private Function SubtractDays(ByVal _date As String, ByVal _count As Long) As String
        '/*************************/'
        Dim _days As Double
        Dim Month_We As String = ""
        Dim DateYear As String = ""
        Dim _total As Double
        Dim Day_We As String = ""
        Dim _result As String = ""
        '/*************************/'
        If IsValidShortDate(_date) Then
            _total = DateToLong(_date)
            _total -= _count
            _days = _total
            Dim StartingYear As Integer = 4
            Do While _days >= 365
                _days -= 365
                StartingYear -= 1
                If StartingYear = 0 Then
                    StartingYear = 4
                    _days -= 1
                End If
                DateYear = CStr(Val(DateYear) + 1)
            Loop
            '/******************************************/'
            DateYear = CStr(CDbl(DateYear) + 1331)
            Dim Year_S As String = DateYear & SB
            If IsKabiseh(Year_S) Then _days += 1
            '/******************************************/'
            If Val(_days) <= 186 Then
                Month_We = CStr(CLng(_days) \ 31 + 1)
                Day_We = CStr(_days Mod 31)
                If Val(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "31"
                End If
            End If
            '/*******************************************/'
            If Val(_days) >= 187 And _days <= 336 Then
                _days -= 186
                Month_We = CStr(CLng(_days) \ 30)
                Day_We = CStr(_days Mod 30)
                If CDbl(Day_We) = 0 Then
                    Month_We = CStr(Val(Month_We) - 1)
                    Day_We = "30"
                End If
                Month_We = CStr(Val(Month_We) + 7)
            End If
            If Val(_days) >= 337 Then
                Month_We = "12"
                Day_We = CStr(_days - 336)
            End If
            '/*******************************************/'
            '/* Check Last Day Month 30,31 */'
            Year_S = CStr(CDbl(DateYear) - 1) & SB
            If Val(Month_We) = 0 And Val(Day_We) = 31 Then
                Month_We = "12"
                If IsKabiseh(Year_S) Then
                    Month_We = "12"
                    DateYear = CStr(CDbl(DateYear) - 1)
                    Day_We = "30"
                Else
                    Day_We = "29"
                    Month_We = "12"
                    DateYear = CStr(CDbl(DateYear) - 1)
                End If
            Else
            End If
            'Check Month <> 31
            If Val(Month_We) = 12 And Val(Day_We) = 31 Then
                Month_We = "12"
                Day_We = "30"
            End If
            'Ezafh Sefr
            If Val(Month_We) <= 9 Then Month_We = "0" & Month_We
            If Val(Day_We) <= 9 Then Day_We = "0" & Day_We
            _result = DateYear & "/" & Month_We & "/" & Day_We
        Else
            MsgBox(_date & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

    ''' <summary>
    ''' Maps a month number from 1 to 12 to its SH_MONTH name. The Case labels are strings, and when
    ''' compared with the Long selector they convert to numbers, so 7 matches "7". Values outside 1
    ''' to 12 show a message box and return an empty string.
    ''' </summary>
    Private Function GetMonthOfName(ByVal _month As Long) As String
        Dim _result As String = ""
        _month = CLng(Val(_month))
        If _month >= 1 And _month <= 12 Then
            Select Case _month
                Case "1"
                    _result = SH_MONTH1
                Case "2"
                    _result = SH_MONTH2
                Case "3"
                    _result = SH_MONTH3
                Case "4"
                    _result = SH_MONTH4
                Case "5"
                    _result = SH_MONTH5
                Case "6"
                    _result = SH_MONTH6
                Case "7"
                    _result = SH_MONTH7
                Case "8"
                    _result = SH_MONTH8
                Case "9"
                    _result = SH_MONTH9
                Case "10"
                    _result = SH_MONTH10
                Case "11"
                    _result = SH_MONTH11
                Case "12"
                    _result = SH_MONTH12
            End Select
        Else
            MsgBox(_month & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

#End Region

#Region " CONVERT SH. WeekdayNumber "

    ''' <summary>
    ''' Weekday number, 1 for Shanbeh to 7 for Jomeh, from a date's day count since 1331, worked out
    ''' as in DateToLong. The argument is first rebuilt from GetYear, GetMonth and SSB, so only its
    ''' year and month carry through. If the rebuilt text fails IsValidShortDate, a message box
    ''' appears and the function returns 0.
    ''' </summary>
    Private Function WeekdayNumber(ByVal _shortdate As String) As Integer
        Dim _year As Double
        Dim _month As Double
        Dim _day As Double
        Dim DD As Double 'Count DAY
        Dim DD_Month As Double
        Dim DD_Esfand As Double
        Dim _result As Integer
        '/***********************************/'
        _shortdate = GetYear(_shortdate) & "/" & GetMonth(_shortdate) & SSB
        If IsValidShortDate(_shortdate) = True Then
            _year = CDbl(Mid(_shortdate, 1, 4))
            _month = CDbl(Mid(_shortdate, 6, 2)) - 1
            _day = CDbl(Mid(_shortdate, 9, 2))
            _year -= 1331
            _year *= 365
            _year += Fix((CLng(_year) \ 365) / 4)
            If IsKabiseh(Mid(_shortdate, 1, 4) & SB) = True Then _year -= 1
            If _month <= 6 Then DD = (_month * 31)
            If Val(_month) >= 7 And Val(_month) <= 11 Then
                DD = 186
                DD_Month = ((_month - 6) * 30)
            End If
            If _month = 12 Then
                DD = 186
                DD_Month = ((_month - 6) * 30)
                DD_Esfand = 29
            End If
            Dim _total As Double = _day + _year + DD + DD_Month + DD_Esfand
            ' Example of the remainder mapping: a total of 25933 leaves 5 when divided by 7, and 5
            ' - 1 gives 4.
            _result = CInt(_total Mod 7 - 1)
            If _total Mod 7 - 1 = -1 Then _result = 6
            If _total Mod 7 - 1 = 0 Then _result = 7
            _result = CInt(Val(_result))
        Else
            MsgBox(_shortdate & " ERROR ! ", MsgBoxStyle.Critical, 0)
        End If
        Return _result
    End Function

#End Region

#Region " is Leap Year "

    ''' <summary>
    ''' True when the year mod 33 is one of the eight listed residues. 1403 mod 33 is 17, a leap
    ''' year; 1404 gives 18, which is not.
    ''' </summary>
    Private Function IsLeapYear(ByVal _year As Integer) As Boolean
        '/*****************************************/'
        Dim _result As Integer = _year Mod 33
        '/*****************************************/'
        If _result = 1 Or _result = 5 Or _result = 9 _
           Or _result = 13 Or _result = 17 Or _result = 22 _
           Or _result = 26 Or _result = 30 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region " CONVERT SH. GETDATE "

    ''' <summary>
    ''' Builds today's date: the day count from DT to DateTime.Now is peeled into years and months
    ''' as in ConvertToShamsi. The padded text then goes to GetDate(text, format), which also sets
    ''' the Selected_* fields. A format other than SA or SH returns the raw yyyy/mm/dd text.
    ''' </summary>
    Private Function GetDate(ByVal _type As DateFormat2) As Object
        '/******************************/'
        Dim _days As Double
        Dim Month_We As String = ""
        Dim DateYear As Double
        Dim Day_We As String = ""
        Dim _result As Object
        '/******************************/'
        _days = DateAndTime.DateDiff("d", DT, System.DateTime.Now)
        Dim StartingYear As Integer = 4
        Do While _days >= 365
            _days -= 365
            StartingYear -= 1
            If StartingYear = 0 Then
                StartingYear = 4
                _days -= 1
            End If
            DateYear += 1
        Loop
        '/******************************************/'
        DateYear += 1331
        Dim Year_S As String = CStr(DateYear) & SB
        If IsKabiseh(Year_S) Then _days += 1
        '/******************************************/'
        If Val(_days) <= 186 Then
            Month_We = CStr(CLng(_days) \ 31 + 1)
            Day_We = CStr(_days Mod 31)
            If Val(Day_We) = 0 Then
                Month_We = CStr(Val(Month_We) - 1)
                Day_We = "31"
            End If
        End If
        '/*******************************************/'
        If Val(_days) >= 187 And _days <= 336 Then
            _days -= 186
            Month_We = CStr(CLng(_days) \ 30)
            Day_We = CStr(_days Mod 30)
            If CDbl(Day_We) = 0 Then
                Month_We = CStr(Val(Month_We) - 1)
                Day_We = "30"
            End If
            Month_We = CStr(Val(Month_We) + 7)
        End If
        If Val(_days) >= 337 Then
            Month_We = "12"
            Day_We = CStr(_days - 336)
        End If
        '/*******************************************/'
        '/* Check Last Day Month 30,31 */'
        Year_S = CStr(DateYear - 1) & SB
        If Val(Month_We) = 0 And Val(Day_We) = 31 Then
            Month_We = "12"
            If IsKabiseh(Year_S) Then
                Month_We = "12"
                DateYear -= 1
                Day_We = "30"
            Else
                Day_We = "29"
                Month_We = "12"
                DateYear -= 1
            End If
        Else
        End If
        'Check Month <> 31
        If Val(Month_We) = 12 And Val(Day_We) = 31 Then
            Month_We = "12"
            Day_We = "30"
        End If
        'Ezafh Sefr
        If Val(Month_We) <= 9 Then
            Month_We = "0" & Month_We
        End If
        If Val(Day_We) <= 9 Then
            Day_We = "0" & Day_We
        End If
        '/************************************************/'
        _result = CStr(DateYear) & "/" & Month_We & "/" & Day_We
        Select Case _type
            Case DateFormat2.SA
                _result = GetDate(CStr(_result), DateFormat2.SA)
            Case DateFormat2.SH
                _result = GetDate(CStr(_result), DateFormat2.SH)
        End Select
        Return _result
    End Function

#End Region

#Region " Time "

    ''' <summary>
    ''' Returns the hour text (before the colon) or the minute text of h:m input unchanged, spaces
    ''' and leading zeros included. Input without exactly one colon, or another TimePart value,
    ''' returns Nothing, the default for a String function.
    ''' </summary>
    Private Function GetActualNum(ByVal _time As String, ByVal _part As TimePart) As String
        If _time.Split(":"c).Length = 2 Then
            Select Case _part
                Case TimePart.Hourse_F
                    GetActualNum = CStr(_time.Split(":"c).GetValue(0))
                Case TimePart.Minute_F
                    GetActualNum = CStr(_time.Split(":"c).GetValue(1))
            End Select
        Else
            _time = "Error Function ERROR*****"
        End If
    End Function

    ''' <summary>
    ''' Pads both parts to two digits after Val: "7:5" gives "07:05" and "12:30" stays as it is. Val
    ''' reads only leading digits, so "7a:5" also gives "07:05". Input without exactly one colon
    ''' gives an empty string.
    ''' </summary>
    Private Function GetHM(ByVal _time As String) As String
        Dim _result As String = ""
        If _time.Split(":"c).Length = 2 Then
            If Val(GetActualNum(_time, TimePart.Hourse_F)) < 10 Then
                _result = "0" & Val(GetActualNum(_time, TimePart.Hourse_F)).ToString
            Else
                _result = Val(GetActualNum(_time, TimePart.Hourse_F)).ToString
            End If
            If Val(GetActualNum(_time, TimePart.Minute_F)) < 10 Then
                _result = _result & ":0" & Val(GetActualNum(_time, TimePart.Minute_F)).ToString
            Else
                _result = _result & ":" & Val(GetActualNum(_time, TimePart.Minute_F)).ToString
            End If
        Else
            _result = ""
        End If
        Return _result
    End Function

    ''' <summary>
    ''' Accepts hours 0 to 23 and minutes 0 to 59. It checks the colon count first so that
    ''' GetActualNum has both parts. On a non-numeric part, CDbl throws InvalidCastException instead
    ''' of the function returning False.
    ''' </summary>
    Private Function GetHM_Rast(ByVal _time As String) As Boolean
        If _time.Split(":"c).Length <> 2 Then Return False
        Dim _wrong As Boolean = CDbl(GetActualNum(_time, TimePart.Hourse_F)) < 0 Or CDbl(GetActualNum(_time, TimePart.Hourse_F)) > 23 _
            Or (CDbl(GetActualNum(_time, TimePart.Minute_F)) < 0 Or CDbl(GetActualNum(_time, TimePart.Minute_F)) > 59)
        If _wrong Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region " Get Year/Month/Day From ConvertDate "

    ''' <summary>
    ''' Returns part 0, 1 or 2 of text split on "/". When there are not exactly three parts it
    ''' returns the error text instead, which Val in GetDate turns into 0.
    ''' </summary>
    Private Function Get_YMD(ByVal _date_Converted As String, ByVal _enum As DatePart) As String
        If _date_Converted.Split("/"c).Length = 3 Then
            Select Case _enum
                Case DatePart.Year_G
                    Get_YMD = CStr(_date_Converted.Split("/"c).GetValue(0))
                Case DatePart.Month_G
                    Get_YMD = CStr(_date_Converted.Split("/"c).GetValue(1))
                Case DatePart.Day_G
                    Get_YMD = CStr(_date_Converted.Split("/"c).GetValue(2))
            End Select
        Else
            Get_YMD = "Error Function ERROR*****"
        End If
    End Function

    ''' <summary>
    ''' Sets Selected_Year, Selected_Month and Selected_Day before formatting. DayOfWeek and
    ''' DayOfYear read these fields, so the SA branch gets its weekday only because they are
    ''' assigned first. Val accepts unpadded parts: "1402/7/5" gives 1402, 7 and 5, and the SH
    ''' branch pads them back to "1402/07/05".
    ''' </summary>
    Private Function GetDate(ByVal _date As String, ByVal _ENUM_D As DateFormat2) As String
        '/********************************************/'
        Selected_Year = CInt(Val(Get_YMD(_date, DatePart.Year_G)))
        Selected_Month = CInt(Val(Get_YMD(_date, DatePart.Month_G)))
        Selected_Day = CInt(Val(Get_YMD(_date, DatePart.Day_G)))
        '/********************************************/'
        Select Case _ENUM_D
            Case DateFormat2.SA
                ' ToString on these casts gives the enum member names; a value with no matching
                ' member prints as its number.
                Dim _Weekday As WeekDay = CType(DayOfWeek, WeekDay)
                Dim _month_Arabi As MonthOfYear = CType(Selected_Month, MonthOfYear)
                GetDate = _Weekday.ToString & "-" & CStr(Selected_Day) & "-" & _month_Arabi.ToString & "-" & CStr(Selected_Year)
            Case DateFormat2.SH
                Dim out_month As String
                If Selected_Month < 10 Then
                    out_month = "0" & Selected_Month.ToString()
                Else
                    out_month = Selected_Month.ToString()
                End If
                Dim out_day As String
                If Selected_Day < 10 Then
                    out_day = "0" & Selected_Day.ToString()
                Else
                    out_day = Selected_Day.ToString()
                End If
                GetDate = CStr(Selected_Year) & "/" & out_month & "/" & out_day
        End Select
    End Function

    ''' <summary>
    ''' Pads the month and day of a slash date to two digits. It parses like IsRightDate but checks
    ''' no ranges: "1402/7/5" and "1402/007/05" both give "1402/07/05". The year is returned as
    ''' found.
    ''' </summary>
    Private Function NormalizeDate(ByVal _date As String) As String
        Dim Char_Slash As String = "0"
        Dim _year As String = ""
        Dim _month As String = ""
        Dim _day As String = ""
        Dim Slash_Count As Integer
        _date = Trim(_date)
        Dim KK As Integer = Len(_date)
        For i As Integer = 1 To KK
            Const Segal As String = "/"
            Dim _string As String = Mid(_date, i, 1)
            If _string = Segal And Char_Slash = "0" Then
                _year = Mid(_date, 1, (i - 1))
                _string = ""
                Slash_Count = i
            End If
            If Len(_year) > 0 Then
                Char_Slash = "1"
            End If
            If _string = Segal And Char_Slash = "1" Then
                _month = CStr(Val(Mid(_date, (Slash_Count + 1), (i - (Slash_Count + 1)))))
                _string = ""
                Slash_Count = i
            End If
            If Len(_month) > 0 Then
                Char_Slash = "2"
            End If
            If Char_Slash = "2" Then
                _day = CStr(Val(Mid(_date, (Slash_Count + 1), (Len(_date) - Slash_Count))))
                _string = ""
                Slash_Count = i
                Exit For
            End If
        Next
        ' Val drops leading zeros first, so "05" and "5" both end as "05"; a part of 10 or more
        ' stays unpadded.
        If Val(_day) <= 9 Then _day = "0" & _day
        If Val(_month) <= 9 Then _month = "0" & _month
        Return _year & "/" & _month & "/" & _day
    End Function

    ''' <summary>
    ''' A strict form check: exactly 10 characters, a four-character year of at least 1331, a
    ''' two-character month from 1 to 12, and a two-character day from 1 to 31 whatever the month.
    ''' Many helpers here call it before cutting fixed positions with Mid.
    ''' </summary>
    Private Function IsValidShortDate(ByVal _date As String) As Boolean
        '/************************/'
        Dim Char_Slash As String = "0"
        Dim Year As String = ""
        Dim Month As String = ""
        Dim Day As String = ""
        Dim Year_OK As Boolean
        Dim Month_OK As Boolean
        Dim Day_OK As Boolean
        Dim Slash_Count As Integer
        '/************************/'
        If Len(_date) = 10 Then
            For i As Integer = 1 To Len(_date)
                Dim _string As String = Mid(_date, i, 1)
                If _string = "/" And Char_Slash = "0" Then
                    Year = Mid(_date, 1, (i - 1))
                    _string = ""
                    Slash_Count = i
                End If
                If Len(Year) > 0 Then
                    Char_Slash = "1"
                    If Len(Year) = 4 Then Year_OK = True Else Year_OK = False
                End If
                If _string = "/" And Char_Slash = "1" Then
                    Month = Mid(_date, (Slash_Count + 1), (i - (Slash_Count + 1)))
                    _string = ""
                    Slash_Count = i
                End If
                If Len(Month) > 0 Then
                    Char_Slash = "2"
                    If Len(Month) = 2 Then Month_OK = True Else Month_OK = False
                End If
                If Char_Slash = "2" Then
                    Day = Mid(_date, Slash_Count + 1, Len(_date) - Slash_Count)
                    _string = ""
                    Slash_Count = i
                    If Len(Day) = 2 Then Day_OK = True Else Day_OK = False
                    Exit For
                End If
            Next
            ' A range failure leaves the function at its default of False. CDbl throws
            ' InvalidCastException when a part has the right length but is not numeric, as in
            ' abcd/01/01.
            If Year_OK And Month_OK And Day_OK Then
                If CDbl(Year) >= 1331 And CDbl(Month) >= 1 And CDbl(Month) <= 12 _
                   And CDbl(Day) >= 1 And CDbl(Day) <= 31 Then IsValidShortDate = True
            Else
                IsValidShortDate = False
            End If
        Else
            IsValidShortDate = False
        End If
    End Function

#End Region

End Module

End Namespace
