Partial Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGarphTOP))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L_ต่ำ = New System.Windows.Forms.Label()
        Me.L_สูง = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_AVG = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L_TOTAL = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.P_MIDDLE = New System.Windows.Forms.Label()
        Me.P_TOP = New System.Windows.Forms.Label()
        Me.L_LOST_TOP = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_INCOME_TOP = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.L_PER = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.L_KEEP = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lover = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Lper = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LTotal_notPer = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Ltotal_dis_keep = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LP_WIN = New System.Windows.Forms.Label()
        Me.LP_LOST = New System.Windows.Forms.Label()
        Me.L_INCOME_LOW = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.L_LOST_LOW = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Ltotal2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lper2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Ltotal1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Labelnumover = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label_KEEP = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.AntiAlias = False
        Me.SuperTooltip1.CheckOnScreenPosition = False
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SuperTooltip1.HoverDelayMultiplier = 0
        Me.SuperTooltip1.MinimumTooltipSize = New System.Drawing.Size(300, 35)
        Me.SuperTooltip1.ShowTooltipImmediately = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Location = New System.Drawing.Point(4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 510)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(0, 468)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1010, 2)
        Me.Panel4.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(4, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1010, 74)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(9, 541)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ยอดรวมต่ำ"
        '
        'L_ต่ำ
        '
        Me.L_ต่ำ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_ต่ำ.ForeColor = System.Drawing.Color.Green
        Me.L_ต่ำ.Location = New System.Drawing.Point(134, 541)
        Me.L_ต่ำ.Name = "L_ต่ำ"
        Me.L_ต่ำ.Size = New System.Drawing.Size(123, 25)
        Me.L_ต่ำ.TabIndex = 2
        Me.L_ต่ำ.Text = "0"
        Me.L_ต่ำ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_สูง
        '
        Me.L_สูง.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_สูง.ForeColor = System.Drawing.Color.Red
        Me.L_สูง.Location = New System.Drawing.Point(134, 579)
        Me.L_สูง.Name = "L_สูง"
        Me.L_สูง.Size = New System.Drawing.Size(123, 25)
        Me.L_สูง.TabIndex = 4
        Me.L_สูง.Text = "0"
        Me.L_สูง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(9, 579)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ยอดรวมสูง"
        '
        'L_AVG
        '
        Me.L_AVG.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_AVG.ForeColor = System.Drawing.Color.Navy
        Me.L_AVG.Location = New System.Drawing.Point(134, 560)
        Me.L_AVG.Name = "L_AVG"
        Me.L_AVG.Size = New System.Drawing.Size(123, 25)
        Me.L_AVG.TabIndex = 6
        Me.L_AVG.Text = "0"
        Me.L_AVG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(9, 560)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 19)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "เฉลี่ยยอดรวม"
        '
        'L_TOTAL
        '
        Me.L_TOTAL.BackColor = System.Drawing.Color.Black
        Me.L_TOTAL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L_TOTAL.Location = New System.Drawing.Point(597, 39)
        Me.L_TOTAL.Name = "L_TOTAL"
        Me.L_TOTAL.Size = New System.Drawing.Size(111, 25)
        Me.L_TOTAL.TabIndex = 8
        Me.L_TOTAL.Text = "0"
        Me.L_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(10, 600)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "ยอดสะสมคงเหลือ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(1006, 490)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 19)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "0"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.ForeColor = System.Drawing.Color.Blue
        Me.Panel3.Location = New System.Drawing.Point(4, 255)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1010, 2)
        Me.Panel3.TabIndex = 10
        Me.Panel3.Visible = False
        '
        'P_MIDDLE
        '
        Me.P_MIDDLE.AutoSize = True
        Me.P_MIDDLE.BackColor = System.Drawing.Color.Transparent
        Me.P_MIDDLE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P_MIDDLE.Location = New System.Drawing.Point(1007, 245)
        Me.P_MIDDLE.Name = "P_MIDDLE"
        Me.P_MIDDLE.Size = New System.Drawing.Size(18, 19)
        Me.P_MIDDLE.TabIndex = 11
        Me.P_MIDDLE.Text = "0"
        Me.P_MIDDLE.Visible = False
        '
        'P_TOP
        '
        Me.P_TOP.AutoSize = True
        Me.P_TOP.BackColor = System.Drawing.Color.Transparent
        Me.P_TOP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P_TOP.Location = New System.Drawing.Point(1006, -2)
        Me.P_TOP.Name = "P_TOP"
        Me.P_TOP.Size = New System.Drawing.Size(18, 19)
        Me.P_TOP.TabIndex = 12
        Me.P_TOP.Text = "0"
        '
        'L_LOST_TOP
        '
        Me.L_LOST_TOP.Font = New System.Drawing.Font("Tahoma", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_LOST_TOP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_LOST_TOP.Location = New System.Drawing.Point(147, 36)
        Me.L_LOST_TOP.Name = "L_LOST_TOP"
        Me.L_LOST_TOP.Size = New System.Drawing.Size(140, 26)
        Me.L_LOST_TOP.TabIndex = 20
        Me.L_LOST_TOP.Text = "0"
        Me.L_LOST_TOP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(-1, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 63)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "บน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_INCOME_TOP
        '
        Me.L_INCOME_TOP.Font = New System.Drawing.Font("Tahoma", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_INCOME_TOP.ForeColor = System.Drawing.Color.Green
        Me.L_INCOME_TOP.Location = New System.Drawing.Point(146, 36)
        Me.L_INCOME_TOP.Name = "L_INCOME_TOP"
        Me.L_INCOME_TOP.Size = New System.Drawing.Size(140, 30)
        Me.L_INCOME_TOP.TabIndex = 16
        Me.L_INCOME_TOP.Text = "0"
        Me.L_INCOME_TOP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(-1, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 66)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "บน"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_PER
        '
        Me.L_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_PER.Location = New System.Drawing.Point(385, 542)
        Me.L_PER.Name = "L_PER"
        Me.L_PER.Size = New System.Drawing.Size(107, 25)
        Me.L_PER.TabIndex = 13
        Me.L_PER.Text = "0"
        Me.L_PER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(261, 542)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 25)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "ผลกำไรขาดทุน"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_KEEP
        '
        Me.L_KEEP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_KEEP.ForeColor = System.Drawing.Color.Green
        Me.L_KEEP.Location = New System.Drawing.Point(386, 564)
        Me.L_KEEP.Name = "L_KEEP"
        Me.L_KEEP.Size = New System.Drawing.Size(104, 27)
        Me.L_KEEP.TabIndex = 21
        Me.L_KEEP.Text = "0"
        Me.L_KEEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(264, 564)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 25)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "แนะนำคงเหลือ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lover
        '
        Me.Lover.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Lover.ForeColor = System.Drawing.Color.Green
        Me.Lover.Location = New System.Drawing.Point(412, -3)
        Me.Lover.Name = "Lover"
        Me.Lover.Size = New System.Drawing.Size(107, 25)
        Me.Lover.TabIndex = 23
        Me.Lover.Text = "0"
        Me.Lover.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(256, -3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 25)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "ยอดเกิน"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer2
        '
        Me.Timer2.Interval = 300
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(13, 505)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(989, 45)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "แนะนำ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer3
        '
        '
        'Lper
        '
        Me.Lper.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Lper.ForeColor = System.Drawing.Color.Blue
        Me.Lper.Location = New System.Drawing.Point(180, 21)
        Me.Lper.Name = "Lper"
        Me.Lper.Size = New System.Drawing.Size(54, 25)
        Me.Lper.TabIndex = 30
        Me.Lper.Text = "0"
        Me.Lper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(6, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 19)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "กำไรเป็น%"
        '
        'LTotal_notPer
        '
        Me.LTotal_notPer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTotal_notPer.ForeColor = System.Drawing.Color.HotPink
        Me.LTotal_notPer.Location = New System.Drawing.Point(143, 598)
        Me.LTotal_notPer.Name = "LTotal_notPer"
        Me.LTotal_notPer.Size = New System.Drawing.Size(114, 25)
        Me.LTotal_notPer.TabIndex = 32
        Me.LTotal_notPer.Text = "0"
        Me.LTotal_notPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(6, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 19)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "ไม่หัก %"
        '
        'Ltotal_dis_keep
        '
        Me.Ltotal_dis_keep.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ltotal_dis_keep.ForeColor = System.Drawing.Color.Blue
        Me.Ltotal_dis_keep.Location = New System.Drawing.Point(110, -5)
        Me.Ltotal_dis_keep.Name = "Ltotal_dis_keep"
        Me.Ltotal_dis_keep.Size = New System.Drawing.Size(141, 25)
        Me.Ltotal_dis_keep.TabIndex = 34
        Me.Ltotal_dis_keep.Text = "0"
        Me.Ltotal_dis_keep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(6, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 19)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "แนะนำคงเหลือเต็ม"
        '
        'LP_WIN
        '
        Me.LP_WIN.BackColor = System.Drawing.Color.Transparent
        Me.LP_WIN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LP_WIN.ForeColor = System.Drawing.Color.Green
        Me.LP_WIN.Location = New System.Drawing.Point(285, 26)
        Me.LP_WIN.Name = "LP_WIN"
        Me.LP_WIN.Size = New System.Drawing.Size(66, 24)
        Me.LP_WIN.TabIndex = 36
        Me.LP_WIN.Text = "ถูกรวม"
        Me.LP_WIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LP_LOST
        '
        Me.LP_LOST.BackColor = System.Drawing.Color.Transparent
        Me.LP_LOST.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LP_LOST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LP_LOST.Location = New System.Drawing.Point(287, 24)
        Me.LP_LOST.Name = "LP_LOST"
        Me.LP_LOST.Size = New System.Drawing.Size(66, 24)
        Me.LP_LOST.TabIndex = 37
        Me.LP_LOST.Text = "ถูกรวม"
        Me.LP_LOST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_INCOME_LOW
        '
        Me.L_INCOME_LOW.Font = New System.Drawing.Font("Tahoma", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_INCOME_LOW.ForeColor = System.Drawing.Color.Green
        Me.L_INCOME_LOW.Location = New System.Drawing.Point(154, 2)
        Me.L_INCOME_LOW.Name = "L_INCOME_LOW"
        Me.L_INCOME_LOW.Size = New System.Drawing.Size(133, 30)
        Me.L_INCOME_LOW.TabIndex = 38
        Me.L_INCOME_LOW.Text = "0"
        Me.L_INCOME_LOW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(113, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 36)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "ล่าง"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_LOST_LOW
        '
        Me.L_LOST_LOW.Font = New System.Drawing.Font("Tahoma", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_LOST_LOW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_LOST_LOW.Location = New System.Drawing.Point(154, 6)
        Me.L_LOST_LOW.Name = "L_LOST_LOW"
        Me.L_LOST_LOW.Size = New System.Drawing.Size(133, 27)
        Me.L_LOST_LOW.TabIndex = 38
        Me.L_LOST_LOW.Text = "0"
        Me.L_LOST_LOW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button3.Location = New System.Drawing.Point(953, 303)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(260, 34)
        Me.Button3.TabIndex = 40
        Me.Button3.Text = "แนะนำ 4ตัว บน-ล่าง จำนวน X ตัว"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(10, 12)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(987, 497)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 12
        Me.PanelEx2.Text = "แนะนำเต็ม"
        Me.PanelEx2.Visible = False
        '
        'Ltotal2
        '
        Me.Ltotal2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ltotal2.ForeColor = System.Drawing.Color.Green
        Me.Ltotal2.Location = New System.Drawing.Point(396, 44)
        Me.Ltotal2.Name = "Ltotal2"
        Me.Ltotal2.Size = New System.Drawing.Size(123, 25)
        Me.Ltotal2.TabIndex = 41
        Me.Ltotal2.Text = "0"
        Me.Ltotal2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(259, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 19)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "ไม่หัก %"
        '
        'Lper2
        '
        Me.Lper2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Lper2.ForeColor = System.Drawing.Color.Green
        Me.Lper2.Location = New System.Drawing.Point(459, 22)
        Me.Lper2.Name = "Lper2"
        Me.Lper2.Size = New System.Drawing.Size(40, 25)
        Me.Lper2.TabIndex = 43
        Me.Lper2.Text = "0"
        Me.Lper2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(257, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 16)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "ยกมา - ตัดสมทบ"
        '
        'Ltotal1
        '
        Me.Ltotal1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ltotal1.ForeColor = System.Drawing.Color.Blue
        Me.Ltotal1.Location = New System.Drawing.Point(128, 45)
        Me.Ltotal1.Name = "Ltotal1"
        Me.Ltotal1.Size = New System.Drawing.Size(123, 25)
        Me.Ltotal1.TabIndex = 45
        Me.Ltotal1.Text = "0"
        Me.Ltotal1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(522, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 23)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "ยอดดิบรวม"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Pink
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Labelnumover)
        Me.Panel5.Controls.Add(Me.Lover)
        Me.Panel5.Controls.Add(Me.Lper)
        Me.Panel5.Controls.Add(Me.Lper2)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Controls.Add(Me.L_TOTAL)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Ltotal1)
        Me.Panel5.Controls.Add(Me.Ltotal2)
        Me.Panel5.Controls.Add(Me.Ltotal_dis_keep)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(5, 621)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(713, 69)
        Me.Panel5.TabIndex = 47
        '
        'Labelnumover
        '
        Me.Labelnumover.AutoSize = True
        Me.Labelnumover.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelnumover.ForeColor = System.Drawing.Color.Red
        Me.Labelnumover.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Labelnumover.Location = New System.Drawing.Point(344, 0)
        Me.Labelnumover.Name = "Labelnumover"
        Me.Labelnumover.Size = New System.Drawing.Size(50, 19)
        Me.Labelnumover.TabIndex = 55
        Me.Labelnumover.Text = "50เม็ด"
        Me.Labelnumover.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(494, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 25)
        Me.Label25.TabIndex = 54
        Me.Label25.Text = "%"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(229, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 25)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(391, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 16)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "มาก่อน"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(257, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 16)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "ยกมา - ตัดสมทบ"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(527, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(182, 20)
        Me.RadioButton2.TabIndex = 50
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "ลักล็อคเลข แนะนำเท่าเดิม"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(527, 0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(141, 20)
        Me.RadioButton1.TabIndex = 49
        Me.RadioButton1.Text = "ไม่ลักล็อคเลข-เรียงตาม"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.ButtonX1)
        Me.Panel6.Controls.Add(Me.LP_WIN)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.L_INCOME_LOW)
        Me.Panel6.Controls.Add(Me.L_INCOME_TOP)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(724, 544)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(346, 75)
        Me.Panel6.TabIndex = 48
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(223, 124)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 41
        Me.ButtonX1.Text = "ButtonX1"
        Me.ButtonX1.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(113, -1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 36)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "บน"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(119, -4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 36)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "บน"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(119, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 36)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "ล่าง"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Location = New System.Drawing.Point(4, 538)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1066, 2)
        Me.Panel7.TabIndex = 49
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(553, 581)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(165, 38)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "วิเคราะห์"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(553, 542)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(165, 38)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "ทำงาน"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label_KEEP
        '
        Me.Label_KEEP.BackColor = System.Drawing.Color.Transparent
        Me.Label_KEEP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_KEEP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_KEEP.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label_KEEP.Image = CType(resources.GetObject("Label_KEEP.Image"), System.Drawing.Image)
        Me.Label_KEEP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_KEEP.Location = New System.Drawing.Point(1007, 500)
        Me.Label_KEEP.Name = "Label_KEEP"
        Me.Label_KEEP.Size = New System.Drawing.Size(72, 26)
        Me.Label_KEEP.TabIndex = 25
        Me.Label_KEEP.Text = "0"
        Me.Label_KEEP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.L_LOST_LOW)
        Me.Panel8.Controls.Add(Me.LP_LOST)
        Me.Panel8.Controls.Add(Me.L_LOST_TOP)
        Me.Panel8.Location = New System.Drawing.Point(724, 618)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(346, 71)
        Me.Panel8.TabIndex = 50
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.LightYellow
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(1082, 28)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(176, 661)
        Me.ListView1.TabIndex = 51
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "x"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "รายการใครมา"
        Me.ColumnHeader2.Width = 100
        '
        'Timer4
        '
        Me.Timer4.Interval = 300
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(1100, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 18)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "เชื่อมสถิติต่อเนื่อง"
        '
        'Timer5
        '
        '
        'FormGarphTOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1265, 693)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.LTotal_notPer)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label_KEEP)
        Me.Controls.Add(Me.L_KEEP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.L_PER)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.P_TOP)
        Me.Controls.Add(Me.P_MIDDLE)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.L_AVG)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.L_สูง)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.L_ต่ำ)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "FormGarphTOP"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟค่าสเตปและกำไรขาดทุน"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
