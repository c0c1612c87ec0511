Partial Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_SEMI_NEW))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.เครองทใชงานอยToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.com_use = New System.Windows.Forms.ToolStripMenuItem()
        Me.COM01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelSp = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.Label_status = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Backup = New System.Windows.Forms.Timer(Me.components)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Timer_RunKey = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox3Tod = New System.Windows.Forms.CheckBox()
        Me.Check3UP = New System.Windows.Forms.CheckBox()
        Me.Check2Down = New System.Windows.Forms.CheckBox()
        Me.Check2UP = New System.Windows.Forms.CheckBox()
        Me.Check3Down = New System.Windows.Forms.CheckBox()
        Me.Check2Tod = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCal = New System.Windows.Forms.CheckBox()
        Me.Panel_กรอกอย่างง่าย = New DevComponents.DotNetBar.PanelEx()
        Me.CheckBoxMoney2 = New System.Windows.Forms.CheckBox()
        Me.Tup = New System.Windows.Forms.TextBox()
        Me.Ttod = New System.Windows.Forms.TextBox()
        Me.Tdown = New System.Windows.Forms.TextBox()
        Me.Tnum = New System.Windows.Forms.TextBox()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.CheckBoxMoney = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CheckBoxกลับ = New System.Windows.Forms.CheckBox()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TimerCkhReg = New System.Windows.Forms.Timer(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFind = New System.Windows.Forms.Timer(Me.components)
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CHK_SERVER = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRow = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGoTORows = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPlaySoundArray = New System.Windows.Forms.Timer(Me.components)
        Me.TimerISError = New System.Windows.Forms.Timer(Me.components)
        Me.Timerเลขปิด = New System.Windows.Forms.Timer(Me.components)
        Me.TimerError = New System.Windows.Forms.Timer(Me.components)
        Me.Panelart = New DevComponents.DotNetBar.PanelEx()
        Me.TimerArt = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.LTOTAL_c = New System.Windows.Forms.Label()
        Me.LrunUp_c = New System.Windows.Forms.Label()
        Me.L3tod_c = New System.Windows.Forms.Label()
        Me.LrunDown_c = New System.Windows.Forms.Label()
        Me.L2up_c = New System.Windows.Forms.Label()
        Me.L3up_c = New System.Windows.Forms.Label()
        Me.L2down_c = New System.Windows.Forms.Label()
        Me.L3down_c = New System.Windows.Forms.Label()
        Me.L2tod_c = New System.Windows.Forms.Label()
        Me.LT3_c = New System.Windows.Forms.Label()
        Me.LTrun_c = New System.Windows.Forms.Label()
        Me.LT2_c = New System.Windows.Forms.Label()
        Me.LTOTAL_c23 = New System.Windows.Forms.Label()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Buttonซ่อน = New DevComponents.DotNetBar.ButtonX()
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ButtonRows = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonKAB = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonSound = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelSp.SuspendLayout()
        Me.Panel_กรอกอย่างง่าย.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 458)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(649, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "เลขอั้น 19-11-55"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(649, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "2 ตัวบน"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(649, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "3 ตัวบน"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(649, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "2 ตัวล่าง"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(649, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 25)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "3 ตัวล่าง"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(649, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 25)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "2 ตัวโต๊ด"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(649, 211)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 25)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "3 ตัวโต๊ด"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(649, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 25)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "วิ่งบน"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(649, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 25)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "วิ่งล่าง"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(649, 286)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 25)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "เลขเด็ด"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(649, 311)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 25)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "2 ตัวบน"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(649, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 25)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "3 ตัวบน"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.PaleGreen
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(649, 386)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 25)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "โควต้า"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เครองทใชงานอยToolStripMenuItem1, Me.com_use})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(812, 27)
        Me.MenuStrip1.TabIndex = 66
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'เครองทใชงานอยToolStripMenuItem1
        '
        Me.เครองทใชงานอยToolStripMenuItem1.ForeColor = System.Drawing.Color.Blue
        Me.เครองทใชงานอยToolStripMenuItem1.Name = "เครองทใชงานอยToolStripMenuItem1"
        Me.เครองทใชงานอยToolStripMenuItem1.Size = New System.Drawing.Size(145, 23)
        Me.เครองทใชงานอยToolStripMenuItem1.Text = "เครื่องที่ใช้งานอยู่"
        '
        'com_use
        '
        Me.com_use.BackColor = System.Drawing.Color.Yellow
        Me.com_use.Checked = True
        Me.com_use.CheckState = System.Windows.Forms.CheckState.Checked
        Me.com_use.ForeColor = System.Drawing.Color.Blue
        Me.com_use.Name = "com_use"
        Me.com_use.Size = New System.Drawing.Size(134, 23)
        Me.com_use.Text = "เครื่องหลัก :"
        '
        'COM01ToolStripMenuItem
        '
        Me.COM01ToolStripMenuItem.ForeColor = System.Drawing.Color.ForestGreen
        Me.COM01ToolStripMenuItem.Name = "COM01ToolStripMenuItem"
        Me.COM01ToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.COM01ToolStripMenuItem.Text = "COM (01)  3G : สำรอง"
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(40, 100)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(586, 135)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 67
        Me.PanelEx1.Visible = False
        '
        'PanelSp
        '
        Me.PanelSp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSp.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelSp.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelSp.Controls.Add(Me.ButtonX2)
        Me.PanelSp.Controls.Add(Me.LabelX13)
        Me.PanelSp.Location = New System.Drawing.Point(1, 415)
        Me.PanelSp.Name = "PanelSp"
        Me.PanelSp.Size = New System.Drawing.Size(808, 37)
        Me.PanelSp.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelSp.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelSp.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelSp.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelSp.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelSp.Style.GradientAngle = 90
        Me.PanelSp.TabIndex = 71
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(94, 8)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(140, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 70
        Me.ButtonX2.Text = "อั้น / ปิดรับ"
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Location = New System.Drawing.Point(3, 7)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(111, 23)
        Me.LabelX13.TabIndex = 69
        Me.LabelX13.Text = "เลขอั้นพิเศษ"
        '
        'Label_status
        '
        Me.Label_status.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_status.BackColor = System.Drawing.Color.Green
        Me.Label_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_status.ForeColor = System.Drawing.Color.White
        Me.Label_status.Location = New System.Drawing.Point(648, 31)
        Me.Label_status.Name = "Label_status"
        Me.Label_status.Size = New System.Drawing.Size(161, 27)
        Me.Label_status.TabIndex = 88
        Me.Label_status.Text = "รอเชื่อมต่อโปรแกรม"
        Me.Label_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(649, 361)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 25)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "3 ตัวท้าย"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerShowSum
        '
        Me.TimerShowSum.Interval = 50
        '
        'Timer_Backup
        '
        Me.Timer_Backup.Interval = 10000
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(507, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(302, 23)
        Me.Label39.TabIndex = 85
        Me.Label39.Text = "[ขั้นตอนที่ 6 ] รายละเอียดย่อยของแต่ละเลข"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer_RunKey
        '
        Me.Timer_RunKey.Interval = 10
        '
        'CheckBox3Tod
        '
        Me.CheckBox3Tod.AutoSize = True
        Me.CheckBox3Tod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3Tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox3Tod.Location = New System.Drawing.Point(416, 105)
        Me.CheckBox3Tod.Name = "CheckBox3Tod"
        Me.CheckBox3Tod.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox3Tod.TabIndex = 18
        Me.CheckBox3Tod.Text = "2ตัว โต๊ดกลับ_F3 กลับ"
        Me.ToolTip1.SetToolTip(Me.CheckBox3Tod, "2ตัว โต๊ดกลับ_F3 กลับ")
        Me.CheckBox3Tod.UseVisualStyleBackColor = True
        '
        'Check3UP
        '
        Me.Check3UP.AutoSize = True
        Me.Check3UP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check3UP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Check3UP.Location = New System.Drawing.Point(416, 72)
        Me.Check3UP.Name = "Check3UP"
        Me.Check3UP.Size = New System.Drawing.Size(174, 20)
        Me.Check3UP.TabIndex = 17
        Me.Check3UP.Text = "3ตัว ตรง_F4 กลับ"
        Me.ToolTip1.SetToolTip(Me.Check3UP, "3ตัว ตรง_F4 กลับ")
        Me.Check3UP.UseVisualStyleBackColor = True
        '
        'Check2Down
        '
        Me.Check2Down.AutoSize = True
        Me.Check2Down.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check2Down.ForeColor = System.Drawing.Color.Green
        Me.Check2Down.Location = New System.Drawing.Point(416, 38)
        Me.Check2Down.Name = "Check2Down"
        Me.Check2Down.Size = New System.Drawing.Size(178, 20)
        Me.Check2Down.TabIndex = 16
        Me.Check2Down.Text = "2 ตัว ล่าง_F5 รันเลข"
        Me.ToolTip1.SetToolTip(Me.Check2Down, "2 ตัว ล่าง_F5 รันเลข")
        Me.Check2Down.UseVisualStyleBackColor = True
        '
        'Check2UP
        '
        Me.Check2UP.AutoSize = True
        Me.Check2UP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check2UP.ForeColor = System.Drawing.Color.Green
        Me.Check2UP.Location = New System.Drawing.Point(416, 22)
        Me.Check2UP.Name = "Check2UP"
        Me.Check2UP.Size = New System.Drawing.Size(174, 20)
        Me.Check2UP.TabIndex = 15
        Me.Check2UP.Text = "2 ตัว บน_F2 รันเลข"
        Me.ToolTip1.SetToolTip(Me.Check2UP, "2 ตัว บน_F2 รันเลข")
        Me.Check2UP.UseVisualStyleBackColor = True
        '
        'Check3Down
        '
        Me.Check3Down.AutoSize = True
        Me.Check3Down.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check3Down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Check3Down.Location = New System.Drawing.Point(416, 89)
        Me.Check3Down.Name = "Check3Down"
        Me.Check3Down.Size = New System.Drawing.Size(178, 20)
        Me.Check3Down.TabIndex = 14
        Me.Check3Down.Text = "3ตัว โต๊ด_F2 กลับ"
        Me.ToolTip1.SetToolTip(Me.Check3Down, "3ตัว โต๊ด_F2 กลับ")
        Me.Check3Down.UseVisualStyleBackColor = True
        '
        'Check2Tod
        '
        Me.Check2Tod.AutoSize = True
        Me.Check2Tod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check2Tod.ForeColor = System.Drawing.Color.Green
        Me.Check2Tod.Location = New System.Drawing.Point(416, 55)
        Me.Check2Tod.Name = "Check2Tod"
        Me.Check2Tod.Size = New System.Drawing.Size(180, 20)
        Me.Check2Tod.TabIndex = 13
        Me.Check2Tod.Text = "2 ตัว โต๊ด_F3 รันเลข"
        Me.ToolTip1.SetToolTip(Me.Check2Tod, "2 ตัว โต๊ด_F3 รันเลข")
        Me.Check2Tod.UseVisualStyleBackColor = True
        '
        'CheckBoxCal
        '
        Me.CheckBoxCal.AutoSize = True
        Me.CheckBoxCal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxCal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxCal.Location = New System.Drawing.Point(416, 4)
        Me.CheckBoxCal.Name = "CheckBoxCal"
        Me.CheckBoxCal.Size = New System.Drawing.Size(352, 20)
        Me.CheckBoxCal.TabIndex = 21
        Me.CheckBoxCal.Text = "Enabled : กดกลับ  ,  :รันเลข , = บวก , - ลบ , / หาร"
        Me.ToolTip1.SetToolTip(Me.CheckBoxCal, "Enabled : กดกลับ  ,  :รันเลข , = บวก , - ลบ , / หาร")
        Me.CheckBoxCal.UseVisualStyleBackColor = True
        '
        'Panel_กรอกอย่างง่าย
        '
        Me.Panel_กรอกอย่างง่าย.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_กรอกอย่างง่าย.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_กรอกอย่างง่าย.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.CheckBoxMoney2)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Tup)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.ButtonX4)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Ttod)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Buttonซ่อน)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.CheckBoxCal)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Tdown)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Tnum)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX9)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.CheckBox3Tod)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Check3UP)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Check2Down)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Check2UP)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Check3Down)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Check2Tod)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.CheckBoxMoney)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.Label42)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.CheckBoxกลับ)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX8)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX7)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX6)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX5)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX4)
        Me.Panel_กรอกอย่างง่าย.Controls.Add(Me.LabelX3)
        Me.Panel_กรอกอย่างง่าย.Location = New System.Drawing.Point(0, 356)
        Me.Panel_กรอกอย่างง่าย.Name = "Panel_กรอกอย่างง่าย"
        Me.Panel_กรอกอย่างง่าย.Size = New System.Drawing.Size(812, 128)
        Me.Panel_กรอกอย่างง่าย.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_กรอกอย่างง่าย.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_กรอกอย่างง่าย.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel_กรอกอย่างง่าย.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_กรอกอย่างง่าย.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_กรอกอย่างง่าย.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_กรอกอย่างง่าย.Style.GradientAngle = 90
        Me.Panel_กรอกอย่างง่าย.TabIndex = 86
        Me.Panel_กรอกอย่างง่าย.Visible = False
        '
        'CheckBoxMoney2
        '
        Me.CheckBoxMoney2.AutoSize = True
        Me.CheckBoxMoney2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxMoney2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxMoney2.Location = New System.Drawing.Point(29, 103)
        Me.CheckBoxMoney2.Name = "CheckBoxMoney2"
        Me.CheckBoxMoney2.Size = New System.Drawing.Size(258, 23)
        Me.CheckBoxMoney2.TabIndex = 22
        Me.CheckBoxMoney2.Text = "ครั้งเดียว ยอดไม่เท่ากัน ของเลขนี้"
        Me.CheckBoxMoney2.UseVisualStyleBackColor = True
        Me.CheckBoxMoney2.Visible = False
        '
        'Tup
        '
        Me.Tup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tup.Enabled = False
        Me.Tup.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tup.Location = New System.Drawing.Point(149, 46)
        Me.Tup.MaxLength = 6
        Me.Tup.Name = "Tup"
        Me.Tup.Size = New System.Drawing.Size(85, 33)
        Me.Tup.TabIndex = 5
        '
        'Ttod
        '
        Me.Ttod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ttod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ttod.Enabled = False
        Me.Ttod.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ttod.Location = New System.Drawing.Point(236, 46)
        Me.Ttod.MaxLength = 6
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(85, 33)
        Me.Ttod.TabIndex = 7
        '
        'Tdown
        '
        Me.Tdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Tdown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tdown.Enabled = False
        Me.Tdown.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tdown.Location = New System.Drawing.Point(323, 46)
        Me.Tdown.MaxLength = 6
        Me.Tdown.Name = "Tdown"
        Me.Tdown.Size = New System.Drawing.Size(85, 33)
        Me.Tdown.TabIndex = 6
        '
        'Tnum
        '
        Me.Tnum.BackColor = System.Drawing.Color.LightCyan
        Me.Tnum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tnum.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tnum, True)
        Me.Tnum.Location = New System.Drawing.Point(8, 46)
        Me.Tnum.MaxLength = 5
        Me.Tnum.Name = "Tnum"
        Me.Tnum.Size = New System.Drawing.Size(139, 33)
        Me.Tnum.TabIndex = 4
        Me.Tnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(50, 24)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(123, 24)
        Me.LabelX9.TabIndex = 19
        Me.LabelX9.Text = "<< ช่วยกดทุกข้อ"
        '
        'CheckBoxMoney
        '
        Me.CheckBoxMoney.AutoSize = True
        Me.CheckBoxMoney.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxMoney.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxMoney.Location = New System.Drawing.Point(7, 81)
        Me.CheckBoxMoney.Name = "CheckBoxMoney"
        Me.CheckBoxMoney.Size = New System.Drawing.Size(84, 23)
        Me.CheckBoxMoney.TabIndex = 12
        Me.CheckBoxMoney.Text = "แทงหาย"
        Me.CheckBoxMoney.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 107)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(395, 16)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "แทงหาย = ลบเลขเดิม แทนที่ด้วยเลขใหม่ ,  แทงกลับ = แทงเลขนี้ 2 ตัว"
        '
        'CheckBoxกลับ
        '
        Me.CheckBoxกลับ.AutoSize = True
        Me.CheckBoxกลับ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxกลับ.Location = New System.Drawing.Point(97, 81)
        Me.CheckBoxกลับ.Name = "CheckBoxกลับ"
        Me.CheckBoxกลับ.Size = New System.Drawing.Size(60, 23)
        Me.CheckBoxกลับ.TabIndex = 10
        Me.CheckBoxกลับ.Text = "กลับ"
        Me.CheckBoxกลับ.UseVisualStyleBackColor = True
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(11, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(773, 22)
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "ขั้นตอนการกรอก :  แทงหาย = ลบเลขเดิม แทนที่ด้วยเลขใหม่ , แทงกลับ = แทงเลขนี้ 2 " & _
            "ตัว"
        Me.LabelX8.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX7.Location = New System.Drawing.Point(258, 24)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(36, 23)
        Me.LabelX7.TabIndex = 3
        Me.LabelX7.Text = "รวม"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX6.Location = New System.Drawing.Point(346, 22)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(36, 23)
        Me.LabelX6.TabIndex = 2
        Me.LabelX6.Text = "ล่าง"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX5.Location = New System.Drawing.Point(173, 23)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(36, 23)
        Me.LabelX5.TabIndex = 1
        Me.LabelX5.Text = "บน"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX4.Location = New System.Drawing.Point(7, 24)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(46, 23)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "เลข"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(21, 26)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(28, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "เลข"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TimerCkhReg
        '
        Me.TimerCkhReg.Interval = 5000
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Timer4
        '
        Me.Timer4.Interval = 300
        '
        'LabelX12
        '
        Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(507, 458)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(145, 24)
        Me.LabelX12.TabIndex = 87
        Me.LabelX12.Text = "6.62.19"
        '
        'Timer5
        '
        Me.Timer5.Interval = 500
        '
        'Timer_CHK_SERVER
        '
        Me.Timer_CHK_SERVER.Interval = 5000
        '
        'TimerRow
        '
        Me.TimerRow.Interval = 1000
        '
        'TimerGoTORows
        '
        Me.TimerGoTORows.Interval = 200
        '
        'TimerPlaySoundArray
        '
        Me.TimerPlaySoundArray.Interval = 200
        '
        'TimerISError
        '
        Me.TimerISError.Interval = 1000
        '
        'Timerเลขปิด
        '
        Me.Timerเลขปิด.Interval = 180000
        '
        'TimerError
        '
        Me.TimerError.Interval = 3000
        '
        'Panelart
        '
        Me.Panelart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panelart.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panelart.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panelart.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panelart.Location = New System.Drawing.Point(78, 456)
        Me.Panelart.Name = "Panelart"
        Me.Panelart.Size = New System.Drawing.Size(281, 25)
        Me.Panelart.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panelart.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panelart.Style.BackColor2.Color = System.Drawing.Color.Red
        Me.Panelart.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panelart.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panelart.Style.ForeColor.Color = System.Drawing.Color.Snow
        Me.Panelart.Style.GradientAngle = 90
        Me.Panelart.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.Panelart.TabIndex = 23
        Me.Panelart.Text = "Click!เมื่อพิมพ์เลข ต้องกด Enter 1 ครั้ง บันทึกทันที ไม่แสดงเลข"
        Me.Panelart.Visible = False
        '
        'TimerArt
        '
        Me.TimerArt.Interval = 700
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(1, 31)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(642, 380)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 95
        Me.PanelEx4.Text = "PanelEx4"
        Me.PanelEx4.Visible = False
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c.BackColor = System.Drawing.Color.Green
        Me.LTOTAL_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c.Location = New System.Drawing.Point(707, 386)
        Me.LTOTAL_c.Name = "LTOTAL_c"
        Me.LTOTAL_c.Size = New System.Drawing.Size(102, 25)
        Me.LTOTAL_c.TabIndex = 105
        Me.LTOTAL_c.Text = "00000000"
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_c
        '
        Me.LrunUp_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LrunUp_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunUp_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUp_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunUp_c.ForeColor = System.Drawing.Color.Black
        Me.LrunUp_c.Location = New System.Drawing.Point(707, 236)
        Me.LrunUp_c.Name = "LrunUp_c"
        Me.LrunUp_c.Size = New System.Drawing.Size(102, 25)
        Me.LrunUp_c.TabIndex = 104
        Me.LrunUp_c.Text = "00000000"
        Me.LrunUp_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_c
        '
        Me.L3tod_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L3tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3tod_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3tod_c.ForeColor = System.Drawing.Color.Black
        Me.L3tod_c.Location = New System.Drawing.Point(707, 211)
        Me.L3tod_c.Name = "L3tod_c"
        Me.L3tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L3tod_c.TabIndex = 103
        Me.L3tod_c.Text = "00000000"
        Me.L3tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_c
        '
        Me.LrunDown_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LrunDown_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunDown_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunDown_c.ForeColor = System.Drawing.Color.Black
        Me.LrunDown_c.Location = New System.Drawing.Point(707, 261)
        Me.LrunDown_c.Name = "LrunDown_c"
        Me.LrunDown_c.Size = New System.Drawing.Size(102, 25)
        Me.LrunDown_c.TabIndex = 108
        Me.LrunDown_c.Text = "00000000"
        Me.LrunDown_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2up_c
        '
        Me.L2up_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2up_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2up_c.ForeColor = System.Drawing.Color.Black
        Me.L2up_c.Location = New System.Drawing.Point(707, 86)
        Me.L2up_c.Name = "L2up_c"
        Me.L2up_c.Size = New System.Drawing.Size(102, 25)
        Me.L2up_c.TabIndex = 107
        Me.L2up_c.Text = "00000000"
        Me.L2up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_c
        '
        Me.L3up_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L3up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up_c.ForeColor = System.Drawing.Color.Black
        Me.L3up_c.Location = New System.Drawing.Point(707, 111)
        Me.L3up_c.Name = "L3up_c"
        Me.L3up_c.Size = New System.Drawing.Size(102, 25)
        Me.L3up_c.TabIndex = 106
        Me.L3up_c.Text = "00000000"
        Me.L3up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_c
        '
        Me.L2down_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2down_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2down_c.ForeColor = System.Drawing.Color.Black
        Me.L2down_c.Location = New System.Drawing.Point(707, 136)
        Me.L2down_c.Name = "L2down_c"
        Me.L2down_c.Size = New System.Drawing.Size(102, 25)
        Me.L2down_c.TabIndex = 97
        Me.L2down_c.Text = "00000000"
        Me.L2down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down_c
        '
        Me.L3down_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L3down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3down_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3down_c.ForeColor = System.Drawing.Color.Black
        Me.L3down_c.Location = New System.Drawing.Point(707, 161)
        Me.L3down_c.Name = "L3down_c"
        Me.L3down_c.Size = New System.Drawing.Size(102, 25)
        Me.L3down_c.TabIndex = 98
        Me.L3down_c.Text = "00000000"
        Me.L3down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_c
        '
        Me.L2tod_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2tod_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2tod_c.ForeColor = System.Drawing.Color.Black
        Me.L2tod_c.Location = New System.Drawing.Point(707, 186)
        Me.L2tod_c.Name = "L2tod_c"
        Me.L2tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L2tod_c.TabIndex = 99
        Me.L2tod_c.Text = "00000000"
        Me.L2tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3_c
        '
        Me.LT3_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT3_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3_c.ForeColor = System.Drawing.Color.Black
        Me.LT3_c.Location = New System.Drawing.Point(707, 336)
        Me.LT3_c.Name = "LT3_c"
        Me.LT3_c.Size = New System.Drawing.Size(102, 25)
        Me.LT3_c.TabIndex = 102
        Me.LT3_c.Text = "00000000"
        Me.LT3_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun_c
        '
        Me.LTrun_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTrun_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun_c.ForeColor = System.Drawing.Color.White
        Me.LTrun_c.Location = New System.Drawing.Point(707, 286)
        Me.LTrun_c.Name = "LTrun_c"
        Me.LTrun_c.Size = New System.Drawing.Size(102, 25)
        Me.LTrun_c.TabIndex = 101
        Me.LTrun_c.Text = "00000000"
        Me.LTrun_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_c
        '
        Me.LT2_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT2_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2_c.ForeColor = System.Drawing.Color.Black
        Me.LT2_c.Location = New System.Drawing.Point(707, 311)
        Me.LT2_c.Name = "LT2_c"
        Me.LT2_c.Size = New System.Drawing.Size(102, 25)
        Me.LT2_c.TabIndex = 100
        Me.LT2_c.Text = "00000000"
        Me.LT2_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_c23
        '
        Me.LTOTAL_c23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL_c23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c23.Location = New System.Drawing.Point(707, 361)
        Me.LTOTAL_c23.Name = "LTOTAL_c23"
        Me.LTOTAL_c23.Size = New System.Drawing.Size(102, 25)
        Me.LTOTAL_c23.TabIndex = 109
        Me.LTOTAL_c23.Text = "00000000"
        Me.LTOTAL_c23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(306, 25)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(32, 18)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 20
        Me.ButtonX4.Tooltip = "สามารถเรียงหมวดอื่นได้อีก"
        '
        'Buttonซ่อน
        '
        Me.Buttonซ่อน.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Buttonซ่อน.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonซ่อน.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Buttonซ่อน.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonซ่อน.FocusCuesEnabled = False
        Me.Buttonซ่อน.Image = CType(resources.GetObject("Buttonซ่อน.Image"), System.Drawing.Image)
        Me.Buttonซ่อน.Location = New System.Drawing.Point(739, 0)
        Me.Buttonซ่อน.Name = "Buttonซ่อน"
        Me.Buttonซ่อน.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(0, 0, 10, 10)
        Me.Buttonซ่อน.Size = New System.Drawing.Size(69, 25)
        Me.Buttonซ่อน.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Buttonซ่อน.TabIndex = 8
        Me.Buttonซ่อน.Text = "ซ่อน"
        '
        'DG
        '
        Me.DG.AllowAddNew = True
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Free
        Me.DG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Light3D
        Me.DG.CellButtonImage = CType(resources.GetObject("DG.CellButtonImage"), System.Drawing.Image)
        Me.DG.ColumnInfo = resources.GetString("DG.ColumnInfo")
        Me.DG.EditOptions = C1.Win.C1FlexGrid.EditFlags.Default
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.Location = New System.Drawing.Point(4, 31)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.Rows.Count = 6
        Me.DG.Rows.DefaultSize = 26
        Me.DG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.DG.Size = New System.Drawing.Size(638, 380)
        Me.DG.StyleInfo = resources.GetString("DG.StyleInfo")
        Me.DG.TabIndex = 0
        '
        'ButtonRows
        '
        Me.ButtonRows.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRows.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonRows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRows.FocusCuesEnabled = False
        Me.ButtonRows.Image = My.Resources.Resources.gem_okay
        Me.ButtonRows.Location = New System.Drawing.Point(260, 456)
        Me.ButtonRows.Name = "ButtonRows"
        Me.ButtonRows.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonRows.Size = New System.Drawing.Size(99, 25)
        Me.ButtonRows.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonRows.TabIndex = 94
        Me.ButtonRows.Text = "จบ [รัว*]"
        Me.ButtonRows.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonRows.Tooltip = "[PageDown]"
        '
        'ButtonKAB
        '
        Me.ButtonKAB.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonKAB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonKAB.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonKAB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonKAB.FocusCuesEnabled = False
        Me.ButtonKAB.Image = My.Resources.Resources.gem_remove
        Me.ButtonKAB.Location = New System.Drawing.Point(80, 456)
        Me.ButtonKAB.Name = "ButtonKAB"
        Me.ButtonKAB.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonKAB.Size = New System.Drawing.Size(177, 25)
        Me.ButtonKAB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonKAB.TabIndex = 93
        Me.ButtonKAB.Text = "ยกเลิก [รัว *]"
        Me.ButtonKAB.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonKAB.Tooltip = "ยกเลิกการรัน [ESC]"
        '
        'ButtonSound
        '
        Me.ButtonSound.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSound.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonSound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSound.FocusCuesEnabled = False
        Me.ButtonSound.Image = My.Resources.Resources.sound_low
        Me.ButtonSound.Location = New System.Drawing.Point(1, 456)
        Me.ButtonSound.Name = "ButtonSound"
        Me.ButtonSound.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonSound.Size = New System.Drawing.Size(76, 25)
        Me.ButtonSound.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonSound.TabIndex = 92
        Me.ButtonSound.Text = "ไฟล์เสียง"
        Me.ButtonSound.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonSound.Tooltip = "ไฟล์เสียง [Ctrl-F1]"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.Checked = True
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(658, 453)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10, 10, 0, 0)
        Me.ButtonX3.Size = New System.Drawing.Size(154, 31)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 9
        Me.ButtonX3.Text = "บันทึก [F8]"
        '
        'FrmLottoSP4_SEMI_NEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(812, 483)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Panel_กรอกอย่างง่าย)
        Me.Controls.Add(Me.LTOTAL_c)
        Me.Controls.Add(Me.LrunUp_c)
        Me.Controls.Add(Me.L3tod_c)
        Me.Controls.Add(Me.LrunDown_c)
        Me.Controls.Add(Me.L2up_c)
        Me.Controls.Add(Me.L3up_c)
        Me.Controls.Add(Me.L2down_c)
        Me.Controls.Add(Me.L3down_c)
        Me.Controls.Add(Me.L2tod_c)
        Me.Controls.Add(Me.LT3_c)
        Me.Controls.Add(Me.LTrun_c)
        Me.Controls.Add(Me.LT2_c)
        Me.Controls.Add(Me.LTOTAL_c23)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label_status)
        Me.Controls.Add(Me.PanelSp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panelart)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ButtonRows)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ButtonKAB)
        Me.Controls.Add(Me.ButtonSound)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLottoSP4_SEMI_NEW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รับแทงหวย(กดเลือกเลข เอง)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelSp.ResumeLayout(False)
        Me.Panel_กรอกอย่างง่าย.ResumeLayout(False)
        Me.Panel_กรอกอย่างง่าย.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
