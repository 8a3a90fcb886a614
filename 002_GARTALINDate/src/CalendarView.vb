Imports GARTALIN.Windows.Forms

Public Class CalendarView

    Public Enum ViewMode
        StyleOne = 0
        StyleTwo = 1
        StyleThree = 2
    End Enum

    ''' <summary>
    ''' Defaults to StyleOne. Only the property setter re-runs the layout, so writing this field
    ''' directly leaves the controls where they were.
    ''' </summary>
    Private _viewMode As ViewMode = ViewMode.StyleOne
    Public Property CalendarViewMode() As ViewMode
        Get
            Return _viewMode
        End Get
        Set(ByVal value As ViewMode)
            _viewMode = value

            ' The layout is rebuilt on every assignment, even when the value is unchanged.
            Me.ApplyViewMode()
        End Set
    End Property


    Private Sub ApplyViewMode()
        ' A ViewMode value outside the three named members matches no Case, so the layout stays as
        ' it was.
        Select Case Me._viewMode
            ' Prev/next each span one row, while the current-month button and tlpMonth each start
            ' at column 0 and cover three columns.
            Case ViewMode.StyleOne
                Me.tlpMonthView.SetRowSpan(Me.btnNextMonth, 1)
                Me.tlpMonthView.SetRowSpan(Me.btnPrevMonth, 1)

                Me.tlpMonthView.SetColumn(Me.btnCurrentMonth, 0)
                Me.tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 3)

                Me.tlpMonthView.SetColumn(Me.tlpMonth, 0)
                Me.tlpMonthView.SetColumnSpan(Me.tlpMonth, 3)

            ' The current-month button shrinks to column 1 alone and prev/next stretch down two
            ' rows, while tlpMonth still covers all three columns.
            Case ViewMode.StyleTwo
                Me.tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 1)
                Me.tlpMonthView.SetColumn(Me.btnCurrentMonth, 1)

                Me.tlpMonthView.SetRowSpan(Me.btnNextMonth, 2)
                Me.tlpMonthView.SetRowSpan(Me.btnPrevMonth, 2)

                Me.tlpMonthView.SetColumn(Me.tlpMonth, 0)
                Me.tlpMonthView.SetColumnSpan(Me.tlpMonth, 3)

            ' tlpMonth is also confined to column 1, and prev/next span three rows.
            Case ViewMode.StyleThree
                Me.tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 1)
                Me.tlpMonthView.SetColumn(Me.btnCurrentMonth, 1)

                Me.tlpMonthView.SetColumnSpan(Me.tlpMonth, 1)
                Me.tlpMonthView.SetColumn(Me.tlpMonth, 1)

                Me.tlpMonthView.SetRowSpan(Me.btnNextMonth, 3)
                Me.tlpMonthView.SetRowSpan(Me.btnPrevMonth, 3)

        End Select

    End Sub


End Class
