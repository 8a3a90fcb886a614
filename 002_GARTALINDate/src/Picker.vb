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
    Private _jalaliCulture As CultureInfo
    ''' <summary>
    ''' A PersianCalendar can turn any DateTime into Persian year, month and day numbers through
    ''' GetYear, GetMonth and GetDayOfMonth, without going through a culture's date formatting.
    ''' </summary>
    Private _persianCalendar As System.Globalization.PersianCalendar
    Private _monthStep As Integer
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
    Private _textAlignment As ContentAlignment
    Private _titleMode As TitleMode
    Private _titleFont As Font
    Private _subtitleFont As Font
    Private _daysFont As Font
    Private _prevMonthDaysFont As Font
    Private _nextMonthDaysFont As Font
    Private _monthNameFont As Font
    Private _optionButtonFont As Font
    Private _thisMonthDayColor As Color
    Private _prevMonthDaysColor As Color
    Private _nextMonthDaysColor As Color
    Private _holidayColor As Color
    Private _calendarStyle As CalendarStyle
    ''' <summary>
    ''' The day grid has 42 cells, so a month of at most 31 days always leaves at least 11 cells
    ''' outside it. For example, a 30-day month whose first day lands in the seventh column has 6
    ''' cells before it and 42 - 6 - 30 = 6 after it. The previous- and next-month fonts, colors and
    ''' these two flags all concern those leftover cells.
    ''' </summary>
    Private _showPrevMonth As Boolean
    Private _showNextMonth As Boolean
    Private _weekStartDay As WeekDayGregorian
    Private _dayKind As DayType
    ''' <summary>
    ''' Two holiday weekdays can be set, and they may be the same day.
    ''' </summary>
    Private _firstHoliday As WeekDayGregorian
    Private _secondHoliday As WeekDayGregorian
    Private _viewMode As ViewMode
    Private _hijriCorrection As Integer
    Private _selectedDate As String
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
            ' The base UserControl disposes the controls in its Controls collection. Through
            ' tblMain, that reaches the nested tables and buttons added in InitializeComponent,
            ' which are not held in _components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' This holds designer-created components that are not child controls. Disposing the control
    ''' disposes everything held here.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tblToday = New System.Windows.Forms.TableLayoutPanel()
        Me.tblViewer = New System.Windows.Forms.TableLayoutPanel()
        Me.tblCalendar = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDays = New System.Windows.Forms.TableLayoutPanel()
        Me.tblMonth = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GlassButton2 = New GARTALIN.Windows.Forms.CButton()
        Me.DToday = New GARTALIN.Windows.Forms.CButton()
        Me.GlassButton1 = New GARTALIN.Windows.Forms.CButton()
        Me.DPrevMonth = New GARTALIN.Windows.Forms.CButton()
        Me.DMonth = New GARTALIN.Windows.Forms.CButton()
        Me.DNextMonth = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader1 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader2 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader3 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader4 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader5 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader6 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayHeader7 = New GARTALIN.Windows.Forms.CButton()
        Me.DM1 = New GARTALIN.Windows.Forms.CButton()
        Me.DM2 = New GARTALIN.Windows.Forms.CButton()
        Me.DM3 = New GARTALIN.Windows.Forms.CButton()
        Me.DM4 = New GARTALIN.Windows.Forms.CButton()
        Me.DM5 = New GARTALIN.Windows.Forms.CButton()
        Me.DM6 = New GARTALIN.Windows.Forms.CButton()
        Me.DM7 = New GARTALIN.Windows.Forms.CButton()
        Me.DM8 = New GARTALIN.Windows.Forms.CButton()
        Me.DM9 = New GARTALIN.Windows.Forms.CButton()
        Me.DM10 = New GARTALIN.Windows.Forms.CButton()
        Me.DM11 = New GARTALIN.Windows.Forms.CButton()
        Me.DM12 = New GARTALIN.Windows.Forms.CButton()
        Me.DM13 = New GARTALIN.Windows.Forms.CButton()
        Me.DM14 = New GARTALIN.Windows.Forms.CButton()
        Me.DM15 = New GARTALIN.Windows.Forms.CButton()
        Me.DM16 = New GARTALIN.Windows.Forms.CButton()
        Me.DM17 = New GARTALIN.Windows.Forms.CButton()
        Me.DM18 = New GARTALIN.Windows.Forms.CButton()
        Me.DM19 = New GARTALIN.Windows.Forms.CButton()
        Me.DM20 = New GARTALIN.Windows.Forms.CButton()
        Me.DM21 = New GARTALIN.Windows.Forms.CButton()
        Me.DM22 = New GARTALIN.Windows.Forms.CButton()
        Me.DM23 = New GARTALIN.Windows.Forms.CButton()
        Me.DM24 = New GARTALIN.Windows.Forms.CButton()
        Me.DM25 = New GARTALIN.Windows.Forms.CButton()
        Me.DM26 = New GARTALIN.Windows.Forms.CButton()
        Me.DM27 = New GARTALIN.Windows.Forms.CButton()
        Me.DM28 = New GARTALIN.Windows.Forms.CButton()
        Me.DM29 = New GARTALIN.Windows.Forms.CButton()
        Me.DM30 = New GARTALIN.Windows.Forms.CButton()
        Me.DM31 = New GARTALIN.Windows.Forms.CButton()
        Me.DM32 = New GARTALIN.Windows.Forms.CButton()
        Me.DM33 = New GARTALIN.Windows.Forms.CButton()
        Me.DM34 = New GARTALIN.Windows.Forms.CButton()
        Me.DM35 = New GARTALIN.Windows.Forms.CButton()
        Me.DM36 = New GARTALIN.Windows.Forms.CButton()
        Me.DM37 = New GARTALIN.Windows.Forms.CButton()
        Me.DM38 = New GARTALIN.Windows.Forms.CButton()
        Me.DM39 = New GARTALIN.Windows.Forms.CButton()
        Me.DM40 = New GARTALIN.Windows.Forms.CButton()
        Me.DM41 = New GARTALIN.Windows.Forms.CButton()
        Me.DM42 = New GARTALIN.Windows.Forms.CButton()
        Me.GlassButton3 = New GARTALIN.Windows.Forms.CButton()
        Me.btnT = New GARTALIN.Windows.Forms.CButton()
        Me.GlassButton4 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton1 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton2 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton3 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton4 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton5 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton6 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton7 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton8 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton9 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton10 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton11 = New GARTALIN.Windows.Forms.CButton()
        Me.CellButton12 = New GARTALIN.Windows.Forms.CButton()
        Me.btnToday = New GARTALIN.Windows.Forms.CButton()
        Me.tblMain.SuspendLayout()
        Me.tblToday.SuspendLayout()
        Me.tblViewer.SuspendLayout()
        Me.tblCalendar.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tblDays.SuspendLayout()
        Me.tblMonth.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 1
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.Controls.Add(Me.tblToday, 0, 0)
        Me.tblMain.Controls.Add(Me.tblViewer, 0, 1)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.TabIndex = 0
        '
        'tblToday
        '
        Me.tblToday.ColumnCount = 3
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.tblToday.Controls.Add(Me.GlassButton2, 0, 0)
        Me.tblToday.Controls.Add(Me.DToday, 1, 0)
        Me.tblToday.Controls.Add(Me.GlassButton1, 2, 0)
        Me.tblToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblToday.Margin = New System.Windows.Forms.Padding(0)
        Me.tblToday.Name = "tblToday"
        Me.tblToday.RowCount = 1
        Me.tblToday.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblToday.TabIndex = 0
        '
        'tblViewer
        '
        Me.tblViewer.ColumnCount = 3
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0!))
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0!))
        Me.tblViewer.Controls.Add(Me.tblCalendar, 1, 0)
        Me.tblViewer.Controls.Add(Me.tblMonth, 2, 0)
        Me.tblViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblViewer.Margin = New System.Windows.Forms.Padding(0)
        Me.tblViewer.Name = "tblViewer"
        Me.tblViewer.RowCount = 1
        Me.tblViewer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblViewer.TabIndex = 0
        '
        'tblCalendar
        '
        Me.tblCalendar.ColumnCount = 1
        Me.tblCalendar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblCalendar.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.tblCalendar.Controls.Add(Me.tblDays, 0, 1)
        Me.tblCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.tblCalendar.Name = "tblCalendar"
        Me.tblCalendar.RowCount = 2
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblCalendar.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.TableLayoutPanel4.Controls.Add(Me.DPrevMonth, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DMonth, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DNextMonth, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'tblDays
        '
        Me.tblDays.ColumnCount = 7
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.Controls.Add(Me.WeekdayHeader1, 0, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader2, 1, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader3, 2, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader4, 3, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader5, 4, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader6, 5, 0)
        Me.tblDays.Controls.Add(Me.WeekdayHeader7, 6, 0)
        Me.tblDays.Controls.Add(Me.DM1, 0, 1)
        Me.tblDays.Controls.Add(Me.DM2, 1, 1)
        Me.tblDays.Controls.Add(Me.DM3, 2, 1)
        Me.tblDays.Controls.Add(Me.DM4, 3, 1)
        Me.tblDays.Controls.Add(Me.DM5, 4, 1)
        Me.tblDays.Controls.Add(Me.DM6, 5, 1)
        Me.tblDays.Controls.Add(Me.DM7, 6, 1)
        Me.tblDays.Controls.Add(Me.DM8, 0, 2)
        Me.tblDays.Controls.Add(Me.DM9, 1, 2)
        Me.tblDays.Controls.Add(Me.DM10, 2, 2)
        Me.tblDays.Controls.Add(Me.DM11, 3, 2)
        Me.tblDays.Controls.Add(Me.DM12, 4, 2)
        Me.tblDays.Controls.Add(Me.DM13, 5, 2)
        Me.tblDays.Controls.Add(Me.DM14, 6, 2)
        Me.tblDays.Controls.Add(Me.DM15, 0, 3)
        Me.tblDays.Controls.Add(Me.DM16, 1, 3)
        Me.tblDays.Controls.Add(Me.DM17, 2, 3)
        Me.tblDays.Controls.Add(Me.DM18, 3, 3)
        Me.tblDays.Controls.Add(Me.DM19, 4, 3)
        Me.tblDays.Controls.Add(Me.DM20, 5, 3)
        Me.tblDays.Controls.Add(Me.DM21, 6, 3)
        Me.tblDays.Controls.Add(Me.DM22, 0, 4)
        Me.tblDays.Controls.Add(Me.DM23, 1, 4)
        Me.tblDays.Controls.Add(Me.DM24, 2, 4)
        Me.tblDays.Controls.Add(Me.DM25, 3, 4)
        Me.tblDays.Controls.Add(Me.DM26, 4, 4)
        Me.tblDays.Controls.Add(Me.DM27, 5, 4)
        Me.tblDays.Controls.Add(Me.DM28, 6, 4)
        Me.tblDays.Controls.Add(Me.DM29, 0, 5)
        Me.tblDays.Controls.Add(Me.DM30, 1, 5)
        Me.tblDays.Controls.Add(Me.DM31, 2, 5)
        Me.tblDays.Controls.Add(Me.DM32, 3, 5)
        Me.tblDays.Controls.Add(Me.DM33, 4, 5)
        Me.tblDays.Controls.Add(Me.DM34, 5, 5)
        Me.tblDays.Controls.Add(Me.DM35, 6, 5)
        Me.tblDays.Controls.Add(Me.DM36, 0, 6)
        Me.tblDays.Controls.Add(Me.DM37, 1, 6)
        Me.tblDays.Controls.Add(Me.DM38, 2, 6)
        Me.tblDays.Controls.Add(Me.DM39, 3, 6)
        Me.tblDays.Controls.Add(Me.DM40, 4, 6)
        Me.tblDays.Controls.Add(Me.DM41, 5, 6)
        Me.tblDays.Controls.Add(Me.DM42, 6, 6)
        Me.tblDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblDays.Margin = New System.Windows.Forms.Padding(0)
        Me.tblDays.Name = "tblDays"
        Me.tblDays.RowCount = 7
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.TabIndex = 0
        '
        'tblMonth
        '
        Me.tblMonth.ColumnCount = 4
        Me.tblMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tblMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tblMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tblMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tblMonth.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.tblMonth.SetColumnSpan(Me.TableLayoutPanel3, 4)
        Me.tblMonth.Controls.Add(Me.CellButton1, 0, 1)
        Me.tblMonth.Controls.Add(Me.CellButton2, 1, 1)
        Me.tblMonth.Controls.Add(Me.CellButton3, 2, 1)
        Me.tblMonth.Controls.Add(Me.CellButton4, 3, 1)
        Me.tblMonth.Controls.Add(Me.CellButton5, 0, 2)
        Me.tblMonth.Controls.Add(Me.CellButton6, 1, 2)
        Me.tblMonth.Controls.Add(Me.CellButton7, 2, 2)
        Me.tblMonth.Controls.Add(Me.CellButton8, 3, 2)
        Me.tblMonth.Controls.Add(Me.CellButton9, 0, 3)
        Me.tblMonth.Controls.Add(Me.CellButton10, 1, 3)
        Me.tblMonth.Controls.Add(Me.CellButton11, 2, 3)
        Me.tblMonth.Controls.Add(Me.CellButton12, 3, 3)
        Me.tblMonth.Controls.Add(Me.btnToday, 0, 4)
        Me.tblMonth.SetColumnSpan(Me.btnToday, 4)
        Me.tblMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMonth.Margin = New System.Windows.Forms.Padding(0)
        Me.tblMonth.Name = "tblMonth"
        Me.tblMonth.RowCount = 5
        Me.tblMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.tblMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.tblMonth.TabIndex = 0
        Me.tblMonth.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.TableLayoutPanel3.Controls.Add(Me.GlassButton3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnT, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GlassButton4, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'GlassButton2
        '
        Me.GlassButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton2.Name = "GlassButton2"
        Me.GlassButton2.TabIndex = 0
        '
        'DToday
        '
        Me.DToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DToday.Margin = New System.Windows.Forms.Padding(1)
        Me.DToday.Name = "DToday"
        Me.DToday.TabIndex = 0
        '
        'GlassButton1
        '
        Me.GlassButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.TabIndex = 0
        '
        'DPrevMonth
        '
        Me.DPrevMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPrevMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DPrevMonth.Name = "DPrevMonth"
        Me.DPrevMonth.TabIndex = 0
        Me.DPrevMonth.Text = "<"
        '
        'DMonth
        '
        Me.DMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DMonth.Name = "DMonth"
        Me.DMonth.TabIndex = 0
        '
        'DNextMonth
        '
        Me.DNextMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DNextMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DNextMonth.Name = "DNextMonth"
        Me.DNextMonth.TabIndex = 0
        Me.DNextMonth.Text = ">"
        '
        'WeekdayHeader1
        '
        Me.WeekdayHeader1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader1.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader1.Name = "WeekdayHeader1"
        Me.WeekdayHeader1.TabIndex = 0
        '
        'WeekdayHeader2
        '
        Me.WeekdayHeader2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader2.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader2.Name = "WeekdayHeader2"
        Me.WeekdayHeader2.TabIndex = 0
        '
        'WeekdayHeader3
        '
        Me.WeekdayHeader3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader3.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader3.Name = "WeekdayHeader3"
        Me.WeekdayHeader3.TabIndex = 0
        '
        'WeekdayHeader4
        '
        Me.WeekdayHeader4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader4.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader4.Name = "WeekdayHeader4"
        Me.WeekdayHeader4.TabIndex = 0
        '
        'WeekdayHeader5
        '
        Me.WeekdayHeader5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader5.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader5.Name = "WeekdayHeader5"
        Me.WeekdayHeader5.TabIndex = 0
        '
        'WeekdayHeader6
        '
        Me.WeekdayHeader6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader6.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader6.Name = "WeekdayHeader6"
        Me.WeekdayHeader6.TabIndex = 0
        '
        'WeekdayHeader7
        '
        Me.WeekdayHeader7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayHeader7.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayHeader7.Name = "WeekdayHeader7"
        Me.WeekdayHeader7.TabIndex = 0
        '
        'DM1
        '
        Me.DM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM1.Margin = New System.Windows.Forms.Padding(1)
        Me.DM1.Name = "Day1"
        Me.DM1.TabIndex = 0
        '
        'DM2
        '
        Me.DM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM2.Margin = New System.Windows.Forms.Padding(1)
        Me.DM2.Name = "Day2"
        Me.DM2.TabIndex = 0
        '
        'DM3
        '
        Me.DM3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM3.Margin = New System.Windows.Forms.Padding(1)
        Me.DM3.Name = "Day3"
        Me.DM3.TabIndex = 0
        '
        'DM4
        '
        Me.DM4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM4.Margin = New System.Windows.Forms.Padding(1)
        Me.DM4.Name = "Day4"
        Me.DM4.TabIndex = 0
        '
        'DM5
        '
        Me.DM5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM5.Margin = New System.Windows.Forms.Padding(1)
        Me.DM5.Name = "Day5"
        Me.DM5.TabIndex = 0
        '
        'DM6
        '
        Me.DM6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM6.Margin = New System.Windows.Forms.Padding(1)
        Me.DM6.Name = "Day6"
        Me.DM6.TabIndex = 0
        '
        'DM7
        '
        Me.DM7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM7.Margin = New System.Windows.Forms.Padding(1)
        Me.DM7.Name = "Day7"
        Me.DM7.TabIndex = 0
        '
        'DM8
        '
        Me.DM8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM8.Margin = New System.Windows.Forms.Padding(1)
        Me.DM8.Name = "Day8"
        Me.DM8.TabIndex = 0
        '
        'DM9
        '
        Me.DM9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM9.Margin = New System.Windows.Forms.Padding(1)
        Me.DM9.Name = "Day9"
        Me.DM9.TabIndex = 0
        '
        'DM10
        '
        Me.DM10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM10.Margin = New System.Windows.Forms.Padding(1)
        Me.DM10.Name = "Day10"
        Me.DM10.TabIndex = 0
        '
        'DM11
        '
        Me.DM11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM11.Margin = New System.Windows.Forms.Padding(1)
        Me.DM11.Name = "Day11"
        Me.DM11.TabIndex = 0
        '
        'DM12
        '
        Me.DM12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM12.Margin = New System.Windows.Forms.Padding(1)
        Me.DM12.Name = "Day12"
        Me.DM12.TabIndex = 0
        '
        'DM13
        '
        Me.DM13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM13.Margin = New System.Windows.Forms.Padding(1)
        Me.DM13.Name = "Day13"
        Me.DM13.TabIndex = 0
        '
        'DM14
        '
        Me.DM14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM14.Margin = New System.Windows.Forms.Padding(1)
        Me.DM14.Name = "Day14"
        Me.DM14.TabIndex = 0
        '
        'DM15
        '
        Me.DM15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM15.Margin = New System.Windows.Forms.Padding(1)
        Me.DM15.Name = "Day15"
        Me.DM15.TabIndex = 0
        '
        'DM16
        '
        Me.DM16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM16.Margin = New System.Windows.Forms.Padding(1)
        Me.DM16.Name = "Day16"
        Me.DM16.TabIndex = 0
        '
        'DM17
        '
        Me.DM17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM17.Margin = New System.Windows.Forms.Padding(1)
        Me.DM17.Name = "Day17"
        Me.DM17.TabIndex = 0
        '
        'DM18
        '
        Me.DM18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM18.Margin = New System.Windows.Forms.Padding(1)
        Me.DM18.Name = "Day18"
        Me.DM18.TabIndex = 0
        '
        'DM19
        '
        Me.DM19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM19.Margin = New System.Windows.Forms.Padding(1)
        Me.DM19.Name = "Day19"
        Me.DM19.TabIndex = 0
        '
        'DM20
        '
        Me.DM20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM20.Margin = New System.Windows.Forms.Padding(1)
        Me.DM20.Name = "Day20"
        Me.DM20.TabIndex = 0
        '
        'DM21
        '
        Me.DM21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM21.Margin = New System.Windows.Forms.Padding(1)
        Me.DM21.Name = "Day21"
        Me.DM21.TabIndex = 0
        '
        'DM22
        '
        Me.DM22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM22.Margin = New System.Windows.Forms.Padding(1)
        Me.DM22.Name = "Day22"
        Me.DM22.TabIndex = 0
        '
        'DM23
        '
        Me.DM23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM23.Margin = New System.Windows.Forms.Padding(1)
        Me.DM23.Name = "Day23"
        Me.DM23.TabIndex = 0
        '
        'DM24
        '
        Me.DM24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM24.Margin = New System.Windows.Forms.Padding(1)
        Me.DM24.Name = "Day24"
        Me.DM24.TabIndex = 0
        '
        'DM25
        '
        Me.DM25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM25.Margin = New System.Windows.Forms.Padding(1)
        Me.DM25.Name = "Day25"
        Me.DM25.TabIndex = 0
        '
        'DM26
        '
        Me.DM26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM26.Margin = New System.Windows.Forms.Padding(1)
        Me.DM26.Name = "Day26"
        Me.DM26.TabIndex = 0
        '
        'DM27
        '
        Me.DM27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM27.Margin = New System.Windows.Forms.Padding(1)
        Me.DM27.Name = "Day27"
        Me.DM27.TabIndex = 0
        '
        'DM28
        '
        Me.DM28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM28.Margin = New System.Windows.Forms.Padding(1)
        Me.DM28.Name = "Day28"
        Me.DM28.TabIndex = 0
        '
        'DM29
        '
        Me.DM29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM29.Margin = New System.Windows.Forms.Padding(1)
        Me.DM29.Name = "Day29"
        Me.DM29.TabIndex = 0
        '
        'DM30
        '
        Me.DM30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM30.Margin = New System.Windows.Forms.Padding(1)
        Me.DM30.Name = "Day30"
        Me.DM30.TabIndex = 0
        '
        'DM31
        '
        Me.DM31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM31.Margin = New System.Windows.Forms.Padding(1)
        Me.DM31.Name = "Day31"
        Me.DM31.TabIndex = 0
        '
        'DM32
        '
        Me.DM32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM32.Margin = New System.Windows.Forms.Padding(1)
        Me.DM32.Name = "Day32"
        Me.DM32.TabIndex = 0
        '
        'DM33
        '
        Me.DM33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM33.Margin = New System.Windows.Forms.Padding(1)
        Me.DM33.Name = "Day33"
        Me.DM33.TabIndex = 0
        '
        'DM34
        '
        Me.DM34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM34.Margin = New System.Windows.Forms.Padding(1)
        Me.DM34.Name = "Day34"
        Me.DM34.TabIndex = 0
        '
        'DM35
        '
        Me.DM35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM35.Margin = New System.Windows.Forms.Padding(1)
        Me.DM35.Name = "Day35"
        Me.DM35.TabIndex = 0
        '
        'DM36
        '
        Me.DM36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM36.Margin = New System.Windows.Forms.Padding(1)
        Me.DM36.Name = "Day36"
        Me.DM36.TabIndex = 0
        '
        'DM37
        '
        Me.DM37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM37.Margin = New System.Windows.Forms.Padding(1)
        Me.DM37.Name = "Day37"
        Me.DM37.TabIndex = 0
        '
        'DM38
        '
        Me.DM38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM38.Margin = New System.Windows.Forms.Padding(1)
        Me.DM38.Name = "Day38"
        Me.DM38.TabIndex = 0
        '
        'DM39
        '
        Me.DM39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM39.Margin = New System.Windows.Forms.Padding(1)
        Me.DM39.Name = "Day39"
        Me.DM39.TabIndex = 0
        '
        'DM40
        '
        Me.DM40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM40.Margin = New System.Windows.Forms.Padding(1)
        Me.DM40.Name = "Day40"
        Me.DM40.TabIndex = 0
        '
        'DM41
        '
        Me.DM41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM41.Margin = New System.Windows.Forms.Padding(1)
        Me.DM41.Name = "Day41"
        Me.DM41.TabIndex = 0
        '
        'DM42
        '
        Me.DM42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM42.Margin = New System.Windows.Forms.Padding(1)
        Me.DM42.Name = "Day42"
        Me.DM42.TabIndex = 0
        '
        'GlassButton3
        '
        Me.GlassButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton3.Name = "GlassButton3"
        Me.GlassButton3.TabIndex = 0
        '
        'btnT
        '
        Me.btnT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnT.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT.Name = "btnT"
        Me.btnT.TabIndex = 0
        '
        'GlassButton4
        '
        Me.GlassButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton4.Name = "GlassButton4"
        Me.GlassButton4.TabIndex = 0
        '
        'CellButton1
        '
        Me.CellButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton1.Name = "CellButton1"
        Me.CellButton1.TabIndex = 0
        '
        'CellButton2
        '
        Me.CellButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton2.Name = "CellButton2"
        Me.CellButton2.TabIndex = 0
        '
        'CellButton3
        '
        Me.CellButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton3.Name = "CellButton3"
        Me.CellButton3.TabIndex = 0
        '
        'CellButton4
        '
        Me.CellButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton4.Name = "CellButton4"
        Me.CellButton4.TabIndex = 0
        '
        'CellButton5
        '
        Me.CellButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton5.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton5.Name = "CellButton5"
        Me.CellButton5.TabIndex = 0
        '
        'CellButton6
        '
        Me.CellButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton6.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton6.Name = "CellButton6"
        Me.CellButton6.TabIndex = 0
        '
        'CellButton7
        '
        Me.CellButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton7.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton7.Name = "CellButton7"
        Me.CellButton7.TabIndex = 0
        '
        'CellButton8
        '
        Me.CellButton8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton8.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton8.Name = "CellButton8"
        Me.CellButton8.TabIndex = 0
        '
        'CellButton9
        '
        Me.CellButton9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton9.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton9.Name = "CellButton9"
        Me.CellButton9.TabIndex = 0
        '
        'CellButton10
        '
        Me.CellButton10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton10.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton10.Name = "CellButton10"
        Me.CellButton10.TabIndex = 0
        '
        'CellButton11
        '
        Me.CellButton11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton11.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton11.Name = "CellButton11"
        Me.CellButton11.TabIndex = 0
        '
        'CellButton12
        '
        Me.CellButton12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CellButton12.Margin = New System.Windows.Forms.Padding(1)
        Me.CellButton12.Name = "CellButton12"
        Me.CellButton12.TabIndex = 0
        '
        'btnToday
        '
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnToday.Margin = New System.Windows.Forms.Padding(1)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.TabIndex = 0
        '
        'Picker
        '
        Me.Controls.Add(Me.tblMain)
        Me.Name = "Picker"
        Me.Size = New System.Drawing.Size(260, 240)
        Me.tblMain.ResumeLayout(False)
        Me.tblToday.ResumeLayout(False)
        Me.tblViewer.ResumeLayout(False)
        Me.tblCalendar.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.tblDays.ResumeLayout(False)
        Me.tblMonth.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    ''' <summary>
    ''' Two rows are used: a fixed 26-pixel row for tblToday, and everything left for tblViewer.
    ''' </summary>
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Of the three columns, column 0 is 0 pixels wide and empty, column 1 takes 100% for
    ''' tblCalendar, and column 2 takes 0% for tblMonth. tblMonth also starts hidden, so at first
    ''' only the day calendar shows. For the month table to appear, column 2 needs a nonzero width
    ''' and tblMonth must be made visible.
    ''' </summary>
    Friend WithEvents tblViewer As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' A fixed 24-pixel row holds the previous/month/next bar in TableLayoutPanel4, and the rest
    ''' goes to tblDays.
    ''' </summary>
    Friend WithEvents tblCalendar As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The grid is 7 by 7, with each row and column at 14.28571%, which is 100/7. Row 0 holds the
    ''' weekday headers and rows 1 to 6 hold the day buttons. At the default 260x240 size, the grid
    ''' is 240 - 26 - 24 = 190 pixels high, so each row is about 27 pixels and each column about 37
    ''' pixels.
    ''' </summary>
    Friend WithEvents tblDays As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DM7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM2 As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' DMn sits at column (n - 1) Mod 7 and row (n - 1) \ 7 + 1. For example, DM16 gives 15 Mod 7 =
    ''' 1 and 15 \ 7 + 1 = 3, matching Controls.Add(DM16, 1, 3). Their Name values are "Day1" to
    ''' "Day42", not the field names, so a lookup by Name must use the DayN form. The order in which
    ''' these fields are declared has no effect on layout.
    ''' </summary>
    Friend WithEvents DM1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM8 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM9 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM10 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM11 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM12 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM13 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM14 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM15 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM16 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM17 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM18 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM19 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM20 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM21 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM22 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM23 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM24 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM25 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM26 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM27 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM28 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM29 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM30 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM31 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM32 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM33 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM34 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM35 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM36 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM37 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM38 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM39 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM40 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DM41 As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' This is the last grid cell, at column 6 and row 6.
    ''' </summary>
    Friend WithEvents DM42 As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' There are seven weekday headers, one for each day of the week. Their order must follow
    ''' _weekStartDay so that each header lines up with the day buttons below it.
    ''' </summary>
    Friend WithEvents WeekdayHeader1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents WeekdayHeader7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The three columns are 26 pixels, fill and 26 pixels wide, holding GlassButton2, DToday and
    ''' GlassButton1. Because tblMain fixes this row at 26 pixels and every button has a 1-pixel
    ''' margin, each side button is 24 by 24 pixels.
    ''' </summary>
    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' DMonth fills the stretchy middle column of TableLayoutPanel4, between the fixed 24-pixel
    ''' "&lt;" and "&gt;" buttons.
    ''' </summary>
    Friend WithEvents DMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DToday As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GlassButton2 As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' DPrevMonth and DNextMonth are the only buttons given text in InitializeComponent. Every
    ''' other CButton gets no Text here.
    ''' </summary>
    Friend WithEvents DPrevMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents DNextMonth As GARTALIN.Windows.Forms.CButton
    ''' <summary>
    ''' The four columns are 25% each. Row 0 is a 24-pixel header that spans all four columns. Rows
    ''' 1 to 3 each take a third of the remaining height for the twelve cell buttons. Row 4 is a
    ''' 24-pixel row in which btnToday spans all four columns.
    ''' </summary>
    Friend WithEvents tblMonth As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' TableLayoutPanel3 uses the same 24 / fill / 24 column layout as TableLayoutPanel4, with
    ''' GlassButton3, btnT and GlassButton4 in place of the previous, month and next buttons.
    ''' </summary>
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
    ''' <summary>
    ''' CellButtonN is placed at column (N - 1) Mod 4 and row (N - 1) \ 4 + 1. For example,
    ''' CellButton7 gives 6 Mod 4 = 2 and 6 \ 4 + 1 = 2, matching Controls.Add(CellButton7, 2, 2),
    ''' so the buttons fill the rows left to right.
    ''' </summary>
    Friend WithEvents CellButton1 As GARTALIN.Windows.Forms.CButton
#End Region

End Class
