Imports System.ComponentModel
Imports System.Globalization

Namespace SunCalendar

    ''' <summary>
    ''' Sun Calendar ( Shamsi ) Date class.
    ''' </summary>
    <LicenseProvider(GetType(Licensing.ControlLicenseProvider))>
    Public Module SunCalendar

        ''' <summary>
        ''' Cumulative day totals before each Gregorian month. Row 0 is for a common year and row 1
        ''' for a leap year, and the last column holds the year length (365 or 366).
        ''' </summary>
        Private mMiladiMonthDays(,) As Integer
        ''' <summary>
        ''' Cumulative Shamsi day totals before each month, indexed by month minus one: six 31-day
        ''' months, five 30-day months, then a last month that ends the year at 365 (row 0) or 366
        ''' (row 1). CalcDayOfYear reads this table.
        ''' </summary>
        Private mShamsiMonthDays(,) As Integer
        ''' <summary>
        ''' These date parts live at module level, so every caller shares them. ShamsiForamt writes
        ''' them from its input, and CalcWeekDay and CalcDayOfYear read them, so ShamsiForamt must
        ''' run before either of those.
        ''' </summary>
        Private mYear As Integer
        Private mMonth As Integer
        Private mDay As Integer

        ''' <summary>
        ''' The module constructor runs once, before the first member of the module is used. It
        ''' checks the license and fills both tables, so no member ever sees the tables empty.
        ''' </summary>
        Sub New()

            ' LicenseManager.Validate throws LicenseException when no license is granted. Thrown
            ' from here, it reaches callers wrapped in a TypeInitializationException and the
            ' module cannot be used.
            LicenseManager.Validate(GetType(SunCalendar))

            mMiladiMonthDays = New Integer(,) {{0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334, 365}, {0, 31, 60, 91, 121, 152, 182, 213, 244, 274, 305, 335, 366}}
            mShamsiMonthDays = New Integer(,) {{0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 365}, {0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 366}}
        End Sub

        ''' <summary>
        ''' Is Shamsi Date ?
        ''' </summary>
        ''' <param name="shdate">Date in Shamsi format like yyyy/mm/dd</param>
        ''' <returns>Return True if input date is shamsi date or return false if input date is not shamsi date.</returns>
        Public Function IsShamsi(shdate As String) As Boolean
            Dim yearIndex As Integer
            Dim isLeap As Boolean

            Dim p_y_year As String = ""
            Dim p_m_month As String = ""
            Dim p_d_day As String = ""

            Dim sword As String
            Dim index As Integer
            Dim comp As String = "y"

            Dim selindex As Integer
            ' Lengths 8 to 10 are accepted after trimming, so one-digit months and days pass, e.g.
            ' "1402/7/5". Anything shorter or longer returns False without parsing.
            shdate = Trim(shdate)
            If (shdate.Length >= 8) And (shdate.Length <= 10) Then
                ' One pass splits the text on slashes while comp moves from y to m to d. The first
                ' slash ends the year, and clearing sword stops that same slash from also closing
                ' the month. Once the second slash sets the month, the d step in the same
                ' iteration takes everything after it as the day and leaves the loop. Trace
                ' "1402/7/15": the slash at 5 gives year "1402", the slash at 7 gives month "7",
                ' and day = Mid(s, 8, 2) = "15".
                For index = 1 To Len(shdate)
                    sword = Mid(shdate, index, 1)
                    If sword = "/" And comp = "y" Then
                        p_y_year = Mid(shdate, 1, index - 1)
                        sword = ""
                        selindex = index
                    End If
                    If Len(p_y_year) > 0 Then
                        comp = "m"
                    End If

                    If sword = "/" And comp = "m" Then
                        p_m_month = Mid(shdate, selindex + 1, index - (selindex + 1))
                        sword = ""
                        selindex = index
                    End If
                    If Len(p_m_month) > 0 Then
                        comp = "d"
                    End If

                    If comp = "d" Then
                        p_d_day = Mid(shdate, selindex + 1, Len(shdate) - selindex)
                        sword = ""
                        selindex = index
                        Exit For
                    End If
                Next

                ' Val turns a missing part into 0, so text without two slashes fails here with
                ' month 0. Only a lower year bound is checked, with 1331 as the earliest accepted
                ' year.
                If Not (Val(p_y_year) >= 1331 And Val(p_m_month) >= 1 And Val(p_m_month) <= 12) Then
                    Return False
                End If

                ' Months 1 to 6 allow 31 days. The next branch starts at 6, but month 6 never
                ' reaches it, so in effect months 7 to 11 allow 30 days.
                If Val(p_m_month) <= 6 And Val(p_m_month) >= 1 Then
                    If Val(p_d_day) >= 1 And Val(p_d_day) <= 31 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Val(p_m_month) <= 11 And Val(p_m_month) >= 6 Then
                    If Val(p_d_day) >= 1 And Val(p_d_day) <= 30 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Val(p_m_month) = 12 Then
                    ' The loop walks 1331, 1335, 1339… up to the year, and isLeap ends True only
                    ' when the last step lands on the year itself, i.e. when (year − 1331) is a
                    ' multiple of 4. The year is already known to be at least 1331, so the loop
                    ' runs at least once. Example: 1403 − 1331 = 72, so it is leap and day 30 is
                    ' allowed; for 1402 the last step is 1399, so day 30 is rejected.
                    For yearIndex = 1331 To Val(p_y_year) Step 4
                        If yearIndex = p_y_year Then
                            isLeap = True
                        Else
                            isLeap = False
                        End If
                    Next
                    If isLeap = False Then
                        If Val(p_d_day) >= 1 And Val(p_d_day) <= 29 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf isLeap = True Then
                        If Val(p_d_day) >= 1 And Val(p_d_day) <= 30 Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                End If
            Else
                Return False
            End If

        End Function

        ''' <summary>
        ''' Is Shamsi Kabiseh Year ?
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return True if input shamsi year is a kabiseh year or return False if input shamsi year is not kabiseh year.</returns>
        Public Function IsKabiseh(shdate As String) As Boolean
            Dim yearIndex As Long
            Dim yearText As String
            ' The year is the first four characters, which only holds for the yyyy/mm/dd form that
            ' IsShamsiStyle enforces below. This String overload uses a four-year cycle counted
            ' from 1331, unlike the Integer overload's modulo-33 rule. Calls passing text such as
            ' "1403/01/01" get this rule, and calls passing an Integer get the other.
            yearText = Mid(shdate, 1, 4)
            If IsShamsiStyle(shdate) Then
                ' This is the same walk as in IsShamsi, and the result is the value set in the
                ' last iteration: True when (year − 1331) Mod 4 = 0. Example: 1339 steps through
                ' 1331, 1335 and 1339, giving True; for 1340 the last step is 1339, giving False.
                For yearIndex = 1331 To Val(yearText) Step 4
                    If yearIndex = yearText Then
                        IsKabiseh = True
                    Else
                        IsKabiseh = False
                    End If
                    If yearIndex > yearText Then Exit For
                Next
            Else
                ' Invalid input shows a modal message box, and the function returns its default
                ' False. Callers therefore see the same result for invalid text as for a common
                ' year.
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If
        End Function

        ''' <summary>
        ''' First Day Name of Month ( Shamsi )
        ''' </summary>
        ''' <param name="SunDate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return the day name of the first day of the month.</returns>
        Public Function FirstDayNameOfMonth(SunDate As String) As String
            ' Keeps "yyyy/mm/" and appends "01", so "1402/07/15" becomes "1402/07/01". The input
            ' must already be in the fixed-width form, or the rebuilt date fails validation inside
            ' ShamsiWeekDay_number.
            Dim firstDay = Mid(SunDate, 1, 8) + "01"
            Dim weekDay = ShamsiWeekDay_number(firstDay)

            ' Each case returns the DayName member whose value equals weekDay, so the result is
            ' that member's name. ShamsiWeekDay_number returns 0 for invalid input, which matches
            ' no case and yields the empty string below.
            Select Case weekDay
                Case 5
                    Return DayName.چهارشنبه.ToString()
                Case 6
                    Return DayName.پنجشنبه.ToString()
                Case 7
                    Return DayName.جمعه.ToString()
                Case 1
                    Return DayName.شنبه.ToString()

                Case 2
                    Return DayName.يکشنبه.ToString()

                Case 3
                    Return DayName.دوشنبه.ToString()
                Case 4
                    Return DayName.Tuesday.ToString()
            End Select
            Return String.Empty
        End Function

        ''' <summary>
        ''' First Day Name of Current Year ( Shamsi )
        ''' </summary>
        ''' <param name="SunDate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return first day name of current Year.</returns>
        Public Function FirstDayNameOfYear(SunDate As String) As String
            ' Keeps "yyyy/" and appends "01/01", so "1402/07/15" is looked up as "1402/01/01". The
            ' number-to-name mapping below is the same as in FirstDayNameOfMonth.
            Dim firstDay = Mid(SunDate, 1, 5) + "01/01"
            Dim weekDay = ShamsiWeekDay_number(firstDay)

            Select Case weekDay
                Case 5
                    Return DayName.چهارشنبه.ToString()
                Case 6
                    Return DayName.پنجشنبه.ToString()
                Case 7
                    Return DayName.جمعه.ToString()
                Case 1
                    Return DayName.شنبه.ToString()

                Case 2
                    Return DayName.يکشنبه.ToString()

                Case 3
                    Return DayName.دوشنبه.ToString()
                Case 4
                    Return DayName.Tuesday.ToString()
            End Select
            Return String.Empty

        End Function

        ' Shamsi Zaman

        ''' <summary>
        ''' Get Shamsi Year.
        ''' </summary>
        ''' <param name="shdate">Shamsi date type like yyyy/mm/dd.</param>
        ''' <returns>Return shamsi year from input shamsi date or return empty string if input shamsi date has Not shamsi format.</returns>
        Public Function ShamsiYear(shdate As String) As String
            Dim result As String = ""
            If IsShamsiStyle(shdate) Then
                ' Fixed positions work once IsShamsiStyle passes, because it accepts only 10
                ' characters split 4/2/2 by slashes: characters 1–4 are the year, 6–7 the month
                ' and 9–10 the day. ShamsiMonth and ShamsiDay use the same offsets.
                result = Mid(shdate, 1, 4)
            Else
                result = ""
            End If
            Return result
        End Function
        ''' <summary>
        ''' Get shamsi Month.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return shamsi month from input shamsi date or return empty string if input shamsi date has Not shamsi format.</returns>
        Public Function ShamsiMonth(shdate As String) As String
            Dim result As String = ""
            If IsShamsiStyle(shdate) Then
                result = Mid(shdate, 6, 2)
            Else
                result = ""
            End If

            Return result
        End Function
        ''' <summary>
        ''' Get shamsi day.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return shamsi day from input shamsi date or return empty string if input shamsi date has Not shamsi format.</returns>
        Public Function ShamsiDay(shdate As String) As String
            Dim result As String = ""
            If IsShamsiStyle(shdate) Then
                result = Mid(shdate, 9, 2)
            Else
                result = ""
            End If
            Return result
        End Function

        ''' <summary>
        ''' Returns the day number within the year for the module fields, counted from 1: the
        ''' cumulative total before mMonth plus mDay. Example, month 7 day 10: table entry 186 + 10
        ''' = 196. mYear is an Integer, so the modulo-33 IsKabiseh overload picks the row. An mMonth
        ''' outside 1–12 indexes outside the array and throws IndexOutOfRangeException.
        ''' </summary>
        Private Function CalcDayOfYear() As Integer
            If IsKabiseh(mYear) = True Then
                Return mShamsiMonthDays(1, mMonth - 1) + mDay
            Else
                Return mShamsiMonthDays(0, mMonth - 1) + mDay
            End If
        End Function

        ''' <summary>
        ''' Gives a weekday number 1–7 for the module fields, counted from year 1376. Each year
        ''' shifts the weekday by one step. For years after 1380, each leap year (Integer overload)
        ''' from 1380 to the year before adds one more step. For years up to 1380, the leap years
        ''' from mYear through 1380 are subtracted instead.
        ''' </summary>
        Private Function CalcWeekDay() As Integer
            ' The starting count is one weekday step per year since 1376 plus the day of the year.
            ' A year before 1376 makes it negative, which the Mod handling below allows for.
            Dim dayCount = mYear - 1376 + CalcDayOfYear()
            Dim yearIndex As Integer
            Dim isLeap As Boolean
            If mYear > 1380 Then
                For yearIndex = 1380 To mYear - 1
                    isLeap = IsKabiseh(yearIndex)
                    If isLeap Then
                        dayCount = dayCount + 1
                    End If
                Next
            Else
                For yearIndex = mYear To 1380
                    isLeap = IsKabiseh(yearIndex)
                    If isLeap Then
                        dayCount = dayCount - 1
                    End If
                Next
            End If
            ' VB Mod keeps the sign of the dividend, so a negative count gives −6..−1 and is
            ' lifted by 7, and a remainder of 0 maps to 7. Trace 1370/01/01: 1370 − 1376 + 1 = −5;
            ' the leap years 1370, 1375 and 1379 take it to −8; −8 Mod 7 = −1, which becomes 6.
            ' Trace 1376/01/01: 0 + 1 = 1, minus leap year 1379 gives 0, which returns 7.
            Dim remainder = dayCount Mod 7
            If remainder < 0 Then
                remainder = remainder + 7
            End If
            If remainder = 0 Then
                Return 7
            Else
                Return remainder
            End If
        End Function

        ''' <summary>
        ''' Return string shamsi year in shamsi date.
        ''' </summary>
        ''' <returns>Return string shamsi year in shamsi date.</returns>
        Public Function ShamsiCurrentYear() As String
            ' The short form is zero-padded by ShamsiForamt, so the year, month (6–7) and day
            ' (9–10) sit at fixed positions here and in the two functions below. Building that
            ' date runs ShamsiForamt, which overwrites mYear, mMonth and mDay.
            Dim SunDate As String = CurrentShamsiDate(DateFormat.ShortDate)
            Return Mid(SunDate, 1, 4)
        End Function

        ''' <summary>
        ''' Return string shamsi month in shamsi date.
        ''' </summary>
        ''' <returns>Return string shamsi month in shamsi date.</returns>
        Public Function ShamsiCurrentMonth() As String
            Dim SunDate As String = CurrentShamsiDate(DateFormat.ShortDate)
            Return Mid(SunDate, 6, 2)
        End Function

        ''' <summary>
        ''' Return string shamsi Day in shamsi date.
        ''' </summary>
        ''' <returns>Return string shamsi Day in shamsi date.</returns>
        Public Function ShamsiCurrentDay() As String
            Dim SunDate As String = CurrentShamsiDate(DateFormat.ShortDate)
            Return Mid(SunDate, 9, 2)
        End Function

        ' MonthName

        ''' <summary>
        ''' Get Shamsi MonthName from shamsi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return Shamsi MonthName from shamsi date or return empty string if input shamsi date has Not shamsi format.</returns>
        Public Function ShamsiMonthName(shdate As String) As String
            Dim result As String
            result = ""
            If IsShamsiStyle(shdate) Then
                ' Val drops the leading zero ("07" → 7) before the lookup. IsShamsiStyle has
                ' already limited the month to 1–12, and each of those values has its own case.
                result = Val(ShamsiMonth(shdate))
                Select Case Val(result)
                    Case 1
                        result = "فروردين"
                    Case 2
                        result = "ارديبهشت"
                    Case 3
                        result = "خرداد"
                    Case 4
                        result = "تير"
                    Case 5
                        result = "مرداد"
                    Case 6
                        result = "شهريور"
                    Case 7
                        result = "مهر"
                    Case 8
                        result = "آبان"
                    Case 9
                        result = "آذر"
                    Case 10
                        result = "دي"
                    Case 11
                        result = "بهمن"
                    Case 12
                        result = "اسفند"
                End Select
            Else
                ' Invalid input shows a message box and returns the empty string.
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If
            Return result
        End Function

        ''' <summary>
        ''' Get Current Shamsi MonthName from current shamsi date.
        ''' </summary>
        Public Function ShamsiCurrentMonthName() As String
            Dim sShamsiMonthNumber As String
            ' The month is read from positions 6–7 of the current short date. A value outside 1–12
            ' matches no case, and the two digits are returned unchanged.
            sShamsiMonthNumber = Mid(CurrentShamsiDate(DateFormat.ShortDate), 6, 2)

            Select Case Val(sShamsiMonthNumber)
                Case 1
                    sShamsiMonthNumber = "فروردين"
                Case 2
                    sShamsiMonthNumber = "ارديبهشت"
                Case 3
                    sShamsiMonthNumber = "خرداد"
                Case 4
                    sShamsiMonthNumber = "تير"
                Case 5
                    sShamsiMonthNumber = "مرداد"
                Case 6
                    sShamsiMonthNumber = "شهريور"

                Case 7
                    sShamsiMonthNumber = "مهر"

                Case 8
                    sShamsiMonthNumber = "آبان"

                Case 9
                    sShamsiMonthNumber = "آذر"

                Case 10
                    sShamsiMonthNumber = "دي"

                Case 11
                    sShamsiMonthNumber = "بهمن"

                Case 12
                    sShamsiMonthNumber = "اسفند"
            End Select

            Return sShamsiMonthNumber
        End Function

        ' WeekDay

        ''' <summary>
        ''' Get Shamsi Week Day Name.
        ''' </summary>
        ''' <param name="shdate">Shamsi date type like yyyy/mm/dd.</param>
        ''' <returns>Return Shamsi Week Day Name from shamsi date.</returns>
        Public Function ShamsiWeekDay(shdate As String) As String
            Dim ret As String
            ret = ""
            Dim year As Double
            Dim month As Double
            Dim day As Double
            Dim monthDays As Double
            Dim restDays As Double
            Dim lastDays As Double
            Dim sum_3 As Double

            If IsShamsiStyle(shdate) Then

                ' The conversions from the substrings to Double rely on IsShamsiStyle having
                ' passed. month holds the number of completed months, i.e. the month minus one.
                year = Mid(shdate, 1, 4)
                month = Mid(shdate, 6, 2) - 1
                day = Mid(shdate, 9, 2)

                ' Computes the days from 1331/01/01 to the start of the year: 365 per year plus
                ' one per completed four-year block. year \ 365 recovers the year count before
                ' dividing by 4. For 1402: 71 × 365 = 25915, and 71 / 4 truncates to 17, giving
                ' 25932.
                year = year - 1331
                year = year * 365

                year = year + Fix((year \ 365) / 4)

                ' One day is taken off when the year itself is leap under the four-year String
                ' rule. This makes 1331/01/01 come out as day 0, the same origin that
                ' Miladi2Shamsi and Shamsi2Miladi use.
                If IsKabiseh(Mid(shdate, 1, 4) + "/01/01") Then
                    year = year - 1
                End If

                ' Up to six completed months count 31 days each, and later ones 30 days each. For
                ' 1402/07/15, month = 6 gives 186.
                If month <= 6 Then
                    monthDays = month * 31
                End If

                If Val(month) >= 7 And Val(month) <= 11 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                End If

                If month = 12 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                    lastDays = 29

                End If
                ' Trace 1402/07/15: 15 + 25932 + 186 = 26133, and 26133 Mod 7 = 2, so ret = 1.
                ' With the two checks below, a remainder r maps to r − 1 for r = 2..6, while r = 0
                ' gives 6 and r = 1 gives 7.
                sum_3 = day + year + monthDays + restDays + lastDays
                ret = sum_3 Mod 7 - 1

                If sum_3 Mod 7 - 1 = -1 Then
                    ret = 6

                End If

                If sum_3 Mod 7 - 1 = 0 Then
                    ret = 7

                End If

                ' ret holds the number as text, and the cases compare it with "1" to "7". The
                ' names follow the Saturday = 1 through Friday = 7 numbering.
                ret = Val(ret)
                Select Case ret
                    Case "1"
                        ret = "شنبه"
                    Case "2"
                        ret = "یکشنبه"
                    Case "3"
                        ret = "دوشنبه"
                    Case "4"
                        ret = "سه‌شنبه"
                    Case "5"
                        ret = "چهارشنبه"
                    Case "6"
                        ret = "پنجشنبه"
                    Case "7"
                        ret = "جمعه"

                End Select

            Else
                ' Invalid input shows a message box and returns the empty string.
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If

            Return ret

        End Function

        ''' <summary>
        ''' Return current week day number.
        ''' </summary>
        ''' <returns>Return current week day number.</returns>
        Public Function ShamsiCurrentWeekDay() As Integer
            ' .NET DayOfWeek runs from Sunday = 0 to Saturday = 6. Adding 2 gives Sunday 2 through
            ' Friday 7, and Saturday's 8 wraps to 1, matching the Saturday-first numbering of
            ' DayName.
            If CInt(Date.Now.DayOfWeek) + 2 < 8 Then
                Return CInt(Date.Now.DayOfWeek) + 2
            End If
            Return 1
        End Function


        ''' <summary>
        ''' Convert shamsi date to a numbers days.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>Return numbers day of shamsi date.</returns>
        Public Function Shamsi2Day(ByVal shdate As String) As Long
            Dim year As Double
            Dim month As Double
            Dim day As Double
            Dim monthDays As Double
            Dim restDays As Double
            Dim lastDays As Double

            ' Uses the same day count as ShamsiWeekDay but without the Mod 7: the days since
            ' 1331/01/01, which counts as 0. Example: 1402/07/15 gives 26133. ShamsiDiff,
            ' Shamsi2Miladi, Shamsi2MiladiD, ShamsiIncrease and ShamsiDecrease all depend on this
            ' origin.
            If IsShamsiStyle(shdate) Then
                year = Mid(shdate, 1, 4)
                month = Mid(shdate, 6, 2) - 1
                day = Mid(shdate, 9, 2)

                year = year - 1331
                year = year * 365

                year = year + Fix((year \ 365) / 4)

                If IsKabiseh(Mid(shdate, 1, 4) + "/01/01") Then
                    year = year - 1
                End If

                If month <= 6 Then
                    monthDays = month * 31
                End If

                If Val(month) >= 7 And Val(month) <= 11 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                End If

                If month = 12 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                    lastDays = 29
                End If

                Dim sum_3 As Double
                sum_3 = day + year + monthDays + restDays + lastDays

                Return sum_3
            Else
                ' On invalid input the message box is shown and the function falls through with
                ' its default 0. ShamsiDiff then works with 0 for that date.
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If

        End Function

        ''' <summary>
        ''' Return current Shamsi Week Day Name.
        ''' </summary>
        Public Function ShamsiWeekDayName() As String
            Dim ret As String
            ' today is DayOfWeek + 1 stored as text, and adding 1 converts it back to a number. So
            ' ret is DayOfWeek + 2, with Saturday's 8 wrapped to 1, the same numbering as
            ' ShamsiCurrentWeekDay.
            Dim today As String = CInt(Date.Now.DayOfWeek) + 1
            If today + 1 >= 8 Then
                ret = 1
            Else
                ret = today + 1
            End If

            Select Case ret
                Case "1"
                    ret = "شنبه"
                Case "2"
                    ret = "یکشنبه"
                Case "3"
                    ret = "دوشنبه"
                Case "4"
                    ret = "سه‌شنبه"
                Case "5"
                    ret = "چهارشنبه"
                Case "6"
                    ret = "پنجشنبه"
                Case "7"
                    ret = "جمعه"
            End Select

            Return ret
        End Function

        ''' <summary>
        ''' Number of days between two shamsi dates.
        ''' </summary>
        ''' <param name="shdate1">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <param name="shdate2">Shamsi Date type like yyyy/mm/dd.</param>
        Public Function ShamsiDiff(shdate1 As String, shdate2 As String) As Long
            ' The result is positive when shdate1 is the later date: 1402/07/15 against 1402/07/05
            ' gives 26133 − 26123 = 10. A date that fails validation shows a message box and
            ' counts as day 0.
            Dim days1 As Long = Shamsi2Day(shdate1)
            Dim days2 As Long = Shamsi2Day(shdate2)
            Return days1 - days2
        End Function

        ''' <summary>
        ''' Convert miladi date to shamsi date.
        ''' </summary>
        ''' <param name="mdate">Miladi date.</param>
        ''' <returns>Return shamsi date like yyyy/mm/dd.</returns>
        Public Function Miladi2Shamsi(mdate As String) As String
            Dim dayCount As Double
            Dim monthText As String
            Dim yearNumber As Double
            Dim dayText As String
            Dim cycle As Integer
            Dim yearStart As String

            monthText = ""
            dayText = ""
            Miladi2Shamsi = ""
            ' IsDate gates the conversion. Any other text shows a message box containing the input
            ' and returns the empty string.
            If IsDate(mdate) Then
                ' Counts the days from 03/20/1952, which is taken as 1331/01/01 (day 0), to the
                ' given date.
                dayCount = DateDiff("d", "03/20/1952", mdate)
                cycle = 4
                ' Peels off whole years: 365 days each, plus one extra day on every fourth
                ' iteration (cycle counts 4, 3, 2, 1), so the fourth year of each block is 366
                ' days long. yearNumber counts the years removed, and what remains is the position
                ' within the year.
                While dayCount >= 365
                    dayCount = dayCount - 365
                    cycle = cycle - 1
                    If cycle = 0 Then
                        cycle = 4
                        dayCount = dayCount - 1
                    End If
                    yearNumber = yearNumber + 1
                End While
                yearNumber = yearNumber + 1331
                yearStart = CStr(yearNumber) + "/01/01"

                ' In a leap year the remainder is moved to a one-based day. In a common year it
                ' stays as it is, and a remainder of 0 is handled below as the last day of the
                ' previous year. Example 03/21/1952: 1 day, and 1331 is leap, so the count becomes
                ' 2, giving 1331/01/02.
                If IsKabiseh(yearStart) = True Then
                    dayCount = dayCount + 1
                End If
                ' The first six months have 31 days each: month = d \ 31 + 1 and day = d Mod 31,
                ' and a day of zero means the last day of the previous month. Examples: d = 40
                ' gives 02/09; d = 62 gives month 3, day 0, which becomes 02/31.
                If Val(dayCount) <= 186 Then
                    monthText = dayCount \ 31 + 1
                    dayText = dayCount Mod 31
                    If Val(dayText) = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 31
                    End If
                End If

                ' Months 7–11 follow the first 186 days at 30 days each, with the same zero-day
                ' rule. d = 196 leaves 10, giving 07/10. d = 216 leaves 30, giving month 1, day 0,
                ' which becomes month 0, day 30, and then 07/30.
                If Val(dayCount) >= 187 And dayCount <= 336 Then
                    dayCount = dayCount - 186
                    monthText = dayCount \ 30
                    dayText = dayCount Mod 30
                    If dayText = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 30
                    End If
                    monthText = Val(monthText) + 7
                End If

                ' Any count past 336 falls in month 12, so d = 350 gives 12/14.
                If Val(dayCount) >= 337 Then
                    monthText = 12
                    dayText = dayCount - 336
                End If
                yearStart = CStr(yearNumber - 1) + "/01/01"

                ' Month 0 with day 31 comes from a remainder of 0 in the first branch and stands
                ' for the last day of the previous year: day 30 if that year is leap under the
                ' String rule, else 29. Example 03/20/1953: 365 days peel off one year with
                ' remainder 0, and 1332 is common, so the result is 1331/12/30 because 1331 is
                ' leap.
                If Val(monthText) = 0 And Val(dayText) = 31 Then
                    monthText = 12
                    If IsKabiseh(yearStart) = True Then
                        monthText = 12
                        yearNumber = Val(yearNumber) - 1
                        dayText = 30
                    Else
                        dayText = 29
                        monthText = 12
                        yearNumber = Val(yearNumber) - 1
                    End If
                End If

                ' A computed 12/31 is reported as 12/30.
                If Val(monthText) = 12 And Val(dayText) = 31 Then
                    monthText = 12
                    dayText = 30
                End If
                ' Month and day are zero-padded to two digits, so the result matches the
                ' fixed-width form that IsShamsiStyle accepts.
                If Val(monthText) <= 9 Then
                    monthText = "0" + monthText
                End If
                If Val(dayText) <= 9 Then
                    dayText = "0" + dayText
                End If
                Miladi2Shamsi = CStr(yearNumber) + "/" + monthText + "/" + dayText
            Else
                MsgBox(mdate & "", MsgBoxStyle.Critical, "Not Valid")
            End If
        End Function

        ''' <summary>
        ''' Convert miladi date to shamsi date.
        ''' </summary>
        ''' <param name="mdate">Miladi date.</param>
        ''' <returns>Return shamsi date like yyyy/mm/dd.</returns>
        Public Function Miladi2ShamsiLong(mdate As String) As String
            Dim dayCount As Double
            Dim monthText As String
            Dim yearNumber As Double
            Dim dayText As String
            Dim cycle As Integer
            Dim yearStart As String

            monthText = ""
            dayText = ""
            Miladi2ShamsiLong = ""
            ' Uses the same steps, and gives the same result, as Miladi2Shamsi.
            If IsDate(mdate) Then
                dayCount = DateDiff("d", "03/20/1952", mdate)
                cycle = 4
                While dayCount >= 365
                    dayCount = dayCount - 365
                    cycle = cycle - 1
                    If cycle = 0 Then
                        cycle = 4
                        dayCount = dayCount - 1
                    End If
                    yearNumber = yearNumber + 1
                End While
                yearNumber = yearNumber + 1331
                yearStart = CStr(yearNumber) + "/01/01"

                If IsKabiseh(yearStart) = True Then
                    dayCount = dayCount + 1
                End If
                If Val(dayCount) <= 186 Then
                    monthText = dayCount \ 31 + 1
                    dayText = dayCount Mod 31
                    If Val(dayText) = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 31
                    End If
                End If

                If Val(dayCount) >= 187 And dayCount <= 336 Then
                    dayCount = dayCount - 186
                    monthText = dayCount \ 30
                    dayText = dayCount Mod 30
                    If dayText = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 30
                    End If
                    monthText = Val(monthText) + 7
                End If

                If Val(dayCount) >= 337 Then
                    monthText = 12
                    dayText = dayCount - 336
                End If
                yearStart = CStr(yearNumber - 1) + "/01/01"

                If Val(monthText) = 0 And Val(dayText) = 31 Then
                    monthText = 12
                    If IsKabiseh(yearStart) = True Then
                        monthText = 12
                        yearNumber = Val(yearNumber) - 1
                        dayText = 30
                    Else
                        dayText = 29
                        monthText = 12
                        yearNumber = Val(yearNumber) - 1
                    End If
                End If

                If Val(monthText) = 12 And Val(dayText) = 31 Then
                    monthText = 12
                    dayText = 30
                End If
                If Val(monthText) <= 9 Then
                    monthText = "0" + monthText
                End If
                If Val(dayText) <= 9 Then
                    dayText = "0" + dayText
                End If
                Miladi2ShamsiLong = CStr(yearNumber) + "/" + monthText + "/" + dayText
            Else
                MsgBox(mdate & "", MsgBoxStyle.Critical, "Not Valid")
            End If
        End Function

        ''' <summary>
        ''' Convert shamsi date to miladi date string.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        Public Function Shamsi2Miladi(shdate As String) As String
            Dim result As String = ""
            Dim days As Double
            ' The base date is parsed with the invariant culture, so "03/20/1952" is read
            ' month-first. Adding Shamsi2Day to it inverts Miladi2Shamsi, so 1331/01/01 (day 0)
            ' gives the base date itself.
            Dim baseDate As Date = Date.Parse("03/20/1952", New CultureInfo(""))
            ' Invalid input returns the empty string without a message box, because Shamsi2Day is
            ' never called.
            If IsShamsiStyle(shdate) Then
                days = Shamsi2Day(shdate)
                result = DateAdd(DateInterval.Day, days, baseDate).ToString("")
            End If
            Return result
        End Function

        ''' <summary>
        ''' Convert shamsi date to miladi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        Public Function Shamsi2MiladiD(shdate As String) As Date
            ' Date.MinValue is the result for invalid input; no message box is shown and nothing
            ' is thrown.
            Dim result As Date = Date.MinValue
            Dim days As Double
            Dim baseDate As Date = Date.Parse("03/20/1952", New CultureInfo(""))
            If IsShamsiStyle(shdate) Then
                days = Shamsi2Day(shdate)
                result = DateAdd(DateInterval.Day, days, baseDate)
            Else
                result = Date.MinValue
            End If
            Return result
        End Function

        ''' <summary>
        ''' Add days to a shamsi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <param name="amount">Number of days.</param>
        Public Function ShamsiIncrease(shdate As String, amount As Long) As String
            Dim dayCount As Double
            Dim monthText As String
            Dim yearNumber As Double
            Dim dayText As String
            Dim totalDays As Double
            Dim cycle As Integer
            Dim yearStart As String

            monthText = ""
            dayText = ""
            yearNumber = 0
            ShamsiIncrease = ""
            If IsShamsiStyle(shdate) Then
                ' Converts the date to a day count, adds amount, then breaks the count back into
                ' year, month and day with the same steps as Miladi2Shamsi. Example 1331/01/01 +
                ' 40: the count is 40, and 1331 is leap, so it becomes 41; 41 \ 31 + 1 = 2 and 41
                ' Mod 31 = 10, giving 1331/02/10.
                totalDays = Shamsi2Day(shdate)
                totalDays = totalDays + amount
                dayCount = totalDays
                cycle = 4
                While dayCount >= 365
                    dayCount = dayCount - 365
                    cycle = cycle - 1
                    If cycle = 0 Then
                        cycle = 4
                        dayCount = dayCount - 1
                    End If
                    yearNumber = yearNumber + 1
                End While
                yearNumber = yearNumber + 1331
                yearStart = CStr(yearNumber) + "/01/01"

                If IsKabiseh(yearStart) = True Then
                    dayCount = dayCount + 1
                End If
                If Val(dayCount) <= 186 Then
                    monthText = dayCount \ 31 + 1
                    dayText = dayCount Mod 31
                    If Val(dayText) = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 31
                    End If
                End If

                If Val(dayCount) >= 187 And dayCount <= 336 Then
                    dayCount = dayCount - 186
                    monthText = dayCount \ 30
                    dayText = dayCount Mod 30
                    If dayText = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 30
                    End If
                    monthText = Val(monthText) + 7
                End If

                If Val(dayCount) >= 337 Then
                    monthText = 12
                    dayText = dayCount - 336
                End If
                yearStart = CStr(yearNumber - 1) + "/01/01"

                If Val(monthText) = 0 And Val(dayText) = 31 Then
                    monthText = 12
                    If IsKabiseh(yearStart) = True Then
                        monthText = 12
                        yearNumber = yearNumber - 1
                        dayText = 30
                    Else
                        dayText = 29
                        monthText = 12
                        yearNumber = yearNumber - 1
                    End If
                End If

                If Val(monthText) = 12 And Val(dayText) = 31 Then
                    monthText = 12
                    dayText = 30
                End If
                If Val(monthText) <= 9 Then
                    monthText = "0" + monthText
                End If
                If Val(dayText) <= 9 Then
                    dayText = "0" + dayText
                End If
                ShamsiIncrease = CStr(yearNumber) + "/" + monthText + "/" + dayText
            Else
                ' Invalid input shows a message box and returns the empty string.
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If
        End Function

        ''' <summary>
        ''' Subtract days from a shamsi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <param name="amount">Number of days.</param>
        Public Function ShamsiDecrease(shdate As String, amount As Long) As String
            Dim dayCount As Double
            Dim monthText As String
            Dim yearText As String
            Dim dayText As String
            Dim totalDays As Double
            Dim cycle As Integer
            Dim yearStart As String

            dayText = ""
            yearText = ""
            monthText = ""
            ShamsiDecrease = ""
            If IsShamsiStyle(shdate) Then
                ' Mirrors ShamsiIncrease by subtracting amount from the day count. Example
                ' 1331/02/10 − 40: 40 − 40 = 0, and 1331 is leap, so the count becomes 1, giving
                ' 1331/01/01.
                totalDays = Shamsi2Day(shdate)
                totalDays = totalDays - amount
                dayCount = totalDays
                cycle = 4
                While dayCount >= 365
                    dayCount = dayCount - 365
                    cycle = cycle - 1
                    If cycle = 0 Then
                        cycle = 4
                        dayCount = dayCount - 1
                    End If
                    ' The year is kept as text here. Val converts it for each increment, and the
                    ' subtractions below convert it implicitly.
                    yearText = Val(yearText) + 1
                End While
                yearText = Val(yearText) + 1331
                yearStart = yearText + "/01/01"

                If IsKabiseh(yearStart) = True Then
                    dayCount = dayCount + 1
                End If
                If Val(dayCount) <= 186 Then
                    monthText = dayCount \ 31 + 1
                    dayText = dayCount Mod 31
                    If Val(dayText) = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 31
                    End If
                End If

                If Val(dayCount) >= 187 And dayCount <= 336 Then
                    dayCount = dayCount - 186
                    monthText = dayCount \ 30
                    dayText = dayCount Mod 30
                    If dayText = 0 Then
                        monthText = Val(monthText) - 1
                        dayText = 30
                    End If
                    monthText = Val(monthText) + 7
                End If

                If Val(dayCount) >= 337 Then
                    monthText = 12
                    dayText = dayCount - 336
                End If
                ' Subtraction binds tighter than &, so this is the previous year followed by
                ' "/01/01".
                yearStart = yearText - 1 & "/01/01"

                If Val(monthText) = 0 And Val(dayText) = 31 Then
                    monthText = 12
                    If IsKabiseh(yearStart) = True Then
                        monthText = 12
                        yearText = yearText - 1
                        dayText = 30
                    Else
                        dayText = 29
                        monthText = 12
                        yearText = yearText - 1
                    End If
                End If

                If Val(monthText) = 12 And Val(dayText) = 31 Then
                    monthText = 12
                    dayText = 30
                End If
                If Val(monthText) <= 9 Then
                    monthText = "0" + monthText
                End If
                If Val(dayText) <= 9 Then
                    dayText = "0" + dayText
                End If
                ShamsiDecrease = yearText + "/" + monthText + "/" + dayText
            Else
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If
        End Function

        ''' <summary>
        ''' Shamsi MonthName from shamsi MonthNumber
        ''' </summary>
        ''' <param name="MonthNumber">Shamsi date month number ( 1-12 ).</param>
        ''' <returns>Return shamsi MonthName from shamsi date month number.</returns>
        Public Function ShamsiMonthName(MonthNumber As Long) As String
            Dim result As String
            Dim monthValue As Long
            result = ""
            ' This overload takes a month number, and Val round-trips the Long through text.
            ' Numbers outside 1–12 show a message box and return the empty string.
            MonthNumber = Val(MonthNumber)
            If MonthNumber >= 1 And MonthNumber <= 12 Then
                monthValue = MonthNumber
                ' The string cases are converted for comparison with the numeric monthValue, so
                ' "1" matches 1.
                Select Case monthValue
                    Case "1"
                        result = "فروردين"
                    Case "2"
                        result = "ارديبهشت"
                    Case "3"
                        result = "خرداد"
                    Case "4"
                        result = "تير"
                    Case "5"
                        result = "مرداد"
                    Case "6"
                        result = "شهريور"
                    Case "7"
                        result = "مهر"
                    Case "8"
                        result = "آبان"
                    Case "9"
                        result = "آذر"
                    Case "10"
                        result = "دي"
                    Case "11"
                        result = "بهمن"
                    Case "12"
                        result = "اسفند"
                End Select
            Else
                MsgBox(MonthNumber & " It Is Not a Month Number In Sun Calendar ", MsgBoxStyle.Critical, "Not Valid")
            End If
            Return result
        End Function

        ''' <summary>
        ''' Get day of the week as a number (1 for Saturday to 7 for Friday).
        ''' </summary>
        ''' <param name="shdate">Shamsi date type like yyyy/mm/dd.</param>
        ''' <returns>Return integer day of the week as a number (1 for Saturday to 7 for Friday).</returns>
        Public Function ShamsiWeekDay_number(shdate As String) As Integer
            Dim year As Double
            Dim month As Double
            Dim day As Double
            Dim monthDays As Double
            Dim restDays As Double
            Dim lastDays As Double
            Dim total As Double

            ' Rebuilds the date from its validated parts. For invalid input each part is empty,
            ' the rebuilt text is "//", and the check below fails. The function then returns its
            ' default 0, which FirstDayNameOfMonth and FirstDayNameOfYear turn into an empty name.
            shdate = ShamsiYear(shdate) + "/" + ShamsiMonth(shdate) + "/" + ShamsiDay(shdate)

            If IsShamsiStyle(shdate) Then

                ' Uses the same day count and Mod 7 mapping as ShamsiWeekDay, returned as a
                ' number: 1402/07/15 gives 26133, remainder 2, result 1.
                year = Mid(shdate, 1, 4)
                month = Mid(shdate, 6, 2) - 1
                day = Mid(shdate, 9, 2)
                year = year - 1331
                year = year * 365
                year = year + Fix((year \ 365) / 4)

                If IsKabiseh(Mid(shdate, 1, 4) + "/01/01") Then
                    year = year - 1
                End If

                If month <= 6 Then
                    monthDays = month * 31
                End If

                If Val(month) >= 7 And Val(month) <= 11 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                End If

                If month = 12 Then
                    monthDays = 6 * 31
                    restDays = (month - 6) * 30
                    lastDays = 29
                End If

                total = day + year + monthDays + restDays + lastDays

                ShamsiWeekDay_number = total Mod 7 - 1

                If total Mod 7 - 1 = -1 Then
                    ShamsiWeekDay_number = 6
                End If

                If total Mod 7 - 1 = 0 Then
                    ShamsiWeekDay_number = 7
                End If

                ShamsiWeekDay_number = Val(ShamsiWeekDay_number)

            Else
                MsgBox(shdate & " is Not Shamsi Style", MsgBoxStyle.Critical, "Not Valid")
            End If

        End Function

        ''' <summary>
        ''' Is a Leap Year ( kabiseh ).
        ''' </summary>
        ''' <param name="Year">Year</param>
        ''' <returns>Return True if input year is a leap year Or return False if input year is NOT a leap year.</returns>
        ''' <remarks>List Of Shamsi Leap Years: 1211	1215	1219	1223	1227	1231	1235	1240	1244	1248	1252	1256	1260	1264	1268	1272	1276	1280	1284	1288	1292	1296	1300	1304	1308	1312	1316	1320	1324	1328	1333	1337	1341	1345	1349	1353	1357	1361	1365	1370	1374 </remarks>
        Public Function IsKabiseh(Year As Integer) As Boolean
            ' A year is leap when its remainder modulo 33 is one of 1, 5, 9, 13, 17, 22, 26 or 30,
            ' which is eight per cycle. 1403 Mod 33 = 17 gives True, and 1404 Mod 33 = 18 gives
            ' False. Negative years give negative remainders and return False. Integer arguments,
            ' such as mYear and the loop indexes in CalcWeekDay, bind to this overload.
            Dim ansKabiseh As Integer = Year Mod 33
            If ansKabiseh = 1 Or ansKabiseh = 5 Or ansKabiseh = 9 Or ansKabiseh = 13 Or _
            ansKabiseh = 17 Or ansKabiseh = 22 Or ansKabiseh = 26 Or ansKabiseh = 30 Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Get the day of month ( 29 - 31 ).
        ''' </summary>
        ''' <param name="year">Year.</param>
        ''' <param name="month">Month.</param>
        ''' <returns>Return day of month ( 29 - 31 ).</returns>
        Public Function DaysInMonth(year As Integer, month As Integer) As Integer
            ' Months 1–6 have 31 days and months 7–11 have 30. Every other month number falls
            ' through to the leap test.
            Select Case month
                Case 1 To 6
                    Return 31
                Case 7 To 11
                    Return 30
            End Select
            ' The leap test goes through the String overload with "year/month/01", so it uses the
            ' four-year rule and needs a four-digit year and a two-digit month. For month 12 of
            ' 1403, "1403/12/01" is leap, giving 30. Text that fails IsShamsiStyle, such as a
            ' one-digit month, shows a message box and gives 29.
            If IsKabiseh((CStr(year) & "/"c & CStr(month) & "/01")) = True Then
                Return 30
            Else
                Return 29
            End If
        End Function


        ''' <summary>
        ''' Builds today's Shamsi date from the day count since 03/20/1952, using the same breakdown
        ''' as Miladi2Shamsi, then reformats it with ShamsiForamt in the requested style. Any other
        ''' style value leaves the padded yyyy/mm/dd text. ShamsiForamt writes mYear, mMonth and
        ''' mDay, so every call here overwrites those shared fields.
        ''' </summary>
        Private Function CurrentShamsiDate(style As DateFormat) As Object
            Dim dayCount As Double
            Dim monthText As String
            Dim yearNumber As Double
            Dim dayText As String
            Dim cycle As Integer
            Dim yearStart As String

            monthText = ""
            dayText = ""
            dayCount = DateDiff("d", "03/20/1952", Date.Now.ToString)
            cycle = 4
            ' Uses the same year-peeling loop as Miladi2Shamsi; see there for the worked steps.
            While dayCount >= 365
                dayCount = dayCount - 365
                cycle = cycle - 1
                If cycle = 0 Then
                    cycle = 4
                    dayCount = dayCount - 1
                End If
                yearNumber = yearNumber + 1

            End While
            yearNumber = yearNumber + 1331
            yearStart = CStr(yearNumber) + "/01/01"

            If IsKabiseh(yearStart) = True Then
                dayCount = dayCount + 1
            End If
            If Val(dayCount) <= 186 Then
                monthText = dayCount \ 31 + 1
                dayText = dayCount Mod 31
                If Val(dayText) = 0 Then
                    monthText = Val(monthText) - 1
                    dayText = 31
                End If
            End If

            If Val(dayCount) >= 187 And dayCount <= 336 Then
                dayCount = dayCount - 186

                monthText = dayCount \ 30
                dayText = dayCount Mod 30
                If dayText = 0 Then
                    monthText = Val(monthText) - 1
                    dayText = 30
                End If
                monthText = Val(monthText) + 7

            End If
            If Val(dayCount) >= 337 Then
                monthText = 12
                dayText = dayCount - 336
            End If
            yearStart = CStr(yearNumber - 1) + "/01/01"

            If Val(monthText) = 0 And Val(dayText) = 31 Then
                monthText = 12
                If IsKabiseh(yearStart) = True Then
                    monthText = 12
                    yearNumber = yearNumber - 1
                    dayText = 30
                Else
                    dayText = 29
                    monthText = 12
                    yearNumber = yearNumber - 1
                End If
            End If

            If Val(monthText) = 12 And Val(dayText) = 31 Then
                monthText = 12
                dayText = 30
            End If
            If Val(monthText) <= 9 Then
                monthText = "0" + monthText
            End If
            If Val(dayText) <= 9 Then
                dayText = "0" + dayText
            End If
            CurrentShamsiDate = CStr(yearNumber) + "/" + monthText + "/" + dayText
            ' The short style pads the parts again, and the long style adds the weekday and month
            ' names.
            Select Case style
                Case DateFormat.LongDate
                    CurrentShamsiDate = ShamsiForamt(CurrentShamsiDate, DateFormat.LongDate)
                Case DateFormat.ShortDate
                    CurrentShamsiDate = ShamsiForamt(CurrentShamsiDate, DateFormat.ShortDate)
            End Select

        End Function

        ''' <summary>
        ''' Split shamsi time.
        ''' </summary>
        ''' <param name="Time">Time to split.</param>
        ''' <param name="Split">Split option time.</param>
        ''' <returns>Return split value of time.</returns>
        Public Function TimeSplit(Time As String, Split As ShSplitTime) As String
            Dim result As String
            ' Exactly one colon is required. Otherwise, and also for ShSplitTime.Second, result is
            ' never assigned and the function returns Nothing.
            If Not Time.Split(":").Length = 2 Then
                Time = "00:00"
            Else

                Select Case Split
                    Case ShSplitTime.Hour
                        ' Parts are returned as written, with no trimming or range checks: "7:05"
                        ' gives "7" and "05".
                        result = Time.Split(":").GetValue(0)
                    Case ShSplitTime.Minute
                        result = Time.Split(":").GetValue(1)
                End Select
            End If
            Return result
        End Function

        ''' <summary>
        ''' Shamsi time format.
        ''' </summary>
        ''' <param name="InTime">Time to format.</param>
        ''' <returns>Return formated time.</returns>
        Public Function TimeFormat(InTime As String) As String
            ' Text without exactly one colon becomes "00:00".
            TimeFormat = "00:00"
            If Not InTime.Split(":").Length = 2 Then
                TimeFormat = "00:00"
                Exit Function
            End If

            ' Each part goes through Val and is padded to two digits: "9:5" becomes "09:05" and
            ' "12:30" stays "12:30". Non-numeric parts read as 0, and values over 99 keep all
            ' their digits.
            If Val(TimeSplit(InTime, ShSplitTime.Hour)) >= 10 Then
                TimeFormat = Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString
            Else
                TimeFormat = "0" & Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString
            End If

            If Val(TimeSplit(InTime, ShSplitTime.Minute)) >= 10 Then
                TimeFormat = TimeFormat & ":" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString
            Else

                TimeFormat = TimeFormat & ":" & "0" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString
            End If
        End Function

        ''' <summary>
        ''' Is a time.
        ''' </summary>
        ''' <param name="InTime">Time to check.</param>
        ''' <returns>Return True if input string is a time.</returns>
        Public Function IsTime(InTime As String) As Boolean
            Dim isInvalid As Boolean
            If Not InTime.Split(":").Length = 2 Then
                Return False
            End If
            ' Both parts must be numeric before the range check, because the comparisons below
            ' convert the text to numbers.
            If Not IsNumeric(TimeSplit(InTime, ShSplitTime.Hour)) Or Not IsNumeric(TimeSplit(InTime, ShSplitTime.Minute)) Then
                Return False
            End If

            ' Hours must be 0–23 and minutes 0–59: "23:59" passes, while "24:00" and "7:60" fail.
            isInvalid = (TimeSplit(InTime, ShSplitTime.Hour) < 0 Or TimeSplit(InTime, ShSplitTime.Hour) > 23 Or _
                        (TimeSplit(InTime, ShSplitTime.Minute) < 0 Or TimeSplit(InTime, ShSplitTime.Minute) > 59))
            If isInvalid Then
                Return False
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Split shamsi date.
        ''' </summary>
        ''' <param name="Shdate">Date to split.</param>
        ''' <param name="Split">Split option date.</param>
        ''' <returns>Return split value of date.</returns>
        Public Function ShamsiSplit(Shdate As String, Split As ShSplit) As String
            ' Exactly two slashes are required. Otherwise "1331" is returned whatever part was
            ' asked for, so ShamsiForamt reads 1331 for the year, month and day. Parts are
            ' returned untrimmed and unpadded.
            If Not Shdate.Split("/").Length = 3 Then
                ShamsiSplit = "1331"
            Else
                Select Case Split
                    Case ShSplit.Year
                        ShamsiSplit = Shdate.Split("/").GetValue(0)
                    Case ShSplit.Month
                        ShamsiSplit = Shdate.Split("/").GetValue(1)
                    Case ShSplit.Day
                        ShamsiSplit = Shdate.Split("/").GetValue(2)
                End Select
            End If
        End Function

        ''' <summary>
        ''' Format shamsi date.
        ''' </summary>
        ''' <param name="Shdate">Date to format.</param>
        ''' <param name="Format">format of date</param>
        ''' <returns>Return formated date.</returns>
        Public Function ShamsiForamt(Shdate As String, Format As DateFormat) As String
            ' The parsed parts are stored in the module fields first, because CalcWeekDay reads
            ' them from there rather than taking arguments.
            mYear = Val(ShamsiSplit(Shdate, ShSplit.Year))
            mMonth = Val(ShamsiSplit(Shdate, ShSplit.Month))
            mDay = Val(ShamsiSplit(Shdate, ShSplit.Day))

            Select Case Format
                Case DateFormat.LongDate
                    Dim weekDayName As DayName
                    ' CalcWeekDay's 1–7 result maps directly onto DayName, and mMonth onto
                    ' MonthName. The long form needs a month of 1–12, because CalcDayOfYear
                    ' indexes its table with mMonth − 1.
                    weekDayName = CalcWeekDay()
                    Dim nameOfMonth As MonthName
                    nameOfMonth = mMonth
                    ' The result is the weekday name joined to a fixed literal, then the unpadded
                    ' day, the month name and the year, separated by spaces.
                    ShamsiForamt = weekDayName.ToString & "Ø´Ù†Ø¨Ù‡" & " " & mDay & " " & nameOfMonth.ToString & " " _
                    & mYear
                Case DateFormat.ShortDate
                    Dim monthText, dayText As String
                    ' The short form pads month and day to two digits: "1402/7/5" becomes
                    ' "1402/07/05". A Format other than these two members leaves the result
                    ' Nothing.
                    If mMonth < 10 Then
                        monthText = "0" & mMonth.ToString
                    Else
                        monthText = mMonth.ToString
                    End If

                    If mDay < 10 Then
                        dayText = "0" & mDay.ToString
                    Else
                        dayText = mDay.ToString
                    End If
                    ShamsiForamt = mYear & "/" & monthText & "/" & dayText
            End Select
        End Function

        ''' <summary>
        ''' Convert shamsi date style of shamsi date to valid format of shamsi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type like yyyy/mm/dd.</param>
        ''' <returns>If input shamsi date is valid, function return valid format of input string of shamsi date.</returns>
        Public Function ShamsiConvertStayle(shdate As String) As String
            Dim selindex As Integer
            Dim p_y_year As String = ""
            Dim p_m_month As String = ""
            Dim p_d_day As String = ""
            Dim comp As String = "y"
            Dim i As Integer
            Dim z As String
            Dim length As Integer
            ' Uses the same slash scan as IsShamsi, but month and day pass through Val, which
            ' drops leading zeros and trailing non-digits before they are padded back to two
            ' digits. No range or length checks are made, and the year is kept as written.
            shdate = Trim(shdate)
            length = Len(shdate)
            i = 1
            While i <= length

                z = Mid(shdate, i, 1)
                If z = "/" And comp = "y" Then
                    p_y_year = Mid(shdate, 1, i - 1)
                    z = ""
                    selindex = i
                End If
                If Len(p_y_year) > 0 Then
                    comp = "m"
                End If

                If z = "/" And comp = "m" Then
                    p_m_month = Val(Mid(shdate, selindex + 1, i - (selindex + 1)))
                    z = ""
                    selindex = i
                End If
                If Len(p_m_month) > 0 Then
                    comp = "d"
                End If

                If comp = "d" Then
                    p_d_day = Val(Mid(shdate, selindex + 1, Len(shdate) - selindex))
                    z = ""
                    selindex = i
                    Exit While
                End If
                i = i + 1
            End While
            ' Examples: " 1402/7/5 " and "1402/007/5" both give "1402/07/05". Text without slashes
            ' leaves every part empty and gives "/0/0".
            If Val(p_m_month) <= 9 Then
                p_m_month = "0" & p_m_month
            End If
            If Val(p_d_day) <= 9 Then
                p_d_day = "0" & p_d_day
            End If
            ShamsiConvertStayle = p_y_year & "/" & p_m_month & "/" & p_d_day


        End Function

        ''' <summary>
        ''' Check the shamsi style of shamsi date.
        ''' </summary>
        ''' <param name="shdate">Shamsi Date type which you want to check.</param>
        ''' <returns>Return "True" if input date is a valid shamsi style date (yyyy/mm/dd). return "False" if input date not a valid shamsi style date.</returns>
        Public Function IsShamsiStyle(shdate As String) As Boolean
            Dim p_y_year As String
            Dim p_m_month As String
            Dim p_d_day As String
            Dim y_ok As Boolean
            Dim m_ok As Boolean
            Dim d_ok As Boolean
            Dim comp As String
            Dim selindex As Integer
            Dim index As Integer
            Dim sword As String

            comp = "y"
            p_y_year = ""
            p_m_month = ""
            p_d_day = ""

            ' Only text of exactly 10 characters qualifies, so shorter forms such as "1402/7/5"
            ' must go through ShamsiConvertStayle first.
            If Len(shdate) = 10 Then
                ' Uses the same slash scan as IsShamsi. y_ok, m_ok and d_ok require the parts to
                ' be exactly 4, 2 and 2 characters long.
                For index = 1 To Len(shdate)
                    sword = Mid(shdate, index, 1)
                    If sword = "/" And comp = "y" Then
                        p_y_year = Mid(shdate, 1, index - 1)
                        sword = ""
                        selindex = index
                    End If
                    If Len(p_y_year) > 0 Then
                        comp = "m"
                        If Len(p_y_year) = 4 Then
                            y_ok = True
                        Else
                            y_ok = False
                        End If
                    End If

                    If sword = "/" And comp = "m" Then
                        p_m_month = Mid(shdate, selindex + 1, index - (selindex + 1))
                        sword = ""
                        selindex = index
                    End If
                    If Len(p_m_month) > 0 Then
                        comp = "d"
                        If Len(p_m_month) = 2 Then
                            m_ok = True
                        Else
                            m_ok = False
                        End If
                    End If

                    If comp = "d" Then
                        p_d_day = Mid(shdate, selindex + 1, Len(shdate) - selindex)
                        sword = ""
                        selindex = index
                        If Len(p_d_day) = 2 Then
                            d_ok = True
                        Else
                            d_ok = False
                        End If
                        Exit For
                    End If
                Next
                If y_ok = True And m_ok = True And d_ok = True Then
                    ' After the lengths come the ranges: year at least 1331, month 1–12 and day
                    ' 1–31 for every month. The per-month day limit is left to IsShamsi and
                    ' DaysInMonth, so "1402/12/31" passes here. When a range fails, the function
                    ' returns its default False.
                    If p_y_year >= 1331 And p_m_month >= 1 And p_m_month <= 12 And p_d_day >= 1 And p_d_day <= 31 Then
                        IsShamsiStyle = True
                    End If
                Else
                    IsShamsiStyle = False
                End If
            Else
                IsShamsiStyle = False
            End If

        End Function

        ''' <summary>
        ''' Date type of yyyymmdd or yymmdd or yyyymd or yymd.
        ''' </summary>
        Public Enum DateType As Integer
            yyyymmdd = 0
            yymmdd
            yyyymd
            yymd
        End Enum

        ''' <summary>
        ''' Shamsi Month Name.
        ''' </summary>
        Public Enum MonthName As Integer
            فروردين = 1
            ارديبهشت
            خرداد
            تير
            مرداد
            شهريور
            مهر
            آبان
            آذر
            دي
            بهمن
            اسفند
        End Enum

        ''' <summary>
        ''' Shamsi Day Name.
        ''' </summary>
        Public Enum DayName As Integer
            شنبه = 1
            يکشنبه
            دوشنبه
            ''' <summary>
            ''' Values run from 1 to 7 in the same order as ShamsiWeekDay_number and CalcWeekDay,
            ''' Saturday first. FirstDayNameOfMonth, FirstDayNameOfYear and ShamsiForamt return
            ''' member names through ToString, so renaming a member changes their output.
            ''' </summary>
            Tuesday
            چهارشنبه
            پنجشنبه
            جمعه
        End Enum

        ''' <summary>
        ''' Shamsi date format.
        ''' </summary>
        Public Enum DateFormat As Integer
            ''' <summary>
            ''' ShortDate is yyyy/mm/dd with zero padding, and LongDate adds the weekday and month
            ''' names, as built in ShamsiForamt.
            ''' </summary>
            ShortDate = 1
            LongDate
        End Enum

        ''' <summary>
        ''' Selects which slash-separated part ShamsiSplit returns: 1 for the year, 2 for the month,
        ''' 3 for the day.
        ''' </summary>
        Public Enum ShSplit As Integer
            Year = 1
            Month
            Day
        End Enum

        ''' <summary>
        ''' Selects the colon-separated part for TimeSplit. Second has no case there and yields
        ''' Nothing.
        ''' </summary>
        Public Enum ShSplitTime As Integer
            Hour = 1
            Minute
            Second
        End Enum
    End Module
End Namespace
