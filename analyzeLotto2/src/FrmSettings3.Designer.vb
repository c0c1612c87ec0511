<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings3
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettings3))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.CheckBoxkeep0 = New System.Windows.Forms.CheckBox()
        Me.convert4 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBoxcutCust = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxChangeAuto = New System.Windows.Forms.CheckBox()
        Me.convert3 = New System.Windows.Forms.CheckBox()
        Me.convert2 = New System.Windows.Forms.CheckBox()
        Me.convert1 = New System.Windows.Forms.CheckBox()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGarph = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Combo_ปัดเลข = New System.Windows.Forms.ComboBox()
        Me.TextBoxDelay = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.C1 = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.C2 = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.CheckBoxX13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX10 = New System.Windows.Forms.CheckBox()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBoxX9 = New System.Windows.Forms.CheckBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxTimer2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxTimer = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextARTgroup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CheckBoxX8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxautoSound = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxX6 = New System.Windows.Forms.CheckBox()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Check3upto3tod = New System.Windows.Forms.CheckBox()
        Me.Check3todto3up = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.AutoScroll = True
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Controls.Add(Me.Check3todto3up)
        Me.PanelEx2.Controls.Add(Me.Check3upto3tod)
        Me.PanelEx2.Controls.Add(Me.CheckBoxkeep0)
        Me.PanelEx2.Controls.Add(Me.convert4)
        Me.PanelEx2.Controls.Add(Me.Label14)
        Me.PanelEx2.Controls.Add(Me.CheckBoxcutCust)
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Controls.Add(Me.CheckBox26)
        Me.PanelEx2.Controls.Add(Me.CheckBoxChangeAuto)
        Me.PanelEx2.Controls.Add(Me.convert3)
        Me.PanelEx2.Controls.Add(Me.convert2)
        Me.PanelEx2.Controls.Add(Me.convert1)
        Me.PanelEx2.Controls.Add(Me.CheckBox22)
        Me.PanelEx2.Controls.Add(Me.CheckBox21)
        Me.PanelEx2.Controls.Add(Me.CheckBox19)
        Me.PanelEx2.Controls.Add(Me.CheckBoxGarph)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Combo_ปัดเลข)
        Me.PanelEx2.Controls.Add(Me.TextBoxDelay)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX13)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX12)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX11)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX10)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX9)
        Me.PanelEx2.Controls.Add(Me.TextBoxTimer2)
        Me.PanelEx2.Controls.Add(Me.TextBoxTimer)
        Me.PanelEx2.Controls.Add(Me.TextARTgroup)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX8)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX7)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX5)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX4)
        Me.PanelEx2.Controls.Add(Me.CheckBoxautoSound)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX2)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX1)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX6)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1019, 572)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'CheckBoxkeep0
        '
        Me.CheckBoxkeep0.AutoSize = True
        Me.CheckBoxkeep0.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxkeep0.Location = New System.Drawing.Point(15, 653)
        Me.CheckBoxkeep0.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxkeep0.Name = "CheckBoxkeep0"
        Me.CheckBoxkeep0.Size = New System.Drawing.Size(307, 22)
        Me.CheckBoxkeep0.TabIndex = 57
        Me.CheckBoxkeep0.Text = "ไม่แสดงยอดเก็บ 0 บาท"
        '
        'convert4
        '
        Me.convert4.AutoSize = True
        Me.convert4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.convert4.Location = New System.Drawing.Point(15, 583)
        Me.convert4.Margin = New System.Windows.Forms.Padding(4)
        Me.convert4.Name = "convert4"
        Me.convert4.Size = New System.Drawing.Size(512, 22)
        Me.convert4.TabIndex = 56
        Me.convert4.Text = "แปลงเป็น =& [4] เลขผกผัน [5] เลขเบิ้ล [3]ตัวตรงกัน"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(397, 632)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(573, 18)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "(เช่น แปลง & เป็น 25+45+65 เลข451 = เลข 151 เลข542 = เลข 442 เลข123=ไม่เอา)"
        '
        'CheckBoxcutCust
        '
        Me.CheckBoxcutCust.AutoSize = True
        Me.CheckBoxcutCust.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxcutCust.Location = New System.Drawing.Point(15, 631)
        Me.CheckBoxcutCust.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxcutCust.Name = "CheckBoxcutCust"
        Me.CheckBoxcutCust.Size = New System.Drawing.Size(387, 22)
        Me.CheckBoxcutCust.TabIndex = 54
        Me.CheckBoxcutCust.Text = "งดการเลือกเลข แบบตัดเฉพาะ ในแท็บให้เลือกเลข"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(448, 609)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(281, 18)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "ถ้าเลข เคยถูกตัด แล้ว จะเอาเลขมา however"
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox26.Location = New System.Drawing.Point(15, 607)
        Me.CheckBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(407, 22)
        Me.CheckBox26.TabIndex = 52
        Me.CheckBox26.Text = "แบบกราฟ ไม่ตัดให้น้อยกว่าตัดแบบสูตร เดิม"
        '
        'CheckBoxChangeAuto
        '
        Me.CheckBoxChangeAuto.AutoSize = True
        Me.CheckBoxChangeAuto.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxChangeAuto.Location = New System.Drawing.Point(17, 51)
        Me.CheckBoxChangeAuto.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxChangeAuto.Name = "CheckBoxChangeAuto"
        Me.CheckBoxChangeAuto.Size = New System.Drawing.Size(758, 22)
        Me.CheckBoxChangeAuto.TabIndex = 51
        Me.CheckBoxChangeAuto.Text = "ตอนกดปุ่มดูเลขการเลือกเลข แบบอัตโนมัติ จะไม่เต็มบนล่างแท็บ กรอกตัวเลข ถ้าให้ ดู" & _
            "ยอด"
        '
        'convert3
        '
        Me.convert3.AutoSize = True
        Me.convert3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.convert3.Location = New System.Drawing.Point(15, 559)
        Me.convert3.Margin = New System.Windows.Forms.Padding(4)
        Me.convert3.Name = "convert3"
        Me.convert3.Size = New System.Drawing.Size(470, 22)
        Me.convert3.TabIndex = 50
        Me.convert3.Text = "แปลงเป็น 2 = 6 เลขผกผัน, 4 เลขผกผัน, 7 เลขเบิ้ล, 12 ตัวคี่"
        '
        'convert2
        '
        Me.convert2.AutoSize = True
        Me.convert2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.convert2.Location = New System.Drawing.Point(15, 537)
        Me.convert2.Margin = New System.Windows.Forms.Padding(4)
        Me.convert2.Name = "convert2"
        Me.convert2.Size = New System.Drawing.Size(506, 22)
        Me.convert2.TabIndex = 49
        Me.convert2.Text = "แปลงเป็น 4 +6 + /2 + 8 + ^ (เลขผกผัน678 + 2456 = 678^ )"
        '
        'convert1
        '
        Me.convert1.AutoSize = True
        Me.convert1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.convert1.Location = New System.Drawing.Point(15, 515)
        Me.convert1.Margin = New System.Windows.Forms.Padding(4)
        Me.convert1.Name = "convert1"
        Me.convert1.Size = New System.Drawing.Size(459, 22)
        Me.convert1.TabIndex = 48
        Me.convert1.Text = "แปลงเป็น 14 +26 + /46 + /56 ^ ( 14+26 = 1+2+3+4+5+6 = 14ตัว  ) "
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX5.Image = CType(resources.GetObject("ButtonX5.Image"), System.Drawing.Image)
        Me.ButtonX5.Location = New System.Drawing.Point(201, 12)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(248, 36)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 47
        Me.ButtonX5.Text = "ทดสอบเสียงเตือน"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox22.Location = New System.Drawing.Point(15, 475)
        Me.CheckBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(722, 40)
        Me.CheckBox22.TabIndex = 41
        Me.CheckBox22.Text = "คัดลอกวิ่งบน+ล่าง จะเอามาให้ใส่(ก.ก/ข.ข) จะเป็นตัวเลข เดิม เช่น คัดลอก เลข196+4" & _
            "56ตรงกัน+$10.ข(จะได้  10ข196067456)"
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox21.Location = New System.Drawing.Point(15, 436)
        Me.CheckBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(781, 40)
        Me.CheckBox21.TabIndex = 40
        Me.CheckBox21.Text = resources.GetString("CheckBox21.Text")
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(880, 13)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(123, 36)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 39
        Me.ButtonX4.Text = "ยกเลิก"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox19.Location = New System.Drawing.Point(15, 413)
        Me.CheckBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(388, 22)
        Me.CheckBox19.TabIndex = 38
        Me.CheckBox19.Text = "ปิดช่อง [&] 8+26+^18+17 แจ้งผล จะลบเลข60-261-181-171 ออก"
        '
        'CheckBoxGarph
        '
        Me.CheckBoxGarph.AutoSize = True
        Me.CheckBoxGarph.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxGarph.Location = New System.Drawing.Point(15, 389)
        Me.CheckBoxGarph.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxGarph.Name = "CheckBoxGarph"
        Me.CheckBoxGarph.Size = New System.Drawing.Size(258, 22)
        Me.CheckBoxGarph.TabIndex = 37
        Me.CheckBoxGarph.Text = "เอาเลขที่ไม่ แน่ใจออก ( ระบบตัดแบบกราฟ )"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(415, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(478, 18)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "เช่น 2 อัน ระบบ จะคิดหมื่นละ 2 อัน ตามงบ เลือกเลข"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 367)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(282, 18)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "จำนวนเลขสูงสุดต่อ 1 หมื่น (ตอนตัดเลข) :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(387, 345)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(186, 18)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "(ก่อนดูยอด, และ ระบุยอด )"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(262, 18)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "เลือกแบบปัดตัวเลขที่ไม่ลงตัว เช่น 111"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(284, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 18)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "แท็บจะเลื่อนใน แท็บนี้"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(284, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(214, 18)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "และ ปุ่มเรียงเลข จะเรียงเลขใน แท็บนี้"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 18)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "ตัดออก เลข คู่ กับ เลขคู่ และคี่"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 18)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "ตัดออก เลข คี่ กับ เลขคี่"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(500, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 18)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "(ไม่ต้อง กดชื่อ เลือกเลข)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(395, 18)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "เลือกเลขและลบเลข ตรงกับเลขที่บนท๊อบ เลขตรงนั้นไม่เอาออก "
        '
        'Combo_ปัดเลข
        '
        Me.Combo_ปัดเลข.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_ปัดเลข.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Combo_ปัดเลข.FormattingEnabled = True
        Me.Combo_ปัดเลข.Items.AddRange(New Object() {"ไม่ปัด", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข รวม5เลข รวม 7 เลข", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข รวม4เลข รวม 5เลข", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข รวม5 7 เลข รวม 9 เลข   (เอาแบบนี้)", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข รวม5 7 เลข รวม 9 เลข และ รวม4 6 เล" & _
                "ข เอา 6ตัวสุดท้าย", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข รวม 6 เลข และ 4 เลข", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข ทีละ 4 เลข", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว รวม 3 เลข ทีละ6 เลข", "ปัดตัวเลขให้อยู่ในตำแหน่งที่ลงตัว ทีละ 9 เลข"})
        Me.Combo_ปัดเลข.Location = New System.Drawing.Point(318, 317)
        Me.Combo_ปัดเลข.Name = "Combo_ปัดเลข"
        Me.Combo_ปัดเลข.Size = New System.Drawing.Size(527, 26)
        Me.Combo_ปัดเลข.TabIndex = 27
        '
        'TextBoxDelay
        '
        Me.TextBoxDelay.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TextBoxDelay.Border.Class = "TextBoxBorder"
        Me.TextBoxDelay.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxDelay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxDelay.Location = New System.Drawing.Point(338, 364)
        Me.TextBoxDelay.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDelay.MaxLength = 4
        Me.TextBoxDelay.Name = "TextBoxDelay"
        Me.TextBoxDelay.Size = New System.Drawing.Size(70, 26)
        Me.TextBoxDelay.TabIndex = 12
        Me.TextBoxDelay.Text = "30"
        Me.TextBoxDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.ButtonX3)
        Me.GroupPanel1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(793, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(200, 151)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.TabIndex = 25
        Me.GroupPanel1.Text = "สีตัวเลข"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(19, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 25)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "เลขดูได้สูงสุด ตัวรวม"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(19, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 25)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "เลขดูได้สูงสุด ตัวหาร"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.AutoExpandOnClick = True
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Location = New System.Drawing.Point(18, 74)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(160, 32)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.C1, Me.C2, Me.ButtonItem1})
        Me.ButtonX3.TabIndex = 23
        Me.ButtonX3.Text = "เลือกสี"
        '
        'C1
        '
        Me.C1.GlobalItem = False
        Me.C1.Name = "C1"
        Me.C1.Text = "สี ภาคบน"
        '
        'C2
        '
        Me.C2.GlobalItem = False
        Me.C2.Name = "C2"
        Me.C2.Text = "สี ภาคล่าง"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ค่าเริ่มต้น"
        '
        'CheckBoxX13
        '
        Me.CheckBoxX13.AutoSize = True
        Me.CheckBoxX13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX13.Location = New System.Drawing.Point(16, 342)
        Me.CheckBoxX13.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX13.Name = "CheckBoxX13"
        Me.CheckBoxX13.Size = New System.Drawing.Size(349, 22)
        Me.CheckBoxX13.TabIndex = 22
        Me.CheckBoxX13.Text = "ระบบบนไม่เอาตัวล่าง (เช่น ตัดบน (19 17 8 9) +20 26*)"
        '
        'CheckBoxX12
        '
        Me.CheckBoxX12.AutoSize = True
        Me.CheckBoxX12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX12.Location = New System.Drawing.Point(16, 297)
        Me.CheckBoxX12.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX12.Name = "CheckBoxX12"
        Me.CheckBoxX12.Size = New System.Drawing.Size(300, 22)
        Me.CheckBoxX12.TabIndex = 22
        Me.CheckBoxX12.Text = "แสดง เลข คี่ บน และ เลขคี่ จะถูกตัดล่าง"
        '
        'CheckBoxX11
        '
        Me.CheckBoxX11.AutoSize = True
        Me.CheckBoxX11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX11.Location = New System.Drawing.Point(16, 275)
        Me.CheckBoxX11.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX11.Name = "CheckBoxX11"
        Me.CheckBoxX11.Size = New System.Drawing.Size(250, 22)
        Me.CheckBoxX11.TabIndex = 22
        Me.CheckBoxX11.Text = "แสดงอัตโนมัติ ดูเลขอัตโนมัติ ดูยอด"
        '
        'CheckBoxX10
        '
        Me.CheckBoxX10.AutoSize = True
        Me.CheckBoxX10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX10.Location = New System.Drawing.Point(17, 252)
        Me.CheckBoxX10.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX10.Name = "CheckBoxX10"
        Me.CheckBoxX10.Size = New System.Drawing.Size(537, 22)
        Me.CheckBoxX10.TabIndex = 22
        Me.CheckBoxX10.Text = "แสดงเลขสีตามรายชื่อ (*** เปิดไว้จะทำให้เลขช้า แทรกเลขช้า ระบบตัดเลขล้าง เลขช้า" & _
            " ***)"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Location = New System.Drawing.Point(12, 12)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(183, 37)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 21
        Me.ButtonX2.Text = "ตั้งค่า Settings จ่าย"
        '
        'CheckBoxX9
        '
        Me.CheckBoxX9.AutoSize = True
        Me.CheckBoxX9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX9.Location = New System.Drawing.Point(17, 232)
        Me.CheckBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX9.Name = "CheckBoxX9"
        Me.CheckBoxX9.Size = New System.Drawing.Size(473, 22)
        Me.CheckBoxX9.TabIndex = 20
        Me.CheckBoxX9.Text = "ใช้ปุ่มลัดกด เซฟ ทุกแท็บ บน และ ล่าง จะเซฟ เฉพาะแท็บ ที่เปิดอยู่"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(747, 13)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(127, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 13
        Me.ButtonX1.Text = "บันทึก"
        '
        'TextBoxTimer2
        '
        Me.TextBoxTimer2.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TextBoxTimer2.Border.Class = "TextBoxBorder"
        Me.TextBoxTimer2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxTimer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextBoxTimer2, True)
        Me.TextBoxTimer2.Location = New System.Drawing.Point(245, 149)
        Me.TextBoxTimer2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTimer2.MaxLength = 3
        Me.TextBoxTimer2.Name = "TextBoxTimer2"
        Me.TextBoxTimer2.Size = New System.Drawing.Size(34, 26)
        Me.TextBoxTimer2.TabIndex = 18
        Me.TextBoxTimer2.Text = "10"
        Me.TextBoxTimer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxTimer
        '
        Me.TextBoxTimer.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TextBoxTimer.Border.Class = "TextBoxBorder"
        Me.TextBoxTimer.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxTimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextBoxTimer, True)
        Me.TextBoxTimer.Location = New System.Drawing.Point(245, 128)
        Me.TextBoxTimer.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTimer.MaxLength = 3
        Me.TextBoxTimer.Name = "TextBoxTimer"
        Me.TextBoxTimer.Size = New System.Drawing.Size(34, 26)
        Me.TextBoxTimer.TabIndex = 12
        Me.TextBoxTimer.Text = "10"
        Me.TextBoxTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextARTgroup
        '
        Me.TextARTgroup.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TextARTgroup.Border.Class = "TextBoxBorder"
        Me.TextARTgroup.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextARTgroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextARTgroup, True)
        Me.TextARTgroup.Location = New System.Drawing.Point(459, 107)
        Me.TextARTgroup.Margin = New System.Windows.Forms.Padding(4)
        Me.TextARTgroup.MaxLength = 1
        Me.TextARTgroup.Name = "TextARTgroup"
        Me.TextARTgroup.Size = New System.Drawing.Size(34, 26)
        Me.TextARTgroup.TabIndex = 8
        Me.TextARTgroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxX8
        '
        Me.CheckBoxX8.AutoSize = True
        Me.CheckBoxX8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX8.Location = New System.Drawing.Point(17, 212)
        Me.CheckBoxX8.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX8.Name = "CheckBoxX8"
        Me.CheckBoxX8.Size = New System.Drawing.Size(166, 22)
        Me.CheckBoxX8.TabIndex = 16
        Me.CheckBoxX8.Text = "ปุ่มแทรกเลข ให้แทรกอัตโนมัติ"
        '
        'CheckBoxX7
        '
        Me.CheckBoxX7.AutoSize = True
        Me.CheckBoxX7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX7.Location = New System.Drawing.Point(17, 191)
        Me.CheckBoxX7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX7.Name = "CheckBoxX7"
        Me.CheckBoxX7.Size = New System.Drawing.Size(295, 22)
        Me.CheckBoxX7.TabIndex = 15
        Me.CheckBoxX7.Text = "ตัดเลข ให้ตัดแบบรวมกัน กับ ยอดเลรวม"
        '
        'CheckBoxX5
        '
        Me.CheckBoxX5.AutoSize = True
        Me.CheckBoxX5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX5.Location = New System.Drawing.Point(17, 91)
        Me.CheckBoxX5.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX5.Name = "CheckBoxX5"
        Me.CheckBoxX5.Size = New System.Drawing.Size(324, 22)
        Me.CheckBoxX5.TabIndex = 9
        Me.CheckBoxX5.Text = "แจ้งผลบนล่าง ให้เอา คี่บน แล้วไม่เอา บน ไปกด เลขล่าง"
        '
        'CheckBoxX4
        '
        Me.CheckBoxX4.AutoSize = True
        Me.CheckBoxX4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX4.Location = New System.Drawing.Point(17, 72)
        Me.CheckBoxX4.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX4.Name = "CheckBoxX4"
        Me.CheckBoxX4.Size = New System.Drawing.Size(202, 22)
        Me.CheckBoxX4.TabIndex = 5
        Me.CheckBoxX4.Text = "เลขกดเบิ้ล ใน หน้ากรอกตัวเลข"
        '
        'CheckBoxautoSound
        '
        Me.CheckBoxautoSound.AutoSize = True
        Me.CheckBoxautoSound.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxautoSound.Location = New System.Drawing.Point(212, 275)
        Me.CheckBoxautoSound.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxautoSound.Name = "CheckBoxautoSound"
        Me.CheckBoxautoSound.Size = New System.Drawing.Size(758, 22)
        Me.CheckBoxautoSound.TabIndex = 4
        Me.CheckBoxautoSound.Text = "ตอนกดปุ่มดูเลขการเลือกเลข แบบอัตโนมัติ จะไม่เต็มบนล่างแท็บ กรอกตัวเลข ถ้าให้ ดู" & _
            "ยอด"
        Me.CheckBoxautoSound.Visible = False
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.AutoSize = True
        Me.CheckBoxX2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX2.Location = New System.Drawing.Point(17, 30)
        Me.CheckBoxX2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(289, 22)
        Me.CheckBoxX2.TabIndex = 3
        Me.CheckBoxX2.Text = "ปุ่ม บน ให้เอา ล่างมาลง บนด้วย ซ้ำไม่ได้"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.AutoSize = True
        Me.CheckBoxX1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX1.Location = New System.Drawing.Point(17, 10)
        Me.CheckBoxX1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(471, 22)
        Me.CheckBoxX1.TabIndex = 2
        Me.CheckBoxX1.Text = "แท็บตัด บน จะตัดแบบแยก แทน รวม (ยกเว้น เลขตรง)"
        '
        'CheckBoxX6
        '
        Me.CheckBoxX6.AutoSize = True
        Me.CheckBoxX6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxX6.Location = New System.Drawing.Point(17, 171)
        Me.CheckBoxX6.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxX6.Name = "CheckBoxX6"
        Me.CheckBoxX6.Size = New System.Drawing.Size(495, 22)
        Me.CheckBoxX6.TabIndex = 14
        Me.CheckBoxX6.Text = "เรียงเลข ให้เรียงเลขอัตโนมัติ และตัดซ้ำ ยกเว้น เลขด้มเหมือนกัน"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Check3upto3tod
        '
        Me.Check3upto3tod.AutoSize = True
        Me.Check3upto3tod.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check3upto3tod.Location = New System.Drawing.Point(15, 675)
        Me.Check3upto3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Check3upto3tod.Name = "Check3upto3tod"
        Me.Check3upto3tod.Size = New System.Drawing.Size(839, 22)
        Me.Check3upto3tod.TabIndex = 58
        Me.Check3upto3tod.Text = "3ตัวบน, จะถูก Auto แปลง เป็น 3ตัวโต๊ด (เลือกเลข ครั้งแรกอัติโนมัติ ที่กดดูยอด จะ" & _
            "ถา Only (Default = ปิด)"
        '
        'Check3todto3up
        '
        Me.Check3todto3up.AutoSize = True
        Me.Check3todto3up.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Check3todto3up.Location = New System.Drawing.Point(15, 699)
        Me.Check3todto3up.Margin = New System.Windows.Forms.Padding(4)
        Me.Check3todto3up.Name = "Check3todto3up"
        Me.Check3todto3up.Size = New System.Drawing.Size(684, 22)
        Me.Check3todto3up.TabIndex = 58
        Me.Check3todto3up.Text = "3ตัวโต๊ด, จะถูก Auto แปลง เป็น 3ตัวบน (เลือกเลข ครั้งแรกอัติโนมัติ ที่กดดูยอด จ" & _
            "ะถา Only (Default = ปิด)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(910, 734)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 24)
        Me.Label15.TabIndex = 59
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ButtonX2)
        Me.Panel1.Controls.Add(Me.ButtonX5)
        Me.Panel1.Controls.Add(Me.ButtonX1)
        Me.Panel1.Controls.Add(Me.ButtonX4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 572)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1019, 61)
        Me.Panel1.TabIndex = 60
        '
        'FrmSettings3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 633)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmSettings3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmSettings3"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxX1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxautoSound As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextARTgroup As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CheckBoxX5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxTimer As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxTimer2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CheckBoxX9 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX10 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C1 As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents C2 As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxX11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX12 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxDelay As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Combo_ปัดเลข As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxX13 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxGarph As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents convert3 As System.Windows.Forms.CheckBox
    Friend WithEvents convert2 As System.Windows.Forms.CheckBox
    Friend WithEvents convert1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxChangeAuto As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxcutCust As System.Windows.Forms.CheckBox
    Friend WithEvents convert4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxkeep0 As System.Windows.Forms.CheckBox
    Friend WithEvents Check3upto3tod As System.Windows.Forms.CheckBox
    Friend WithEvents Check3todto3up As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
