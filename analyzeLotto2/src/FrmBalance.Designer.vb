Partial Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    'หมายเหตุ: ขั้นตอนต่อไปนี้จำเป็นสำหรับ Windows Form Designer
    'สามารถแก้ไขได้โดยใช้ Windows Form Designer  
    'ห้ามแก้ไขโดยใช้ตัวแก้ไข Code Editor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBalance))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TOTAL_2หลังกลับ = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.TOTAL_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.PRICE_2หลังกลับ = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.PRICE_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.WIN_2หลังกลับ = New System.Windows.Forms.Label
        Me.WIN_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.WIN_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label8 = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ListView2 = New PrintableListView.PrintableListView
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label78 = New System.Windows.Forms.Label
        Me.SEND_NET = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.WIN_TOTAL = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SEND_WIN = New System.Windows.Forms.Label
        Me.LabelWin = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.ListView1 = New PrintableListView.PrintableListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.SEND_ชุด = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.SEND_PRICE = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.SEND_DIS_PRICE = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.SEND_PRICE_TOTAL = New System.Windows.Forms.Label
        Me.TOTAL_WIN = New System.Windows.Forms.Label
        Me.SEND_PER = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.balance = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.TOTAL_2หลัง = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_2หน้า = New System.Windows.Forms.Label
        Me.TOTAL_3หลัง = New System.Windows.Forms.Label
        Me.TOTAL_3หน้า = New System.Windows.Forms.Label
        Me.TOTAL_4โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_4ตรง = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.PRICE_2หลัง = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_2หน้า = New System.Windows.Forms.Label
        Me.PRICE_3หลัง = New System.Windows.Forms.Label
        Me.PRICE_3หน้า = New System.Windows.Forms.Label
        Me.PRICE_4โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_4ตรง = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.WIN_2หลัง = New System.Windows.Forms.Label
        Me.WIN_3โต๊ด = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.WIN_2หน้า = New System.Windows.Forms.Label
        Me.WIN_3หลัง = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.WIN_3หน้า = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.WIN_4โต๊ด = New System.Windows.Forms.Label
        Me.WIN_4ตรง = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.เหลือยอดขาย = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ส่วนลด = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.รวมยอดขาย = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ราคา = New System.Windows.Forms.Label
        Me.รวมยอด = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.Label27)
        Me.PanelEx2.Controls.Add(Me.Label45)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label57)
        Me.PanelEx2.Controls.Add(Me.Label80)
        Me.PanelEx2.Controls.Add(Me.Label81)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.PRICE_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label85)
        Me.PanelEx2.Controls.Add(Me.Label86)
        Me.PanelEx2.Controls.Add(Me.Label87)
        Me.PanelEx2.Controls.Add(Me.WIN_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.WIN_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.Label90)
        Me.PanelEx2.Controls.Add(Me.Label91)
        Me.PanelEx2.Controls.Add(Me.Label92)
        Me.PanelEx2.Controls.Add(Me.Label93)
        Me.PanelEx2.Controls.Add(Me.WIN_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label95)
        Me.PanelEx2.Controls.Add(Me.Label96)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.Label79)
        Me.PanelEx2.Controls.Add(Me.Label14)
        Me.PanelEx2.Controls.Add(Me.ListView2)
        Me.PanelEx2.Controls.Add(Me.Label78)
        Me.PanelEx2.Controls.Add(Me.SEND_NET)
        Me.PanelEx2.Controls.Add(Me.Label53)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.Label58)
        Me.PanelEx2.Controls.Add(Me.Label52)
        Me.PanelEx2.Controls.Add(Me.WIN_TOTAL)
        Me.PanelEx2.Controls.Add(Me.Label69)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label51)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.SEND_WIN)
        Me.PanelEx2.Controls.Add(Me.LabelWin)
        Me.PanelEx2.Controls.Add(Me.Label50)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label55)
        Me.PanelEx2.Controls.Add(Me.ListView1)
        Me.PanelEx2.Controls.Add(Me.SEND_ชุด)
        Me.PanelEx2.Controls.Add(Me.Label77)
        Me.PanelEx2.Controls.Add(Me.Label56)
        Me.PanelEx2.Controls.Add(Me.Label70)
        Me.PanelEx2.Controls.Add(Me.SEND_PRICE)
        Me.PanelEx2.Controls.Add(Me.Label71)
        Me.PanelEx2.Controls.Add(Me.SEND_DIS_PRICE)
        Me.PanelEx2.Controls.Add(Me.Label72)
        Me.PanelEx2.Controls.Add(Me.Label47)
        Me.PanelEx2.Controls.Add(Me.Label73)
        Me.PanelEx2.Controls.Add(Me.Label23)
        Me.PanelEx2.Controls.Add(Me.Label74)
        Me.PanelEx2.Controls.Add(Me.Label46)
        Me.PanelEx2.Controls.Add(Me.Label75)
        Me.PanelEx2.Controls.Add(Me.Label26)
        Me.PanelEx2.Controls.Add(Me.Label76)
        Me.PanelEx2.Controls.Add(Me.SEND_PRICE_TOTAL)
        Me.PanelEx2.Controls.Add(Me.TOTAL_WIN)
        Me.PanelEx2.Controls.Add(Me.SEND_PER)
        Me.PanelEx2.Controls.Add(Me.Label68)
        Me.PanelEx2.Controls.Add(Me.Label37)
        Me.PanelEx2.Controls.Add(Me.balance)
        Me.PanelEx2.Controls.Add(Me.Label34)
        Me.PanelEx2.Controls.Add(Me.Label66)
        Me.PanelEx2.Controls.Add(Me.Label67)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หลัง)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3หลัง)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3หน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.TOTAL_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label59)
        Me.PanelEx2.Controls.Add(Me.Label60)
        Me.PanelEx2.Controls.Add(Me.Label61)
        Me.PanelEx2.Controls.Add(Me.Label62)
        Me.PanelEx2.Controls.Add(Me.Label63)
        Me.PanelEx2.Controls.Add(Me.Label64)
        Me.PanelEx2.Controls.Add(Me.Label65)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หลัง)
        Me.PanelEx2.Controls.Add(Me.PRICE_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_3หลัง)
        Me.PanelEx2.Controls.Add(Me.PRICE_3หน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.PRICE_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label38)
        Me.PanelEx2.Controls.Add(Me.Label39)
        Me.PanelEx2.Controls.Add(Me.Label40)
        Me.PanelEx2.Controls.Add(Me.Label41)
        Me.PanelEx2.Controls.Add(Me.Label42)
        Me.PanelEx2.Controls.Add(Me.Label43)
        Me.PanelEx2.Controls.Add(Me.Label44)
        Me.PanelEx2.Controls.Add(Me.WIN_2หลัง)
        Me.PanelEx2.Controls.Add(Me.WIN_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.Label36)
        Me.PanelEx2.Controls.Add(Me.Label18)
        Me.PanelEx2.Controls.Add(Me.Label35)
        Me.PanelEx2.Controls.Add(Me.Label19)
        Me.PanelEx2.Controls.Add(Me.WIN_2หน้า)
        Me.PanelEx2.Controls.Add(Me.WIN_3หลัง)
        Me.PanelEx2.Controls.Add(Me.Label33)
        Me.PanelEx2.Controls.Add(Me.Label21)
        Me.PanelEx2.Controls.Add(Me.Label32)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Controls.Add(Me.WIN_3หน้า)
        Me.PanelEx2.Controls.Add(Me.Label24)
        Me.PanelEx2.Controls.Add(Me.Label25)
        Me.PanelEx2.Controls.Add(Me.WIN_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.WIN_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label28)
        Me.PanelEx2.Controls.Add(Me.Label29)
        Me.PanelEx2.Controls.Add(Me.Label30)
        Me.PanelEx2.Controls.Add(Me.Label31)
        Me.PanelEx2.Controls.Add(Me.เหลือยอดขาย)
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.ส่วนลด)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Controls.Add(Me.รวมยอดขาย)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.ราคา)
        Me.PanelEx2.Controls.Add(Me.รวมยอด)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(919, 684)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(467, 433)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 25)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "บาท"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(467, 385)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 25)
        Me.Label27.TabIndex = 164
        Me.Label27.Text = "บาท"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.Location = New System.Drawing.Point(467, 409)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 25)
        Me.Label45.TabIndex = 162
        Me.Label45.Text = "บาท"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOTAL_2หลังกลับ
        '
        Me.TOTAL_2หลังกลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลังกลับ.Location = New System.Drawing.Point(378, 433)
        Me.TOTAL_2หลังกลับ.Name = "TOTAL_2หลังกลับ"
        Me.TOTAL_2หลังกลับ.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หลังกลับ.TabIndex = 160
        Me.TOTAL_2หลังกลับ.Text = "0.00"
        Me.TOTAL_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3โต๊ดหน้า
        '
        Me.TOTAL_3โต๊ดหน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.Location = New System.Drawing.Point(378, 385)
        Me.TOTAL_3โต๊ดหน้า.Name = "TOTAL_3โต๊ดหน้า"
        Me.TOTAL_3โต๊ดหน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3โต๊ดหน้า.TabIndex = 161
        Me.TOTAL_3โต๊ดหน้า.Text = "0.00"
        Me.TOTAL_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้ากลับ
        '
        Me.TOTAL_2หน้ากลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.Location = New System.Drawing.Point(378, 409)
        Me.TOTAL_2หน้ากลับ.Name = "TOTAL_2หน้ากลับ"
        Me.TOTAL_2หน้ากลับ.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หน้ากลับ.TabIndex = 159
        Me.TOTAL_2หน้ากลับ.Text = "0.00"
        Me.TOTAL_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label57.Location = New System.Drawing.Point(344, 433)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 25)
        Me.Label57.TabIndex = 157
        Me.Label57.Text = "X"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label80.Location = New System.Drawing.Point(344, 385)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(35, 25)
        Me.Label80.TabIndex = 158
        Me.Label80.Text = "X"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label81.Location = New System.Drawing.Point(344, 409)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(35, 25)
        Me.Label81.TabIndex = 156
        Me.Label81.Text = "X"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRICE_2หลังกลับ
        '
        Me.PRICE_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลังกลับ.Location = New System.Drawing.Point(274, 433)
        Me.PRICE_2หลังกลับ.Name = "PRICE_2หลังกลับ"
        Me.PRICE_2หลังกลับ.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หลังกลับ.TabIndex = 154
        Me.PRICE_2หลังกลับ.Text = "0.00"
        Me.PRICE_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ดหน้า
        '
        Me.PRICE_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ดหน้า.Location = New System.Drawing.Point(274, 385)
        Me.PRICE_3โต๊ดหน้า.Name = "PRICE_3โต๊ดหน้า"
        Me.PRICE_3โต๊ดหน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3โต๊ดหน้า.TabIndex = 155
        Me.PRICE_3โต๊ดหน้า.Text = "0.00"
        Me.PRICE_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้ากลับ
        '
        Me.PRICE_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้ากลับ.Location = New System.Drawing.Point(274, 409)
        Me.PRICE_2หน้ากลับ.Name = "PRICE_2หน้ากลับ"
        Me.PRICE_2หน้ากลับ.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หน้ากลับ.TabIndex = 153
        Me.PRICE_2หน้ากลับ.Text = "0.00"
        Me.PRICE_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label85.Location = New System.Drawing.Point(235, 433)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 25)
        Me.Label85.TabIndex = 151
        Me.Label85.Text = "ราคา"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label86.Location = New System.Drawing.Point(235, 385)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 25)
        Me.Label86.TabIndex = 152
        Me.Label86.Text = "ราคา"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label87.Location = New System.Drawing.Point(235, 409)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 25)
        Me.Label87.TabIndex = 150
        Me.Label87.Text = "ราคา"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WIN_2หลังกลับ
        '
        Me.WIN_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลังกลับ.Location = New System.Drawing.Point(137, 433)
        Me.WIN_2หลังกลับ.Name = "WIN_2หลังกลับ"
        Me.WIN_2หลังกลับ.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หลังกลับ.TabIndex = 148
        Me.WIN_2หลังกลับ.Text = "0.00"
        Me.WIN_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ดหน้า
        '
        Me.WIN_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ดหน้า.Location = New System.Drawing.Point(137, 385)
        Me.WIN_3โต๊ดหน้า.Name = "WIN_3โต๊ดหน้า"
        Me.WIN_3โต๊ดหน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3โต๊ดหน้า.TabIndex = 149
        Me.WIN_3โต๊ดหน้า.Text = "0.00"
        Me.WIN_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label90.Location = New System.Drawing.Point(201, 433)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(35, 25)
        Me.Label90.TabIndex = 146
        Me.Label90.Text = "เต็ง"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label91.Location = New System.Drawing.Point(201, 385)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(35, 25)
        Me.Label91.TabIndex = 147
        Me.Label91.Text = "เต็ง"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label92.Location = New System.Drawing.Point(11, 433)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(127, 25)
        Me.Label92.TabIndex = 144
        Me.Label92.Text = "2ตัว  ท้ายกลับ"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label93.Location = New System.Drawing.Point(11, 385)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(127, 25)
        Me.Label93.TabIndex = 145
        Me.Label93.Text = "3ตัว  โต๊ด หน้า"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_2หน้ากลับ
        '
        Me.WIN_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้ากลับ.Location = New System.Drawing.Point(137, 409)
        Me.WIN_2หน้ากลับ.Name = "WIN_2หน้ากลับ"
        Me.WIN_2หน้ากลับ.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หน้ากลับ.TabIndex = 143
        Me.WIN_2หน้ากลับ.Text = "0.00"
        Me.WIN_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label95.Location = New System.Drawing.Point(201, 409)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 25)
        Me.Label95.TabIndex = 142
        Me.Label95.Text = "เต็ง"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label96.Location = New System.Drawing.Point(11, 409)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(127, 25)
        Me.Label96.TabIndex = 141
        Me.Label96.Text = "2ตัว  หน้ากลับ"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(805, 627)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(102, 48)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 140
        Me.ButtonX3.Text = "ออก"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(671, 627)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(128, 48)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 139
        Me.ButtonX2.Text = "สูตรโปรแกรม"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(537, 627)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(128, 48)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 138
        Me.ButtonX1.Text = "แสดงผลใหม่"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.75!)
        Me.Label8.Location = New System.Drawing.Point(795, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 50)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "ปิดโปรแกรม"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("Tahoma", 42.25!)
        Me.PanelEx3.Location = New System.Drawing.Point(50, 244)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(834, 113)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 109
        Me.PanelEx3.Text = "รบกวนรอสักครู่ ระบบกำลังทำงานอยู่"
        Me.PanelEx3.Visible = False
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label79.Location = New System.Drawing.Point(513, 65)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(394, 25)
        Me.Label79.TabIndex = 136
        Me.Label79.Text = "รายการ (ตัวเลข - เงิน)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(513, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(394, 25)
        Me.Label14.TabIndex = 111
        Me.Label14.Text = "รายการส่งออกจากกรุ๊ป"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Bridavia_กระดาษแนวนอน = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.ListView2.FitToPage = True
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(513, 288)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(394, 336)
        Me.ListView2.TabIndex = 112
        Me.ListView2.Title = ""
        Me.ListView2.Title2 = ""
        Me.ListView2.Title2Tab = ""
        Me.ListView2.Title3 = ""
        Me.ListView2.Title3Tab = ""
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "คนโอน"
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "เลขที่"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ราคา"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ได้"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "เลขรางวัล"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 90
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ชนิด"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 0
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label78.Location = New System.Drawing.Point(11, 65)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(496, 25)
        Me.Label78.TabIndex = 135
        Me.Label78.Text = "รายการรับเข้ากรุ๊ป"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SEND_NET
        '
        Me.SEND_NET.BackColor = System.Drawing.Color.Teal
        Me.SEND_NET.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_NET.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_NET.ForeColor = System.Drawing.Color.White
        Me.SEND_NET.Location = New System.Drawing.Point(697, 233)
        Me.SEND_NET.Name = "SEND_NET"
        Me.SEND_NET.Size = New System.Drawing.Size(171, 25)
        Me.SEND_NET.TabIndex = 134
        Me.SEND_NET.Text = "0.00"
        Me.SEND_NET.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label53.Location = New System.Drawing.Point(513, 89)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(185, 25)
        Me.Label53.TabIndex = 115
        Me.Label53.Text = "เหลือเจ้ามือส่งต่อสุทธิ :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 490)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(496, 25)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "ยอดเงินแทง  จำนวนตัวเลข   ว่าถูก"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label58.Location = New System.Drawing.Point(867, 233)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 25)
        Me.Label58.TabIndex = 133
        Me.Label58.Text = "บาท"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label52.Location = New System.Drawing.Point(867, 89)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 25)
        Me.Label52.TabIndex = 117
        Me.Label52.Text = "เต็ง"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WIN_TOTAL
        '
        Me.WIN_TOTAL.BackColor = System.Drawing.Color.White
        Me.WIN_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_TOTAL.Location = New System.Drawing.Point(137, 458)
        Me.WIN_TOTAL.Name = "WIN_TOTAL"
        Me.WIN_TOTAL.Size = New System.Drawing.Size(65, 25)
        Me.WIN_TOTAL.TabIndex = 92
        Me.WIN_TOTAL.Text = "0.00"
        Me.WIN_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label69.Location = New System.Drawing.Point(513, 233)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(185, 25)
        Me.Label69.TabIndex = 132
        Me.Label69.Text = "ส่งต่อเจ้าอื่นสุทธิ :"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(201, 458)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 25)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "เต็ง"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label51.Location = New System.Drawing.Point(513, 113)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(185, 25)
        Me.Label51.TabIndex = 114
        Me.Label51.Text = "เหลือรวมส่งต่อสุทธิ :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.75!)
        Me.Label4.Location = New System.Drawing.Point(713, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 50)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "พิมพ์ผล"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SEND_WIN
        '
        Me.SEND_WIN.BackColor = System.Drawing.Color.White
        Me.SEND_WIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_WIN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_WIN.ForeColor = System.Drawing.Color.Green
        Me.SEND_WIN.Location = New System.Drawing.Point(697, 209)
        Me.SEND_WIN.Name = "SEND_WIN"
        Me.SEND_WIN.Size = New System.Drawing.Size(171, 25)
        Me.SEND_WIN.TabIndex = 131
        Me.SEND_WIN.Text = "0.00"
        Me.SEND_WIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelWin
        '
        Me.LabelWin.BackColor = System.Drawing.Color.Black
        Me.LabelWin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelWin.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelWin.ForeColor = System.Drawing.Color.Yellow
        Me.LabelWin.Location = New System.Drawing.Point(578, 9)
        Me.LabelWin.Name = "LabelWin"
        Me.LabelWin.Size = New System.Drawing.Size(136, 50)
        Me.LabelWin.TabIndex = 89
        Me.LabelWin.Text = "999,999,999"
        Me.LabelWin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label50.Location = New System.Drawing.Point(867, 113)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 25)
        Me.Label50.TabIndex = 116
        Me.Label50.Text = "บาท"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(413, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 50)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "บอล"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label55.Location = New System.Drawing.Point(867, 209)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 25)
        Me.Label55.TabIndex = 130
        Me.Label55.Text = "บาท"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Bridavia_กระดาษแนวนอน = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader8})
        Me.ListView1.FitToPage = True
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(11, 514)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(496, 110)
        Me.ListView1.TabIndex = 87
        Me.ListView1.Title = ""
        Me.ListView1.Title2 = ""
        Me.ListView1.Title2Tab = ""
        Me.ListView1.Title3 = ""
        Me.ListView1.Title3Tab = ""
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "วันที่"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "เวลา"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "เลขที่"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ราคา"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ถูก"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "เลขรางวัล"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ชนิด"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 0
        '
        'SEND_ชุด
        '
        Me.SEND_ชุด.BackColor = System.Drawing.Color.White
        Me.SEND_ชุด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_ชุด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_ชุด.ForeColor = System.Drawing.Color.Blue
        Me.SEND_ชุด.Location = New System.Drawing.Point(697, 89)
        Me.SEND_ชุด.Name = "SEND_ชุด"
        Me.SEND_ชุด.Size = New System.Drawing.Size(171, 25)
        Me.SEND_ชุด.TabIndex = 119
        Me.SEND_ชุด.Text = "0.00"
        Me.SEND_ชุด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label77.Location = New System.Drawing.Point(467, 458)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 25)
        Me.Label77.TabIndex = 86
        Me.Label77.Text = "บาท"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label56.Location = New System.Drawing.Point(513, 209)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(185, 25)
        Me.Label56.TabIndex = 129
        Me.Label56.Text = "ส่งต่อบ่อนสุทธิ :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label70.Location = New System.Drawing.Point(467, 360)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 25)
        Me.Label70.TabIndex = 84
        Me.Label70.Text = "บาท"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SEND_PRICE
        '
        Me.SEND_PRICE.BackColor = System.Drawing.Color.White
        Me.SEND_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_PRICE.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_PRICE.ForeColor = System.Drawing.Color.Blue
        Me.SEND_PRICE.Location = New System.Drawing.Point(697, 113)
        Me.SEND_PRICE.Name = "SEND_PRICE"
        Me.SEND_PRICE.Size = New System.Drawing.Size(171, 25)
        Me.SEND_PRICE.TabIndex = 118
        Me.SEND_PRICE.Text = "0.00"
        Me.SEND_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label71.Location = New System.Drawing.Point(467, 312)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 25)
        Me.Label71.TabIndex = 85
        Me.Label71.Text = "บาท"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SEND_DIS_PRICE
        '
        Me.SEND_DIS_PRICE.BackColor = System.Drawing.Color.White
        Me.SEND_DIS_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_DIS_PRICE.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_DIS_PRICE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SEND_DIS_PRICE.Location = New System.Drawing.Point(697, 185)
        Me.SEND_DIS_PRICE.Name = "SEND_DIS_PRICE"
        Me.SEND_DIS_PRICE.Size = New System.Drawing.Size(171, 25)
        Me.SEND_DIS_PRICE.TabIndex = 128
        Me.SEND_DIS_PRICE.Text = "0.00"
        Me.SEND_DIS_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label72.Location = New System.Drawing.Point(467, 336)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 25)
        Me.Label72.TabIndex = 83
        Me.Label72.Text = "บาท"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.Location = New System.Drawing.Point(513, 137)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(185, 25)
        Me.Label47.TabIndex = 120
        Me.Label47.Text = "ยอดเงิน (คมเศษ) - โอน :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label73.Location = New System.Drawing.Point(467, 288)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 25)
        Me.Label73.TabIndex = 82
        Me.Label73.Text = "บาท"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(867, 185)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 25)
        Me.Label23.TabIndex = 127
        Me.Label23.Text = "บาท"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label74.Location = New System.Drawing.Point(467, 264)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 25)
        Me.Label74.TabIndex = 81
        Me.Label74.Text = "บาท"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.Location = New System.Drawing.Point(867, 137)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 25)
        Me.Label46.TabIndex = 121
        Me.Label46.Text = "บาท"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label75.Location = New System.Drawing.Point(467, 240)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 25)
        Me.Label75.TabIndex = 79
        Me.Label75.Text = "บาท"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.Location = New System.Drawing.Point(513, 185)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(185, 25)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "ยอดเงิน (คม) ส่ง :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label76.Location = New System.Drawing.Point(467, 216)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 25)
        Me.Label76.TabIndex = 80
        Me.Label76.Text = "บาท"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SEND_PRICE_TOTAL
        '
        Me.SEND_PRICE_TOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SEND_PRICE_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_PRICE_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_PRICE_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SEND_PRICE_TOTAL.Location = New System.Drawing.Point(697, 137)
        Me.SEND_PRICE_TOTAL.Name = "SEND_PRICE_TOTAL"
        Me.SEND_PRICE_TOTAL.Size = New System.Drawing.Size(171, 25)
        Me.SEND_PRICE_TOTAL.TabIndex = 122
        Me.SEND_PRICE_TOTAL.Text = "0.00"
        Me.SEND_PRICE_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_WIN
        '
        Me.TOTAL_WIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_WIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_WIN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_WIN.ForeColor = System.Drawing.Color.White
        Me.TOTAL_WIN.Location = New System.Drawing.Point(274, 458)
        Me.TOTAL_WIN.Name = "TOTAL_WIN"
        Me.TOTAL_WIN.Size = New System.Drawing.Size(194, 25)
        Me.TOTAL_WIN.TabIndex = 78
        Me.TOTAL_WIN.Text = "0.00 บาท"
        Me.TOTAL_WIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SEND_PER
        '
        Me.SEND_PER.BackColor = System.Drawing.Color.White
        Me.SEND_PER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEND_PER.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SEND_PER.ForeColor = System.Drawing.Color.Blue
        Me.SEND_PER.Location = New System.Drawing.Point(697, 161)
        Me.SEND_PER.Name = "SEND_PER"
        Me.SEND_PER.Size = New System.Drawing.Size(171, 25)
        Me.SEND_PER.TabIndex = 125
        Me.SEND_PER.Text = "0.00"
        Me.SEND_PER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label68.Location = New System.Drawing.Point(11, 458)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(127, 25)
        Me.Label68.TabIndex = 77
        Me.Label68.Text = "คิดเป็นการเงิน"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.Location = New System.Drawing.Point(513, 161)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(185, 25)
        Me.Label37.TabIndex = 123
        Me.Label37.Text = "ยอดเงิน (คม : 85%) ได้ :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'balance
        '
        Me.balance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.balance.BackColor = System.Drawing.Color.Green
        Me.balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.balance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.balance.ForeColor = System.Drawing.Color.White
        Me.balance.Location = New System.Drawing.Point(253, 627)
        Me.balance.Name = "balance"
        Me.balance.Size = New System.Drawing.Size(193, 48)
        Me.balance.TabIndex = 76
        Me.balance.Text = "0.00"
        Me.balance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.Location = New System.Drawing.Point(867, 161)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 25)
        Me.Label34.TabIndex = 124
        Me.Label34.Text = "(85%)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 19.75!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(446, 627)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(85, 48)
        Me.Label66.TabIndex = 75
        Me.Label66.Text = "บาท"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 19.75!, System.Drawing.FontStyle.Bold)
        Me.Label67.Location = New System.Drawing.Point(11, 627)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(243, 48)
        Me.Label67.TabIndex = 74
        Me.Label67.Text = "ยอดเครดิต (เงินได้+ค่าคอม)"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOTAL_2หลัง
        '
        Me.TOTAL_2หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลัง.Location = New System.Drawing.Point(378, 360)
        Me.TOTAL_2หลัง.Name = "TOTAL_2หลัง"
        Me.TOTAL_2หลัง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หลัง.TabIndex = 72
        Me.TOTAL_2หลัง.Text = "0.00"
        Me.TOTAL_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3โต๊ด
        '
        Me.TOTAL_3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ด.Location = New System.Drawing.Point(378, 312)
        Me.TOTAL_3โต๊ด.Name = "TOTAL_3โต๊ด"
        Me.TOTAL_3โต๊ด.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3โต๊ด.TabIndex = 73
        Me.TOTAL_3โต๊ด.Text = "0.00"
        Me.TOTAL_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้า
        '
        Me.TOTAL_2หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้า.Location = New System.Drawing.Point(378, 336)
        Me.TOTAL_2หน้า.Name = "TOTAL_2หน้า"
        Me.TOTAL_2หน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หน้า.TabIndex = 71
        Me.TOTAL_2หน้า.Text = "0.00"
        Me.TOTAL_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หลัง
        '
        Me.TOTAL_3หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หลัง.Location = New System.Drawing.Point(378, 288)
        Me.TOTAL_3หลัง.Name = "TOTAL_3หลัง"
        Me.TOTAL_3หลัง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3หลัง.TabIndex = 70
        Me.TOTAL_3หลัง.Text = "0.00"
        Me.TOTAL_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หน้า
        '
        Me.TOTAL_3หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หน้า.Location = New System.Drawing.Point(378, 264)
        Me.TOTAL_3หน้า.Name = "TOTAL_3หน้า"
        Me.TOTAL_3หน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3หน้า.TabIndex = 69
        Me.TOTAL_3หน้า.Text = "0.00"
        Me.TOTAL_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4โต๊ด
        '
        Me.TOTAL_4โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4โต๊ด.Location = New System.Drawing.Point(378, 240)
        Me.TOTAL_4โต๊ด.Name = "TOTAL_4โต๊ด"
        Me.TOTAL_4โต๊ด.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_4โต๊ด.TabIndex = 67
        Me.TOTAL_4โต๊ด.Text = "0.00"
        Me.TOTAL_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4ตรง
        '
        Me.TOTAL_4ตรง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4ตรง.Location = New System.Drawing.Point(378, 216)
        Me.TOTAL_4ตรง.Name = "TOTAL_4ตรง"
        Me.TOTAL_4ตรง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_4ตรง.TabIndex = 68
        Me.TOTAL_4ตรง.Text = "0.00"
        Me.TOTAL_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label59.Location = New System.Drawing.Point(344, 360)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(35, 25)
        Me.Label59.TabIndex = 65
        Me.Label59.Text = "X"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label60.Location = New System.Drawing.Point(344, 312)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 25)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "X"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label61.Location = New System.Drawing.Point(344, 336)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 25)
        Me.Label61.TabIndex = 64
        Me.Label61.Text = "X"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label62.Location = New System.Drawing.Point(344, 288)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(35, 25)
        Me.Label62.TabIndex = 63
        Me.Label62.Text = "X"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label63.Location = New System.Drawing.Point(344, 264)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 25)
        Me.Label63.TabIndex = 62
        Me.Label63.Text = "X"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label64.Location = New System.Drawing.Point(344, 240)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 25)
        Me.Label64.TabIndex = 60
        Me.Label64.Text = "X"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label65.Location = New System.Drawing.Point(344, 216)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(35, 25)
        Me.Label65.TabIndex = 61
        Me.Label65.Text = "X"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRICE_2หลัง
        '
        Me.PRICE_2หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลัง.Location = New System.Drawing.Point(274, 360)
        Me.PRICE_2หลัง.Name = "PRICE_2หลัง"
        Me.PRICE_2หลัง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หลัง.TabIndex = 58
        Me.PRICE_2หลัง.Text = "0.00"
        Me.PRICE_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ด
        '
        Me.PRICE_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ด.Location = New System.Drawing.Point(274, 312)
        Me.PRICE_3โต๊ด.Name = "PRICE_3โต๊ด"
        Me.PRICE_3โต๊ด.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3โต๊ด.TabIndex = 59
        Me.PRICE_3โต๊ด.Text = "0.00"
        Me.PRICE_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้า
        '
        Me.PRICE_2หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้า.Location = New System.Drawing.Point(274, 336)
        Me.PRICE_2หน้า.Name = "PRICE_2หน้า"
        Me.PRICE_2หน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หน้า.TabIndex = 57
        Me.PRICE_2หน้า.Text = "0.00"
        Me.PRICE_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หลัง
        '
        Me.PRICE_3หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หลัง.Location = New System.Drawing.Point(274, 288)
        Me.PRICE_3หลัง.Name = "PRICE_3หลัง"
        Me.PRICE_3หลัง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3หลัง.TabIndex = 56
        Me.PRICE_3หลัง.Text = "0.00"
        Me.PRICE_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หน้า
        '
        Me.PRICE_3หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หน้า.Location = New System.Drawing.Point(274, 264)
        Me.PRICE_3หน้า.Name = "PRICE_3หน้า"
        Me.PRICE_3หน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3หน้า.TabIndex = 55
        Me.PRICE_3หน้า.Text = "0.00"
        Me.PRICE_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4โต๊ด
        '
        Me.PRICE_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4โต๊ด.Location = New System.Drawing.Point(274, 240)
        Me.PRICE_4โต๊ด.Name = "PRICE_4โต๊ด"
        Me.PRICE_4โต๊ด.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_4โต๊ด.TabIndex = 53
        Me.PRICE_4โต๊ด.Text = "0.00"
        Me.PRICE_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4ตรง
        '
        Me.PRICE_4ตรง.BackColor = System.Drawing.Color.White
        Me.PRICE_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4ตรง.Location = New System.Drawing.Point(274, 216)
        Me.PRICE_4ตรง.Name = "PRICE_4ตรง"
        Me.PRICE_4ตรง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_4ตรง.TabIndex = 54
        Me.PRICE_4ตรง.Text = "95.00"
        Me.PRICE_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(235, 360)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 25)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "ราคา"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(235, 312)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 25)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "ราคา"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(235, 336)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 25)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "ราคา"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(235, 288)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 25)
        Me.Label41.TabIndex = 49
        Me.Label41.Text = "ราคา"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.Location = New System.Drawing.Point(235, 264)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 25)
        Me.Label42.TabIndex = 48
        Me.Label42.Text = "ราคา"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(235, 240)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 25)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "ราคา"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(235, 216)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 25)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "ราคา"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WIN_2หลัง
        '
        Me.WIN_2หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลัง.Location = New System.Drawing.Point(137, 360)
        Me.WIN_2หลัง.Name = "WIN_2หลัง"
        Me.WIN_2หลัง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หลัง.TabIndex = 45
        Me.WIN_2หลัง.Text = "0.00"
        Me.WIN_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ด
        '
        Me.WIN_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ด.Location = New System.Drawing.Point(137, 312)
        Me.WIN_3โต๊ด.Name = "WIN_3โต๊ด"
        Me.WIN_3โต๊ด.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3โต๊ด.TabIndex = 45
        Me.WIN_3โต๊ด.Text = "0.00"
        Me.WIN_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(201, 360)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 25)
        Me.Label36.TabIndex = 44
        Me.Label36.Text = "เต็ง"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(201, 312)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 25)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "เต็ง"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.Location = New System.Drawing.Point(11, 360)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 25)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "2ตัว  บน"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 312)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 25)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "3ตัว  บน"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_2หน้า
        '
        Me.WIN_2หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้า.Location = New System.Drawing.Point(137, 336)
        Me.WIN_2หน้า.Name = "WIN_2หน้า"
        Me.WIN_2หน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หน้า.TabIndex = 42
        Me.WIN_2หน้า.Text = "0.00"
        Me.WIN_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3หลัง
        '
        Me.WIN_3หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หลัง.Location = New System.Drawing.Point(137, 288)
        Me.WIN_3หลัง.Name = "WIN_3หลัง"
        Me.WIN_3หลัง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3หลัง.TabIndex = 42
        Me.WIN_3หลัง.Text = "0.00"
        Me.WIN_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.Location = New System.Drawing.Point(201, 336)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 25)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "เต็ง"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(201, 288)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 25)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "เต็ง"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(11, 336)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(127, 25)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "2ตัว  บนกลับ"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 288)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 25)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "3 ตัว บน กลับ"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_3หน้า
        '
        Me.WIN_3หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หน้า.Location = New System.Drawing.Point(137, 264)
        Me.WIN_3หน้า.Name = "WIN_3หน้า"
        Me.WIN_3หน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3หน้า.TabIndex = 39
        Me.WIN_3หน้า.Text = "0.00"
        Me.WIN_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(201, 264)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 25)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "เต็ง"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 264)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 25)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "4ตัว  โต๊ด"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_4โต๊ด
        '
        Me.WIN_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4โต๊ด.Location = New System.Drawing.Point(137, 240)
        Me.WIN_4โต๊ด.Name = "WIN_4โต๊ด"
        Me.WIN_4โต๊ด.Size = New System.Drawing.Size(65, 25)
        Me.WIN_4โต๊ด.TabIndex = 35
        Me.WIN_4โต๊ด.Text = "0.00"
        Me.WIN_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_4ตรง
        '
        Me.WIN_4ตรง.BackColor = System.Drawing.Color.White
        Me.WIN_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4ตรง.Location = New System.Drawing.Point(137, 216)
        Me.WIN_4ตรง.Name = "WIN_4ตรง"
        Me.WIN_4ตรง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_4ตรง.TabIndex = 36
        Me.WIN_4ตรง.Text = "0.00"
        Me.WIN_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(201, 240)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 25)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "เต็ง"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(11, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(127, 25)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "6 ตัว ตรง (แถม)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(201, 216)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 25)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "เต็ง"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(11, 216)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 25)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "6 ตัว บน"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'เหลือยอดขาย
        '
        Me.เหลือยอดขาย.BackColor = System.Drawing.Color.Green
        Me.เหลือยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เหลือยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.เหลือยอดขาย.ForeColor = System.Drawing.Color.White
        Me.เหลือยอดขาย.Location = New System.Drawing.Point(274, 185)
        Me.เหลือยอดขาย.Name = "เหลือยอดขาย"
        Me.เหลือยอดขาย.Size = New System.Drawing.Size(194, 25)
        Me.เหลือยอดขาย.TabIndex = 30
        Me.เหลือยอดขาย.Text = "0.00"
        Me.เหลือยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(467, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 25)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "บาท"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 185)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(264, 25)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "เลขเบอร์  จำนวน  คนซื้อ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ส่วนลด
        '
        Me.ส่วนลด.BackColor = System.Drawing.Color.White
        Me.ส่วนลด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ส่วนลด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ส่วนลด.ForeColor = System.Drawing.Color.Blue
        Me.ส่วนลด.Location = New System.Drawing.Point(274, 161)
        Me.ส่วนลด.Name = "ส่วนลด"
        Me.ส่วนลด.Size = New System.Drawing.Size(194, 25)
        Me.ส่วนลด.TabIndex = 27
        Me.ส่วนลด.Text = "0.00"
        Me.ส่วนลด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(467, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 25)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "(15%)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(264, 25)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "บวกด้วย ส่วนลด"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'รวมยอดขาย
        '
        Me.รวมยอดขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.รวมยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอดขาย.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.รวมยอดขาย.Location = New System.Drawing.Point(274, 137)
        Me.รวมยอดขาย.Name = "รวมยอดขาย"
        Me.รวมยอดขาย.Size = New System.Drawing.Size(194, 25)
        Me.รวมยอดขาย.TabIndex = 24
        Me.รวมยอดขาย.Text = "0.00"
        Me.รวมยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(467, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 25)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "บาท"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(264, 25)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "เลขเบอร์   จำนวนตัวเลข   ท้าย - หน้า"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ราคา
        '
        Me.ราคา.BackColor = System.Drawing.Color.White
        Me.ราคา.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ราคา.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ราคา.ForeColor = System.Drawing.Color.Blue
        Me.ราคา.Location = New System.Drawing.Point(274, 113)
        Me.ราคา.Name = "ราคา"
        Me.ราคา.Size = New System.Drawing.Size(194, 25)
        Me.ราคา.TabIndex = 21
        Me.ราคา.Text = "0.00"
        Me.ราคา.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'รวมยอด
        '
        Me.รวมยอด.BackColor = System.Drawing.Color.White
        Me.รวมยอด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอด.ForeColor = System.Drawing.Color.Blue
        Me.รวมยอด.Location = New System.Drawing.Point(274, 89)
        Me.รวมยอด.Name = "รวมยอด"
        Me.รวมยอด.Size = New System.Drawing.Size(194, 25)
        Me.รวมยอด.TabIndex = 21
        Me.รวมยอด.Text = "0.00"
        Me.รวมยอด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(467, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 25)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "บาท"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 25)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "เลขเบอร์  ราคา"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(467, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "เต็ง"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 25)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "รวมยอดขาย"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(403, 50)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "รายการโพย คนซื้อ  : 001"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'FrmBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 684)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmBalance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการโพย"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
