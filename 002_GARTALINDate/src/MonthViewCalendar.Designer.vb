<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.LicenseProvider(GetType(Licensing.LicenseProviderType))> _
Partial Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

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
    Friend WithEvents btnGreg As GARTALIN.Windows.Forms.CButton
    Friend WithEvents HijriButton As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnJalali As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnEvents As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnSelected As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnToday As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MonthButton12 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton11 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton10 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton9 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton8 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents MonthButton1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DNext As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DPrev As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton3 As GARTALIN.Windows.Forms.CButton

    Private _gregorianCulture As System.Globalization.CultureInfo
    Private _hijriCulture As System.Globalization.CultureInfo
    Private _jalaliCulture As System.Globalization.CultureInfo
    Private _persianCalendar As System.Globalization.PersianCalendar
    Private _cachedDayOffset As Integer
    Private _dayIndex As Integer
    Private _hijriMonth As Integer
    Private _columnCount As Integer
    Private _gregorianMonth As Integer
    Private _firstDayOfWeek As Integer
    Private _jalaliYear As Integer
    Private _selectionColor As System.Drawing.Color
    Private _selectedDate As Date
    Private _titleMode As TitleMode
    Private _titleFont As System.Drawing.Font
    Private _dayFont As System.Drawing.Font
    Private _dayFont2 As System.Drawing.Font
    Private _monthFont As System.Drawing.Font
    Private _weekDayFont As System.Drawing.Font
    Private _yearFont As System.Drawing.Font
    Private _buttonFont As System.Drawing.Font
    Private _backColor As System.Drawing.Color
    Private _foreColor As System.Drawing.Color
    Private _borderColor As System.Drawing.Color
    Private _titleColor As System.Drawing.Color
    Private _calendarStyle As CalendarStyle
    Private _showHolidays As Boolean
    Private _showEvents As Boolean
    Private _firstWeekDay As WeekDayGregorian
    Private _dayType As DayType
    Private _weekStartDay As WeekDayGregorian
    Private _weekEndDay As WeekDayGregorian
    Private _conversionsExpanded As Boolean
    Private _eventsExpanded As Boolean
    Private _viewMode As ViewMode
    Private _dayOffset As Integer
    Private _caption As String
    Private _todayMark As TodaySign
    Private _todayBackColor As System.Drawing.Color
    Private _daysBackColor As System.Drawing.Color
    Private _daysTitleBackColor As System.Drawing.Color
    Private _complexFont As System.Drawing.Font
End Class
