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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tblCalendar = New System.Windows.Forms.TableLayoutPanel()
        Me.tblToday = New System.Windows.Forms.TableLayoutPanel()
        Me.tblViewer = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDays = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tblConversions = New System.Windows.Forms.TableLayoutPanel()
        Me.DPrev = New GARTALIN.Windows.Forms.CButton()
        Me.DToday = New GARTALIN.Windows.Forms.CButton()
        Me.DNext = New GARTALIN.Windows.Forms.CButton()
        Me.DPrevMonth = New GARTALIN.Windows.Forms.CButton()
        Me.DMonth = New GARTALIN.Windows.Forms.CButton()
        Me.DNextMonth = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton1 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton2 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton3 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton4 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton5 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton6 = New GARTALIN.Windows.Forms.CButton()
        Me.WeekdayButton7 = New GARTALIN.Windows.Forms.CButton()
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
        Me.MonthButton1 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton2 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton3 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton4 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton5 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton6 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton7 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton8 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton9 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton10 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton11 = New GARTALIN.Windows.Forms.CButton()
        Me.MonthButton12 = New GARTALIN.Windows.Forms.CButton()
        Me.btnToday = New GARTALIN.Windows.Forms.CButton()
        Me.btnSelected = New GARTALIN.Windows.Forms.CButton()
        Me.btnGreg = New GARTALIN.Windows.Forms.CButton()
        Me.HijriButton = New GARTALIN.Windows.Forms.CButton()
        Me.btnJalali = New GARTALIN.Windows.Forms.CButton()
        Me.btnEvents = New GARTALIN.Windows.Forms.CButton()
        Me.tblMain.SuspendLayout()
        Me.tblCalendar.SuspendLayout()
        Me.tblToday.SuspendLayout()
        Me.tblViewer.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tblDays.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tblConversions.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 1
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.Controls.Add(Me.tblCalendar, 0, 0)
        Me.tblMain.Controls.Add(Me.tblConversions, 0, 1)
        Me.tblMain.Controls.Add(Me.btnEvents, 0, 2)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 3
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0!))
        Me.tblMain.TabIndex = 0
        '
        'tblCalendar
        '
        Me.tblCalendar.ColumnCount = 1
        Me.tblCalendar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblCalendar.Controls.Add(Me.tblToday, 0, 0)
        Me.tblCalendar.Controls.Add(Me.tblViewer, 0, 1)
        Me.tblCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.tblCalendar.Name = "tblCalendar"
        Me.tblCalendar.RowCount = 2
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblCalendar.TabIndex = 0
        '
        'tblToday
        '
        Me.tblToday.ColumnCount = 3
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.tblToday.Controls.Add(Me.DPrev, 0, 0)
        Me.tblToday.Controls.Add(Me.DToday, 1, 0)
        Me.tblToday.Controls.Add(Me.DNext, 2, 0)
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
        Me.tblViewer.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.tblViewer.Controls.Add(Me.TableLayoutPanel3, 2, 0)
        Me.tblViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblViewer.Margin = New System.Windows.Forms.Padding(0)
        Me.tblViewer.Name = "tblViewer"
        Me.tblViewer.RowCount = 1
        Me.tblViewer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblViewer.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tblDays, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel1.Controls.Add(Me.DPrevMonth, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DMonth, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DNextMonth, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.TabIndex = 0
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
        Me.tblDays.Controls.Add(Me.WeekdayButton1, 0, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton2, 1, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton3, 2, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton4, 3, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton5, 4, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton6, 5, 0)
        Me.tblDays.Controls.Add(Me.WeekdayButton7, 6, 0)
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.SetColumnSpan(Me.TableLayoutPanel2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton2, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton3, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton4, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton5, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton6, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton7, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton8, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton9, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton10, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton11, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.MonthButton12, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnToday, 0, 4)
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnToday, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.Controls.Add(Me.GlassButton3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnT, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GlassButton4, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'tblConversions
        '
        Me.tblConversions.ColumnCount = 4
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblConversions.Controls.Add(Me.btnSelected, 0, 0)
        Me.tblConversions.Controls.Add(Me.btnGreg, 1, 0)
        Me.tblConversions.Controls.Add(Me.HijriButton, 2, 0)
        Me.tblConversions.Controls.Add(Me.btnJalali, 3, 0)
        Me.tblConversions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblConversions.Margin = New System.Windows.Forms.Padding(0)
        Me.tblConversions.Name = "tblConversions"
        Me.tblConversions.RowCount = 1
        Me.tblConversions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblConversions.TabIndex = 0
        Me.tblConversions.Visible = False
        '
        'DPrev
        '
        Me.DPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPrev.Margin = New System.Windows.Forms.Padding(1)
        Me.DPrev.Name = "DPrev"
        Me.DPrev.TabIndex = 0
        '
        'DToday
        '
        Me.DToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DToday.Margin = New System.Windows.Forms.Padding(1)
        Me.DToday.Name = "DToday"
        Me.DToday.TabIndex = 0
        '
        'DNext
        '
        Me.DNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DNext.Margin = New System.Windows.Forms.Padding(1)
        Me.DNext.Name = "DNext"
        Me.DNext.TabIndex = 0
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
        'WeekdayButton1
        '
        Me.WeekdayButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton1.Name = "WeekdayButton1"
        Me.WeekdayButton1.TabIndex = 0
        '
        'WeekdayButton2
        '
        Me.WeekdayButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton2.Name = "WeekdayButton2"
        Me.WeekdayButton2.TabIndex = 0
        '
        'WeekdayButton3
        '
        Me.WeekdayButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton3.Name = "WeekdayButton3"
        Me.WeekdayButton3.TabIndex = 0
        '
        'WeekdayButton4
        '
        Me.WeekdayButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton4.Name = "WeekdayButton4"
        Me.WeekdayButton4.TabIndex = 0
        '
        'WeekdayButton5
        '
        Me.WeekdayButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton5.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton5.Name = "WeekdayButton5"
        Me.WeekdayButton5.TabIndex = 0
        '
        'WeekdayButton6
        '
        Me.WeekdayButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton6.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton6.Name = "WeekdayButton6"
        Me.WeekdayButton6.TabIndex = 0
        '
        'WeekdayButton7
        '
        Me.WeekdayButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekdayButton7.Margin = New System.Windows.Forms.Padding(1)
        Me.WeekdayButton7.Name = "WeekdayButton7"
        Me.WeekdayButton7.TabIndex = 0
        '
        'DM1
        '
        Me.DM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM1.Margin = New System.Windows.Forms.Padding(1)
        Me.DM1.Name = "D1"
        Me.DM1.TabIndex = 0
        '
        'DM2
        '
        Me.DM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM2.Margin = New System.Windows.Forms.Padding(1)
        Me.DM2.Name = "D2"
        Me.DM2.TabIndex = 0
        '
        'DM3
        '
        Me.DM3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM3.Margin = New System.Windows.Forms.Padding(1)
        Me.DM3.Name = "D3"
        Me.DM3.TabIndex = 0
        '
        'DM4
        '
        Me.DM4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM4.Margin = New System.Windows.Forms.Padding(1)
        Me.DM4.Name = "D4"
        Me.DM4.TabIndex = 0
        '
        'DM5
        '
        Me.DM5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM5.Margin = New System.Windows.Forms.Padding(1)
        Me.DM5.Name = "D5"
        Me.DM5.TabIndex = 0
        '
        'DM6
        '
        Me.DM6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM6.Margin = New System.Windows.Forms.Padding(1)
        Me.DM6.Name = "D6"
        Me.DM6.TabIndex = 0
        '
        'DM7
        '
        Me.DM7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM7.Margin = New System.Windows.Forms.Padding(1)
        Me.DM7.Name = "D7"
        Me.DM7.TabIndex = 0
        '
        'DM8
        '
        Me.DM8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM8.Margin = New System.Windows.Forms.Padding(1)
        Me.DM8.Name = "D8"
        Me.DM8.TabIndex = 0
        '
        'DM9
        '
        Me.DM9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM9.Margin = New System.Windows.Forms.Padding(1)
        Me.DM9.Name = "D9"
        Me.DM9.TabIndex = 0
        '
        'DM10
        '
        Me.DM10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM10.Margin = New System.Windows.Forms.Padding(1)
        Me.DM10.Name = "D10"
        Me.DM10.TabIndex = 0
        '
        'DM11
        '
        Me.DM11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM11.Margin = New System.Windows.Forms.Padding(1)
        Me.DM11.Name = "D11"
        Me.DM11.TabIndex = 0
        '
        'DM12
        '
        Me.DM12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM12.Margin = New System.Windows.Forms.Padding(1)
        Me.DM12.Name = "D12"
        Me.DM12.TabIndex = 0
        '
        'DM13
        '
        Me.DM13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM13.Margin = New System.Windows.Forms.Padding(1)
        Me.DM13.Name = "D13"
        Me.DM13.TabIndex = 0
        '
        'DM14
        '
        Me.DM14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM14.Margin = New System.Windows.Forms.Padding(1)
        Me.DM14.Name = "D14"
        Me.DM14.TabIndex = 0
        '
        'DM15
        '
        Me.DM15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM15.Margin = New System.Windows.Forms.Padding(1)
        Me.DM15.Name = "D15"
        Me.DM15.TabIndex = 0
        '
        'DM16
        '
        Me.DM16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM16.Margin = New System.Windows.Forms.Padding(1)
        Me.DM16.Name = "D16"
        Me.DM16.TabIndex = 0
        '
        'DM17
        '
        Me.DM17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM17.Margin = New System.Windows.Forms.Padding(1)
        Me.DM17.Name = "D17"
        Me.DM17.TabIndex = 0
        '
        'DM18
        '
        Me.DM18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM18.Margin = New System.Windows.Forms.Padding(1)
        Me.DM18.Name = "D18"
        Me.DM18.TabIndex = 0
        '
        'DM19
        '
        Me.DM19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM19.Margin = New System.Windows.Forms.Padding(1)
        Me.DM19.Name = "D19"
        Me.DM19.TabIndex = 0
        '
        'DM20
        '
        Me.DM20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM20.Margin = New System.Windows.Forms.Padding(1)
        Me.DM20.Name = "D20"
        Me.DM20.TabIndex = 0
        '
        'DM21
        '
        Me.DM21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM21.Margin = New System.Windows.Forms.Padding(1)
        Me.DM21.Name = "D21"
        Me.DM21.TabIndex = 0
        '
        'DM22
        '
        Me.DM22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM22.Margin = New System.Windows.Forms.Padding(1)
        Me.DM22.Name = "D22"
        Me.DM22.TabIndex = 0
        '
        'DM23
        '
        Me.DM23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM23.Margin = New System.Windows.Forms.Padding(1)
        Me.DM23.Name = "D23"
        Me.DM23.TabIndex = 0
        '
        'DM24
        '
        Me.DM24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM24.Margin = New System.Windows.Forms.Padding(1)
        Me.DM24.Name = "D24"
        Me.DM24.TabIndex = 0
        '
        'DM25
        '
        Me.DM25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM25.Margin = New System.Windows.Forms.Padding(1)
        Me.DM25.Name = "D25"
        Me.DM25.TabIndex = 0
        '
        'DM26
        '
        Me.DM26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM26.Margin = New System.Windows.Forms.Padding(1)
        Me.DM26.Name = "D26"
        Me.DM26.TabIndex = 0
        '
        'DM27
        '
        Me.DM27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM27.Margin = New System.Windows.Forms.Padding(1)
        Me.DM27.Name = "D27"
        Me.DM27.TabIndex = 0
        '
        'DM28
        '
        Me.DM28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM28.Margin = New System.Windows.Forms.Padding(1)
        Me.DM28.Name = "D28"
        Me.DM28.TabIndex = 0
        '
        'DM29
        '
        Me.DM29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM29.Margin = New System.Windows.Forms.Padding(1)
        Me.DM29.Name = "D29"
        Me.DM29.TabIndex = 0
        '
        'DM30
        '
        Me.DM30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM30.Margin = New System.Windows.Forms.Padding(1)
        Me.DM30.Name = "D30"
        Me.DM30.TabIndex = 0
        '
        'DM31
        '
        Me.DM31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM31.Margin = New System.Windows.Forms.Padding(1)
        Me.DM31.Name = "D31"
        Me.DM31.TabIndex = 0
        '
        'DM32
        '
        Me.DM32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM32.Margin = New System.Windows.Forms.Padding(1)
        Me.DM32.Name = "D32"
        Me.DM32.TabIndex = 0
        '
        'DM33
        '
        Me.DM33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM33.Margin = New System.Windows.Forms.Padding(1)
        Me.DM33.Name = "D33"
        Me.DM33.TabIndex = 0
        '
        'DM34
        '
        Me.DM34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM34.Margin = New System.Windows.Forms.Padding(1)
        Me.DM34.Name = "D34"
        Me.DM34.TabIndex = 0
        '
        'DM35
        '
        Me.DM35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM35.Margin = New System.Windows.Forms.Padding(1)
        Me.DM35.Name = "D35"
        Me.DM35.TabIndex = 0
        '
        'DM36
        '
        Me.DM36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM36.Margin = New System.Windows.Forms.Padding(1)
        Me.DM36.Name = "D36"
        Me.DM36.TabIndex = 0
        '
        'DM37
        '
        Me.DM37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM37.Margin = New System.Windows.Forms.Padding(1)
        Me.DM37.Name = "D37"
        Me.DM37.TabIndex = 0
        '
        'DM38
        '
        Me.DM38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM38.Margin = New System.Windows.Forms.Padding(1)
        Me.DM38.Name = "D38"
        Me.DM38.TabIndex = 0
        '
        'DM39
        '
        Me.DM39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM39.Margin = New System.Windows.Forms.Padding(1)
        Me.DM39.Name = "D39"
        Me.DM39.TabIndex = 0
        '
        'DM40
        '
        Me.DM40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM40.Margin = New System.Windows.Forms.Padding(1)
        Me.DM40.Name = "D40"
        Me.DM40.TabIndex = 0
        '
        'DM41
        '
        Me.DM41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM41.Margin = New System.Windows.Forms.Padding(1)
        Me.DM41.Name = "D41"
        Me.DM41.TabIndex = 0
        '
        'DM42
        '
        Me.DM42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM42.Margin = New System.Windows.Forms.Padding(1)
        Me.DM42.Name = "D42"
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
        'MonthButton1
        '
        Me.MonthButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton1.Name = "MonthButton1"
        Me.MonthButton1.TabIndex = 0
        '
        'MonthButton2
        '
        Me.MonthButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton2.Name = "MonthButton2"
        Me.MonthButton2.TabIndex = 0
        '
        'MonthButton3
        '
        Me.MonthButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton3.Name = "MonthButton3"
        Me.MonthButton3.TabIndex = 0
        '
        'MonthButton4
        '
        Me.MonthButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton4.Name = "MonthButton4"
        Me.MonthButton4.TabIndex = 0
        '
        'MonthButton5
        '
        Me.MonthButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton5.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton5.Name = "MonthButton5"
        Me.MonthButton5.TabIndex = 0
        '
        'MonthButton6
        '
        Me.MonthButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton6.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton6.Name = "MonthButton6"
        Me.MonthButton6.TabIndex = 0
        '
        'MonthButton7
        '
        Me.MonthButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton7.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton7.Name = "MonthButton7"
        Me.MonthButton7.TabIndex = 0
        '
        'MonthButton8
        '
        Me.MonthButton8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton8.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton8.Name = "MonthButton8"
        Me.MonthButton8.TabIndex = 0
        '
        'MonthButton9
        '
        Me.MonthButton9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton9.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton9.Name = "MonthButton9"
        Me.MonthButton9.TabIndex = 0
        '
        'MonthButton10
        '
        Me.MonthButton10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton10.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton10.Name = "MonthButton10"
        Me.MonthButton10.TabIndex = 0
        '
        'MonthButton11
        '
        Me.MonthButton11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton11.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton11.Name = "MonthButton11"
        Me.MonthButton11.TabIndex = 0
        '
        'MonthButton12
        '
        Me.MonthButton12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthButton12.Margin = New System.Windows.Forms.Padding(1)
        Me.MonthButton12.Name = "MonthButton12"
        Me.MonthButton12.TabIndex = 0
        '
        'btnToday
        '
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnToday.Margin = New System.Windows.Forms.Padding(1)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.TabIndex = 0
        '
        'btnSelected
        '
        Me.btnSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelected.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSelected.Name = "btnSelected"
        Me.btnSelected.TabIndex = 0
        Me.btnSelected.Visible = False
        '
        'btnGreg
        '
        Me.btnGreg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGreg.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGreg.Name = "btnGreg"
        Me.btnGreg.TabIndex = 0
        '
        'HijriButton
        '
        Me.HijriButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HijriButton.Margin = New System.Windows.Forms.Padding(1)
        Me.HijriButton.Name = "HijriButton"
        Me.HijriButton.TabIndex = 0
        '
        'btnJalali
        '
        Me.btnJalali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnJalali.Margin = New System.Windows.Forms.Padding(1)
        Me.btnJalali.Name = "btnJalali"
        Me.btnJalali.TabIndex = 0
        '
        'btnEvents
        '
        Me.btnEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEvents.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEvents.Name = "btnEvents"
        Me.btnEvents.TabIndex = 0
        Me.btnEvents.Visible = False
        '
        'MonthViewCAL
        '
        Me.Controls.Add(Me.tblMain)
        Me.Name = "MonthViewCAL"
        Me.Size = New System.Drawing.Size(320, 300)
        Me.tblMain.ResumeLayout(False)
        Me.tblCalendar.ResumeLayout(False)
        Me.tblToday.ResumeLayout(False)
        Me.tblViewer.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tblDays.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tblConversions.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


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
    Friend WithEvents DM42 As GARTALIN.Windows.Forms.CButton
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
    Private _monthStep As Integer
    Private _gregorianMonth As Integer
    Private _hijriMonth As Integer
    Private _jalaliMonth As Integer
    Private _gregorianYear As Integer
    Private _hijriYear As Integer
    Private _jalaliYear As Integer
    Private _calendarBorderColor As System.Drawing.Color
    Private _selectedDate As Date
    Private _titleMode As TitleMode
    Private _titleFont As System.Drawing.Font
    Private _subtitleFont As System.Drawing.Font
    Private _daysFont As System.Drawing.Font
    Private _monthFont As System.Drawing.Font
    Private _weekDayFont As System.Drawing.Font
    Private _monthNameFont As System.Drawing.Font
    Private _optionButtonFont As System.Drawing.Font
    Private _thisMonthDayColor As System.Drawing.Color
    Private _lastMonthDayColor As System.Drawing.Color
    Private _nextMonthDaysColor As System.Drawing.Color
    Private _titleColor As System.Drawing.Color
    Private _calendarStyle As CalendarStyle
    Private _showPrevMonth As Boolean
    Private _showNextMonth As Boolean
    Private _weekStartDay As WeekDayGregorian
    Private _dayType As DayType
    Private _firstHoliday As WeekDayGregorian
    Private _secondHoliday As WeekDayGregorian
    Private _conversionsExpanded As Boolean
    Private _eventsExpanded As Boolean
    Private _viewMode As ViewMode
    Private _hijriCorrection As Integer
    Private _selectedDateText As String
    Private _todayMark As TodaySign
    Private _todayBackColor As System.Drawing.Color
    Private _daysBackColor As System.Drawing.Color
    Private _daysTitleBackColor As System.Drawing.Color
    Private _complexFont As System.Drawing.Font
    Private _holidaysColor As System.Drawing.Color
    Private _prevMonthDaysFont As System.Drawing.Font
    Private _nextMonthDaysFont As System.Drawing.Font
End Class
