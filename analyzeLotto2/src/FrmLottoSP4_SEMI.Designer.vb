Partial Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_SEMI))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.L2up = New System.Windows.Forms.Label
        Me.L3up = New System.Windows.Forms.Label
        Me.L2down = New System.Windows.Forms.Label
        Me.L3down = New System.Windows.Forms.Label
        Me.L2tod = New System.Windows.Forms.Label
        Me.LrunUp = New System.Windows.Forms.Label
        Me.L3tod = New System.Windows.Forms.Label
        Me.LrunDown = New System.Windows.Forms.Label
        Me.LTrun = New System.Windows.Forms.Label
        Me.LT2 = New System.Windows.Forms.Label
        Me.LT3 = New System.Windows.Forms.Label
        Me.LTOTAL = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.เครองทใชงานอยToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.com_use = New System.Windows.Forms.ToolStripMenuItem
        Me.คลกเพอเปลยนเครองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COM01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.L3down_p = New System.Windows.Forms.Label
        Me.L2tod_p = New System.Windows.Forms.Label
        Me.L2down_p = New System.Windows.Forms.Label
        Me.LrunUp_p = New System.Windows.Forms.Label
        Me.L3up_p = New System.Windows.Forms.Label
        Me.L3tod_p = New System.Windows.Forms.Label
        Me.L2up_p = New System.Windows.Forms.Label
        Me.LrunDown_p = New System.Windows.Forms.Label
        Me.LTOTAL_p = New System.Windows.Forms.Label
        Me.LT2_p = New System.Windows.Forms.Label
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Ltime = New DevComponents.DotNetBar.PanelEx
        Me.LTOTAL_c23 = New System.Windows.Forms.Label
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.LTOTAL_p23 = New System.Windows.Forms.Label
        Me.LTOTAL23 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.LT3_p = New System.Windows.Forms.Label
        Me.L2up_c = New System.Windows.Forms.Label
        Me.L3up_c = New System.Windows.Forms.Label
        Me.LT3_c = New System.Windows.Forms.Label
        Me.L2down_c = New System.Windows.Forms.Label
        Me.L3down_c = New System.Windows.Forms.Label
        Me.L2tod_c = New System.Windows.Forms.Label
        Me.LrunUp_c = New System.Windows.Forms.Label
        Me.L3tod_c = New System.Windows.Forms.Label
        Me.LrunDown_c = New System.Windows.Forms.Label
        Me.LTrun_c = New System.Windows.Forms.Label
        Me.LTOTAL_c = New System.Windows.Forms.Label
        Me.LT2_c = New System.Windows.Forms.Label
        Me.LTrun_p = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Backup = New System.Windows.Forms.Timer(Me.components)
        Me.Label39 = New System.Windows.Forms.Label
        Me.Timer_RunKey = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerConnection = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBoxDown = New System.Windows.Forms.CheckBox
        Me.CheckBoxTod = New System.Windows.Forms.CheckBox
        Me.CheckBoxMoney = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.CheckBoxกลับ = New System.Windows.Forms.CheckBox
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Ttod = New System.Windows.Forms.TextBox
        Me.Tdown = New System.Windows.Forms.TextBox
        Me.Tup = New System.Windows.Forms.TextBox
        Me.Tnum = New System.Windows.Forms.TextBox
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.TimerCkhReg = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_status = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.Timer_CHK_SERVER = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(175, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "บน(2ตัว)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(152, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "บน(3ตัว)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "ล่าง(2ตัว)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(152, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 25)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "ล่าง(3ตัว)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(303, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 25)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "โต๊ด(2ตัว)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(303, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 25)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "โต๊ด(3ตัว)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(454, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 25)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "วิ่ง"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(454, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 25)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "วิ่ง"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(769, 314)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 25)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "ต่อ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(169, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 25)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "เลข"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(170, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 25)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "เลข"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.PaleGreen
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(454, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 25)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "บาท"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(243, -16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 25)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "ชื่อลูกค้า"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'L2up
        '
        Me.L2up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2up.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.Black
        Me.L2up.Location = New System.Drawing.Point(243, 9)
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(119, 25)
        Me.L2up.TabIndex = 3
        Me.L2up.Text = "99999999"
        Me.L2up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2up.Visible = False
        '
        'L3up
        '
        Me.L3up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.Black
        Me.L3up.Location = New System.Drawing.Point(243, 34)
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(119, 25)
        Me.L3up.TabIndex = 3
        Me.L3up.Text = "99999999"
        Me.L3up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3up.Visible = False
        '
        'L2down
        '
        Me.L2down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2down.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2down.ForeColor = System.Drawing.Color.Black
        Me.L2down.Location = New System.Drawing.Point(243, 59)
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(119, 25)
        Me.L2down.TabIndex = 3
        Me.L2down.Text = "99999999"
        Me.L2down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2down.Visible = False
        '
        'L3down
        '
        Me.L3down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3down.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3down.ForeColor = System.Drawing.Color.Black
        Me.L3down.Location = New System.Drawing.Point(243, 84)
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(119, 25)
        Me.L3down.TabIndex = 3
        Me.L3down.Text = "99999999"
        Me.L3down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3down.Visible = False
        '
        'L2tod
        '
        Me.L2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.Black
        Me.L2tod.Location = New System.Drawing.Point(243, 109)
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(119, 25)
        Me.L2tod.TabIndex = 3
        Me.L2tod.Text = "99999999"
        Me.L2tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2tod.Visible = False
        '
        'LrunUp
        '
        Me.LrunUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunUp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.Black
        Me.LrunUp.Location = New System.Drawing.Point(243, 159)
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Size = New System.Drawing.Size(119, 25)
        Me.LrunUp.TabIndex = 3
        Me.LrunUp.Text = "99999999"
        Me.LrunUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LrunUp.Visible = False
        '
        'L3tod
        '
        Me.L3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.Black
        Me.L3tod.Location = New System.Drawing.Point(243, 134)
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(119, 25)
        Me.L3tod.TabIndex = 3
        Me.L3tod.Text = "99999999"
        Me.L3tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3tod.Visible = False
        '
        'LrunDown
        '
        Me.LrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.Black
        Me.LrunDown.Location = New System.Drawing.Point(243, 184)
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Size = New System.Drawing.Size(119, 25)
        Me.LrunDown.TabIndex = 3
        Me.LrunDown.Text = "99999999"
        Me.LrunDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LrunDown.Visible = False
        '
        'LTrun
        '
        Me.LTrun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTrun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun.ForeColor = System.Drawing.Color.White
        Me.LTrun.Location = New System.Drawing.Point(243, 209)
        Me.LTrun.Name = "LTrun"
        Me.LTrun.Size = New System.Drawing.Size(119, 25)
        Me.LTrun.TabIndex = 3
        Me.LTrun.Text = "99999999"
        Me.LTrun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTrun.Visible = False
        '
        'LT2
        '
        Me.LT2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2.ForeColor = System.Drawing.Color.Black
        Me.LT2.Location = New System.Drawing.Point(599, 346)
        Me.LT2.Name = "LT2"
        Me.LT2.Size = New System.Drawing.Size(119, 25)
        Me.LT2.TabIndex = 3
        Me.LT2.Text = "99999999"
        Me.LT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT2.Visible = False
        '
        'LT3
        '
        Me.LT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3.ForeColor = System.Drawing.Color.Black
        Me.LT3.Location = New System.Drawing.Point(841, 346)
        Me.LT3.Name = "LT3"
        Me.LT3.Size = New System.Drawing.Size(119, 25)
        Me.LT3.TabIndex = 3
        Me.LT3.Text = "99999999"
        Me.LT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3.Visible = False
        '
        'LTOTAL
        '
        Me.LTOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL.BackColor = System.Drawing.Color.Green
        Me.LTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL.ForeColor = System.Drawing.Color.White
        Me.LTOTAL.Location = New System.Drawing.Point(841, 396)
        Me.LTOTAL.Name = "LTOTAL"
        Me.LTOTAL.Size = New System.Drawing.Size(119, 25)
        Me.LTOTAL.TabIndex = 3
        Me.LTOTAL.Text = "99999999"
        Me.LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เครองทใชงานอยToolStripMenuItem1, Me.com_use, Me.คลกเพอเปลยนเครองToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(613, 24)
        Me.MenuStrip1.TabIndex = 66
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'เครองทใชงานอยToolStripMenuItem1
        '
        Me.เครองทใชงานอยToolStripMenuItem1.ForeColor = System.Drawing.Color.Blue
        Me.เครองทใชงานอยToolStripMenuItem1.Name = "เครองทใชงานอยToolStripMenuItem1"
        Me.เครองทใชงานอยToolStripMenuItem1.Size = New System.Drawing.Size(120, 20)
        Me.เครองทใชงานอยToolStripMenuItem1.Text = "เครื่องที่ใช้งานอยู่"
        '
        'com_use
        '
        Me.com_use.BackColor = System.Drawing.Color.Yellow
        Me.com_use.Checked = True
        Me.com_use.CheckState = System.Windows.Forms.CheckState.Checked
        Me.com_use.ForeColor = System.Drawing.Color.Blue
        Me.com_use.Name = "com_use"
        Me.com_use.Size = New System.Drawing.Size(111, 20)
        Me.com_use.Text = "เครื่อง:13 จอ:1"
        '
        'คลกเพอเปลยนเครองToolStripMenuItem
        '
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Enabled = False
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Name = "คลกเพอเปลยนเครองToolStripMenuItem"
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Size = New System.Drawing.Size(143, 20)
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Text = "คลิกเพื่อเปลี่ยนเครื่อง"
        '
        'COM01ToolStripMenuItem
        '
        Me.COM01ToolStripMenuItem.ForeColor = System.Drawing.Color.ForestGreen
        Me.COM01ToolStripMenuItem.Name = "COM01ToolStripMenuItem"
        Me.COM01ToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.COM01ToolStripMenuItem.Text = "ToolStripMenuItem2"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(238, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(347, 43)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 67
        Me.PanelEx1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(0, 29)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(613, 439)
        Me.Panel2.TabIndex = 68
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.PanelEx1)
        Me.Panel4.Controls.Add(Me.DG)
        Me.Panel4.Controls.Add(Me.Ltime)
        Me.Panel4.Controls.Add(Me.LTOTAL_c23)
        Me.Panel4.Controls.Add(Me.PanelEx4)
        Me.Panel4.Controls.Add(Me.LTOTAL_p23)
        Me.Panel4.Controls.Add(Me.LTOTAL23)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.LT3_p)
        Me.Panel4.Controls.Add(Me.L2up_c)
        Me.Panel4.Controls.Add(Me.L3up_c)
        Me.Panel4.Controls.Add(Me.LT3_c)
        Me.Panel4.Controls.Add(Me.L2down_c)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.L3down_c)
        Me.Panel4.Controls.Add(Me.L2tod_c)
        Me.Panel4.Controls.Add(Me.LTOTAL)
        Me.Panel4.Controls.Add(Me.LrunUp_c)
        Me.Panel4.Controls.Add(Me.L3tod_c)
        Me.Panel4.Controls.Add(Me.LrunDown_c)
        Me.Panel4.Controls.Add(Me.LTrun_c)
        Me.Panel4.Controls.Add(Me.LTOTAL_c)
        Me.Panel4.Controls.Add(Me.LT2_c)
        Me.Panel4.Controls.Add(Me.LTrun_p)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.LTrun)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.L2up)
        Me.Panel4.Controls.Add(Me.LrunDown)
        Me.Panel4.Controls.Add(Me.L3up)
        Me.Panel4.Controls.Add(Me.L3tod)
        Me.Panel4.Controls.Add(Me.L2down)
        Me.Panel4.Controls.Add(Me.LrunUp)
        Me.Panel4.Controls.Add(Me.L3down)
        Me.Panel4.Controls.Add(Me.L2tod)
        Me.Panel4.Controls.Add(Me.LT3)
        Me.Panel4.Controls.Add(Me.LT2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(613, 439)
        Me.Panel4.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L3down_p)
        Me.Panel1.Controls.Add(Me.L2tod_p)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.L2down_p)
        Me.Panel1.Controls.Add(Me.LrunUp_p)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.L3up_p)
        Me.Panel1.Controls.Add(Me.L3tod_p)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.L2up_p)
        Me.Panel1.Controls.Add(Me.LrunDown_p)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.LTOTAL_p)
        Me.Panel1.Controls.Add(Me.LT2_p)
        Me.Panel1.Location = New System.Drawing.Point(2, 255)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(613, 88)
        Me.Panel1.TabIndex = 82
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "เลือกความ"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(69, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(107, 20)
        Me.CheckBox1.TabIndex = 68
        Me.CheckBox1.Text = "ค่าบริการC-D"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'L3down_p
        '
        Me.L3down_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3down_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3down_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3down_p.ForeColor = System.Drawing.Color.Black
        Me.L3down_p.Location = New System.Drawing.Point(211, 29)
        Me.L3down_p.Name = "L3down_p"
        Me.L3down_p.Size = New System.Drawing.Size(93, 25)
        Me.L3down_p.TabIndex = 3
        Me.L3down_p.Text = "99999999"
        Me.L3down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_p
        '
        Me.L2tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2tod_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2tod_p.ForeColor = System.Drawing.Color.Black
        Me.L2tod_p.Location = New System.Drawing.Point(362, 4)
        Me.L2tod_p.Name = "L2tod_p"
        Me.L2tod_p.Size = New System.Drawing.Size(93, 25)
        Me.L2tod_p.TabIndex = 3
        Me.L2tod_p.Text = "99999999"
        Me.L2tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_p
        '
        Me.L2down_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2down_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2down_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2down_p.ForeColor = System.Drawing.Color.Black
        Me.L2down_p.Location = New System.Drawing.Point(60, 29)
        Me.L2down_p.Name = "L2down_p"
        Me.L2down_p.Size = New System.Drawing.Size(93, 25)
        Me.L2down_p.TabIndex = 3
        Me.L2down_p.Text = "99999999"
        Me.L2down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_p
        '
        Me.LrunUp_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunUp_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUp_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunUp_p.ForeColor = System.Drawing.Color.Black
        Me.LrunUp_p.Location = New System.Drawing.Point(513, 4)
        Me.LrunUp_p.Name = "LrunUp_p"
        Me.LrunUp_p.Size = New System.Drawing.Size(96, 25)
        Me.LrunUp_p.TabIndex = 3
        Me.LrunUp_p.Text = "99999999"
        Me.LrunUp_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_p
        '
        Me.L3up_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up_p.ForeColor = System.Drawing.Color.Black
        Me.L3up_p.Location = New System.Drawing.Point(211, 4)
        Me.L3up_p.Name = "L3up_p"
        Me.L3up_p.Size = New System.Drawing.Size(93, 25)
        Me.L3up_p.TabIndex = 3
        Me.L3up_p.Text = "99999999"
        Me.L3up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_p
        '
        Me.L3tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3tod_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3tod_p.ForeColor = System.Drawing.Color.Black
        Me.L3tod_p.Location = New System.Drawing.Point(362, 29)
        Me.L3tod_p.Name = "L3tod_p"
        Me.L3tod_p.Size = New System.Drawing.Size(93, 25)
        Me.L3tod_p.TabIndex = 3
        Me.L3tod_p.Text = "99999999"
        Me.L3tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2up_p
        '
        Me.L2up_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2up_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2up_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2up_p.ForeColor = System.Drawing.Color.Black
        Me.L2up_p.Location = New System.Drawing.Point(60, 4)
        Me.L2up_p.Name = "L2up_p"
        Me.L2up_p.Size = New System.Drawing.Size(93, 25)
        Me.L2up_p.TabIndex = 3
        Me.L2up_p.Text = "99999999"
        Me.L2up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_p
        '
        Me.LrunDown_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunDown_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunDown_p.ForeColor = System.Drawing.Color.Black
        Me.LrunDown_p.Location = New System.Drawing.Point(513, 29)
        Me.LrunDown_p.Name = "LrunDown_p"
        Me.LrunDown_p.Size = New System.Drawing.Size(96, 25)
        Me.LrunDown_p.TabIndex = 3
        Me.LrunDown_p.Text = "99999999"
        Me.LrunDown_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p
        '
        Me.LTOTAL_p.BackColor = System.Drawing.Color.Green
        Me.LTOTAL_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p.Location = New System.Drawing.Point(513, 54)
        Me.LTOTAL_p.Name = "LTOTAL_p"
        Me.LTOTAL_p.Size = New System.Drawing.Size(96, 25)
        Me.LTOTAL_p.TabIndex = 3
        Me.LTOTAL_p.Text = "99999999"
        Me.LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_p
        '
        Me.LT2_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2_p.ForeColor = System.Drawing.Color.Black
        Me.LT2_p.Location = New System.Drawing.Point(229, 81)
        Me.LT2_p.Name = "LT2_p"
        Me.LT2_p.Size = New System.Drawing.Size(85, 25)
        Me.LT2_p.TabIndex = 3
        Me.LT2_p.Text = "99999999"
        Me.LT2_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT2_p.Visible = False
        '
        'DG
        '
        Me.DG.AllowAddNew = True
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Free
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.DG.CellButtonImage = CType(resources.GetObject("DG.CellButtonImage"), System.Drawing.Image)
        Me.DG.ColumnInfo = resources.GetString("DG.ColumnInfo")
        Me.DG.EditOptions = C1.Win.C1FlexGrid.EditFlags.AllowDelete
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.Location = New System.Drawing.Point(3, 2)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.Rows.Count = 6
        Me.DG.Rows.DefaultSize = 22
        Me.DG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.DG.Size = New System.Drawing.Size(607, 253)
        Me.DG.StyleInfo = resources.GetString("DG.StyleInfo")
        Me.DG.TabIndex = 0
        '
        'Ltime
        '
        Me.Ltime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ltime.CanvasColor = System.Drawing.SystemColors.Control
        Me.Ltime.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Ltime.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltime.Location = New System.Drawing.Point(368, -16)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(241, 37)
        Me.Ltime.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Ltime.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ltime.Style.BackColor2.Color = System.Drawing.Color.Gray
        Me.Ltime.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Ltime.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Ltime.Style.ForeColor.Color = System.Drawing.Color.Yellow
        Me.Ltime.Style.GradientAngle = 250
        Me.Ltime.TabIndex = 76
        Me.Ltime.Text = "PanelEx3"
        '
        'LTOTAL_c23
        '
        Me.LTOTAL_c23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL_c23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c23.Location = New System.Drawing.Point(746, 371)
        Me.LTOTAL_c23.Name = "LTOTAL_c23"
        Me.LTOTAL_c23.Size = New System.Drawing.Size(102, 25)
        Me.LTOTAL_c23.TabIndex = 80
        Me.LTOTAL_c23.Text = "99999999"
        Me.LTOTAL_c23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL_c23.Visible = False
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(176, 2)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(436, 144)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 68
        Me.PanelEx4.Text = "บน " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ล่าง" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "โต๊ด" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "วิ่ง " & _
            "3ตัว บน" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2ตัว บน" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2ตัว ล่าง" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ( * ) 2ตัว โต๊ด "
        Me.PanelEx4.Visible = False
        '
        'LTOTAL_p23
        '
        Me.LTOTAL_p23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL_p23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p23.Location = New System.Drawing.Point(216, 304)
        Me.LTOTAL_p23.Name = "LTOTAL_p23"
        Me.LTOTAL_p23.Size = New System.Drawing.Size(85, 25)
        Me.LTOTAL_p23.TabIndex = 81
        Me.LTOTAL_p23.Text = "99999999"
        Me.LTOTAL_p23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL_p23.Visible = False
        '
        'LTOTAL23
        '
        Me.LTOTAL23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL23.Location = New System.Drawing.Point(841, 371)
        Me.LTOTAL23.Name = "LTOTAL23"
        Me.LTOTAL23.Size = New System.Drawing.Size(119, 25)
        Me.LTOTAL23.TabIndex = 78
        Me.LTOTAL23.Text = "99999999"
        Me.LTOTAL23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL23.Visible = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(156, 304)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 25)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "รวม 23ตัว"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label40.Visible = False
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(148, -16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 25)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "สถานะการตัด"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.Visible = False
        '
        'LT3_p
        '
        Me.LT3_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3_p.ForeColor = System.Drawing.Color.Black
        Me.LT3_p.Location = New System.Drawing.Point(230, 276)
        Me.LT3_p.Name = "LT3_p"
        Me.LT3_p.Size = New System.Drawing.Size(85, 25)
        Me.LT3_p.TabIndex = 3
        Me.LT3_p.Text = "99999999"
        Me.LT3_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3_p.Visible = False
        '
        'L2up_c
        '
        Me.L2up_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2up_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2up_c.ForeColor = System.Drawing.Color.Black
        Me.L2up_c.Location = New System.Drawing.Point(148, 9)
        Me.L2up_c.Name = "L2up_c"
        Me.L2up_c.Size = New System.Drawing.Size(102, 25)
        Me.L2up_c.TabIndex = 3
        Me.L2up_c.Text = "99999999"
        Me.L2up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2up_c.Visible = False
        '
        'L3up_c
        '
        Me.L3up_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up_c.ForeColor = System.Drawing.Color.Black
        Me.L3up_c.Location = New System.Drawing.Point(148, 34)
        Me.L3up_c.Name = "L3up_c"
        Me.L3up_c.Size = New System.Drawing.Size(102, 25)
        Me.L3up_c.TabIndex = 3
        Me.L3up_c.Text = "99999999"
        Me.L3up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3up_c.Visible = False
        '
        'LT3_c
        '
        Me.LT3_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT3_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3_c.ForeColor = System.Drawing.Color.Black
        Me.LT3_c.Location = New System.Drawing.Point(746, 346)
        Me.LT3_c.Name = "LT3_c"
        Me.LT3_c.Size = New System.Drawing.Size(102, 25)
        Me.LT3_c.TabIndex = 3
        Me.LT3_c.Text = "99999999"
        Me.LT3_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3_c.Visible = False
        '
        'L2down_c
        '
        Me.L2down_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2down_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2down_c.ForeColor = System.Drawing.Color.Black
        Me.L2down_c.Location = New System.Drawing.Point(148, 59)
        Me.L2down_c.Name = "L2down_c"
        Me.L2down_c.Size = New System.Drawing.Size(102, 25)
        Me.L2down_c.TabIndex = 3
        Me.L2down_c.Text = "99999999"
        Me.L2down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2down_c.Visible = False
        '
        'L3down_c
        '
        Me.L3down_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3down_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3down_c.ForeColor = System.Drawing.Color.Black
        Me.L3down_c.Location = New System.Drawing.Point(148, 84)
        Me.L3down_c.Name = "L3down_c"
        Me.L3down_c.Size = New System.Drawing.Size(102, 25)
        Me.L3down_c.TabIndex = 3
        Me.L3down_c.Text = "99999999"
        Me.L3down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3down_c.Visible = False
        '
        'L2tod_c
        '
        Me.L2tod_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2tod_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2tod_c.ForeColor = System.Drawing.Color.Black
        Me.L2tod_c.Location = New System.Drawing.Point(148, 109)
        Me.L2tod_c.Name = "L2tod_c"
        Me.L2tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L2tod_c.TabIndex = 3
        Me.L2tod_c.Text = "99999999"
        Me.L2tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L2tod_c.Visible = False
        '
        'LrunUp_c
        '
        Me.LrunUp_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunUp_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunUp_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUp_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunUp_c.ForeColor = System.Drawing.Color.Black
        Me.LrunUp_c.Location = New System.Drawing.Point(148, 159)
        Me.LrunUp_c.Name = "LrunUp_c"
        Me.LrunUp_c.Size = New System.Drawing.Size(102, 25)
        Me.LrunUp_c.TabIndex = 3
        Me.LrunUp_c.Text = "99999999"
        Me.LrunUp_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LrunUp_c.Visible = False
        '
        'L3tod_c
        '
        Me.L3tod_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3tod_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3tod_c.ForeColor = System.Drawing.Color.Black
        Me.L3tod_c.Location = New System.Drawing.Point(148, 134)
        Me.L3tod_c.Name = "L3tod_c"
        Me.L3tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L3tod_c.TabIndex = 3
        Me.L3tod_c.Text = "99999999"
        Me.L3tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3tod_c.Visible = False
        '
        'LrunDown_c
        '
        Me.LrunDown_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LrunDown_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LrunDown_c.ForeColor = System.Drawing.Color.Black
        Me.LrunDown_c.Location = New System.Drawing.Point(148, 184)
        Me.LrunDown_c.Name = "LrunDown_c"
        Me.LrunDown_c.Size = New System.Drawing.Size(102, 25)
        Me.LrunDown_c.TabIndex = 3
        Me.LrunDown_c.Text = "99999999"
        Me.LrunDown_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LrunDown_c.Visible = False
        '
        'LTrun_c
        '
        Me.LTrun_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTrun_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun_c.ForeColor = System.Drawing.Color.White
        Me.LTrun_c.Location = New System.Drawing.Point(148, 209)
        Me.LTrun_c.Name = "LTrun_c"
        Me.LTrun_c.Size = New System.Drawing.Size(102, 25)
        Me.LTrun_c.TabIndex = 3
        Me.LTrun_c.Text = "99999999"
        Me.LTrun_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTrun_c.Visible = False
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c.BackColor = System.Drawing.Color.Green
        Me.LTOTAL_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c.Location = New System.Drawing.Point(746, 396)
        Me.LTOTAL_c.Name = "LTOTAL_c"
        Me.LTOTAL_c.Size = New System.Drawing.Size(102, 25)
        Me.LTOTAL_c.TabIndex = 3
        Me.LTOTAL_c.Text = "99999999"
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL_c.Visible = False
        '
        'LT2_c
        '
        Me.LT2_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT2_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2_c.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2_c.ForeColor = System.Drawing.Color.Black
        Me.LT2_c.Location = New System.Drawing.Point(504, 346)
        Me.LT2_c.Name = "LT2_c"
        Me.LT2_c.Size = New System.Drawing.Size(102, 25)
        Me.LT2_c.TabIndex = 3
        Me.LT2_c.Text = "99999999"
        Me.LT2_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT2_c.Visible = False
        '
        'LTrun_p
        '
        Me.LTrun_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun_p.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun_p.ForeColor = System.Drawing.Color.White
        Me.LTrun_p.Location = New System.Drawing.Point(829, 314)
        Me.LTrun_p.Name = "LTrun_p"
        Me.LTrun_p.Size = New System.Drawing.Size(85, 25)
        Me.LTrun_p.TabIndex = 3
        Me.LTrun_p.Text = "99999999"
        Me.LTrun_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTrun_p.Visible = False
        '
        'TimerShowSum
        '
        Me.TimerShowSum.Enabled = True
        Me.TimerShowSum.Interval = 50
        '
        'Timer_Backup
        '
        Me.Timer_Backup.Interval = 300000
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(381, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(229, 23)
        Me.Label39.TabIndex = 85
        Me.Label39.Text = "0 users: Connected_0[ ]"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer_RunKey
        '
        Me.Timer_RunKey.Interval = 10
        '
        'TimerConnection
        '
        Me.TimerConnection.Interval = 800
        '
        'PanelEx5
        '
        Me.PanelEx5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.CheckBoxDown)
        Me.PanelEx5.Controls.Add(Me.CheckBoxTod)
        Me.PanelEx5.Controls.Add(Me.CheckBoxMoney)
        Me.PanelEx5.Controls.Add(Me.Label42)
        Me.PanelEx5.Controls.Add(Me.CheckBoxกลับ)
        Me.PanelEx5.Controls.Add(Me.LabelX8)
        Me.PanelEx5.Controls.Add(Me.ButtonX2)
        Me.PanelEx5.Controls.Add(Me.Ttod)
        Me.PanelEx5.Controls.Add(Me.Tdown)
        Me.PanelEx5.Controls.Add(Me.Tup)
        Me.PanelEx5.Controls.Add(Me.Tnum)
        Me.PanelEx5.Controls.Add(Me.LabelX7)
        Me.PanelEx5.Controls.Add(Me.LabelX6)
        Me.PanelEx5.Controls.Add(Me.LabelX5)
        Me.PanelEx5.Controls.Add(Me.LabelX4)
        Me.PanelEx5.Controls.Add(Me.LabelX3)
        Me.PanelEx5.Location = New System.Drawing.Point(0, 366)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(613, 136)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 86
        Me.PanelEx5.Visible = False
        '
        'CheckBoxDown
        '
        Me.CheckBoxDown.AutoSize = True
        Me.CheckBoxDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxDown.Location = New System.Drawing.Point(416, 64)
        Me.CheckBoxDown.Name = "CheckBoxDown"
        Me.CheckBoxDown.Size = New System.Drawing.Size(178, 20)
        Me.CheckBoxDown.TabIndex = 14
        Me.CheckBoxDown.Text = "ถ้าต้องการเลขล่าง *TOD"
        Me.CheckBoxDown.UseVisualStyleBackColor = True
        '
        'CheckBoxTod
        '
        Me.CheckBoxTod.AutoSize = True
        Me.CheckBoxTod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxTod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxTod.Location = New System.Drawing.Point(416, 44)
        Me.CheckBoxTod.Name = "CheckBoxTod"
        Me.CheckBoxTod.Size = New System.Drawing.Size(180, 20)
        Me.CheckBoxTod.TabIndex = 13
        Me.CheckBoxTod.Text = "ถ้าต้องการเลขโต๊ด *TOD"
        Me.CheckBoxTod.UseVisualStyleBackColor = True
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
        Me.CheckBoxMoney.Text = "คูณเงิน? *"
        Me.CheckBoxMoney.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 107)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(395, 16)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "หมายเหตุ !!! : '3ตัว *TOD,กลับ,คูณทั้งหมด,ตัวโต๊ด,คูณเงิน?'"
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
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelX8.Location = New System.Drawing.Point(11, 1)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(523, 24)
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "เลขที่ไม่สนใจการกด *และ*เลขที่ต้องการเลขบน *TOP"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(540, 0)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(0, 0, 10, 10)
        Me.ButtonX2.Size = New System.Drawing.Size(69, 25)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 8
        Me.ButtonX2.Text = "ยอมรับ"
        '
        'Ttod
        '
        Me.Ttod.Enabled = False
        Me.Ttod.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ttod.Location = New System.Drawing.Point(236, 46)
        Me.Ttod.MaxLength = 6
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(85, 33)
        Me.Ttod.TabIndex = 7
        Me.Ttod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tdown
        '
        Me.Tdown.Enabled = False
        Me.Tdown.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tdown.Location = New System.Drawing.Point(323, 46)
        Me.Tdown.MaxLength = 6
        Me.Tdown.Name = "Tdown"
        Me.Tdown.Size = New System.Drawing.Size(85, 33)
        Me.Tdown.TabIndex = 6
        Me.Tdown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tup
        '
        Me.Tup.Enabled = False
        Me.Tup.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tup.Location = New System.Drawing.Point(149, 46)
        Me.Tup.MaxLength = 6
        Me.Tup.Name = "Tup"
        Me.Tup.Size = New System.Drawing.Size(85, 33)
        Me.Tup.TabIndex = 5
        Me.Tup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tnum
        '
        Me.Tnum.BackColor = System.Drawing.Color.LightCyan
        Me.Tnum.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tnum.Location = New System.Drawing.Point(8, 46)
        Me.Tnum.MaxLength = 5
        Me.Tnum.Name = "Tnum"
        Me.Tnum.Size = New System.Drawing.Size(139, 33)
        Me.Tnum.TabIndex = 4
        Me.Tnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX7.Location = New System.Drawing.Point(258, 24)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(36, 23)
        Me.LabelX7.TabIndex = 3
        Me.LabelX7.Text = "*ชุด"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX6.Location = New System.Drawing.Point(346, 22)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(36, 23)
        Me.LabelX6.TabIndex = 2
        Me.LabelX6.Text = "ชุด"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX5.Location = New System.Drawing.Point(173, 23)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(36, 23)
        Me.LabelX5.TabIndex = 1
        Me.LabelX5.Text = "ชุด"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.LabelX4.Location = New System.Drawing.Point(11, 24)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(36, 23)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "ชุด"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(21, 26)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(28, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "ชุด"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TimerCkhReg
        '
        Me.TimerCkhReg.Interval = 300000
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "เพิ่ม"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ยอมรับ"
        '
        'Label_status
        '
        Me.Label_status.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_status.BackColor = System.Drawing.Color.Green
        Me.Label_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_status.ForeColor = System.Drawing.Color.White
        Me.Label_status.Location = New System.Drawing.Point(180, 338)
        Me.Label_status.Name = "Label_status"
        Me.Label_status.Size = New System.Drawing.Size(252, 27)
        Me.Label_status.TabIndex = 89
        Me.Label_status.Text = "Backup คืนไฟล์"
        Me.Label_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_status.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.Checked = True
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(458, 474)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10, 10, 0, 0)
        Me.ButtonX3.Size = New System.Drawing.Size(155, 31)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 9
        Me.ButtonX3.Text = "บันทึกโพย (Enter)"
        '
        'Timer_CHK_SERVER
        '
        Me.Timer_CHK_SERVER.Interval = 5000
        '
        'FrmLottoSP4_SEMI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(613, 498)
        Me.Controls.Add(Me.Label_status)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLottoSP4_SEMI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บริการแทงหวย"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
