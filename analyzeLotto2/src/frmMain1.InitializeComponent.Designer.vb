<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain1))
        Me.tabStrip1 = New DevComponents.DotNetBar.TabStrip
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.LabelCOM = New DevComponents.DotNetBar.LabelItem
        Me.labelStatus2 = New DevComponents.DotNetBar.LabelItem
        Me.labelPosition = New DevComponents.DotNetBar.LabelItem
        Me.Labelแม่ = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.ribbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.ribbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.m5 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar
        Me.เริ่มงวดใหม่1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบข้อมูลเก่า = New DevComponents.DotNetBar.ButtonItem
        Me.เริ่มงวดใหม่ = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem52 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทุกเครื่อง = New DevComponents.DotNetBar.ButtonItem
        Me.ลบเครื่องนี้ = New DevComponents.DotNetBar.ButtonItem
        Me.ลบชื่อลูกค้า = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทีละคน = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทุกคน = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem48 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem
        Me.เมนูส่งออก = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem47 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonON_OFF = New DevComponents.DotNetBar.ButtonItem
        Me.Label_ปิดเปิดadmin = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer_ปิดเปิดadmin = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem61 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem62 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem43 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.m6 = New DevComponents.DotNetBar.ButtonItem
        Me.m7 = New DevComponents.DotNetBar.ButtonItem
        Me.m8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem50 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem49 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem60 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem64 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem53 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem54 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem55 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem56 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem57 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem58 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar
        Me.เริ่มงวดใหม่_Loas = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem73 = New DevComponents.DotNetBar.ButtonItem
        Me.B_ALL_LAOS = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem
        Me.ตั้งค่ายอดเก็บ2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบข้อมูลเก่า2 = New DevComponents.DotNetBar.ButtonItem
        Me.เริ่มงวดใหม่2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบตัวเลข2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทุกเครื่อง2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบตัวเลขเครื่องนี้2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบชื่อลูกค้า2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทีละคน2 = New DevComponents.DotNetBar.ButtonItem
        Me.ลบทุกคน2 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar
        Me.m2 = New DevComponents.DotNetBar.ButtonItem
        Me.m3 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.m1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem51 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem66 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonFile = New DevComponents.DotNetBar.Office2007StartButton
        Me.ribbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItemGroup1 = New DevComponents.DotNetBar.RibbonTabItemGroup
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem7 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItemGroup2 = New DevComponents.DotNetBar.RibbonTabItemGroup
        Me.RibbonTabItem6 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem
        Me.ButtonItem42 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem59 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem63 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem65 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_Version = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonTabItemGroup3 = New DevComponents.DotNetBar.RibbonTabItemGroup
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TimerCkhReg = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUPDATE = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CHK_SERVER = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHide = New System.Windows.Forms.Timer(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.TimerLog = New System.Windows.Forms.Timer(Me.components)
        Me.Label_MAIN = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label_IP = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label_IP_MAIN = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label_REG_ALL = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label_COMNAME = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TimerIP = New System.Windows.Forms.Timer(Me.components)
        Me.Label_log = New System.Windows.Forms.Label
        Me.TimerServer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerServer_Clear = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Labelonline = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TimerCHKBLOCK = New System.Windows.Forms.Timer(Me.components)
        Me.PanelOnline = New System.Windows.Forms.Panel
        Me.TimerUserOnlineBlink = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUserOnline = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerสลับ = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAreartOK = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBlock = New System.Windows.Forms.Timer(Me.components)
        Me.LabelALLonline = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.TimerRam = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowserBlock = New PlainBrowser.WebBrowser
        Me.WebBrowserRent = New PlainBrowser.WebBrowser
        Me.WebAll1 = New PlainBrowser.WebBrowser
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ribbonControl1.SuspendLayout()
        Me.ribbonPanel1.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel7.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOnline.SuspendLayout()
        Me.SuspendLayout()
        'tabStrip1
        Me.tabStrip1.AntiAlias = True
        Me.tabStrip1.AutoSelectAttachedControl = True
        Me.tabStrip1.CanReorderTabs = True
        Me.tabStrip1.CloseButtonOnTabsVisible = True
        Me.tabStrip1.CloseButtonVisible = True
        Me.tabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabStrip1.Location = New System.Drawing.Point(4, 138)
        Me.tabStrip1.MdiForm = Me
        Me.tabStrip1.MdiTabbedDocuments = True
        Me.tabStrip1.Name = "tabStrip1"
        Me.tabStrip1.SelectedTab = Nothing
        Me.tabStrip1.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabStrip1.Size = New System.Drawing.Size(1409, 21)
        Me.tabStrip1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabStrip1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.tabStrip1.TabIndex = 7
        Me.tabStrip1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabStrip1.Text = "tabStrip1"
        'barStatus
        Me.barStatus.AccessibleDescription = "DotNetBar Bar (barStatus)"
        Me.barStatus.AccessibleName = "DotNetBar Bar"
        Me.barStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.barStatus.AntiAlias = True
        Me.barStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barStatus.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.barStatus.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.barStatus.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ProgressBarItem1, Me.labelStatus, Me.LabelItem1, Me.LabelCOM, Me.labelStatus2, Me.labelPosition, Me.Labelแม่, Me.LabelItem3})
        Me.barStatus.ItemSpacing = 2
        Me.barStatus.Location = New System.Drawing.Point(4, 589)
        Me.barStatus.Name = "barStatus"
        Me.barStatus.Size = New System.Drawing.Size(1409, 21)
        Me.barStatus.Stretch = True
        Me.barStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.barStatus.TabIndex = 9
        Me.barStatus.TabStop = False
        'ProgressBarItem1
        Me.ProgressBarItem1.BackStyle.Class = ""
        Me.ProgressBarItem1.ChunkGradientAngle = 0.0!
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        Me.ProgressBarItem1.Tooltip = "Show Progress"
        Me.ProgressBarItem1.Value = 50
        Me.ProgressBarItem1.Width = 50
        'labelStatus
        Me.labelStatus.Name = "labelStatus"
        Me.labelStatus.PaddingLeft = 2
        Me.labelStatus.PaddingRight = 2
        Me.labelStatus.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.labelStatus.Tooltip = "Show Progress"
        Me.labelStatus.Width = 150
        'LabelItem1
        Me.LabelItem1.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingLeft = 2
        Me.LabelItem1.PaddingRight = 2
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.LabelItem1.Text = "ID"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelItem1.Visible = False
        Me.LabelItem1.Width = 30
        'LabelCOM
        Me.LabelCOM.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.LabelCOM.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelCOM.Name = "LabelCOM"
        Me.LabelCOM.PaddingLeft = 2
        Me.LabelCOM.PaddingRight = 2
        Me.LabelCOM.Text = "PC-Sever"
        Me.LabelCOM.Width = 150
        'labelStatus2
        Me.labelStatus2.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.labelStatus2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.labelStatus2.Name = "labelStatus2"
        Me.labelStatus2.PaddingLeft = 2
        Me.labelStatus2.PaddingRight = 2
        Me.labelStatus2.SingleLineColor = System.Drawing.SystemColors.ActiveCaption
        Me.labelStatus2.Width = 380
        'labelPosition
        Me.labelPosition.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.labelPosition.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.labelPosition.Name = "labelPosition"
        Me.labelPosition.PaddingLeft = 2
        Me.labelPosition.PaddingRight = 2
        Me.labelPosition.SingleLineColor = System.Drawing.SystemColors.ActiveCaption
        Me.labelPosition.Stretch = True
        Me.labelPosition.TextAlignment = System.Drawing.StringAlignment.Far
        Me.labelPosition.Width = 300
        'Labelแม่
        Me.Labelแม่.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.Labelแม่.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Labelแม่.Image = My.Resources.Resources._02__4_
        Me.Labelแม่.Name = "Labelแม่"
        Me.Labelแม่.PaddingLeft = 2
        Me.Labelแม่.PaddingRight = 2
        Me.Labelแม่.SingleLineColor = System.Drawing.SystemColors.ActiveCaption
        Me.Labelแม่.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Labelแม่.Tooltip = "ผู้ควบคุมการทำงาน สำหรับแม่"
        Me.Labelแม่.Visible = False
        Me.Labelแม่.Width = 30
        'LabelItem3
        Me.LabelItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelItem3.Image = My.Resources.Resources.application_xp
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Tooltip = "ผู้ดูแลระบบ"
        'ribbonControl1
        Me.ribbonControl1.AutoSize = True
        Me.ribbonControl1.BackColor = System.Drawing.SystemColors.Control
        Me.ribbonControl1.BackgroundStyle.Class = ""
        Me.ribbonControl1.CaptionFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ribbonControl1.CaptionHeight = 10
        Me.ribbonControl1.CaptionVisible = True
        Me.ribbonControl1.CausesValidation = False
        Me.ribbonControl1.Controls.Add(Me.ribbonPanel1)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel7)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.ribbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ribbonControl1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ribbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonFile, Me.ribbonTabItem1, Me.RibbonTabItem4, Me.RibbonTabItem7, Me.RibbonTabItem6, Me.RibbonTabItem2, Me.RibbonTabItem5, Me.RibbonTabItem3, Me.ButtonItem42, Me.ButtonItem65, Me.ButtonItem_Version})
        Me.ribbonControl1.Location = New System.Drawing.Point(4, 1)
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.ribbonControl1.Size = New System.Drawing.Size(1409, 137)
        Me.ribbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ribbonControl1.TabGroupHeight = 20
        Me.ribbonControl1.TabGroups.AddRange(New DevComponents.DotNetBar.RibbonTabItemGroup() {Me.RibbonTabItemGroup1, Me.RibbonTabItemGroup2, Me.RibbonTabItemGroup3})
        Me.ribbonControl1.TabGroupsVisible = True
        Me.ribbonControl1.TabIndex = 11
        'ribbonPanel1
        Me.ribbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ribbonPanel1.Controls.Add(Me.RibbonBar3)
        Me.ribbonPanel1.Controls.Add(Me.RibbonBar6)
        Me.ribbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ribbonPanel1.Location = New System.Drawing.Point(0, 62)
        Me.ribbonPanel1.Name = "ribbonPanel1"
        Me.ribbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ribbonPanel1.Size = New System.Drawing.Size(1409, 73)
        Me.ribbonPanel1.Style.Class = ""
        Me.ribbonPanel1.StyleMouseDown.Class = ""
        Me.ribbonPanel1.StyleMouseOver.Class = ""
        Me.ribbonPanel1.TabIndex = 1
        'RibbonBar3
        Me.RibbonBar3.AntiAlias = False
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar3.BackgroundStyle.Class = ""
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem11, Me.ButtonItem5, Me.m5, Me.ButtonItem37, Me.ButtonItem14})
        Me.RibbonBar3.Location = New System.Drawing.Point(980, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(417, 70)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar3.TabIndex = 2
        Me.RibbonBar3.Text = "ตั้งค่า"
        Me.RibbonBar3.TitleStyle.Class = ""
        Me.RibbonBar3.TitleStyleMouseOver.Class = ""
        Me.RibbonBar3.TitleVisible = False
        'ButtonItem11
        Me.ButtonItem11.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem11.Image = CType(resources.GetObject("ButtonItem11.Image"), System.Drawing.Image)
        Me.ButtonItem11.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "เปิดโฮมเพจ"
        'ButtonItem5
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "สมาชิก"
        'm5
        Me.m5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m5.Image = CType(resources.GetObject("m5.Image"), System.Drawing.Image)
        Me.m5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m5.Name = "m5"
        Me.m5.Text = "การงาน"
        'ButtonItem37
        Me.ButtonItem37.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem37.Image = CType(resources.GetObject("ButtonItem37.Image"), System.Drawing.Image)
        Me.ButtonItem37.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem37.Name = "ButtonItem37"
        Me.ButtonItem37.Text = "ช่วยเหลือ"
        Me.ButtonItem37.Visible = False
        'ButtonItem14
        Me.ButtonItem14.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem14.Image = CType(resources.GetObject("ButtonItem14.Image"), System.Drawing.Image)
        Me.ButtonItem14.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "ตั้งค่า"
        Me.ButtonItem14.Visible = False
        'RibbonBar6
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar6.BackgroundStyle.Class = ""
        Me.RibbonBar6.ContainerControlProcessDialogKey = True
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.เริ่มงวดใหม่1, Me.ButtonItem6, Me.ButtonItem1, Me.ButtonItem40, Me.ButtonItem3, Me.ButtonItem41, Me.ลบข้อมูลเก่า, Me.ButtonItem17, Me.ButtonItem7, Me.ButtonON_OFF})
        Me.RibbonBar6.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(977, 70)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar6.TabIndex = 4
        Me.RibbonBar6.Text = "คอม/ช่วยเหลือ"
        Me.RibbonBar6.TitleStyle.Class = ""
        Me.RibbonBar6.TitleStyleMouseOver.Class = ""
        Me.RibbonBar6.TitleVisible = False
        'เริ่มงวดใหม่1
        Me.เริ่มงวดใหม่1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.เริ่มงวดใหม่1.Image = CType(resources.GetObject("เริ่มงวดใหม่1.Image"), System.Drawing.Image)
        Me.เริ่มงวดใหม่1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.เริ่มงวดใหม่1.Name = "เริ่มงวดใหม่1"
        Me.เริ่มงวดใหม่1.Text = "เริ่มงวดใหม่"
        'ButtonItem6
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "เพิ่มเกมส์ ระบบงวด"
        'ButtonItem1
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ยกเลิกเกมส์เมื่อหมดเวลา"
        'ButtonItem40
        Me.ButtonItem40.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem40.Image = CType(resources.GetObject("ButtonItem40.Image"), System.Drawing.Image)
        Me.ButtonItem40.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem40.Text = " ปิดเกมส์ งวด"
        'ButtonItem3
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "สูตรคำนวณ"
        'ButtonItem41
        Me.ButtonItem41.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem41.Image = CType(resources.GetObject("ButtonItem41.Image"), System.Drawing.Image)
        Me.ButtonItem41.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem41.Text = "บันทึกจ่าย"
        'ลบข้อมูลเก่า
        Me.ลบข้อมูลเก่า.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ลบข้อมูลเก่า.Image = CType(resources.GetObject("ลบข้อมูลเก่า.Image"), System.Drawing.Image)
        Me.ลบข้อมูลเก่า.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ลบข้อมูลเก่า.Name = "ลบข้อมูลเก่า"
        Me.ลบข้อมูลเก่า.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.เริ่มงวดใหม่, Me.ButtonItem52, Me.ลบชื่อลูกค้า})
        Me.ลบข้อมูลเก่า.Text = "ลบข้อมูลเก่า"
        'เริ่มงวดใหม่
        Me.เริ่มงวดใหม่.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.เริ่มงวดใหม่.Image = CType(resources.GetObject("เริ่มงวดใหม่.Image"), System.Drawing.Image)
        Me.เริ่มงวดใหม่.Name = "เริ่มงวดใหม่"
        Me.เริ่มงวดใหม่.Text = "ลบทั้งหมด"
        'ButtonItem52
        Me.ButtonItem52.Name = "ButtonItem52"
        Me.ButtonItem52.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ลบทุกเครื่อง, Me.ลบเครื่องนี้})
        Me.ButtonItem52.Text = "ลบตัวเลข"
        'ลบทุกเครื่อง
        Me.ลบทุกเครื่อง.Name = "ลบทุกเครื่อง"
        Me.ลบทุกเครื่อง.Text = "ลบทุกเครื่อง"
        'ลบเครื่องนี้
        Me.ลบเครื่องนี้.Name = "ลบเครื่องนี้"
        Me.ลบเครื่องนี้.Text = "ลบตัวเลขเครื่องนี้"
        'ลบชื่อลูกค้า
        Me.ลบชื่อลูกค้า.Name = "ลบชื่อลูกค้า"
        Me.ลบชื่อลูกค้า.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ลบทีละคน, Me.ลบทุกคน})
        Me.ลบชื่อลูกค้า.Text = "ลบชื่อลูกค้า"
        'ลบทีละคน
        Me.ลบทีละคน.Name = "ลบทีละคน"
        Me.ลบทีละคน.Text = "ลบทีละคน"
        'ลบทุกคน
        Me.ลบทุกคน.Name = "ลบทุกคน"
        Me.ลบทุกคน.Text = "ลบทุกคน"
        'ButtonItem17
        Me.ButtonItem17.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem17.Image = CType(resources.GetObject("ButtonItem17.Image"), System.Drawing.Image)
        Me.ButtonItem17.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.ButtonItem48, Me.ButtonItem20, Me.ButtonItem29, Me.เมนูส่งออก, Me.ButtonItem19, Me.ButtonItem47})
        Me.ButtonItem17.Text = "เมนู"
        'LabelItem2
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem2.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 1
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 1
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.Text = "ตั้งค่า"
        'ButtonItem48
        Me.ButtonItem48.Image = CType(resources.GetObject("ButtonItem48.Image"), System.Drawing.Image)
        Me.ButtonItem48.Name = "ButtonItem48"
        Me.ButtonItem48.Text = "เวลา"
        'ButtonItem20
        Me.ButtonItem20.Image = CType(resources.GetObject("ButtonItem20.Image"), System.Drawing.Image)
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "เลือกเสียง"
        'ButtonItem29
        Me.ButtonItem29.Image = CType(resources.GetObject("ButtonItem29.Image"), System.Drawing.Image)
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "เชื่อมต่อ"
        'เมนูส่งออก
        Me.เมนูส่งออก.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.เมนูส่งออก.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.เมนูส่งออก.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.เมนูส่งออก.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.เมนูส่งออก.Name = "เมนูส่งออก"
        Me.เมนูส่งออก.PaddingBottom = 1
        Me.เมนูส่งออก.PaddingLeft = 10
        Me.เมนูส่งออก.PaddingTop = 1
        Me.เมนูส่งออก.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.เมนูส่งออก.Text = "ตรวจ"
        'ButtonItem19
        Me.ButtonItem19.Image = CType(resources.GetObject("ButtonItem19.Image"), System.Drawing.Image)
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "รายการลบ"
        'ButtonItem47
        Me.ButtonItem47.Image = CType(resources.GetObject("ButtonItem47.Image"), System.Drawing.Image)
        Me.ButtonItem47.Name = "ButtonItem47"
        Me.ButtonItem47.Text = "ตรวจสลาก"
        'ButtonItem7
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "ดูประกาศ"
        'ButtonON_OFF
        Me.ButtonON_OFF.AutoExpandOnClick = True
        Me.ButtonON_OFF.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonON_OFF.Image = My.Resources.Resources.Green_Ball
        Me.ButtonON_OFF.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonON_OFF.Name = "ButtonON_OFF"
        Me.ButtonON_OFF.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Label_ปิดเปิดadmin, Me.ItemContainer_ปิดเปิดadmin})
        Me.ButtonON_OFF.Text = "ON-OFF"
        'Label_ปิดเปิดadmin
        Me.Label_ปิดเปิดadmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Label_ปิดเปิดadmin.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.Label_ปิดเปิดadmin.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Label_ปิดเปิดadmin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label_ปิดเปิดadmin.Name = "Label_ปิดเปิดadmin"
        Me.Label_ปิดเปิดadmin.PaddingBottom = 1
        Me.Label_ปิดเปิดadmin.PaddingLeft = 10
        Me.Label_ปิดเปิดadmin.PaddingTop = 1
        Me.Label_ปิดเปิดadmin.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Label_ปิดเปิดadmin.Text = "ปิดเปิดเข้าใช้งาน"
        Me.Label_ปิดเปิดadmin.TextAlignment = System.Drawing.StringAlignment.Center
        'ItemContainer_ปิดเปิดadmin
        Me.ItemContainer_ปิดเปิดadmin.BackgroundStyle.Class = ""
        Me.ItemContainer_ปิดเปิดadmin.Name = "ItemContainer_ปิดเปิดadmin"
        Me.ItemContainer_ปิดเปิดadmin.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem61, Me.ButtonItem62})
        'ButtonItem61
        Me.ButtonItem61.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem61.Image = CType(resources.GetObject("ButtonItem61.Image"), System.Drawing.Image)
        Me.ButtonItem61.Name = "ButtonItem61"
        Me.ButtonItem61.Text = "ปิด"
        'ButtonItem62
        Me.ButtonItem62.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem62.Image = CType(resources.GetObject("ButtonItem62.Image"), System.Drawing.Image)
        Me.ButtonItem62.Name = "ButtonItem62"
        Me.ButtonItem62.Text = "เปิด"
        'RibbonPanel6
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar9)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel6.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel6.Style.Class = ""
        Me.RibbonPanel6.StyleMouseDown.Class = ""
        Me.RibbonPanel6.StyleMouseOver.Class = ""
        Me.RibbonPanel6.TabIndex = 6
        Me.RibbonPanel6.Visible = False
        'RibbonBar9
        Me.RibbonBar9.AutoOverflowEnabled = True
        Me.RibbonBar9.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar9.BackgroundStyle.Class = ""
        Me.RibbonBar9.ContainerControlProcessDialogKey = True
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem43, Me.ButtonItem44, Me.ButtonItem45})
        Me.RibbonBar9.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Size = New System.Drawing.Size(718, 70)
        Me.RibbonBar9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar9.TabIndex = 0
        Me.RibbonBar9.Text = "เคเบิ้ล"
        Me.RibbonBar9.TitleStyle.Class = ""
        Me.RibbonBar9.TitleStyleMouseOver.Class = ""
        'ButtonItem43
        Me.ButtonItem43.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem43.Enabled = False
        Me.ButtonItem43.Image = CType(resources.GetObject("ButtonItem43.Image"), System.Drawing.Image)
        Me.ButtonItem43.Name = "ButtonItem43"
        Me.ButtonItem43.Text = "เปิดเคเบิ้ล"
        Me.ButtonItem43.Visible = False
        'ButtonItem44
        Me.ButtonItem44.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem44.Enabled = False
        Me.ButtonItem44.Image = CType(resources.GetObject("ButtonItem44.Image"), System.Drawing.Image)
        Me.ButtonItem44.Name = "ButtonItem44"
        Me.ButtonItem44.Text = "เชื่อมต่อเคเบิ้ล"
        Me.ButtonItem44.Visible = False
        'ButtonItem45
        Me.ButtonItem45.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem45.Enabled = False
        Me.ButtonItem45.Image = CType(resources.GetObject("ButtonItem45.Image"), System.Drawing.Image)
        Me.ButtonItem45.Name = "ButtonItem45"
        Me.ButtonItem45.Text = "ดูกล้อง"
        Me.ButtonItem45.Visible = False
        'RibbonPanel2
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel2.Style.Class = ""
        Me.RibbonPanel2.StyleMouseDown.Class = ""
        Me.RibbonPanel2.StyleMouseOver.Class = ""
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        'RibbonBar4
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar4.BackgroundStyle.Class = ""
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.m6, Me.m7, Me.m8, Me.ButtonItem21, Me.ButtonItem28})
        Me.RibbonBar4.Location = New System.Drawing.Point(471, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(762, 70)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar4.TabIndex = 4
        Me.RibbonBar4.Text = "อัพเดท/ผู้ใช้ออนไลน์"
        Me.RibbonBar4.TitleStyle.Class = ""
        Me.RibbonBar4.TitleStyleMouseOver.Class = ""
        Me.RibbonBar4.TitleVisible = False
        'm6
        Me.m6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m6.Image = CType(resources.GetObject("m6.Image"), System.Drawing.Image)
        Me.m6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m6.Name = "m6"
        Me.m6.Text = "อัพเดท"
        'm7
        Me.m7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m7.Image = CType(resources.GetObject("m7.Image"), System.Drawing.Image)
        Me.m7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m7.Name = "m7"
        Me.m7.Text = "โปรแกรม OLD"
        'm8
        Me.m8.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m8.Image = CType(resources.GetObject("m8.Image"), System.Drawing.Image)
        Me.m8.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m8.Name = "m8"
        Me.m8.Text = "วีดีโอ"
        'ButtonItem21
        Me.ButtonItem21.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem21.Image = CType(resources.GetObject("ButtonItem21.Image"), System.Drawing.Image)
        Me.ButtonItem21.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "SMS"
        Me.ButtonItem21.Visible = False
        'ButtonItem28
        Me.ButtonItem28.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem28.Image = CType(resources.GetObject("ButtonItem28.Image"), System.Drawing.Image)
        Me.ButtonItem28.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "แอบดูเมนู"
        Me.ButtonItem28.Visible = False
        'RibbonBar1
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem50, Me.ButtonItem49, Me.ButtonItem60})
        Me.RibbonBar1.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(468, 70)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar1.TabIndex = 10
        Me.RibbonBar1.Text = "สถานะ"
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleVisible = False
        'ButtonItem12
        Me.ButtonItem12.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem12.Image = CType(resources.GetObject("ButtonItem12.Image"), System.Drawing.Image)
        Me.ButtonItem12.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "ปิดงาน"
        'ButtonItem50
        Me.ButtonItem50.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem50.Image = CType(resources.GetObject("ButtonItem50.Image"), System.Drawing.Image)
        Me.ButtonItem50.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem50.Name = "ButtonItem50"
        Me.ButtonItem50.Text = "Mark"
        'ButtonItem49
        Me.ButtonItem49.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem49.Image = CType(resources.GetObject("ButtonItem49.Image"), System.Drawing.Image)
        Me.ButtonItem49.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem49.Name = "ButtonItem49"
        Me.ButtonItem49.Text = "เปลี่ยนรหัส"
        'ButtonItem60
        Me.ButtonItem60.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem60.Image = CType(resources.GetObject("ButtonItem60.Image"), System.Drawing.Image)
        Me.ButtonItem60.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem60.Name = "ButtonItem60"
        Me.ButtonItem60.Text = "เมนูของฉัน"
        Me.ButtonItem60.Visible = False
        'RibbonPanel5
        Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar10)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar11)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel5.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel5.Style.Class = ""
        Me.RibbonPanel5.StyleMouseDown.Class = ""
        Me.RibbonPanel5.StyleMouseOver.Class = ""
        Me.RibbonPanel5.TabIndex = 5
        Me.RibbonPanel5.Visible = False
        'RibbonBar14
        Me.RibbonBar14.AutoOverflowEnabled = True
        Me.RibbonBar14.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar14.BackgroundStyle.Class = ""
        Me.RibbonBar14.ContainerControlProcessDialogKey = True
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem64})
        Me.RibbonBar14.Location = New System.Drawing.Point(1044, 0)
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Size = New System.Drawing.Size(57, 70)
        Me.RibbonBar14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar14.TabIndex = 2
        Me.RibbonBar14.Text = "RibbonBar14"
        Me.RibbonBar14.TitleStyle.Class = ""
        Me.RibbonBar14.TitleStyleMouseOver.Class = ""
        Me.RibbonBar14.TitleVisible = False
        'ButtonItem64
        Me.ButtonItem64.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem64.Image = CType(resources.GetObject("ButtonItem64.Image"), System.Drawing.Image)
        Me.ButtonItem64.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem64.Name = "ButtonItem64"
        Me.ButtonItem64.Text = "ตั้งค่า"
        'RibbonBar10
        Me.RibbonBar10.AutoOverflowEnabled = True
        Me.RibbonBar10.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar10.BackgroundStyle.Class = ""
        Me.RibbonBar10.ContainerControlProcessDialogKey = True
        Me.RibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem53, Me.ButtonItem54, Me.ButtonItem55, Me.ButtonItem56, Me.ButtonItem57, Me.ButtonItem58})
        Me.RibbonBar10.Location = New System.Drawing.Point(574, 0)
        Me.RibbonBar10.Name = "RibbonBar10"
        Me.RibbonBar10.Size = New System.Drawing.Size(470, 70)
        Me.RibbonBar10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar10.TabIndex = 0
        Me.RibbonBar10.Text = "2ตัว/3ตัว/4ตัว/19ประตู/ยกช/ตัด/โพสรวม"
        Me.RibbonBar10.TitleStyle.Class = ""
        Me.RibbonBar10.TitleStyleMouseOver.Class = ""
        Me.RibbonBar10.TitleVisible = False
        'ButtonItem53
        Me.ButtonItem53.Image = CType(resources.GetObject("ButtonItem53.Image"), System.Drawing.Image)
        Me.ButtonItem53.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem53.Name = "ButtonItem53"
        Me.ButtonItem53.Text = "2ตัว"
        Me.ButtonItem53.Tooltip = "2ตัว"
        'ButtonItem54
        Me.ButtonItem54.Image = CType(resources.GetObject("ButtonItem54.Image"), System.Drawing.Image)
        Me.ButtonItem54.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem54.Name = "ButtonItem54"
        Me.ButtonItem54.Text = "3ตัว"
        Me.ButtonItem54.Tooltip = "3ตัว"
        'ButtonItem55
        Me.ButtonItem55.Image = CType(resources.GetObject("ButtonItem55.Image"), System.Drawing.Image)
        Me.ButtonItem55.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem55.Name = "ButtonItem55"
        Me.ButtonItem55.Text = "4ตัว"
        Me.ButtonItem55.Tooltip = "4ตัว"
        'ButtonItem56
        Me.ButtonItem56.Image = CType(resources.GetObject("ButtonItem56.Image"), System.Drawing.Image)
        Me.ButtonItem56.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem56.Name = "ButtonItem56"
        Me.ButtonItem56.Text = "19ประตู"
        Me.ButtonItem56.Tooltip = "4ตัว"
        'ButtonItem57
        Me.ButtonItem57.Image = CType(resources.GetObject("ButtonItem57.Image"), System.Drawing.Image)
        Me.ButtonItem57.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem57.Name = "ButtonItem57"
        Me.ButtonItem57.Text = "ยกช./ตัด"
        Me.ButtonItem57.Tooltip = "ยกช./ตัด"
        'ButtonItem58
        Me.ButtonItem58.Image = CType(resources.GetObject("ButtonItem58.Image"), System.Drawing.Image)
        Me.ButtonItem58.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.ButtonItem58.Name = "ButtonItem58"
        Me.ButtonItem58.Text = "โพสรวม"
        Me.ButtonItem58.Tooltip = "โพสรวม"
        'RibbonBar11
        Me.RibbonBar11.AutoOverflowEnabled = True
        Me.RibbonBar11.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar11.BackgroundStyle.Class = ""
        Me.RibbonBar11.ContainerControlProcessDialogKey = True
        Me.RibbonBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem46})
        Me.RibbonBar11.Location = New System.Drawing.Point(278, 0)
        Me.RibbonBar11.Name = "RibbonBar11"
        Me.RibbonBar11.Size = New System.Drawing.Size(296, 70)
        Me.RibbonBar11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar11.TabIndex = 1
        Me.RibbonBar11.Text = "RibbonBar11"
        Me.RibbonBar11.TitleStyle.Class = ""
        Me.RibbonBar11.TitleStyleMouseOver.Class = ""
        Me.RibbonBar11.TitleVisible = False
        'ButtonItem46
        Me.ButtonItem46.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem46.Image = CType(resources.GetObject("ButtonItem46.Image"), System.Drawing.Image)
        Me.ButtonItem46.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem46.Name = "ButtonItem46"
        Me.ButtonItem46.Text = "บันทึกลืม"
        'RibbonBar8
        Me.RibbonBar8.AutoOverflowEnabled = True
        Me.RibbonBar8.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar8.BackgroundStyle.Class = ""
        Me.RibbonBar8.ContainerControlProcessDialogKey = True
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem13, Me.ButtonItem38, Me.ButtonItem18})
        Me.RibbonBar8.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(275, 70)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar8.TabIndex = 0
        Me.RibbonBar8.Text = "RibbonBar8"
        Me.RibbonBar8.TitleStyle.Class = ""
        Me.RibbonBar8.TitleStyleMouseOver.Class = ""
        Me.RibbonBar8.TitleVisible = False
        'ButtonItem13
        Me.ButtonItem13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem13.Image = CType(resources.GetObject("ButtonItem13.Image"), System.Drawing.Image)
        Me.ButtonItem13.ImageFixedSize = New System.Drawing.Size(93, 40)
        Me.ButtonItem13.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "ช่วยเลือก"
        'ButtonItem38
        Me.ButtonItem38.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem38.Image = CType(resources.GetObject("ButtonItem38.Image"), System.Drawing.Image)
        Me.ButtonItem38.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Text = "ต้นทุน"
        'ButtonItem18
        Me.ButtonItem18.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem18.Image = CType(resources.GetObject("ButtonItem18.Image"), System.Drawing.Image)
        Me.ButtonItem18.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "โต๊ด"
        'RibbonPanel7
        Me.RibbonPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel7.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel7.Style.Class = ""
        Me.RibbonPanel7.StyleMouseDown.Class = ""
        Me.RibbonPanel7.StyleMouseOver.Class = ""
        Me.RibbonPanel7.TabIndex = 7
        Me.RibbonPanel7.Visible = False
        'RibbonBar12
        Me.RibbonBar12.AntiAlias = False
        Me.RibbonBar12.AutoOverflowEnabled = True
        Me.RibbonBar12.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar12.BackgroundStyle.Class = ""
        Me.RibbonBar12.ContainerControlProcessDialogKey = True
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15})
        Me.RibbonBar12.Location = New System.Drawing.Point(782, 0)
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Size = New System.Drawing.Size(103, 70)
        Me.RibbonBar12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar12.TabIndex = 4
        Me.RibbonBar12.Text = "ตั้งค่า"
        Me.RibbonBar12.TitleStyle.Class = ""
        Me.RibbonBar12.TitleStyleMouseOver.Class = ""
        Me.RibbonBar12.TitleVisible = False
        'ButtonItem15
        Me.ButtonItem15.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem15.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonItem15.Image = CType(resources.GetObject("ButtonItem15.Image"), System.Drawing.Image)
        Me.ButtonItem15.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "ช่วยเหลือ"
        'RibbonBar13
        Me.RibbonBar13.AntiAlias = False
        Me.RibbonBar13.AutoOverflowEnabled = True
        Me.RibbonBar13.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar13.BackgroundStyle.Class = ""
        Me.RibbonBar13.ContainerControlProcessDialogKey = True
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.เริ่มงวดใหม่_Loas, Me.ButtonItem73, Me.B_ALL_LAOS, Me.ButtonItem16, Me.ตั้งค่ายอดเก็บ2, Me.ลบข้อมูลเก่า2})
        Me.RibbonBar13.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Size = New System.Drawing.Size(779, 70)
        Me.RibbonBar13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar13.TabIndex = 3
        Me.RibbonBar13.Text = "ตั้งค่า"
        Me.RibbonBar13.TitleStyle.Class = ""
        Me.RibbonBar13.TitleStyleMouseOver.Class = ""
        Me.RibbonBar13.TitleVisible = False
        'เริ่มงวดใหม่_Loas
        Me.เริ่มงวดใหม่_Loas.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.เริ่มงวดใหม่_Loas.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.เริ่มงวดใหม่_Loas.Image = CType(resources.GetObject("เริ่มงวดใหม่_Loas.Image"), System.Drawing.Image)
        Me.เริ่มงวดใหม่_Loas.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.เริ่มงวดใหม่_Loas.Name = "เริ่มงวดใหม่_Loas"
        Me.เริ่มงวดใหม่_Loas.Text = "ลบตัวเลข"
        'ButtonItem73
        Me.ButtonItem73.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem73.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonItem73.Image = CType(resources.GetObject("ButtonItem73.Image"), System.Drawing.Image)
        Me.ButtonItem73.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem73.Name = "ButtonItem73"
        Me.ButtonItem73.Text = "ลบลูกค้า"
        'B_ALL_LAOS
        Me.B_ALL_LAOS.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.B_ALL_LAOS.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.B_ALL_LAOS.Image = CType(resources.GetObject("B_ALL_LAOS.Image"), System.Drawing.Image)
        Me.B_ALL_LAOS.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B_ALL_LAOS.Name = "B_ALL_LAOS"
        Me.B_ALL_LAOS.Text = "ยอดฝากทั้งหมด"
        'ButtonItem16
        Me.ButtonItem16.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem16.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonItem16.Image = CType(resources.GetObject("ButtonItem16.Image"), System.Drawing.Image)
        Me.ButtonItem16.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "พักชำระ/บันทึกฝากในบิล"
        'ตั้งค่ายอดเก็บ2
        Me.ตั้งค่ายอดเก็บ2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ตั้งค่ายอดเก็บ2.Image = CType(resources.GetObject("ตั้งค่ายอดเก็บ2.Image"), System.Drawing.Image)
        Me.ตั้งค่ายอดเก็บ2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ตั้งค่ายอดเก็บ2.Name = "ตั้งค่ายอดเก็บ2"
        Me.ตั้งค่ายอดเก็บ2.Text = "เดาบิล"
        'ลบข้อมูลเก่า2
        Me.ลบข้อมูลเก่า2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ลบข้อมูลเก่า2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ลบข้อมูลเก่า2.Image = CType(resources.GetObject("ลบข้อมูลเก่า2.Image"), System.Drawing.Image)
        Me.ลบข้อมูลเก่า2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ลบข้อมูลเก่า2.Name = "ลบข้อมูลเก่า2"
        Me.ลบข้อมูลเก่า2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.เริ่มงวดใหม่2, Me.ลบตัวเลข2, Me.ลบชื่อลูกค้า2})
        Me.ลบข้อมูลเก่า2.Text = "ลบข้อมูลเก่า"
        'เริ่มงวดใหม่2
        Me.เริ่มงวดใหม่2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.เริ่มงวดใหม่2.Image = CType(resources.GetObject("เริ่มงวดใหม่2.Image"), System.Drawing.Image)
        Me.เริ่มงวดใหม่2.Name = "เริ่มงวดใหม่2"
        Me.เริ่มงวดใหม่2.Text = "ลบทั้งหมด"
        'ลบตัวเลข2
        Me.ลบตัวเลข2.Name = "ลบตัวเลข2"
        Me.ลบตัวเลข2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ลบทุกเครื่อง2, Me.ลบตัวเลขเครื่องนี้2})
        Me.ลบตัวเลข2.Text = "ลบตัวเลข"
        'ลบทุกเครื่อง2
        Me.ลบทุกเครื่อง2.Name = "ลบทุกเครื่อง2"
        Me.ลบทุกเครื่อง2.Text = "ลบทุกเครื่อง"
        'ลบตัวเลขเครื่องนี้2
        Me.ลบตัวเลขเครื่องนี้2.Name = "ลบตัวเลขเครื่องนี้2"
        Me.ลบตัวเลขเครื่องนี้2.Text = "ลบตัวเลขเครื่องนี้"
        'ลบชื่อลูกค้า2
        Me.ลบชื่อลูกค้า2.Name = "ลบชื่อลูกค้า2"
        Me.ลบชื่อลูกค้า2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ลบทีละคน2, Me.ลบทุกคน2})
        Me.ลบชื่อลูกค้า2.Text = "ลบชื่อลูกค้า"
        'ลบทีละคน2
        Me.ลบทีละคน2.Name = "ลบทีละคน2"
        Me.ลบทีละคน2.Text = "ลบทีละคน"
        'ลบทุกคน2
        Me.ลบทุกคน2.Name = "ลบทุกคน2"
        Me.ลบทุกคน2.Text = "ลบทุกคน"
        'RibbonPanel3
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel3.Style.Class = ""
        Me.RibbonPanel3.StyleMouseDown.Class = ""
        Me.RibbonPanel3.StyleMouseOver.Class = ""
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        'RibbonBar5
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar5.BackgroundStyle.Class = ""
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem4, Me.ButtonItem30})
        Me.RibbonBar5.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(347, 70)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar5.TabIndex = 6
        Me.RibbonBar5.Text = "บี้ย"
        Me.RibbonBar5.TitleStyle.Class = ""
        Me.RibbonBar5.TitleStyleMouseOver.Class = ""
        Me.RibbonBar5.TitleVisible = False
        'ButtonItem2
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "ฝาก/ถอน"
        'ButtonItem4
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "กรุป"
        'ButtonItem30
        Me.ButtonItem30.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem30.Image = CType(resources.GetObject("ButtonItem30.Image"), System.Drawing.Image)
        Me.ButtonItem30.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "ฝาก/ถอน เที่ยง"
        Me.ButtonItem30.Visible = False
        'RibbonPanel4
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 62)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(1409, 73)
        Me.RibbonPanel4.Style.Class = ""
        Me.RibbonPanel4.StyleMouseDown.Class = ""
        Me.RibbonPanel4.StyleMouseOver.Class = ""
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        'RibbonBar7
        Me.RibbonBar7.AutoOverflowEnabled = True
        Me.RibbonBar7.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar7.BackgroundStyle.Class = ""
        Me.RibbonBar7.ContainerControlProcessDialogKey = True
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.m2, Me.m3})
        Me.RibbonBar7.Location = New System.Drawing.Point(593, 0)
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Size = New System.Drawing.Size(377, 70)
        Me.RibbonBar7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar7.TabIndex = 4
        Me.RibbonBar7.Text = "REPORTฝาก-ถอน"
        Me.RibbonBar7.TitleStyle.Class = ""
        Me.RibbonBar7.TitleStyleMouseOver.Class = ""
        Me.RibbonBar7.TitleVisible = False
        'm2
        Me.m2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m2.Image = CType(resources.GetObject("m2.Image"), System.Drawing.Image)
        Me.m2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m2.Name = "m2"
        Me.m2.Text = "เคลียร์บิล ร้าน"
        'm3
        Me.m3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m3.Image = CType(resources.GetObject("m3.Image"), System.Drawing.Image)
        Me.m3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m3.Name = "m3"
        Me.m3.Text = "ลูกค้า"
        'RibbonBar2
        Me.RibbonBar2.AntiAlias = False
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.m1, Me.ButtonItem39, Me.ButtonItem51, Me.ButtonItem31, Me.ButtonItem66})
        Me.RibbonBar2.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(590, 70)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar2.TabIndex = 1
        Me.RibbonBar2.Text = "หัวหน้า"
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleVisible = False
        'm1
        Me.m1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.m1.Image = CType(resources.GetObject("m1.Image"), System.Drawing.Image)
        Me.m1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.m1.Name = "m1"
        Me.m1.Text = "สถิติ"
        'ButtonItem39
        Me.ButtonItem39.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem39.Image = CType(resources.GetObject("ButtonItem39.Image"), System.Drawing.Image)
        Me.ButtonItem39.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Text = "บิลเทพ"
        'ButtonItem51
        Me.ButtonItem51.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem51.Image = CType(resources.GetObject("ButtonItem51.Image"), System.Drawing.Image)
        Me.ButtonItem51.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem51.Name = "ButtonItem51"
        Me.ButtonItem51.Text = "เช็คยอดรับ"
        'ButtonItem31
        Me.ButtonItem31.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem31.Image = CType(resources.GetObject("ButtonItem31.Image"), System.Drawing.Image)
        Me.ButtonItem31.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem32, Me.ButtonItem33})
        Me.ButtonItem31.Text = "หัวหน้า"
        'ButtonItem32
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "ฝาก/ถอน"
        'ButtonItem33
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "ลูกค้า"
        'ButtonItem66
        Me.ButtonItem66.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem66.Image = CType(resources.GetObject("ButtonItem66.Image"), System.Drawing.Image)
        Me.ButtonItem66.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem66.Name = "ButtonItem66"
        Me.ButtonItem66.Text = "รวมยอด"
        'ButtonFile
        Me.ButtonFile.AutoExpandOnClick = True
        Me.ButtonFile.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonFile.Image = My.Resources.Resources._001_15__2_
        Me.ButtonFile.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonFile.ImagePaddingHorizontal = 0
        Me.ButtonFile.ImagePaddingVertical = 0
        Me.ButtonFile.Name = "ButtonFile"
        Me.ButtonFile.ShowSubItems = False
        Me.ButtonFile.Text = "LOGO"
        'ribbonTabItem1
        Me.ribbonTabItem1.Checked = True
        Me.ribbonTabItem1.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Blue
        Me.ribbonTabItem1.Group = Me.RibbonTabItemGroup1
        Me.ribbonTabItem1.Name = "ribbonTabItem1"
        Me.ribbonTabItem1.Panel = Me.ribbonPanel1
        Me.ribbonTabItem1.Text = "เคเบิ้ล"
        'RibbonTabItemGroup1
        Me.RibbonTabItemGroup1.Color = DevComponents.DotNetBar.eRibbonTabGroupColor.Orange
        Me.RibbonTabItemGroup1.GroupTitle = "คอม"
        Me.RibbonTabItemGroup1.Name = "RibbonTabItemGroup1"
        Me.RibbonTabItemGroup1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BackColorGradientAngle = 90
        Me.RibbonTabItemGroup1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopLeft
        Me.RibbonTabItemGroup1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderBottomWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.RibbonTabItemGroup1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderLeftWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderRightWidth = 1
        Me.RibbonTabItemGroup1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup1.Style.BorderTopWidth = 1
        Me.RibbonTabItemGroup1.Style.Class = ""
        Me.RibbonTabItemGroup1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonTabItemGroup1.Style.TextColor = System.Drawing.Color.Black
        Me.RibbonTabItemGroup1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        'RibbonTabItem4
        Me.RibbonTabItem4.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Blue
        Me.RibbonTabItem4.Group = Me.RibbonTabItemGroup1
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "หัวหน้า"
        'RibbonTabItem7
        Me.RibbonTabItem7.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Magenta
        Me.RibbonTabItem7.Group = Me.RibbonTabItemGroup2
        Me.RibbonTabItem7.Name = "RibbonTabItem7"
        Me.RibbonTabItem7.Panel = Me.RibbonPanel7
        Me.RibbonTabItem7.Text = "ตั้งค่า"
        'RibbonTabItemGroup2
        Me.RibbonTabItemGroup2.Color = DevComponents.DotNetBar.eRibbonTabGroupColor.Magenta
        Me.RibbonTabItemGroup2.GroupTitle = "เคเบิ้ล"
        Me.RibbonTabItemGroup2.Name = "RibbonTabItemGroup2"
        Me.RibbonTabItemGroup2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.RibbonTabItemGroup2.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.RibbonTabItemGroup2.Style.BackColorGradientAngle = 90
        Me.RibbonTabItemGroup2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup2.Style.BorderBottomWidth = 1
        Me.RibbonTabItemGroup2.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.RibbonTabItemGroup2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup2.Style.BorderLeftWidth = 1
        Me.RibbonTabItemGroup2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup2.Style.BorderRightWidth = 1
        Me.RibbonTabItemGroup2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup2.Style.BorderTopWidth = 1
        Me.RibbonTabItemGroup2.Style.Class = ""
        Me.RibbonTabItemGroup2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonTabItemGroup2.Style.TextColor = System.Drawing.Color.White
        Me.RibbonTabItemGroup2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.RibbonTabItemGroup2.Style.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonTabItemGroup2.Style.TextShadowOffset = New System.Drawing.Point(1, 1)
        'RibbonTabItem6
        Me.RibbonTabItem6.Name = "RibbonTabItem6"
        Me.RibbonTabItem6.Panel = Me.RibbonPanel6
        Me.RibbonTabItem6.Text = "เคเบิ้ล"
        Me.RibbonTabItem6.Visible = False
        'RibbonTabItem2
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel2
        Me.RibbonTabItem2.Text = "สถานะ"
        'RibbonTabItem5
        Me.RibbonTabItem5.Name = "RibbonTabItem5"
        Me.RibbonTabItem5.Panel = Me.RibbonPanel5
        Me.RibbonTabItem5.Text = "สูตรคำนวณ"
        'RibbonTabItem3
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel3
        Me.RibbonTabItem3.Text = "ร่วมยอด"
        'ButtonItem42
        Me.ButtonItem42.BeginGroup = True
        Me.ButtonItem42.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem42.Image = My.Resources.Resources.thailand
        Me.ButtonItem42.ImagePaddingHorizontal = 6
        Me.ButtonItem42.Name = "ButtonItem42"
        Me.ButtonItem42.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem59, Me.ButtonItem63})
        Me.ButtonItem42.Text = "th"
        Me.ButtonItem42.Tooltip = "ภาษา"
        'ButtonItem59
        Me.ButtonItem59.Image = My.Resources.Resources.thailand
        Me.ButtonItem59.Name = "ButtonItem59"
        Me.ButtonItem59.Text = "th"
        'ButtonItem63
        Me.ButtonItem63.Image = My.Resources.Resources.eng
        Me.ButtonItem63.Name = "ButtonItem63"
        Me.ButtonItem63.Text = "eng"
        'ButtonItem65
        Me.ButtonItem65.BeginGroup = True
        Me.ButtonItem65.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem65.Image = CType(resources.GetObject("ButtonItem65.Image"), System.Drawing.Image)
        Me.ButtonItem65.Name = "ButtonItem65"
        Me.ButtonItem65.Text = "ติดต่อ"
        Me.ButtonItem65.Tooltip = "ติดต่อ"
        'ButtonItem_Version
        Me.ButtonItem_Version.BeginGroup = True
        Me.ButtonItem_Version.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem_Version.Image = My.Resources.Resources._001_30__2_
        Me.ButtonItem_Version.Name = "ButtonItem_Version"
        Me.ButtonItem_Version.Text = "1.1"
        Me.ButtonItem_Version.Tooltip = "1.1"
        'RibbonTabItemGroup3
        Me.RibbonTabItemGroup3.Color = DevComponents.DotNetBar.eRibbonTabGroupColor.Green
        Me.RibbonTabItemGroup3.GroupTitle = "วัน/ที่/เวลา"
        Me.RibbonTabItemGroup3.Name = "RibbonTabItemGroup3"
        Me.RibbonTabItemGroup3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.RibbonTabItemGroup3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.RibbonTabItemGroup3.Style.BackColorGradientAngle = 90
        Me.RibbonTabItemGroup3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup3.Style.BorderBottomWidth = 1
        Me.RibbonTabItemGroup3.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.RibbonTabItemGroup3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup3.Style.BorderLeftWidth = 1
        Me.RibbonTabItemGroup3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup3.Style.BorderRightWidth = 1
        Me.RibbonTabItemGroup3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonTabItemGroup3.Style.BorderTopWidth = 1
        Me.RibbonTabItemGroup3.Style.Class = ""
        Me.RibbonTabItemGroup3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonTabItemGroup3.Style.TextColor = System.Drawing.Color.White
        Me.RibbonTabItemGroup3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.RibbonTabItemGroup3.Style.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonTabItemGroup3.Style.TextShadowOffset = New System.Drawing.Point(1, 1)
        'QatCustomizeItem1
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        'ComboItem1
        Me.ComboItem1.Text = "Blue"
        'ComboItem2
        Me.ComboItem2.Text = "Black"
        'ComboItem3
        Me.ComboItem3.Text = "Silver"
        'ComboItem4
        Me.ComboItem4.Text = "Leaf"
        'ComboItem5
        Me.ComboItem5.Text = "Lion"
        'ComboItem6
        Me.ComboItem6.Text = "Sun"
        'ComboItem7
        Me.ComboItem7.Text = "Olive"
        'ButtonItem8
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Lorem ipsum"
        'ButtonItem9
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "dictum dolor porta"
        'ButtonItem10
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "auctor vel litora"
        'ButtonItem22
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "tempus hendrerit"
        'ButtonItem35
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "Suspendisse ultrices"
        'ButtonItem36
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "tempus hendrerit"
        'ButtonItem23
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "auctor vel litora"
        'ButtonItem34
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "dictum dolor porta"
        'ButtonItem24
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "tempus hendrerit"
        'ButtonItem25
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "tempus hendrerit"
        'ButtonItem26
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "tempus hendrerit"
        'ButtonItem27
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.Text = "tempus hendrerit"
        'StyleManager1
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        'SaveFileDialog1
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.FileName = "Adresses.xml"
        Me.SaveFileDialog1.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"
        'TimerCkhReg
        Me.TimerCkhReg.Interval = 6000
        'TimerUPDATE
        Me.TimerUPDATE.Interval = 300123
        'Timer_CHK_SERVER
        Me.Timer_CHK_SERVER.Interval = 90505
        'TimerHide
        Me.TimerHide.Interval = 998
        'ListView1
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Location = New System.Drawing.Point(529, 450)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(488, 136)
        Me.ListView1.TabIndex = 26
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        'ColumnHeader1
        Me.ColumnHeader1.Text = "#"
        'ColumnHeader2
        Me.ColumnHeader2.Text = "id"
        'ColumnHeader3
        Me.ColumnHeader3.Text = "Browser"
        Me.ColumnHeader3.Width = 146
        'TimerLog
        Me.TimerLog.Interval = 5000
        'Label_MAIN
        Me.Label_MAIN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_MAIN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_MAIN.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label_MAIN.Location = New System.Drawing.Point(636, 523)
        Me.Label_MAIN.Name = "Label_MAIN"
        Me.Label_MAIN.Size = New System.Drawing.Size(319, 62)
        Me.Label_MAIN.TabIndex = 28
        Me.Label_MAIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_MAIN.Visible = False
        'Panel1
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label_IP)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel1.Location = New System.Drawing.Point(215, 454)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 99)
        Me.Panel1.TabIndex = 30
        Me.Panel1.Visible = False
        'Label_IP
        Me.Label_IP.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_IP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_IP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_IP.Location = New System.Drawing.Point(0, 27)
        Me.Label_IP.Name = "Label_IP"
        Me.Label_IP.Size = New System.Drawing.Size(198, 70)
        Me.Label_IP.TabIndex = 2
        Me.Label_IP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ไอพี"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel2
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label_IP_MAIN)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel2.Location = New System.Drawing.Point(420, 454)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(634, 99)
        Me.Panel2.TabIndex = 31
        Me.Panel2.Visible = False
        'Label_IP_MAIN
        Me.Label_IP_MAIN.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_IP_MAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_IP_MAIN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_IP_MAIN.Location = New System.Drawing.Point(0, 27)
        Me.Label_IP_MAIN.Name = "Label_IP_MAIN"
        Me.Label_IP_MAIN.Size = New System.Drawing.Size(632, 70)
        Me.Label_IP_MAIN.TabIndex = 2
        Me.Label_IP_MAIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Gray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(632, 27)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "I P เครื่องหลัก"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel3
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label_REG_ALL)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel3.Location = New System.Drawing.Point(1060, 454)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(345, 99)
        Me.Panel3.TabIndex = 32
        Me.Panel3.Visible = False
        'Label_REG_ALL
        Me.Label_REG_ALL.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_REG_ALL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_REG_ALL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_REG_ALL.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label_REG_ALL.Location = New System.Drawing.Point(0, 27)
        Me.Label_REG_ALL.Name = "Label_REG_ALL"
        Me.Label_REG_ALL.Size = New System.Drawing.Size(343, 70)
        Me.Label_REG_ALL.TabIndex = 2
        Me.Label_REG_ALL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.Gray
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(343, 27)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ลงทะเบียนใหม่/ซื้อ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel4
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label_COMNAME)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel4.Location = New System.Drawing.Point(10, 454)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 99)
        Me.Panel4.TabIndex = 33
        Me.Panel4.Visible = False
        'Label_COMNAME
        Me.Label_COMNAME.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_COMNAME.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_COMNAME.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_COMNAME.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_COMNAME.ForeColor = System.Drawing.Color.Green
        Me.Label_COMNAME.Location = New System.Drawing.Point(0, 27)
        Me.Label_COMNAME.Name = "Label_COMNAME"
        Me.Label_COMNAME.Size = New System.Drawing.Size(198, 70)
        Me.Label_COMNAME.TabIndex = 1
        Me.Label_COMNAME.Text = "Label7"
        Me.Label_COMNAME.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label_COMNAME, "คลิก")
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(198, 27)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "เครื่องลูก"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TimerIP
        Me.TimerIP.Interval = 180000
        'Label_log
        Me.Label_log.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_log.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label_log.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_log.ForeColor = System.Drawing.Color.Gray
        Me.Label_log.Location = New System.Drawing.Point(11, 205)
        Me.Label_log.Name = "Label_log"
        Me.Label_log.Size = New System.Drawing.Size(1072, 242)
        Me.Label_log.TabIndex = 35
        'TimerServer
        Me.TimerServer.Interval = 6152
        'TimerServer_Clear
        Me.TimerServer_Clear.Interval = 200
        'Labelonline
        Me.Labelonline.AutoSize = True
        Me.Labelonline.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelonline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Labelonline.Location = New System.Drawing.Point(31, 7)
        Me.Labelonline.Name = "Labelonline"
        Me.Labelonline.Size = New System.Drawing.Size(202, 19)
        Me.Labelonline.TabIndex = 1
        Me.Labelonline.Text = "Label10"
        Me.ToolTip1.SetToolTip(Me.Labelonline, "Label10")
        'Label2
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(215, 367)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(980, 80)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "ยกเลิกเกมส์"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label2, "Label10")
        Me.Label2.Visible = False
        'PictureBox1
        Me.PictureBox1.Image = My.Resources.Resources.User_group2
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Label10")
        'TimerCHKBLOCK
        Me.TimerCHKBLOCK.Interval = 548546
        'PanelOnline
        Me.PanelOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelOnline.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PanelOnline.Controls.Add(Me.Labelonline)
        Me.PanelOnline.Controls.Add(Me.PictureBox1)
        Me.PanelOnline.Location = New System.Drawing.Point(1201, 421)
        Me.PanelOnline.Name = "PanelOnline"
        Me.PanelOnline.Size = New System.Drawing.Size(204, 33)
        Me.PanelOnline.TabIndex = 37
        Me.PanelOnline.Visible = False
        'TimerUserOnlineBlink
        Me.TimerUserOnlineBlink.Interval = 725
        'TimerUserOnline
        Me.TimerUserOnline.Interval = 270486
        'TimerAreartOK
        Me.TimerAreartOK.Interval = 500
        'TimerBlock
        Me.TimerBlock.Interval = 600
        'LabelALLonline
        Me.LabelALLonline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelALLonline.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.LabelALLonline.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelALLonline.ForeColor = System.Drawing.Color.DimGray
        Me.LabelALLonline.Location = New System.Drawing.Point(1206, 173)
        Me.LabelALLonline.Name = "LabelALLonline"
        Me.LabelALLonline.Size = New System.Drawing.Size(199, 243)
        Me.LabelALLonline.TabIndex = 43
        Me.LabelALLonline.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'TimerRam
        Me.TimerRam.Interval = 2222
        'WebBrowserBlock
        Me.WebBrowserBlock.Location = New System.Drawing.Point(1151, 318)
        Me.WebBrowserBlock.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserBlock.Name = "WebBrowserBlock"
        Me.WebBrowserBlock.ScriptErrorsSuppressed = True
        Me.WebBrowserBlock.Size = New System.Drawing.Size(250, 76)
        Me.WebBrowserBlock.TabIndex = 39
        Me.WebBrowserBlock.Visible = False
        'WebBrowserRent
        Me.WebBrowserRent.Location = New System.Drawing.Point(1151, 236)
        Me.WebBrowserRent.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserRent.Name = "WebBrowserRent"
        Me.WebBrowserRent.ScriptErrorsSuppressed = True
        Me.WebBrowserRent.Size = New System.Drawing.Size(250, 76)
        Me.WebBrowserRent.TabIndex = 41
        Me.WebBrowserRent.Visible = False
        'WebAll1
        Me.WebAll1.Location = New System.Drawing.Point(386, 194)
        Me.WebAll1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebAll1.Name = "WebAll1"
        Me.WebAll1.ScriptErrorsSuppressed = True
        Me.WebAll1.Size = New System.Drawing.Size(413, 187)
        Me.WebAll1.TabIndex = 47
        Me.WebAll1.Visible = False
        'frmMain1
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1417, 612)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label_log)
        Me.Controls.Add(Me.LabelALLonline)
        Me.Controls.Add(Me.tabStrip1)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Controls.Add(Me.barStatus)
        Me.Controls.Add(Me.WebBrowserBlock)
        Me.Controls.Add(Me.WebBrowserRent)
        Me.Controls.Add(Me.WebAll1)
        Me.Controls.Add(Me.PanelOnline)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label_MAIN)
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ribbonControl1.ResumeLayout(False)
        Me.ribbonControl1.PerformLayout()
        Me.ribbonPanel1.ResumeLayout(False)
        Me.RibbonPanel6.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel7.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOnline.ResumeLayout(False)
        Me.PanelOnline.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
