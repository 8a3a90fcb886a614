' Lays out one month on the control's 42-cell day grid (D1 to D42, read as six rows of seven) and
' restyles the buttons around it. FillDayCells first applies fonts and colours, then writes each
' day of the month with a year/MM/dd Tag, shifting the start by the month's first weekday and the
' configured WeekStartDay. If ShowPrevMonth or ShowNextMonth is set, empty cells at the start or
' end get days from the neighbouring month. Their length comes from the calendar chosen by
' CalenderType. Holiday columns are recoloured next, and UpdateToday runs last, so what it changes
' overrides the styling set here.
Imports GARTALIN.Windows.Forms

Partial Public Class MonthViewCAL
    Inherits UserControl

    ''' <summary>
    ''' dayInWeek is compared as a number with CInt(WeekStartDay), and daysInMonth sets how many
    ''' cells are written. The method relies on unused cells having empty Text, because every later
    ''' step treats "" as a free cell.
    ''' </summary>
    Private Sub FillDayCells(ByVal dayInWeek As Integer, ByVal daysInMonth As Integer, ByVal year As Integer, ByVal month As Integer)
        ' The weekday header uses a bold version of the day font, so its family and size always
        ' match _daysFont.
        Dim boldDaysFont As New Font(_daysFont.FontFamily, _daysFont.Size, FontStyle.Bold)

        WeekdayButton1.Font = boldDaysFont
        WeekdayButton2.Font = boldDaysFont
        WeekdayButton3.Font = boldDaysFont
        WeekdayButton4.Font = boldDaysFont
        WeekdayButton5.Font = boldDaysFont
        WeekdayButton6.Font = boldDaysFont
        WeekdayButton7.Font = boldDaysFont

        ' Header cells take the title background, while the navigation, month-picker and today
        ' buttons below take the plain day background.
        WeekdayButton1.ColorFillSolid = _daysTitleBackColor
        WeekdayButton2.ColorFillSolid = _daysTitleBackColor
        WeekdayButton3.ColorFillSolid = _daysTitleBackColor
        WeekdayButton4.ColorFillSolid = _daysTitleBackColor
        WeekdayButton5.ColorFillSolid = _daysTitleBackColor
        WeekdayButton6.ColorFillSolid = _daysTitleBackColor
        WeekdayButton7.ColorFillSolid = _daysTitleBackColor

        DMonth.ColorFillSolid = DaysBackColor
        DNext.ColorFillSolid = DaysBackColor
        DPrev.ColorFillSolid = DaysBackColor
        GlassButton3.ColorFillSolid = DaysBackColor
        GlassButton4.ColorFillSolid = DaysBackColor

        MonthButton1.ColorFillSolid = DaysBackColor
        MonthButton2.ColorFillSolid = DaysBackColor
        MonthButton3.ColorFillSolid = DaysBackColor
        MonthButton4.ColorFillSolid = DaysBackColor
        MonthButton5.ColorFillSolid = DaysBackColor
        MonthButton6.ColorFillSolid = DaysBackColor
        MonthButton7.ColorFillSolid = DaysBackColor
        MonthButton8.ColorFillSolid = DaysBackColor
        MonthButton9.ColorFillSolid = DaysBackColor
        MonthButton10.ColorFillSolid = DaysBackColor
        MonthButton11.ColorFillSolid = DaysBackColor
        MonthButton12.ColorFillSolid = DaysBackColor

        btnT.ColorFillSolid = DaysBackColor
        DToday.ColorFillSolid = DaysBackColor
        btnToday.ColorFillSolid = DaysBackColor

        DMonth.BorderColor = CalendarBorderColor
        DNext.BorderColor = CalendarBorderColor
        DPrev.BorderColor = CalendarBorderColor
        GlassButton3.BorderColor = CalendarBorderColor
        GlassButton4.BorderColor = CalendarBorderColor

        MonthButton1.BorderColor = CalendarBorderColor
        MonthButton2.BorderColor = CalendarBorderColor
        MonthButton3.BorderColor = CalendarBorderColor
        MonthButton4.BorderColor = CalendarBorderColor
        MonthButton5.BorderColor = CalendarBorderColor
        MonthButton6.BorderColor = CalendarBorderColor
        MonthButton7.BorderColor = CalendarBorderColor
        MonthButton8.BorderColor = CalendarBorderColor
        MonthButton9.BorderColor = CalendarBorderColor
        MonthButton10.BorderColor = CalendarBorderColor
        MonthButton11.BorderColor = CalendarBorderColor
        MonthButton12.BorderColor = CalendarBorderColor

        btnT.BorderColor = CalendarBorderColor
        DToday.BorderColor = CalendarBorderColor
        btnToday.BorderColor = CalendarBorderColor


        ' Every one of the 42 day cells is recoloured before any text is written. A cell left over
        ' from an earlier month still loses its old colours here, even if no later step writes to
        ' it.
        For I = 1 To 42
            CType(tblDays.Controls("D" & I), CButton).ColorFillSolid = DaysBackColor
            CType(tblDays.Controls("D" & I), CButton).BorderColor = CalendarBorderColor
        Next

        ' Each case applies the same formula: cell = day + dayInWeek - k, where k runs from 1 for
        ' Saturday to 7 for Friday. When CInt(WeekStartDay) is larger than dayInWeek, 7 is added
        ' so the index does not drop below 1.
        Select Case WeekStartDay
            Case WeekDayGregorian.Saturday

                ' Example for the Saturday case (k = 1) when the condition holds: with dayInWeek
                ' 0, day 1 goes to D(1 + 7 + 0 - 1) = D7, which is the last column of the first
                ' row.
                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 1)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 1)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 1)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 1)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    ' Saturday, Else branch: with dayInWeek 3, day 1 lands in D3 and day 31 in
                    ' D33. This leaves D1 and D2 blank for the previous month.
                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 1)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 1)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 1)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 1)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Sunday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 2)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 2)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 2)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 2)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    ' Sunday, Else branch (k = 2): with dayInWeek 4, day 1 goes to D(1 + 4 - 2) =
                    ' D3 and day 30 to D32.
                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 2)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 2)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 2)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 2)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Monday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 3)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 3)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 3)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 3)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    ' Monday, Else branch (k = 3): with dayInWeek 3, day 1 goes to D1, so there is
                    ' no leading blank and nothing for ShowPrevMonth to fill.
                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 3)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 3)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 3)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 3)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Tuesday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 4)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 4)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 4)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 4)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    ' The Text is zero-padded ("05"). The Tag is year, zero-padded month and
                    ' zero-padded day, joined by "/".
                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 4)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 4)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 4)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 4)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Wednesday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 5)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 5)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 5)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 5)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 5)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 5)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 5)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 5)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Thursday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 6)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 6)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 6)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 6)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 6)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 6)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 6)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 6)).ForeColor = _thisMonthDayColor
                    Next
                End If
            Case WeekDayGregorian.Friday

                If CInt(WeekStartDay) > dayInWeek Then

                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 7)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 7)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 7)).Font = _daysFont
                        tblDays.Controls("D" & (I + 7 + dayInWeek - 7)).ForeColor = _thisMonthDayColor
                    Next

                Else

                    ' Friday has the largest k (7). In this branch, a dayInWeek of 7 puts day 1 in
                    ' D1.
                    For I As Integer = 1 To daysInMonth
                        tblDays.Controls("D" & (I + dayInWeek - 7)).Text = Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 7)).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                        tblDays.Controls("D" & (I + dayInWeek - 7)).Font = _daysFont
                        tblDays.Controls("D" & (I + dayInWeek - 7)).ForeColor = _thisMonthDayColor
                    Next
                End If
        End Select
        ' An entirely blank grid ends the method here. That skips neighbour days, holiday colours
        ' and UpdateToday.
        Dim anyFilled As Boolean = False

        ' Stops at the first non-empty cell. Only the existence of one matters, not how many there
        ' are.
        For I As Integer = 1 To 42
            If Not (tblDays.Controls("D" & I).Text = "") Then
                anyFilled = True
                Exit For
            End If
        Next

        If anyFilled = False Then Exit Sub

        ' Only D1 to D10 are scanned. The leading blanks counted here are assumed to come before
        ' day 1, because the fill below writes D1 up to D(blankCells).
        If ShowPrevMonth = True Then
            Dim blankCells As Integer = 0
            For I As Integer = 1 To 10
                If (tblDays.Controls("D" & I).Text = "") Then
                    blankCells = blankCells + 1
                End If
            Next

            Dim v() As String
            ' PrevMonth returns a "year/month" string. v(0) is the year and v(1) the month, and
            ' both are passed as strings to the day-count calls below.
            v = PrevMonth(year, month, -1).Split("/")

            Dim daysInPrevMonth As Integer = 0
            ' The month length must come from the calendar the grid is showing. If the Gregorian
            ' count were used for a Hijri or SunCalendar grid, the trailing days of the previous
            ' month would be wrong.
            If CalenderType = CalendarStyle.Gregorian Then
                daysInPrevMonth = System.DateTime.DaysInMonth(v(0), v(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                daysInPrevMonth = _hijriCulture.Calendar.GetDaysInMonth(v(0), v(1))
            Else
                daysInPrevMonth = SunCalendar.SunCalendar.DaysInMonth(v(0), v(1))
            End If

            ' The days are counted back from the end of the previous month. With 31 days and 3
            ' blanks, D1 to D3 show 29, 30 and 31. Here the Text is the plain integer, not
            ' zero-padded, while the Tag still pads the day.
            For I As Integer = 1 To blankCells
                tblDays.Controls("D" & I).Text = daysInPrevMonth - blankCells + I
                tblDays.Controls("D" & I).Tag = v(0) & "/" & Format(CInt(v(1)), "00") & "/" & Format(daysInPrevMonth - blankCells + I, "00")
                ' Colour and font mark these cells as belonging to the previous month. The holiday
                ' pass below can still override this colour.
                tblDays.Controls("D" & I).ForeColor = _lastMonthDayColor
                tblDays.Controls("D" & I).Font = _prevMonthDaysFont
            Next
        End If
        If ShowNextMonth = True Then
            Dim blankCells As Integer = 0

            Dim v() As String
            ' NextMonth returns the same "year/month" form as PrevMonth. Its month length is only
            ' used for the Tag and the Text, and is not checked against blankCells.
            v = NextMonth(year, month, 1).Split("/")

            Dim daysInNextMonth As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                daysInNextMonth = System.DateTime.DaysInMonth(v(0), v(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                daysInNextMonth = _hijriCulture.Calendar.GetDaysInMonth(v(0), v(1))
            Else
                daysInNextMonth = SunCalendar.SunCalendar.DaysInMonth(v(0), v(1))
            End If

            ' Scans the last 14 cells (the final two rows) from the end backwards. Every empty
            ' cell there is counted, but the fill below writes only the tail end. This assumes the
            ' blanks are contiguous at the end of the grid.
            For I As Integer = 42 To 29 Step -1
                If (tblDays.Controls("D" & I).Text = "") Then
                    blankCells = blankCells + 1
                End If
            Next

            ' The next month fills from the grid's end backwards. With 5 blanks, D38 to D42 get 01
            ' to 05, each Tagged with the next month's year and month.
            For I As Integer = 1 To blankCells
                tblDays.Controls("D" & (42 - blankCells + I)).Text = Format(I, "00")
                tblDays.Controls("D" & (42 - blankCells + I)).Tag = v(0) & "/" & Format(CInt(v(1)), "00") & "/" & Format(I, "00")
                tblDays.Controls("D" & (42 - blankCells + I)).ForeColor = _nextMonthDaysColor
                tblDays.Controls("D" & (42 - blankCells + I)).Font = _nextMonthDaysFont
            Next
        End If

        ' Recolours a whole weekday column across all six rows, including neighbour-month cells
        ' written above. That is why this step has to come after those fills.
        If Not FirstHoliday = MonthViewCAL.WeekDayGregorian.None Then
            If FirstHoliday >= WeekStartDay Then
                ' Column is the distance from the week start, counted from 1. For example, a
                ' holiday value equal to WeekStartDay gives column 1, so D1, D8 and on to D36.
                Dim column As Integer = CInt(FirstHoliday - WeekStartDay) + 1
                For I As Integer = 0 To 5
                    tblDays.Controls("D" & column + (7 * I)).ForeColor = _holidaysColor
                Next
            Else
                ' Wraps around when the holiday value is lower than WeekStartDay. For example,
                ' holiday 3 with a week start of 5 gives 7 - 5 + 3 + 1 = 6, so D6, D13 and on to
                ' D41.
                Dim column As Integer = 7 - WeekStartDay + FirstHoliday + 1
                For I As Integer = 0 To 5
                    tblDays.Controls("D" & column + (7 * I)).ForeColor = _holidaysColor
                Next
            End If
        End If
        ' Same column formula as the first holiday. Two holidays that map to the same column
        ' simply colour it twice.
        If Not SecondHoliday = MonthViewCAL.WeekDayGregorian.None Then
            If SecondHoliday >= WeekStartDay Then
                Dim column As Integer = CInt(SecondHoliday - WeekStartDay) + 1
                For I As Integer = 0 To 5
                    tblDays.Controls("D" & column + (7 * I)).ForeColor = _holidaysColor
                Next
            Else
                Dim column As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For I As Integer = 0 To 5
                    tblDays.Controls("D" & column + (7 * I)).ForeColor = _holidaysColor
                Next
            End If
        End If

        ' Runs only when the grid is not blank, and after all text and colours are set. Its
        ' changes therefore take precedence over the holiday and neighbour-month styling.
        UpdateToday()
    End Sub

End Class
