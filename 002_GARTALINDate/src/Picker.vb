Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl
#Region "Vars"

    ''' <summary>
    ''' Each calendar gets its own culture because a CultureInfo formats dates with only one
    ''' calendar at a time.
    ''' </summary>
    Private _gregorianCulture As CultureInfo
    Private _hijriCulture As CultureInfo
    Private _formatCulture As CultureInfo
    Private _persianCalendar As System.Globalization.PersianCalendar
    Private _cellIndex As Integer
    ''' <summary>
    ''' The month and year are tracked separately for each calendar because one displayed day
    ''' usually falls in a different month and year in each. For example, the Persian year starts in
    ''' March, while the Hijri year drifts about eleven days earlier against the Gregorian year
    ''' every year.
    ''' </summary>
    Private _gregorianMonth As Integer
    Private _hijriMonth As Integer
    Private _jalaliMonth As Integer
    Private _gregorianYear As Integer
    Private _hijriYear As Integer
    Private _jalaliYear As Integer
    ''' <summary>
    ''' Keeping one DateTime alongside the per-calendar month and year values lets each calendar's
    ''' values be derived from a single shared instant.
    ''' </summary>
    Private _displayedDate As DateTime
    Private _titleAlignment As ContentAlignment
    Private _titleMode As TitleMode
    Private _titleFont As Font
    Private _dayFont As Font
    Private _daysFont As Font
    Private _prevMonthDaysFont As Font
    Private _holidayFont As Font
    Private _monthNameFont As Font
    Private _monthFont As Font
    Private _thisMonthDayColor As Color
    Private _prevMonthDaysColor As Color
    Private _nextMonthDaysColor As Color
    Private _holidayColor As Color
    Private _calendarStyle As CalendarStyle
    Private _showPrevMonth As Boolean
    Private _showGregorianDates As Boolean
    Private _firstDayOfWeek As WeekDayGregorian
    Private _dayKind As DayType
    ''' <summary>
    ''' Two holiday weekdays can be set, and they may be the same day.
    ''' </summary>
    Private _firstHoliday As WeekDayGregorian
    Private _secondHoliday As WeekDayGregorian
    Private _viewMode As ViewMode
    Private _dayIndex As Integer
    Private _dateFormat As String
#End Region

#Region "SmallControls"

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class is always disposed, even if releasing the
        ' components throws.
        Try
            ' Components are released only when disposing is True, meaning Dispose was called from
            ' code. On the finalizer path they may already have been finalized. _components stays
            ' Nothing when the designer added no components, so it is checked first.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' This holds designer-created components that are not child controls. Disposing the control
    ''' disposes everything held here.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblViewer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblCalendar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblDays As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DayCell7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayCell1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton8 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton9 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton10 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton11 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton12 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton13 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton14 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton15 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton16 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton17 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton18 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton19 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton20 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton21 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton22 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton23 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton24 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton25 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton26 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton27 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton28 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton29 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton30 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton31 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton32 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton33 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton34 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DayButton35 As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' There are seven weekday headers, one for each day of the week. Their order must follow
    ''' _firstDayOfWeek so that each header lines up with the day buttons below it.
    ''' </summary>
    Friend WithEvents WeekdayHeader1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DToday As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DPrevMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DNextMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents tblMonth As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnToday As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' There are twelve cell buttons, and each of the Persian, Hijri and Gregorian calendars has
    ''' twelve months.
    ''' </summary>
    Friend WithEvents CellButton12 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton11 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton10 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton9 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton8 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CellButton1 As GARTALIN.Windows.Forms.CButton
#End Region

End Class
