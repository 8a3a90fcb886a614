Partial Class Form1
    Inherits GARTALIN.Windows.Forms.FormBasic

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim cBlendItems1 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker1 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker2 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems2 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker3 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker4 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems3 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker5 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker6 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems4 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker7 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker8 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems5 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker9 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker10 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems6 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker11 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker12 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems7 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker13 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker14 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems8 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker15 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker16 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems9 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker17 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker18 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems10 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker19 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker20 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems11 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker21 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker22 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems12 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker23 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker24 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems13 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker25 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker26 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems14 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker27 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker28 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems15 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker29 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker30 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems16 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker31 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker32 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems17 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker33 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker34 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems18 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker35 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker36 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems19 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker37 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker38 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems20 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker39 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker40 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim cBlendItems21 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems()
        Dim DesignerRectTracker41 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Dim DesignerRectTracker42 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btnCloseMe = New GARTALIN.Windows.Forms.CButton()
        Me.TabControl1 = New TabControlWithoutHeader.Dotnetrix.Samples.VB.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LabelControl1 = New GARTALIN.Windows.Forms.Controls.LabelControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBoxControl1 = New GARTALIN.Windows.Forms.GroupBoxControl()
        Me.txtTo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtFrom = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnBackUpLocal = New GARTALIN.Windows.Forms.CButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProduct1 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBoxControl2 = New GARTALIN.Windows.Forms.GroupBoxControl()
        Me.txtpPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.CButton1 = New GARTALIN.Windows.Forms.CButton()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProduct2 = New System.Windows.Forms.TextBox()
        Me.txtbPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBoxControl3 = New GARTALIN.Windows.Forms.GroupBoxControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtbackTo = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.CButton4 = New GARTALIN.Windows.Forms.CButton()
        Me.txtProduct3 = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.CButton3 = New GARTALIN.Windows.Forms.CButton()
        Me.cbServerNames = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CButton2 = New GARTALIN.Windows.Forms.CButton()
        Me.txtDataBaseName = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBoxControl4 = New GARTALIN.Windows.Forms.GroupBoxControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.CButton5 = New GARTALIN.Windows.Forms.CButton()
        Me.txtProduct4 = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.CButton6 = New GARTALIN.Windows.Forms.CButton()
        Me.TextBoxControl2 = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.cbServerNames1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CButton7 = New GARTALIN.Windows.Forms.CButton()
        Me.TextBoxControl3 = New GARTALIN.Windows.Forms.Controls.TextBoxControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxControl1.SuspendLayout()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxControl2.SuspendLayout()
        CType(Me.txtpPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBoxControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBoxControl4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCloseMe, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(777, 246)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'ComboBox2
        '
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Backup", "Restore"})
        Me.ComboBox2.Location = New System.Drawing.Point(684, 6)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(87, 24)
        Me.ComboBox2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Product Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(111, 6)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(567, 24)
        Me.ComboBox1.TabIndex = 1
        '
        'btnCloseMe
        '
        Me.btnCloseMe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker1.IsActive = False
        DesignerRectTracker1.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker1.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnCloseMe.CenterPtTracker = DesignerRectTracker1
        cBlendItems1.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems1.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnCloseMe.ColorFillBlend = cBlendItems1
        Me.btnCloseMe.ColorFillSolid = System.Drawing.Color.Orange
        Me.btnCloseMe.Corners.All = CType(1, Short)
        Me.btnCloseMe.Corners.LowerLeft = CType(1, Short)
        Me.btnCloseMe.Corners.LowerRight = CType(1, Short)
        Me.btnCloseMe.Corners.UpperLeft = CType(1, Short)
        Me.btnCloseMe.Corners.UpperRight = CType(1, Short)
        Me.btnCloseMe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCloseMe.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.btnCloseMe.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCloseMe.FocalPoints.CenterPtX = 0.5!
        Me.btnCloseMe.FocalPoints.CenterPtY = 0.5!
        Me.btnCloseMe.FocalPoints.FocusPtX = 0.0!
        Me.btnCloseMe.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker2.IsActive = False
        DesignerRectTracker2.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker2.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnCloseMe.FocusPtTracker = DesignerRectTracker2
        Me.btnCloseMe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnCloseMe.ForeColor = System.Drawing.Color.Black
        Me.btnCloseMe.Image = Nothing
        Me.btnCloseMe.ImageIndex = 0
        Me.btnCloseMe.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnCloseMe.Location = New System.Drawing.Point(684, 214)
        Me.btnCloseMe.Name = "btnCloseMe"
        Me.btnCloseMe.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.btnCloseMe.ShortcutKey = System.Windows.Forms.Keys.None
        Me.btnCloseMe.SideImage = Nothing
        Me.btnCloseMe.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnCloseMe.Size = New System.Drawing.Size(87, 26)
        Me.btnCloseMe.TabIndex = 3
        Me.btnCloseMe.Text = "Close"
        Me.btnCloseMe.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnCloseMe.UseMnemonic = True
        '
        'TabControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HideTabs = True
        Me.TabControl1.Location = New System.Drawing.Point(6, 34)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(765, 174)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LabelControl1)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(765, 174)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Home"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSized = False
        Me.LabelControl1.BorderColor = System.Drawing.Color.Black
        Me.LabelControl1.BorderThickness = 1.0!
        Me.LabelControl1.BottomBorder = True
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.DrawMode = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.LabelControl1.Font = New System.Drawing.Font("Tahoma", 32.75!)
        Me.LabelControl1.Image = Nothing
        Me.LabelControl1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.LabelControl1.LabelBorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.LabelControl1.LeftBorder = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.RightBorder = True
        Me.LabelControl1.Size = New System.Drawing.Size(765, 174)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "TelvaLin Products Database Backup & Recovery"
        Me.LabelControl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl1.TextDirection = GARTALIN.Windows.Forms.Controls.LabelControl.Direction.Normal
        Me.LabelControl1.TopBorder = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxControl1)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(765, 174)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Backup Local DB"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBoxControl1
        '
        Me.GroupBoxControl1.BorderColor = System.Drawing.Color.Black
        Me.GroupBoxControl1.CheckStyle = GARTALIN.Windows.Forms.GroupBoxControl.CheckMode.None
        Me.GroupBoxControl1.Controls.Add(Me.txtTo)
        Me.GroupBoxControl1.Controls.Add(Me.txtFrom)
        Me.GroupBoxControl1.Controls.Add(Me.btnBackUpLocal)
        Me.GroupBoxControl1.Controls.Add(Me.ProgressBar1)
        Me.GroupBoxControl1.Controls.Add(Me.Label3)
        Me.GroupBoxControl1.Controls.Add(Me.Label2)
        Me.GroupBoxControl1.Controls.Add(Me.Label4)
        Me.GroupBoxControl1.Controls.Add(Me.txtProduct1)
        Me.GroupBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxControl1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.GroupBoxControl1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.GroupBoxControl1.HeaderFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxControl1.HeaderSpliterColor = System.Drawing.Color.Black
        Me.GroupBoxControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBoxControl1.Name = "GroupBoxControl1"
        Me.GroupBoxControl1.Padding = New System.Windows.Forms.Padding(2, 24, 2, 2)
        Me.GroupBoxControl1.ShowBorder = True
        Me.GroupBoxControl1.ShowCollapseButton = False
        Me.GroupBoxControl1.Size = New System.Drawing.Size(765, 174)
        Me.GroupBoxControl1.TabIndex = 1
        Me.GroupBoxControl1.Text = "Backup Local DataBase"
        Me.GroupBoxControl1.TextRenderMode = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Me.GroupBoxControl1.TitleBackColor = System.Drawing.Color.LightSteelBlue
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(96, 86)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtTo.Properties.Appearance.Options.UseFont = True
        Me.txtTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtTo.Size = New System.Drawing.Size(661, 22)
        Me.txtTo.TabIndex = 7
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(96, 58)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtFrom.Properties.Appearance.Options.UseFont = True
        Me.txtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFrom.Size = New System.Drawing.Size(661, 22)
        Me.txtFrom.TabIndex = 6
        '
        'btnBackUpLocal
        '
        Me.btnBackUpLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker3.IsActive = False
        DesignerRectTracker3.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker3.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnBackUpLocal.CenterPtTracker = DesignerRectTracker3
        cBlendItems2.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems2.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnBackUpLocal.ColorFillBlend = cBlendItems2
        Me.btnBackUpLocal.ColorFillSolid = System.Drawing.Color.LightGreen
        Me.btnBackUpLocal.Corners.All = CType(1, Short)
        Me.btnBackUpLocal.Corners.LowerLeft = CType(1, Short)
        Me.btnBackUpLocal.Corners.LowerRight = CType(1, Short)
        Me.btnBackUpLocal.Corners.UpperLeft = CType(1, Short)
        Me.btnBackUpLocal.Corners.UpperRight = CType(1, Short)
        Me.btnBackUpLocal.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.btnBackUpLocal.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnBackUpLocal.FocalPoints.CenterPtX = 0.4888889!
        Me.btnBackUpLocal.FocalPoints.CenterPtY = 0.6!
        Me.btnBackUpLocal.FocalPoints.FocusPtX = 0.0!
        Me.btnBackUpLocal.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker4.IsActive = False
        DesignerRectTracker4.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker4.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnBackUpLocal.FocusPtTracker = DesignerRectTracker4
        Me.btnBackUpLocal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBackUpLocal.ForeColor = System.Drawing.Color.Black
        Me.btnBackUpLocal.Image = Nothing
        Me.btnBackUpLocal.ImageIndex = 0
        Me.btnBackUpLocal.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnBackUpLocal.Location = New System.Drawing.Point(678, 144)
        Me.btnBackUpLocal.Name = "btnBackUpLocal"
        Me.btnBackUpLocal.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.btnBackUpLocal.ShortcutKey = System.Windows.Forms.Keys.None
        Me.btnBackUpLocal.SideImage = Nothing
        Me.btnBackUpLocal.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnBackUpLocal.Size = New System.Drawing.Size(79, 25)
        Me.btnBackUpLocal.TabIndex = 5
        Me.btnBackUpLocal.Text = "Backup"
        Me.btnBackUpLocal.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnBackUpLocal.UseMnemonic = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(96, 115)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(661, 23)
        Me.ProgressBar1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Backup To:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Product Path:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Product:"
        '
        'txtProduct1
        '
        Me.txtProduct1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProduct1.Location = New System.Drawing.Point(96, 28)
        Me.txtProduct1.Name = "txtProduct1"
        Me.txtProduct1.ReadOnly = True
        Me.txtProduct1.Size = New System.Drawing.Size(661, 23)
        Me.txtProduct1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBoxControl2)
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(765, 174)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Restore Local DB"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBoxControl2
        '
        Me.GroupBoxControl2.BorderColor = System.Drawing.Color.Black
        Me.GroupBoxControl2.CheckStyle = GARTALIN.Windows.Forms.GroupBoxControl.CheckMode.None
        Me.GroupBoxControl2.Controls.Add(Me.txtpPath)
        Me.GroupBoxControl2.Controls.Add(Me.CButton1)
        Me.GroupBoxControl2.Controls.Add(Me.ProgressBar2)
        Me.GroupBoxControl2.Controls.Add(Me.Label5)
        Me.GroupBoxControl2.Controls.Add(Me.Label6)
        Me.GroupBoxControl2.Controls.Add(Me.Label7)
        Me.GroupBoxControl2.Controls.Add(Me.txtProduct2)
        Me.GroupBoxControl2.Controls.Add(Me.txtbPath)
        Me.GroupBoxControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxControl2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.GroupBoxControl2.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.GroupBoxControl2.HeaderFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxControl2.HeaderSpliterColor = System.Drawing.Color.Black
        Me.GroupBoxControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBoxControl2.Name = "GroupBoxControl2"
        Me.GroupBoxControl2.Padding = New System.Windows.Forms.Padding(2, 24, 2, 2)
        Me.GroupBoxControl2.ShowBorder = True
        Me.GroupBoxControl2.ShowCollapseButton = False
        Me.GroupBoxControl2.Size = New System.Drawing.Size(765, 174)
        Me.GroupBoxControl2.TabIndex = 2
        Me.GroupBoxControl2.Text = "Restore Local DataBase"
        Me.GroupBoxControl2.TextRenderMode = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Me.GroupBoxControl2.TitleBackColor = System.Drawing.Color.LightSteelBlue
        '
        'txtpPath
        '
        Me.txtpPath.Location = New System.Drawing.Point(96, 58)
        Me.txtpPath.Name = "txtpPath"
        Me.txtpPath.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtpPath.Properties.Appearance.Options.UseFont = True
        Me.txtpPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtpPath.Size = New System.Drawing.Size(661, 22)
        Me.txtpPath.TabIndex = 6
        '
        'CButton1
        '
        Me.CButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker5.IsActive = False
        DesignerRectTracker5.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker5.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton1.CenterPtTracker = DesignerRectTracker5
        cBlendItems3.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems3.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton1.ColorFillBlend = cBlendItems3
        Me.CButton1.ColorFillSolid = System.Drawing.Color.LightGreen
        Me.CButton1.Corners.All = CType(1, Short)
        Me.CButton1.Corners.LowerLeft = CType(1, Short)
        Me.CButton1.Corners.LowerRight = CType(1, Short)
        Me.CButton1.Corners.UpperLeft = CType(1, Short)
        Me.CButton1.Corners.UpperRight = CType(1, Short)
        Me.CButton1.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton1.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton1.FocalPoints.CenterPtX = 0.5316456!
        Me.CButton1.FocalPoints.CenterPtY = 0.84!
        Me.CButton1.FocalPoints.FocusPtX = 0.0!
        Me.CButton1.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker6.IsActive = False
        DesignerRectTracker6.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker6.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton1.FocusPtTracker = DesignerRectTracker6
        Me.CButton1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton1.ForeColor = System.Drawing.Color.Black
        Me.CButton1.Image = Nothing
        Me.CButton1.ImageIndex = 0
        Me.CButton1.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton1.Location = New System.Drawing.Point(678, 144)
        Me.CButton1.Name = "CButton1"
        Me.CButton1.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton1.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton1.SideImage = Nothing
        Me.CButton1.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton1.Size = New System.Drawing.Size(79, 25)
        Me.CButton1.TabIndex = 5
        Me.CButton1.Text = "Restore"
        Me.CButton1.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton1.UseMnemonic = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(96, 115)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(661, 23)
        Me.ProgressBar2.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Backup File:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Product Path:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Product:"
        '
        'txtProduct2
        '
        Me.txtProduct2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProduct2.Location = New System.Drawing.Point(96, 28)
        Me.txtProduct2.Name = "txtProduct2"
        Me.txtProduct2.ReadOnly = True
        Me.txtProduct2.Size = New System.Drawing.Size(661, 23)
        Me.txtProduct2.TabIndex = 0
        '
        'txtbPath
        '
        Me.txtbPath.Location = New System.Drawing.Point(96, 86)
        Me.txtbPath.Name = "txtbPath"
        Me.txtbPath.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtbPath.Properties.Appearance.Options.UseFont = True
        Me.txtbPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtbPath.Size = New System.Drawing.Size(661, 22)
        Me.txtbPath.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBoxControl3)
        Me.TabPage4.Location = New System.Drawing.Point(0, 0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(765, 174)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Backup Network DB"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBoxControl3
        '
        Me.GroupBoxControl3.BorderColor = System.Drawing.Color.Black
        Me.GroupBoxControl3.CheckStyle = GARTALIN.Windows.Forms.GroupBoxControl.CheckMode.None
        Me.GroupBoxControl3.Controls.Add(Me.Panel1)
        Me.GroupBoxControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxControl3.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.GroupBoxControl3.HeaderFont = New System.Drawing.Font("Tahoma", 9.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxControl3.HeaderSpliterColor = System.Drawing.Color.Black
        Me.GroupBoxControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxControl3.Name = "GroupBoxControl3"
        Me.GroupBoxControl3.Padding = New System.Windows.Forms.Padding(2, 24, 2, 2)
        Me.GroupBoxControl3.ShowBorder = True
        Me.GroupBoxControl3.ShowCollapseButton = False
        Me.GroupBoxControl3.Size = New System.Drawing.Size(765, 174)
        Me.GroupBoxControl3.TabIndex = 4
        Me.GroupBoxControl3.Text = "Backup Network Database"
        Me.GroupBoxControl3.TextRenderMode = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Me.GroupBoxControl3.TitleBackColor = System.Drawing.Color.LightSteelBlue
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtbackTo)
        Me.Panel1.Controls.Add(Me.ProgressBar3)
        Me.Panel1.Controls.Add(Me.CButton4)
        Me.Panel1.Controls.Add(Me.txtProduct3)
        Me.Panel1.Controls.Add(Me.CButton3)
        Me.Panel1.Controls.Add(Me.cbServerNames)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CButton2)
        Me.Panel1.Controls.Add(Me.txtDataBaseName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(2, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 148)
        Me.Panel1.TabIndex = 8
        '
        'txtbackTo
        '
        Me.txtbackTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtbackTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbackTo.CheckLengthLimit = 0
        Me.txtbackTo.ErrorText = Nothing
        Me.txtbackTo.EventButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DesignerRectTracker7.IsActive = False
        DesignerRectTracker7.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker7.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtbackTo.EventButton.CenterPtTracker = DesignerRectTracker7
        cBlendItems4.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems4.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtbackTo.EventButton.ColorFillBlend = cBlendItems4
        Me.txtbackTo.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtbackTo.EventButton.Corners.All = CType(1, Short)
        Me.txtbackTo.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.txtbackTo.EventButton.Corners.LowerRight = CType(1, Short)
        Me.txtbackTo.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.txtbackTo.EventButton.Corners.UpperRight = CType(1, Short)
        Me.txtbackTo.EventButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtbackTo.EventButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtbackTo.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtbackTo.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtbackTo.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.txtbackTo.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.txtbackTo.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.txtbackTo.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker8.IsActive = False
        DesignerRectTracker8.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker8.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtbackTo.EventButton.FocusPtTracker = DesignerRectTracker8
        Me.txtbackTo.EventButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtbackTo.EventButton.ForeColor = System.Drawing.Color.Black
        Me.txtbackTo.EventButton.Image = Nothing
        Me.txtbackTo.EventButton.ImageIndex = 0
        Me.txtbackTo.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtbackTo.EventButton.Location = New System.Drawing.Point(632, 0)
        Me.txtbackTo.EventButton.Name = ""
        Me.txtbackTo.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtbackTo.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtbackTo.EventButton.SideImage = Nothing
        Me.txtbackTo.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtbackTo.EventButton.Size = New System.Drawing.Size(20, 23)
        Me.txtbackTo.EventButton.TabIndex = 0
        Me.txtbackTo.EventButton.Text = "..."
        Me.txtbackTo.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        Me.txtbackTo.EventButton.UseMnemonic = True
        Me.txtbackTo.ExtraButtons.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DesignerRectTracker9.IsActive = False
        DesignerRectTracker9.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker9.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtbackTo.ExtraButtons.CenterPtTracker = DesignerRectTracker9
        cBlendItems5.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems5.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtbackTo.ExtraButtons.ColorFillBlend = cBlendItems5
        Me.txtbackTo.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtbackTo.ExtraButtons.Corners.All = CType(1, Short)
        Me.txtbackTo.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.txtbackTo.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.txtbackTo.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.txtbackTo.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.txtbackTo.ExtraButtons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtbackTo.ExtraButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtbackTo.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtbackTo.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtbackTo.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.txtbackTo.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.txtbackTo.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.txtbackTo.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker10.IsActive = False
        DesignerRectTracker10.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker10.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtbackTo.ExtraButtons.FocusPtTracker = DesignerRectTracker10
        Me.txtbackTo.ExtraButtons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtbackTo.ExtraButtons.ForeColor = System.Drawing.Color.Black
        Me.txtbackTo.ExtraButtons.Image = Nothing
        Me.txtbackTo.ExtraButtons.ImageIndex = 0
        Me.txtbackTo.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtbackTo.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.txtbackTo.ExtraButtons.Name = ""
        Me.txtbackTo.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtbackTo.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtbackTo.ExtraButtons.SideImage = Nothing
        Me.txtbackTo.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtbackTo.ExtraButtons.Size = New System.Drawing.Size(20, 16)
        Me.txtbackTo.ExtraButtons.TabIndex = 1
        Me.txtbackTo.ExtraButtons.Text = "..."
        Me.txtbackTo.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.txtbackTo.ExtraButtons.UseMnemonic = True
        Me.txtbackTo.ExtraButtons.Visible = False
        Me.txtbackTo.Hint = ""
        Me.txtbackTo.HintColor = System.Drawing.Color.Gray
        Me.txtbackTo.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtbackTo.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtbackTo.Location = New System.Drawing.Point(102, 63)
        Me.txtbackTo.Name = "txtbackTo"
        Me.txtbackTo.ShowButton = True
        Me.txtbackTo.Size = New System.Drawing.Size(652, 23)
        Me.txtbackTo.TabIndex = 9
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(102, 91)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(652, 23)
        Me.ProgressBar3.TabIndex = 7
        '
        'CButton4
        '
        Me.CButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker11.IsActive = False
        DesignerRectTracker11.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker11.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton4.CenterPtTracker = DesignerRectTracker11
        cBlendItems6.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems6.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton4.ColorFillBlend = cBlendItems6
        Me.CButton4.ColorFillSolid = System.Drawing.Color.LightGreen
        Me.CButton4.Corners.All = CType(1, Short)
        Me.CButton4.Corners.LowerLeft = CType(1, Short)
        Me.CButton4.Corners.LowerRight = CType(1, Short)
        Me.CButton4.Corners.UpperLeft = CType(1, Short)
        Me.CButton4.Corners.UpperRight = CType(1, Short)
        Me.CButton4.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton4.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton4.FocalPoints.CenterPtX = 0.5063291!
        Me.CButton4.FocalPoints.CenterPtY = 0.4166667!
        Me.CButton4.FocalPoints.FocusPtX = 0.0!
        Me.CButton4.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker12.IsActive = False
        DesignerRectTracker12.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker12.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton4.FocusPtTracker = DesignerRectTracker12
        Me.CButton4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton4.ForeColor = System.Drawing.Color.Black
        Me.CButton4.Image = Nothing
        Me.CButton4.ImageIndex = 0
        Me.CButton4.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton4.Location = New System.Drawing.Point(675, 120)
        Me.CButton4.Name = "CButton4"
        Me.CButton4.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton4.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton4.SideImage = Nothing
        Me.CButton4.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton4.Size = New System.Drawing.Size(79, 24)
        Me.CButton4.TabIndex = 6
        Me.CButton4.Text = "BackUp"
        Me.CButton4.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton4.UseMnemonic = True
        '
        'txtProduct3
        '
        Me.txtProduct3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProduct3.CheckLengthLimit = 0
        Me.txtProduct3.ErrorText = Nothing
        DesignerRectTracker13.IsActive = False
        DesignerRectTracker13.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker13.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct3.EventButton.CenterPtTracker = DesignerRectTracker13
        cBlendItems7.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems7.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtProduct3.EventButton.ColorFillBlend = cBlendItems7
        Me.txtProduct3.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtProduct3.EventButton.Corners.All = CType(1, Short)
        Me.txtProduct3.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.txtProduct3.EventButton.Corners.LowerRight = CType(1, Short)
        Me.txtProduct3.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.txtProduct3.EventButton.Corners.UpperRight = CType(1, Short)
        Me.txtProduct3.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtProduct3.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtProduct3.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.txtProduct3.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.txtProduct3.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.txtProduct3.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker14.IsActive = False
        DesignerRectTracker14.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker14.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct3.EventButton.FocusPtTracker = DesignerRectTracker14
        Me.txtProduct3.EventButton.Image = Nothing
        Me.txtProduct3.EventButton.ImageIndex = 0
        Me.txtProduct3.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtProduct3.EventButton.Location = New System.Drawing.Point(0, 0)
        Me.txtProduct3.EventButton.Name = ""
        Me.txtProduct3.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtProduct3.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtProduct3.EventButton.SideImage = Nothing
        Me.txtProduct3.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtProduct3.EventButton.TabIndex = 0
        Me.txtProduct3.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        DesignerRectTracker15.IsActive = False
        DesignerRectTracker15.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker15.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct3.ExtraButtons.CenterPtTracker = DesignerRectTracker15
        cBlendItems8.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems8.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtProduct3.ExtraButtons.ColorFillBlend = cBlendItems8
        Me.txtProduct3.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtProduct3.ExtraButtons.Corners.All = CType(1, Short)
        Me.txtProduct3.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.txtProduct3.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.txtProduct3.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.txtProduct3.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.txtProduct3.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtProduct3.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtProduct3.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.txtProduct3.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.txtProduct3.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.txtProduct3.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker16.IsActive = False
        DesignerRectTracker16.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker16.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct3.ExtraButtons.FocusPtTracker = DesignerRectTracker16
        Me.txtProduct3.ExtraButtons.Image = Nothing
        Me.txtProduct3.ExtraButtons.ImageIndex = 0
        Me.txtProduct3.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtProduct3.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.txtProduct3.ExtraButtons.Name = ""
        Me.txtProduct3.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtProduct3.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtProduct3.ExtraButtons.SideImage = Nothing
        Me.txtProduct3.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtProduct3.ExtraButtons.TabIndex = 1
        Me.txtProduct3.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.txtProduct3.Hint = ""
        Me.txtProduct3.HintColor = System.Drawing.Color.Gray
        Me.txtProduct3.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtProduct3.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProduct3.Location = New System.Drawing.Point(102, 4)
        Me.txtProduct3.Name = "txtProduct3"
        Me.txtProduct3.ReadOnly = True
        Me.txtProduct3.Size = New System.Drawing.Size(652, 23)
        Me.txtProduct3.TabIndex = 0
        '
        'CButton3
        '
        Me.CButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker17.IsActive = False
        DesignerRectTracker17.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker17.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton3.CenterPtTracker = DesignerRectTracker17
        cBlendItems9.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems9.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton3.ColorFillBlend = cBlendItems9
        Me.CButton3.ColorFillSolid = System.Drawing.SystemColors.Info
        Me.CButton3.Corners.All = CType(1, Short)
        Me.CButton3.Corners.LowerLeft = CType(1, Short)
        Me.CButton3.Corners.LowerRight = CType(1, Short)
        Me.CButton3.Corners.UpperLeft = CType(1, Short)
        Me.CButton3.Corners.UpperRight = CType(1, Short)
        Me.CButton3.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton3.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton3.FocalPoints.CenterPtX = 0.5!
        Me.CButton3.FocalPoints.CenterPtY = 0.5833333!
        Me.CButton3.FocalPoints.FocusPtX = 0.0!
        Me.CButton3.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker18.IsActive = False
        DesignerRectTracker18.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker18.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton3.FocusPtTracker = DesignerRectTracker18
        Me.CButton3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton3.ForeColor = System.Drawing.Color.Black
        Me.CButton3.Image = Nothing
        Me.CButton3.ImageIndex = 0
        Me.CButton3.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton3.Location = New System.Drawing.Point(688, 34)
        Me.CButton3.Name = "CButton3"
        Me.CButton3.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton3.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton3.SideImage = Nothing
        Me.CButton3.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton3.Size = New System.Drawing.Size(66, 23)
        Me.CButton3.TabIndex = 6
        Me.CButton3.Text = "Refresh"
        Me.CButton3.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton3.UseMnemonic = True
        Me.CButton3.Visible = False
        '
        'cbServerNames
        '
        Me.cbServerNames.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbServerNames.FormattingEnabled = True
        Me.cbServerNames.Location = New System.Drawing.Point(102, 33)
        Me.cbServerNames.Name = "cbServerNames"
        Me.cbServerNames.Size = New System.Drawing.Size(338, 24)
        Me.cbServerNames.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(446, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "DataBase:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Backup To:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Product:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Server Name:"
        '
        'CButton2
        '
        Me.CButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker19.IsActive = False
        DesignerRectTracker19.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker19.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton2.CenterPtTracker = DesignerRectTracker19
        cBlendItems10.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems10.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton2.ColorFillBlend = cBlendItems10
        Me.CButton2.ColorFillSolid = System.Drawing.SystemColors.Info
        Me.CButton2.Corners.All = CType(6, Short)
        Me.CButton2.Corners.LowerLeft = CType(6, Short)
        Me.CButton2.Corners.LowerRight = CType(6, Short)
        Me.CButton2.Corners.UpperLeft = CType(6, Short)
        Me.CButton2.Corners.UpperRight = CType(6, Short)
        Me.CButton2.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton2.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton2.FocalPoints.CenterPtX = 0.5606061!
        Me.CButton2.FocalPoints.CenterPtY = 0.4166667!
        Me.CButton2.FocalPoints.FocusPtX = 0.0!
        Me.CButton2.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker20.IsActive = False
        DesignerRectTracker20.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker20.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton2.FocusPtTracker = DesignerRectTracker20
        Me.CButton2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton2.ForeColor = System.Drawing.Color.Black
        Me.CButton2.Image = Nothing
        Me.CButton2.ImageIndex = 0
        Me.CButton2.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton2.Location = New System.Drawing.Point(374, 33)
        Me.CButton2.Name = "CButton2"
        Me.CButton2.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton2.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton2.SideImage = Nothing
        Me.CButton2.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton2.Size = New System.Drawing.Size(66, 24)
        Me.CButton2.TabIndex = 6
        Me.CButton2.Text = "Refresh"
        Me.CButton2.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton2.UseMnemonic = True
        '
        'txtDataBaseName
        '
        Me.txtDataBaseName.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataBaseName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataBaseName.CheckLengthLimit = 0
        Me.txtDataBaseName.ErrorText = Nothing
        DesignerRectTracker21.IsActive = False
        DesignerRectTracker21.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker21.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtDataBaseName.EventButton.CenterPtTracker = DesignerRectTracker21
        cBlendItems11.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems11.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtDataBaseName.EventButton.ColorFillBlend = cBlendItems11
        Me.txtDataBaseName.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtDataBaseName.EventButton.Corners.All = CType(1, Short)
        Me.txtDataBaseName.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.txtDataBaseName.EventButton.Corners.LowerRight = CType(1, Short)
        Me.txtDataBaseName.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.txtDataBaseName.EventButton.Corners.UpperRight = CType(1, Short)
        Me.txtDataBaseName.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtDataBaseName.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDataBaseName.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.txtDataBaseName.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.txtDataBaseName.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.txtDataBaseName.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker22.IsActive = False
        DesignerRectTracker22.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker22.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtDataBaseName.EventButton.FocusPtTracker = DesignerRectTracker22
        Me.txtDataBaseName.EventButton.Image = Nothing
        Me.txtDataBaseName.EventButton.ImageIndex = 0
        Me.txtDataBaseName.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtDataBaseName.EventButton.Location = New System.Drawing.Point(0, 0)
        Me.txtDataBaseName.EventButton.Name = ""
        Me.txtDataBaseName.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtDataBaseName.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtDataBaseName.EventButton.SideImage = Nothing
        Me.txtDataBaseName.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtDataBaseName.EventButton.TabIndex = 0
        Me.txtDataBaseName.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        DesignerRectTracker23.IsActive = False
        DesignerRectTracker23.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker23.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtDataBaseName.ExtraButtons.CenterPtTracker = DesignerRectTracker23
        cBlendItems12.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems12.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtDataBaseName.ExtraButtons.ColorFillBlend = cBlendItems12
        Me.txtDataBaseName.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtDataBaseName.ExtraButtons.Corners.All = CType(1, Short)
        Me.txtDataBaseName.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.txtDataBaseName.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.txtDataBaseName.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.txtDataBaseName.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.txtDataBaseName.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtDataBaseName.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDataBaseName.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.txtDataBaseName.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.txtDataBaseName.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.txtDataBaseName.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker24.IsActive = False
        DesignerRectTracker24.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker24.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtDataBaseName.ExtraButtons.FocusPtTracker = DesignerRectTracker24
        Me.txtDataBaseName.ExtraButtons.Image = Nothing
        Me.txtDataBaseName.ExtraButtons.ImageIndex = 0
        Me.txtDataBaseName.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtDataBaseName.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.txtDataBaseName.ExtraButtons.Name = ""
        Me.txtDataBaseName.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtDataBaseName.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtDataBaseName.ExtraButtons.SideImage = Nothing
        Me.txtDataBaseName.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtDataBaseName.ExtraButtons.TabIndex = 1
        Me.txtDataBaseName.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.txtDataBaseName.Hint = ""
        Me.txtDataBaseName.HintColor = System.Drawing.Color.Gray
        Me.txtDataBaseName.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDataBaseName.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDataBaseName.Location = New System.Drawing.Point(518, 34)
        Me.txtDataBaseName.Name = "txtDataBaseName"
        Me.txtDataBaseName.Size = New System.Drawing.Size(236, 23)
        Me.txtDataBaseName.TabIndex = 8
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBoxControl4)
        Me.TabPage5.Location = New System.Drawing.Point(0, 0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(765, 174)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Restore Network DB"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBoxControl4
        '
        Me.GroupBoxControl4.BorderColor = System.Drawing.Color.Black
        Me.GroupBoxControl4.CheckStyle = GARTALIN.Windows.Forms.GroupBoxControl.CheckMode.None
        Me.GroupBoxControl4.Controls.Add(Me.Panel2)
        Me.GroupBoxControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxControl4.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.GroupBoxControl4.HeaderFont = New System.Drawing.Font("Tahoma", 9.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxControl4.HeaderSpliterColor = System.Drawing.Color.Black
        Me.GroupBoxControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxControl4.Name = "GroupBoxControl4"
        Me.GroupBoxControl4.Padding = New System.Windows.Forms.Padding(2, 24, 2, 2)
        Me.GroupBoxControl4.ShowBorder = True
        Me.GroupBoxControl4.ShowCollapseButton = False
        Me.GroupBoxControl4.Size = New System.Drawing.Size(765, 174)
        Me.GroupBoxControl4.TabIndex = 5
        Me.GroupBoxControl4.Text = "Restore Network Database"
        Me.GroupBoxControl4.TextRenderMode = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Me.GroupBoxControl4.TitleBackColor = System.Drawing.Color.LightSteelBlue
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ProgressBar4)
        Me.Panel2.Controls.Add(Me.CButton5)
        Me.Panel2.Controls.Add(Me.txtProduct4)
        Me.Panel2.Controls.Add(Me.CButton6)
        Me.Panel2.Controls.Add(Me.TextBoxControl2)
        Me.Panel2.Controls.Add(Me.cbServerNames1)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.CButton7)
        Me.Panel2.Controls.Add(Me.TextBoxControl3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(2, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(761, 148)
        Me.Panel2.TabIndex = 8
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(102, 91)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(652, 23)
        Me.ProgressBar4.TabIndex = 7
        '
        'CButton5
        '
        Me.CButton5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker25.IsActive = False
        DesignerRectTracker25.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker25.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton5.CenterPtTracker = DesignerRectTracker25
        cBlendItems13.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems13.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton5.ColorFillBlend = cBlendItems13
        Me.CButton5.ColorFillSolid = System.Drawing.Color.LightGreen
        Me.CButton5.Corners.All = CType(1, Short)
        Me.CButton5.Corners.LowerLeft = CType(1, Short)
        Me.CButton5.Corners.LowerRight = CType(1, Short)
        Me.CButton5.Corners.UpperLeft = CType(1, Short)
        Me.CButton5.Corners.UpperRight = CType(1, Short)
        Me.CButton5.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton5.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton5.FocalPoints.CenterPtX = 0.5063291!
        Me.CButton5.FocalPoints.CenterPtY = 0.375!
        Me.CButton5.FocalPoints.FocusPtX = 0.0!
        Me.CButton5.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker26.IsActive = False
        DesignerRectTracker26.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker26.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton5.FocusPtTracker = DesignerRectTracker26
        Me.CButton5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton5.ForeColor = System.Drawing.Color.Black
        Me.CButton5.Image = Nothing
        Me.CButton5.ImageIndex = 0
        Me.CButton5.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton5.Location = New System.Drawing.Point(675, 120)
        Me.CButton5.Name = "CButton5"
        Me.CButton5.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton5.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton5.SideImage = Nothing
        Me.CButton5.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton5.Size = New System.Drawing.Size(79, 24)
        Me.CButton5.TabIndex = 6
        Me.CButton5.Text = "Recover"
        Me.CButton5.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton5.UseMnemonic = True
        '
        'txtProduct4
        '
        Me.txtProduct4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProduct4.CheckLengthLimit = 0
        Me.txtProduct4.ErrorText = Nothing
        DesignerRectTracker27.IsActive = False
        DesignerRectTracker27.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker27.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct4.EventButton.CenterPtTracker = DesignerRectTracker27
        cBlendItems14.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems14.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtProduct4.EventButton.ColorFillBlend = cBlendItems14
        Me.txtProduct4.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtProduct4.EventButton.Corners.All = CType(1, Short)
        Me.txtProduct4.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.txtProduct4.EventButton.Corners.LowerRight = CType(1, Short)
        Me.txtProduct4.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.txtProduct4.EventButton.Corners.UpperRight = CType(1, Short)
        Me.txtProduct4.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtProduct4.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtProduct4.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.txtProduct4.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.txtProduct4.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.txtProduct4.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker28.IsActive = False
        DesignerRectTracker28.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker28.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct4.EventButton.FocusPtTracker = DesignerRectTracker28
        Me.txtProduct4.EventButton.Image = Nothing
        Me.txtProduct4.EventButton.ImageIndex = 0
        Me.txtProduct4.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtProduct4.EventButton.Location = New System.Drawing.Point(0, 0)
        Me.txtProduct4.EventButton.Name = ""
        Me.txtProduct4.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtProduct4.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtProduct4.EventButton.SideImage = Nothing
        Me.txtProduct4.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtProduct4.EventButton.TabIndex = 0
        Me.txtProduct4.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        DesignerRectTracker29.IsActive = False
        DesignerRectTracker29.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker29.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct4.ExtraButtons.CenterPtTracker = DesignerRectTracker29
        cBlendItems15.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems15.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.txtProduct4.ExtraButtons.ColorFillBlend = cBlendItems15
        Me.txtProduct4.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.txtProduct4.ExtraButtons.Corners.All = CType(1, Short)
        Me.txtProduct4.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.txtProduct4.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.txtProduct4.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.txtProduct4.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.txtProduct4.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.txtProduct4.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtProduct4.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.txtProduct4.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.txtProduct4.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.txtProduct4.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker30.IsActive = False
        DesignerRectTracker30.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker30.TrackerRectangle"), System.Drawing.RectangleF)
        Me.txtProduct4.ExtraButtons.FocusPtTracker = DesignerRectTracker30
        Me.txtProduct4.ExtraButtons.Image = Nothing
        Me.txtProduct4.ExtraButtons.ImageIndex = 0
        Me.txtProduct4.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.txtProduct4.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.txtProduct4.ExtraButtons.Name = ""
        Me.txtProduct4.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.txtProduct4.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.txtProduct4.ExtraButtons.SideImage = Nothing
        Me.txtProduct4.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.txtProduct4.ExtraButtons.TabIndex = 1
        Me.txtProduct4.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.txtProduct4.Hint = ""
        Me.txtProduct4.HintColor = System.Drawing.Color.Gray
        Me.txtProduct4.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtProduct4.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProduct4.Location = New System.Drawing.Point(102, 4)
        Me.txtProduct4.Name = "txtProduct4"
        Me.txtProduct4.ReadOnly = True
        Me.txtProduct4.Size = New System.Drawing.Size(652, 23)
        Me.txtProduct4.TabIndex = 0
        '
        'CButton6
        '
        Me.CButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker31.IsActive = False
        DesignerRectTracker31.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker31.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton6.CenterPtTracker = DesignerRectTracker31
        cBlendItems16.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems16.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton6.ColorFillBlend = cBlendItems16
        Me.CButton6.ColorFillSolid = System.Drawing.SystemColors.Info
        Me.CButton6.Corners.All = CType(1, Short)
        Me.CButton6.Corners.LowerLeft = CType(1, Short)
        Me.CButton6.Corners.LowerRight = CType(1, Short)
        Me.CButton6.Corners.UpperLeft = CType(1, Short)
        Me.CButton6.Corners.UpperRight = CType(1, Short)
        Me.CButton6.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton6.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton6.FocalPoints.CenterPtX = 0.5!
        Me.CButton6.FocalPoints.CenterPtY = 0.2916667!
        Me.CButton6.FocalPoints.FocusPtX = 0.0!
        Me.CButton6.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker32.IsActive = False
        DesignerRectTracker32.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker32.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton6.FocusPtTracker = DesignerRectTracker32
        Me.CButton6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton6.ForeColor = System.Drawing.Color.Black
        Me.CButton6.Image = Nothing
        Me.CButton6.ImageIndex = 0
        Me.CButton6.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton6.Location = New System.Drawing.Point(688, 34)
        Me.CButton6.Name = "CButton6"
        Me.CButton6.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton6.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton6.SideImage = Nothing
        Me.CButton6.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton6.Size = New System.Drawing.Size(66, 23)
        Me.CButton6.TabIndex = 6
        Me.CButton6.Text = "Refresh"
        Me.CButton6.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton6.UseMnemonic = True
        Me.CButton6.Visible = False
        '
        'TextBoxControl2
        '
        Me.TextBoxControl2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxControl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxControl2.CheckLengthLimit = 0
        Me.TextBoxControl2.ErrorText = Nothing
        DesignerRectTracker33.IsActive = False
        DesignerRectTracker33.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker33.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl2.EventButton.CenterPtTracker = DesignerRectTracker33
        cBlendItems17.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems17.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.TextBoxControl2.EventButton.ColorFillBlend = cBlendItems17
        Me.TextBoxControl2.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.TextBoxControl2.EventButton.Corners.All = CType(1, Short)
        Me.TextBoxControl2.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.TextBoxControl2.EventButton.Corners.LowerRight = CType(1, Short)
        Me.TextBoxControl2.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.TextBoxControl2.EventButton.Corners.UpperRight = CType(1, Short)
        Me.TextBoxControl2.EventButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxControl2.EventButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBoxControl2.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.TextBoxControl2.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.TextBoxControl2.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.TextBoxControl2.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.TextBoxControl2.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.TextBoxControl2.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker34.IsActive = False
        DesignerRectTracker34.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker34.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl2.EventButton.FocusPtTracker = DesignerRectTracker34
        Me.TextBoxControl2.EventButton.ForeColor = System.Drawing.Color.Black
        Me.TextBoxControl2.EventButton.Image = Nothing
        Me.TextBoxControl2.EventButton.ImageIndex = 0
        Me.TextBoxControl2.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.TextBoxControl2.EventButton.Location = New System.Drawing.Point(652, 0)
        Me.TextBoxControl2.EventButton.Name = ""
        Me.TextBoxControl2.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.TextBoxControl2.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.TextBoxControl2.EventButton.SideImage = Nothing
        Me.TextBoxControl2.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.TextBoxControl2.EventButton.Size = New System.Drawing.Size(0, 23)
        Me.TextBoxControl2.EventButton.TabIndex = 0
        Me.TextBoxControl2.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        DesignerRectTracker35.IsActive = False
        DesignerRectTracker35.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker35.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl2.ExtraButtons.CenterPtTracker = DesignerRectTracker35
        cBlendItems18.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems18.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.TextBoxControl2.ExtraButtons.ColorFillBlend = cBlendItems18
        Me.TextBoxControl2.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.TextBoxControl2.ExtraButtons.Corners.All = CType(1, Short)
        Me.TextBoxControl2.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.TextBoxControl2.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.TextBoxControl2.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.TextBoxControl2.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.TextBoxControl2.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.TextBoxControl2.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.TextBoxControl2.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.TextBoxControl2.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.TextBoxControl2.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.TextBoxControl2.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker36.IsActive = False
        DesignerRectTracker36.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker36.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl2.ExtraButtons.FocusPtTracker = DesignerRectTracker36
        Me.TextBoxControl2.ExtraButtons.Image = Nothing
        Me.TextBoxControl2.ExtraButtons.ImageIndex = 0
        Me.TextBoxControl2.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.TextBoxControl2.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxControl2.ExtraButtons.Name = ""
        Me.TextBoxControl2.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.TextBoxControl2.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.TextBoxControl2.ExtraButtons.SideImage = Nothing
        Me.TextBoxControl2.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.TextBoxControl2.ExtraButtons.TabIndex = 1
        Me.TextBoxControl2.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.TextBoxControl2.Hint = ""
        Me.TextBoxControl2.HintColor = System.Drawing.Color.Gray
        Me.TextBoxControl2.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TextBoxControl2.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBoxControl2.Location = New System.Drawing.Point(102, 63)
        Me.TextBoxControl2.Name = "TextBoxControl2"
        Me.TextBoxControl2.ShowButton = True
        Me.TextBoxControl2.Size = New System.Drawing.Size(652, 23)
        Me.TextBoxControl2.TabIndex = 0
        '
        'cbServerNames1
        '
        Me.cbServerNames1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbServerNames1.FormattingEnabled = True
        Me.cbServerNames1.Location = New System.Drawing.Point(102, 33)
        Me.cbServerNames1.Name = "cbServerNames1"
        Me.cbServerNames1.Size = New System.Drawing.Size(338, 24)
        Me.cbServerNames1.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(446, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 16)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "DataBase:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Bacup To:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Product:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Server Name:"
        '
        'CButton7
        '
        Me.CButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        DesignerRectTracker37.IsActive = False
        DesignerRectTracker37.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker37.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton7.CenterPtTracker = DesignerRectTracker37
        cBlendItems19.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems19.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.CButton7.ColorFillBlend = cBlendItems19
        Me.CButton7.ColorFillSolid = System.Drawing.SystemColors.Info
        Me.CButton7.Corners.All = CType(6, Short)
        Me.CButton7.Corners.LowerLeft = CType(6, Short)
        Me.CButton7.Corners.LowerRight = CType(6, Short)
        Me.CButton7.Corners.UpperLeft = CType(6, Short)
        Me.CButton7.Corners.UpperRight = CType(6, Short)
        Me.CButton7.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.CButton7.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CButton7.FocalPoints.CenterPtX = 0.5606061!
        Me.CButton7.FocalPoints.CenterPtY = 0.4166667!
        Me.CButton7.FocalPoints.FocusPtX = 0.0!
        Me.CButton7.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker38.IsActive = False
        DesignerRectTracker38.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker38.TrackerRectangle"), System.Drawing.RectangleF)
        Me.CButton7.FocusPtTracker = DesignerRectTracker38
        Me.CButton7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CButton7.ForeColor = System.Drawing.Color.Black
        Me.CButton7.Image = Nothing
        Me.CButton7.ImageIndex = 0
        Me.CButton7.ImageSize = New System.Drawing.Size(16, 16)
        Me.CButton7.Location = New System.Drawing.Point(374, 33)
        Me.CButton7.Name = "CButton7"
        Me.CButton7.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.CButton7.ShortcutKey = System.Windows.Forms.Keys.None
        Me.CButton7.SideImage = Nothing
        Me.CButton7.SideImageSize = New System.Drawing.Size(48, 48)
        Me.CButton7.Size = New System.Drawing.Size(66, 24)
        Me.CButton7.TabIndex = 6
        Me.CButton7.Text = "Refresh"
        Me.CButton7.TextMargin = New System.Windows.Forms.Padding(2)
        Me.CButton7.UseMnemonic = True
        '
        'TextBoxControl3
        '
        Me.TextBoxControl3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxControl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxControl3.CheckLengthLimit = 0
        Me.TextBoxControl3.ErrorText = Nothing
        DesignerRectTracker39.IsActive = False
        DesignerRectTracker39.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker39.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl3.EventButton.CenterPtTracker = DesignerRectTracker39
        cBlendItems20.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems20.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.TextBoxControl3.EventButton.ColorFillBlend = cBlendItems20
        Me.TextBoxControl3.EventButton.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.TextBoxControl3.EventButton.Corners.All = CType(1, Short)
        Me.TextBoxControl3.EventButton.Corners.LowerLeft = CType(1, Short)
        Me.TextBoxControl3.EventButton.Corners.LowerRight = CType(1, Short)
        Me.TextBoxControl3.EventButton.Corners.UpperLeft = CType(1, Short)
        Me.TextBoxControl3.EventButton.Corners.UpperRight = CType(1, Short)
        Me.TextBoxControl3.EventButton.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.TextBoxControl3.EventButton.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.TextBoxControl3.EventButton.FocalPoints.CenterPtX = 0.5!
        Me.TextBoxControl3.EventButton.FocalPoints.CenterPtY = 0.5!
        Me.TextBoxControl3.EventButton.FocalPoints.FocusPtX = 0.0!
        Me.TextBoxControl3.EventButton.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker40.IsActive = False
        DesignerRectTracker40.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker40.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl3.EventButton.FocusPtTracker = DesignerRectTracker40
        Me.TextBoxControl3.EventButton.Image = Nothing
        Me.TextBoxControl3.EventButton.ImageIndex = 0
        Me.TextBoxControl3.EventButton.ImageSize = New System.Drawing.Size(16, 16)
        Me.TextBoxControl3.EventButton.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxControl3.EventButton.Name = ""
        Me.TextBoxControl3.EventButton.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.TextBoxControl3.EventButton.ShortcutKey = System.Windows.Forms.Keys.None
        Me.TextBoxControl3.EventButton.SideImage = Nothing
        Me.TextBoxControl3.EventButton.SideImageSize = New System.Drawing.Size(48, 48)
        Me.TextBoxControl3.EventButton.TabIndex = 0
        Me.TextBoxControl3.EventButton.TextMargin = New System.Windows.Forms.Padding(2)
        DesignerRectTracker41.IsActive = False
        DesignerRectTracker41.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker41.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl3.ExtraButtons.CenterPtTracker = DesignerRectTracker41
        cBlendItems21.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems21.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.TextBoxControl3.ExtraButtons.ColorFillBlend = cBlendItems21
        Me.TextBoxControl3.ExtraButtons.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.TextBoxControl3.ExtraButtons.Corners.All = CType(1, Short)
        Me.TextBoxControl3.ExtraButtons.Corners.LowerLeft = CType(1, Short)
        Me.TextBoxControl3.ExtraButtons.Corners.LowerRight = CType(1, Short)
        Me.TextBoxControl3.ExtraButtons.Corners.UpperLeft = CType(1, Short)
        Me.TextBoxControl3.ExtraButtons.Corners.UpperRight = CType(1, Short)
        Me.TextBoxControl3.ExtraButtons.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Solid
        Me.TextBoxControl3.ExtraButtons.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.TextBoxControl3.ExtraButtons.FocalPoints.CenterPtX = 0.5!
        Me.TextBoxControl3.ExtraButtons.FocalPoints.CenterPtY = 0.5!
        Me.TextBoxControl3.ExtraButtons.FocalPoints.FocusPtX = 0.0!
        Me.TextBoxControl3.ExtraButtons.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker42.IsActive = False
        DesignerRectTracker42.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker42.TrackerRectangle"), System.Drawing.RectangleF)
        Me.TextBoxControl3.ExtraButtons.FocusPtTracker = DesignerRectTracker42
        Me.TextBoxControl3.ExtraButtons.Image = Nothing
        Me.TextBoxControl3.ExtraButtons.ImageIndex = 0
        Me.TextBoxControl3.ExtraButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.TextBoxControl3.ExtraButtons.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxControl3.ExtraButtons.Name = ""
        Me.TextBoxControl3.ExtraButtons.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rectangle
        Me.TextBoxControl3.ExtraButtons.ShortcutKey = System.Windows.Forms.Keys.None
        Me.TextBoxControl3.ExtraButtons.SideImage = Nothing
        Me.TextBoxControl3.ExtraButtons.SideImageSize = New System.Drawing.Size(48, 48)
        Me.TextBoxControl3.ExtraButtons.TabIndex = 1
        Me.TextBoxControl3.ExtraButtons.TextMargin = New System.Windows.Forms.Padding(2)
        Me.TextBoxControl3.Hint = ""
        Me.TextBoxControl3.HintColor = System.Drawing.Color.Gray
        Me.TextBoxControl3.HintFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TextBoxControl3.HintLocation = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBoxControl3.Location = New System.Drawing.Point(518, 34)
        Me.TextBoxControl3.Name = "TextBoxControl3"
        Me.TextBoxControl3.Size = New System.Drawing.Size(236, 23)
        Me.TextBoxControl3.TabIndex = 8
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(787, 276)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DefaultFormSize = New System.Drawing.Size(650, 381)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.HeaderFont = New System.Drawing.Font("Tahoma", 10.25!, System.Drawing.FontStyle.Bold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowHelpButton = False
        Me.ShowMaximizeButton = False
        Me.ShowMinimizeButton = False
        Me.Text = "TelvaLin Products DataBase Backup && Recovery"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxControl1.ResumeLayout(False)
        Me.GroupBoxControl1.PerformLayout()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBoxControl2.ResumeLayout(False)
        Me.GroupBoxControl2.PerformLayout()
        CType(Me.txtpPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBoxControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBoxControl4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
