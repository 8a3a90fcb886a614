' Lays out one month on a 42-cell day grid whose cells are named Day1 to Day42 and read as six
' rows of seven. FillDayCells first writes the month's days into consecutive cells, starting at an
' index worked out from DayInt and WeekStartDay, and gives each cell a two-digit Text, a
' year/month/day Tag, a font, a colour and an alignment. If any cell ended up filled, it can then
' pad the leading and trailing empty cells with days from the neighbouring months, recolour the
' holiday columns, set the DM fonts and call UpdateTodayImages. The later steps find their work by
' looking for cells with empty Text, so cells not meant for this month must be blank before the
' call.
Option Explicit On
Option Strict On
Imports System.Windows.Forms
Imports GARTALIN.Windows.Forms
Imports GARTALIN.[Date].SunCalendar
Imports Microsoft.VisualBasic

Partial Public Class Picker
	Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' DayInt is compared directly with WeekStartDay and used as a cell offset. DaysInMonth sets
    ''' how many cells get this month's days. YearInt and MonthInt only go into the Tag strings and
    ''' pick the neighbouring months. Each Day cell used is cast to CButton, so every name from Day1
    ''' to Day42 that the arithmetic reaches must exist in tblDays and be a CButton, or setting a
    ''' member on the lookup result fails.
    ''' </summary>
    Private Sub FillDayCells(ByVal DayInt As Integer, ByVal DaysInMonth As Integer, ByVal YearInt As Integer, ByVal MonthInt As Integer)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''' Fill days of the month
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If WeekStartDay = WeekDayGregorian.Saturday Then
            ' This is the Saturday branch, and it subtracts 1. Each following branch, Sunday
            ' through Friday, subtracts one more, up to 7 for Friday, so the start cell shifts
            ' with the chosen first weekday. The +7 form moves the whole month one row of seven
            ' cells lower and keeps the same column.
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                ' For example, in this +7 form with DayInt = 1, day 1 goes to Day8 (1 + 7 + 1 - 1)
                ' and day 30 goes to Day37.
                For i As Integer = 1 To DaysInMonth
                    ' Text is zero-padded, so day 5 shows as 05.
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 1)).Text = Format(i, "00")
                    ' Tag holds the full date: YearInt without padding, then a two-digit month and
                    ' day. Month 7, day 5 therefore ends in /07/05.
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 1)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 1)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 1)).ForeColor = _thisMonthDayColor
                    ' The cast is needed because TextAlign is set through CButton, not through the
                    ' base Control type.
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 1)), CButton).TextAlign = _textAlignment
                Next
            Else
                ' Without the +7 the month starts one row higher. For example, DayInt = 3 puts day
                ' 1 on Day3 and day 30 on Day32.
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 1)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 1)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 1)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 1)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 1)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Sunday Then
            ' Same layout as the Saturday branch, with 2 subtracted. For example, the +7 form with
            ' DayInt = 1 puts day 1 on Day7 (1 + 7 + 1 - 2).
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 2)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 2)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 2)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 2)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 2)), CButton).TextAlign = _textAlignment
                Next
            Else
                ' For example, DayInt = 5 puts day 1 on Day4 (1 + 5 - 2) and day 31 on Day34.
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 2)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 2)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 2)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 2)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 2)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Monday Then
            ' Same layout, with 3 subtracted. For example, the +7 form with DayInt = 2 puts day 1
            ' on Day7 (1 + 7 + 2 - 3).
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 3)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 3)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 3)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 3)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 3)), CButton).TextAlign = _textAlignment
                Next
            Else
                ' For example, DayInt = 6 puts day 1 on Day4 (1 + 6 - 3).
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 3)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 3)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 3)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 3)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 3)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Tuesday Then
            ' Same layout, with 4 subtracted from the cell index.
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 4)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 4)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 4)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 4)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 4)), CButton).TextAlign = _textAlignment
                Next
            Else
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 4)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 4)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 4)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 4)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 4)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Wednesday Then
            ' Same layout, with 5 subtracted from the cell index.
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 5)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 5)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 5)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 5)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 5)), CButton).TextAlign = _textAlignment
                Next
            Else
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 5)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 5)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 5)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 5)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 5)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Thursday Then
            ' Same layout, with 6 subtracted from the cell index.
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 6)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 6)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 6)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 6)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 6)), CButton).TextAlign = _textAlignment
                Next
            Else
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 6)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 6)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 6)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 6)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 6)), CButton).TextAlign = _textAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Friday Then
            ' Here the +7 and the -7 cancel, so day i goes to Day(i + DayInt).
            If WeekStartDay > DayInt Then ' If start of week day is later than the first day of the month
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 7)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 7)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 7)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 7)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + 7 + DayInt - 7)), CButton).TextAlign = _textAlignment
                Next
            Else
                ' Subtracting 7 places every day exactly one row above where the +7 form would put
                ' it.
                For i As Integer = 1 To DaysInMonth
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 7)).Text = Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 7)).Tag = YearInt & "/" & Format(MonthInt, "00") & "/" & Format(i, "00")
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 7)).Font = _daysFont
                    Me.tblDays.Controls("Day" & CStr(i + DayInt - 7)).ForeColor = _thisMonthDayColor
                    CType(Me.tblDays.Controls("Day" & CStr(i + DayInt - 7)), CButton).TextAlign = _textAlignment
                Next
            End If
        End If

        ' Acts as a guard. If no cell received text, everything after it is skipped, including the
        ' neighbouring-month fill, the holiday colours, the DM fonts and UpdateTodayImages.
        Dim IsNotNull As Boolean = False

        ' Check that at least one of the 42 controls is filled
        For i As Integer = 1 To 42
            ' The scan stops at the first cell with text, so it makes at most 42 lookups.
            If Me.tblDays.Controls("Day" & CStr(i)).Text <> "" Then
                IsNotNull = True
                Exit For
            End If
        Next

        If IsNotNull = False Then
            Exit Sub
        End If


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Fill the empty controls before the first day of this month
        ' with the last days of the previous month
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If ShowPrevMonth Then ' We need to show previous month numbers

            ' The previous month's count is worked out from the grid itself, not from DayInt.
            Dim NumberOfEmptyControls As Integer = 0
            'Determine that how many empty controls before first day of this month?
            For i As Integer = 1 To 10
                ' Only Day1 to Day10 are checked, and any empty cell among them is counted. At
                ' most ten leading cells can therefore receive previous-month days.
                If Me.tblDays.Controls("Day" & CStr(i)).Text = "" Then
                    NumberOfEmptyControls += 1
                End If
            Next

            ' Get year and month of the previous month
            Dim PrevMonthSplited As String() = AddMonthsToYearMonth(YearInt, MonthInt, -1).Split("/"c)

            ' Get prev month days count with new year and prev month
            Dim PrevMonthDays As Integer = 0
            ' The month length comes from the calendar that matches CalenderType. Any style other
            ' than Gregorian or Hijri falls through to SunCalendar. The split parts are used as
            ' year, then month.
            If CalenderType = CalendarStyle.Gregorian Then
                PrevMonthDays = System.DateTime.DaysInMonth(CInt(PrevMonthSplited(0)), CInt(PrevMonthSplited(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                PrevMonthDays = _hijriCulture.Calendar.GetDaysInMonth(CInt(PrevMonthSplited(0)), CInt(PrevMonthSplited(1)))
            Else
                PrevMonthDays = GARTALIN.[Date].SunCalendar.SunCalendar.DaysInMonth(CInt(PrevMonthSplited(0)), CInt(PrevMonthSplited(1)))
            End If

            ' Fill empty controls with last days in PrevMonth
            For i As Integer = 1 To NumberOfEmptyControls
                ' Fills Day1 to DayN with the tail of the previous month. With N = 3 and a 31-day
                ' previous month, Day1 to Day3 show 29, 30 and 31. This Text is not zero-padded,
                ' while the day in the Tag is.
                Me.tblDays.Controls("Day" & CStr(i)).Text = CStr(PrevMonthDays - NumberOfEmptyControls + i)
                Me.tblDays.Controls("Day" & CStr(i)).Tag = PrevMonthSplited(0) & "/" & Format(CInt(PrevMonthSplited(1)), "00") & "/" & Format(PrevMonthDays - NumberOfEmptyControls + i, "00")
                ' The previous-month colour and font set these days apart from the current month's
                ' days. A holiday column set later can still override the colour.
                Me.tblDays.Controls("Day" & CStr(i)).ForeColor = _lastMonthDayColor
                Me.tblDays.Controls("Day" & CStr(i)).Font = _prevMonthDaysFont
                CType(Me.tblDays.Controls("Day" & CStr(i)), CButton).TextAlign = _textAlignment
            Next
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Fill the empty controls after the last day of this month
        ' with the first days of the next month
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If ShowNextMonth Then
            Dim NumberOfEmptyControls As Integer = 0

            ' The next month's year and month come from the same helper as above, with +1 instead
            ' of -1. The split parts are read as year and month.
            Dim Year_Month_NextMonth As String() = AddMonthsToYearMonth(YearInt, MonthInt, 1).Split("/"c)

            Dim DaysOfNextMonth As Integer = 0
            ' The same calendar choice as for the previous month: Gregorian, Hijri, or SunCalendar
            ' for any other style.
            If CalenderType = CalendarStyle.Gregorian Then
                DaysOfNextMonth = System.DateTime.DaysInMonth(CInt(Year_Month_NextMonth(0)), CInt(Year_Month_NextMonth(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                DaysOfNextMonth = _hijriCulture.Calendar.GetDaysInMonth(CInt(Year_Month_NextMonth(0)), CInt(Year_Month_NextMonth(1)))
            Else
                DaysOfNextMonth = GARTALIN.[Date].SunCalendar.SunCalendar.DaysInMonth(CInt(Year_Month_NextMonth(0)), CInt(Year_Month_NextMonth(1)))
            End If


            ' Get empty Control
            For i As Integer = 42 To 29 Step -1
                ' Only the last fourteen cells, Day29 to Day42, are counted, from the end of the
                ' grid backwards.
                If Me.tblDays.Controls("Day" & CStr(i)).Text = "" Then
                    NumberOfEmptyControls += 1
                End If
            Next

            ' Fills the final N cells in order. With N = 9, Day34 to Day42 show 01 to 09 and get
            ' Tags for days 01 to 09 of the next month. The empty cells counted are assumed to sit
            ' together at the end of the grid.
            For i As Integer = 1 To NumberOfEmptyControls
                Me.tblDays.Controls("Day" & CStr(42 - NumberOfEmptyControls + i)).Text = Format(i, "00")
                Me.tblDays.Controls("Day" & CStr(42 - NumberOfEmptyControls + i)).Tag = Year_Month_NextMonth(0) & "/" & Format(CInt(Year_Month_NextMonth(1)), "00") & "/" & Format(i, "00")
                ' Next-month colour and font. As with the previous month, a holiday column set
                ' below can replace this colour.
                Me.tblDays.Controls("Day" & CStr(42 - NumberOfEmptyControls + i)).ForeColor = _nextMonthDaysColor
                Me.tblDays.Controls("Day" & CStr(42 - NumberOfEmptyControls + i)).Font = _nextMonthDaysFont
                CType(Me.tblDays.Controls("Day" & CStr(42 - NumberOfEmptyControls + i)), CButton).TextAlign = _textAlignment
            Next
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''' Determine FirstHoliday
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If FirstHoliday <> WeekDayGregorian.None Then
            ' if First holiday is not earlier than WeekStartDay
            If FirstHoliday >= WeekStartDay Then
                ' Turns the holiday weekday into a column relative to WeekStartDay. If
                ' WeekStartDay has the value 2 and FirstHoliday has the value 5, the column is 4
                ' (5 - 2 + 1).
                Dim FirstHolidayControl As Integer = FirstHoliday - WeekStartDay + 1
                ' Colours that column in all six rows: cells column, column + 7, and so on up to
                ' column + 35. This runs after the day fills, so it overrides the current,
                ' previous and next month colours in that column.
                For i As Integer = 0 To 5
                    Me.tblDays.Controls("Day" & CStr(FirstHolidayControl + (i * 7))).ForeColor = _holidayColor
                Next
            Else
                ' Wraps around when the holiday's value is lower than the week start's.
                ' WeekStartDay valued 3 and FirstHoliday valued 1 give column 6 (7 - 3 + 1 + 1).
                Dim FirstHolidayControl As Integer = 7 - WeekStartDay + FirstHoliday + 1
                ' As in the other branch, the column is coloured in all six rows, cells column
                ' through column + 35 in steps of seven.
                For i As Integer = 0 To 5
                    Me.tblDays.Controls("Day" & CStr(FirstHolidayControl + (i * 7))).ForeColor = _holidayColor
                Next
            End If
        End If


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''' Determine SecondHoliday
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If SecondHoliday <> WeekDayGregorian.None Then
            ' if Second holiday is not earlier than WeekStartDay
            If SecondHoliday >= WeekStartDay Then
                ' Same column arithmetic as for FirstHoliday. If both holidays map to the same
                ' column, that column is simply coloured a second time with the same colour.
                Dim SecondHolidayControl As Integer = SecondHoliday - WeekStartDay + 1
                ' Colours the second holiday's column in all six rows, after the first holiday's,
                ' so the two columns do not interfere.
                For i As Integer = 0 To 5
                    Me.tblDays.Controls("Day" & CStr(SecondHolidayControl + (i * 7))).ForeColor = _holidayColor
                Next
            Else
                ' Wraps around in the same way. WeekStartDay valued 4 and SecondHoliday valued 2
                ' give column 6 (7 - 4 + 2 + 1).
                Dim SecondHolidayControl As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For i As Integer = 0 To 5
                    Me.tblDays.Controls("Day" & CStr(SecondHolidayControl + (i * 7))).ForeColor = _holidayColor
                Next
            End If
        End If

        ' Fonts
        Me.DM1.Font = _daysFont
        ' DM1 above and DM2 through DM7 here all take the same _daysFont as the current month's
        ' day cells.
        Me.DM2.Font = _daysFont
        Me.DM3.Font = _daysFont
        Me.DM4.Font = _daysFont
        Me.DM5.Font = _daysFont
        Me.DM6.Font = _daysFont
        Me.DM7.Font = _daysFont

        ' Set Today
        UpdateTodayImages()
    End Sub


End Class
