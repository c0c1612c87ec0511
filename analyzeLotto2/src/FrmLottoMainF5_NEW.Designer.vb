Partial Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.จ่ายก่อน = New System.Windows.Forms.TextBox
        Me.รวมยอด = New System.Windows.Forms.TextBox
        Me.ยอดตก = New System.Windows.Forms.TextBox
        Me.ผู้รับเงิน = New System.Windows.Forms.TextBox
        Me.จ่ายพิเศษ = New System.Windows.Forms.TextBox
        Me.ชำระ = New System.Windows.Forms.TextBox
        Me.ค้างเก่า = New System.Windows.Forms.TextBox
        Me.สูญเสีย = New System.Windows.Forms.TextBox
        Me.คงเหลือ = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.Button7 = New DevComponents.DotNetBar.ButtonX
        Me.Button8 = New DevComponents.DotNetBar.ButtonX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ลำดับ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ซื้อสองตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่ง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ซื้อ4โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ซื้อ5โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tod2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ถูก4โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ถูก5โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextB1 = New System.Windows.Forms.TextBox
        Me.p1 = New System.Windows.Forms.TextBox
        Me.P1_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX32 = New System.Windows.Forms.TextBox
        Me.TextW3 = New System.Windows.Forms.TextBox
        Me.ยอดซื้อ = New System.Windows.Forms.TextBox
        Me.W3_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX35 = New System.Windows.Forms.TextBox
        Me.TextW1 = New System.Windows.Forms.TextBox
        Me.W1_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX38 = New System.Windows.Forms.TextBox
        Me.TextW6 = New System.Windows.Forms.TextBox
        Me.TextBoxX33 = New System.Windows.Forms.TextBox
        Me.W6_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX39 = New System.Windows.Forms.TextBox
        Me.TextB2 = New System.Windows.Forms.TextBox
        Me.เก็บจ่ายบาท = New System.Windows.Forms.TextBox
        Me.p2 = New System.Windows.Forms.TextBox
        Me.P2_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX41 = New System.Windows.Forms.TextBox
        Me.TextW4 = New System.Windows.Forms.TextBox
        Me.W4_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX42 = New System.Windows.Forms.TextBox
        Me.TextW2 = New System.Windows.Forms.TextBox
        Me.TextBoxX36 = New System.Windows.Forms.TextBox
        Me.เก็บหรือจ่ายข้อความ = New System.Windows.Forms.TextBox
        Me.W2_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX43 = New System.Windows.Forms.TextBox
        Me.TextW7 = New System.Windows.Forms.TextBox
        Me.ยอดถูก = New System.Windows.Forms.TextBox
        Me.W7_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX44 = New System.Windows.Forms.TextBox
        Me.TextW8 = New System.Windows.Forms.TextBox
        Me.W8 = New System.Windows.Forms.TextBox
        Me.W8_AMT = New System.Windows.Forms.TextBox
        Me.TextBoxX45 = New System.Windows.Forms.TextBox
        Me.TextBoxX28 = New System.Windows.Forms.TextBox
        Me.TextBoxX29 = New System.Windows.Forms.TextBox
        Me.TextBoxX30 = New System.Windows.Forms.TextBox
        Me.TextBoxX40 = New System.Windows.Forms.TextBox
        Me.TextW5 = New System.Windows.Forms.TextBox
        Me.W5 = New System.Windows.Forms.TextBox
        Me.W5_AMT = New System.Windows.Forms.TextBox
        Me.Radioถูก = New System.Windows.Forms.RadioButton
        Me.Radioไม่ถูก = New System.Windows.Forms.RadioButton
        Me.Radioทั้งหมด = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextB3 = New System.Windows.Forms.TextBox
        Me.p3 = New System.Windows.Forms.TextBox
        Me.P3_AMT = New System.Windows.Forms.TextBox
        Me.TextB4 = New System.Windows.Forms.TextBox
        Me.p4 = New System.Windows.Forms.TextBox
        Me.P4_AMT = New System.Windows.Forms.TextBox
        Me.TextB5 = New System.Windows.Forms.TextBox
        Me.p5 = New System.Windows.Forms.TextBox
        Me.P5_AMT = New System.Windows.Forms.TextBox
        Me.TextB6 = New System.Windows.Forms.TextBox
        Me.p6 = New System.Windows.Forms.TextBox
        Me.P6_AMT = New System.Windows.Forms.TextBox
        Me.TextB7 = New System.Windows.Forms.TextBox
        Me.p7 = New System.Windows.Forms.TextBox
        Me.P7_AMT = New System.Windows.Forms.TextBox
        Me.TextB8 = New System.Windows.Forms.TextBox
        Me.p8 = New System.Windows.Forms.TextBox
        Me.P8_AMT = New System.Windows.Forms.TextBox
        Me.W6 = New System.Windows.Forms.TextBox
        Me.W7 = New System.Windows.Forms.TextBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.P11_AMT = New System.Windows.Forms.TextBox
        Me.p11 = New System.Windows.Forms.TextBox
        Me.TextB11 = New System.Windows.Forms.TextBox
        Me.P10_AMT = New System.Windows.Forms.TextBox
        Me.p10 = New System.Windows.Forms.TextBox
        Me.TextB10 = New System.Windows.Forms.TextBox
        Me.W11_AMT = New System.Windows.Forms.TextBox
        Me.W11 = New System.Windows.Forms.TextBox
        Me.TextW11 = New System.Windows.Forms.TextBox
        Me.W10_AMT = New System.Windows.Forms.TextBox
        Me.W10 = New System.Windows.Forms.TextBox
        Me.TextW10 = New System.Windows.Forms.TextBox
        Me.W9_AMT = New System.Windows.Forms.TextBox
        Me.W9 = New System.Windows.Forms.TextBox
        Me.TextW9 = New System.Windows.Forms.TextBox
        Me.P9_AMT = New System.Windows.Forms.TextBox
        Me.p9 = New System.Windows.Forms.TextBox
        Me.TextB9 = New System.Windows.Forms.TextBox
        Me.W3 = New System.Windows.Forms.TextBox
        Me.W2 = New System.Windows.Forms.TextBox
        Me.W1 = New System.Windows.Forms.TextBox
        Me.W4 = New System.Windows.Forms.TextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.ยอดรวมแผ่น = New System.Windows.Forms.TextBox
        Me.PanelEx3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(4, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(100860)
        Me.PanelEx1.Size = New System.Drawing.Size(438, 42)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 20
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151644)
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        '
        'จ่ายก่อน
        '
        Me.จ่ายก่อน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่ายก่อน.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.จ่ายก่อน.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.จ่ายก่อน, True)
        Me.จ่ายก่อน.Location = New System.Drawing.Point(4, 476)
        Me.จ่ายก่อน.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่ายก่อน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153048)
        Me.จ่ายก่อน.Size = New System.Drawing.Size(111, 27)
        Me.จ่ายก่อน.TabIndex = 47
        Me.จ่ายก่อน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'รวมยอด
        '
        Me.รวมยอด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.รวมยอด.BackColor = System.Drawing.Color.Blue
        Me.รวมยอด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอด.ForeColor = System.Drawing.Color.White
        Me.Highlighter1.SetHighlightOnFocus(Me.รวมยอด, True)
        Me.รวมยอด.Location = New System.Drawing.Point(382, 476)
        Me.รวมยอด.Margin = New System.Windows.Forms.Padding(4)
        Me.รวมยอด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8122)
        Me.รวมยอด.ReadOnly = True
        Me.รวมยอด.Size = New System.Drawing.Size(81, 27)
        Me.รวมยอด.TabIndex = 51
        Me.รวมยอด.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ยอดตก
        '
        Me.ยอดตก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ยอดตก.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ยอดตก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.ยอดตก, True)
        Me.ยอดตก.Location = New System.Drawing.Point(222, 476)
        Me.ยอดตก.Margin = New System.Windows.Forms.Padding(4)
        Me.ยอดตก.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8088)
        Me.ยอดตก.Size = New System.Drawing.Size(81, 27)
        Me.ยอดตก.TabIndex = 49
        Me.ยอดตก.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ผู้รับเงิน
        '
        Me.ผู้รับเงิน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ผู้รับเงิน.BackColor = System.Drawing.Color.LemonChiffon
        Me.ผู้รับเงิน.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.ผู้รับเงิน, True)
        Me.ผู้รับเงิน.Location = New System.Drawing.Point(542, 476)
        Me.ผู้รับเงิน.Margin = New System.Windows.Forms.Padding(4)
        Me.ผู้รับเงิน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8150)
        Me.ผู้รับเงิน.Size = New System.Drawing.Size(81, 27)
        Me.ผู้รับเงิน.TabIndex = 53
        Me.ผู้รับเงิน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'จ่ายพิเศษ
        '
        Me.จ่ายพิเศษ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่ายพิเศษ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.จ่ายพิเศษ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.จ่ายพิเศษ, True)
        Me.จ่ายพิเศษ.Location = New System.Drawing.Point(113, 476)
        Me.จ่ายพิเศษ.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่ายพิเศษ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8066)
        Me.จ่ายพิเศษ.Size = New System.Drawing.Size(111, 27)
        Me.จ่ายพิเศษ.TabIndex = 48
        Me.จ่ายพิเศษ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ชำระ
        '
        Me.ชำระ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ชำระ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ชำระ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.ชำระ, True)
        Me.ชำระ.Location = New System.Drawing.Point(462, 476)
        Me.ชำระ.Margin = New System.Windows.Forms.Padding(4)
        Me.ชำระ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8138)
        Me.ชำระ.Size = New System.Drawing.Size(81, 27)
        Me.ชำระ.TabIndex = 52
        Me.ชำระ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ค้างเก่า
        '
        Me.ค้างเก่า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ค้างเก่า.BackColor = System.Drawing.Color.White
        Me.ค้างเก่า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.ค้างเก่า, True)
        Me.ค้างเก่า.Location = New System.Drawing.Point(302, 476)
        Me.ค้างเก่า.Margin = New System.Windows.Forms.Padding(4)
        Me.ค้างเก่า.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8102)
        Me.ค้างเก่า.Size = New System.Drawing.Size(81, 27)
        Me.ค้างเก่า.TabIndex = 50
        Me.ค้างเก่า.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'สูญเสีย
        '
        Me.สูญเสีย.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.สูญเสีย.BackColor = System.Drawing.Color.LemonChiffon
        Me.สูญเสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.สูญเสีย, True)
        Me.สูญเสีย.Location = New System.Drawing.Point(622, 476)
        Me.สูญเสีย.Margin = New System.Windows.Forms.Padding(4)
        Me.สูญเสีย.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8174)
        Me.สูญเสีย.Size = New System.Drawing.Size(81, 27)
        Me.สูญเสีย.TabIndex = 54
        Me.สูญเสีย.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'คงเหลือ
        '
        Me.คงเหลือ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.คงเหลือ.BackColor = System.Drawing.Color.Blue
        Me.คงเหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.คงเหลือ.ForeColor = System.Drawing.Color.White
        Me.Highlighter1.SetHighlightOnFocus(Me.คงเหลือ, True)
        Me.คงเหลือ.Location = New System.Drawing.Point(702, 476)
        Me.คงเหลือ.Margin = New System.Windows.Forms.Padding(4)
        Me.คงเหลือ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8192)
        Me.คงเหลือ.ReadOnly = True
        Me.คงเหลือ.Size = New System.Drawing.Size(153, 27)
        Me.คงเหลือ.TabIndex = 55
        Me.คงเหลือ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX1, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX1.Location = New System.Drawing.Point(15, 18)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1820)
        Me.ButtonX1.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 56
        Me.ButtonX1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152020)
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX3, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX3.Location = New System.Drawing.Point(225, 18)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2040)
        Me.ButtonX3.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 58
        Me.ButtonX3.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151980)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX2, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX2.Location = New System.Drawing.Point(121, 18)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1960)
        Me.ButtonX2.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 57
        Me.ButtonX2.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151948)
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX4, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX4.Location = New System.Drawing.Point(329, 18)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(106880)
        Me.ButtonX4.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 59
        Me.ButtonX4.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151912)
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX5.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX5, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX5.Location = New System.Drawing.Point(433, 18)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(107590)
        Me.ButtonX5.Size = New System.Drawing.Size(208, 55)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 63
        Me.ButtonX5.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151852)
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX6.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX6, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX6.Location = New System.Drawing.Point(649, 18)
        Me.ButtonX6.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(106564)
        Me.ButtonX6.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 64
        Me.ButtonX6.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151820)
        '
        'Button7
        '
        Me.Button7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button7.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.Button7.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Button7, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Button7.Location = New System.Drawing.Point(753, 18)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151738)
        Me.Button7.Size = New System.Drawing.Size(96, 55)
        Me.Button7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button7.TabIndex = 65
        Me.Button7.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151756)
        '
        'Button8
        '
        Me.Button8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.Button8.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Button8, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Button8.Location = New System.Drawing.Point(858, 18)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151660)
        Me.Button8.Size = New System.Drawing.Size(96, 55)
        Me.Button8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button8.TabIndex = 66
        Me.Button8.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(151678)
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(138, 218)
        Me.PanelEx3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelEx3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113254)
        Me.PanelEx3.Size = New System.Drawing.Size(1493, 61)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.LineAlignment = System.Drawing.StringAlignment.Far
        Me.PanelEx3.TabIndex = 19
        Me.PanelEx3.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153184)
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.Location = New System.Drawing.Point(15, 11)
        Me.ProgressBarX1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBarX1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1930)
        Me.ProgressBarX1.Size = New System.Drawing.Size(1464, 23)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1930)
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 50
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.ซื้อสองตัวบน, Me.วิ่ง, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.ซื้อ4โต๊ด, Me.ซื้อ5โต๊ด, Me.สองตัวบน, Me.สามตัวบน, Me.สองตัวล่าง, Me.สามตัวล่าง, Me.tod2, Me.โต๊ด, Me.วิ่งบน, Me.วิ่งล่าง, Me.Column8, Me.ถูก4โต๊ด, Me.ถูก5โต๊ด, Me.Column9})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(4, 42)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(123914)
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.Size = New System.Drawing.Size(1738, 305)
        Me.DataGridView1.TabIndex = 0
        '
        'ลำดับ
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ลำดับ.DefaultCellStyle = DataGridViewCellStyle2
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(3722)
        Me.ลำดับ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(3722)
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ลำดับ.Width = 50
        '
        'ซื้อสองตัวบน
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Honeydew
        Me.ซื้อสองตัวบน.DefaultCellStyle = DataGridViewCellStyle3
        Me.ซื้อสองตัวบน.Frozen = True
        Me.ซื้อสองตัวบน.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159378)
        Me.ซื้อสองตัวบน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159390)
        Me.ซื้อสองตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ซื้อสองตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ซื้อสองตัวบน.Width = 71
        '
        'วิ่ง
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Honeydew
        Me.วิ่ง.DefaultCellStyle = DataGridViewCellStyle4
        Me.วิ่ง.Frozen = True
        Me.วิ่ง.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159418)
        Me.วิ่ง.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7186)
        Me.วิ่ง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่ง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่ง.Width = 71
        '
        'Column1
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Honeydew
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159430)
        Me.Column1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159446)
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 71
        '
        'Column2
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Honeydew
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159464)
        Me.Column2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159480)
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 71
        '
        'Column3
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Honeydew
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153096)
        Me.Column3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159498)
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 71
        '
        'Column4
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Honeydew
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.Frozen = True
        Me.Column4.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153124)
        Me.Column4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159516)
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 71
        '
        'Column5
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Honeydew
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.Frozen = True
        Me.Column5.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4418)
        Me.Column5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159534)
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 71
        '
        'Column6
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Honeydew
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4460)
        Me.Column6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159552)
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 71
        '
        'Column7
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Honeydew
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159570)
        Me.Column7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159584)
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        '
        'ซื้อ4โต๊ด
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Honeydew
        Me.ซื้อ4โต๊ด.DefaultCellStyle = DataGridViewCellStyle13
        Me.ซื้อ4โต๊ด.Frozen = True
        Me.ซื้อ4โต๊ด.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12830)
        Me.ซื้อ4โต๊ด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159602)
        Me.ซื้อ4โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ซื้อ4โต๊ด.Width = 70
        '
        'ซื้อ5โต๊ด
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Honeydew
        Me.ซื้อ5โต๊ด.DefaultCellStyle = DataGridViewCellStyle14
        Me.ซื้อ5โต๊ด.Frozen = True
        Me.ซื้อ5โต๊ด.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159624)
        Me.ซื้อ5โต๊ด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159638)
        Me.ซื้อ5โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ซื้อ5โต๊ด.Width = 72
        '
        'สองตัวบน
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวบน.DefaultCellStyle = DataGridViewCellStyle15
        Me.สองตัวบน.Frozen = True
        Me.สองตัวบน.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159378)
        Me.สองตัวบน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7198)
        Me.สองตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวบน.Width = 71
        '
        'สามตัวบน
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวบน.DefaultCellStyle = DataGridViewCellStyle16
        Me.สามตัวบน.Frozen = True
        Me.สามตัวบน.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159418)
        Me.สามตัวบน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7218)
        Me.สามตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวบน.Width = 71
        '
        'สองตัวล่าง
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวล่าง.DefaultCellStyle = DataGridViewCellStyle17
        Me.สองตัวล่าง.Frozen = True
        Me.สองตัวล่าง.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159430)
        Me.สองตัวล่าง.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7238)
        Me.สองตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวล่าง.Width = 71
        '
        'สามตัวล่าง
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวล่าง.DefaultCellStyle = DataGridViewCellStyle18
        Me.สามตัวล่าง.Frozen = True
        Me.สามตัวล่าง.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159464)
        Me.สามตัวล่าง.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7262)
        Me.สามตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวล่าง.Width = 71
        '
        'tod2
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.LavenderBlush
        Me.tod2.DefaultCellStyle = DataGridViewCellStyle19
        Me.tod2.Frozen = True
        Me.tod2.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153096)
        Me.tod2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153112)
        Me.tod2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tod2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tod2.Width = 71
        '
        'โต๊ด
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด.DefaultCellStyle = DataGridViewCellStyle20
        Me.โต๊ด.Frozen = True
        Me.โต๊ด.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153124)
        Me.โต๊ด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7286)
        Me.โต๊ด.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด.Width = 71
        '
        'วิ่งบน
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งบน.DefaultCellStyle = DataGridViewCellStyle21
        Me.วิ่งบน.Frozen = True
        Me.วิ่งบน.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4418)
        Me.วิ่งบน.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4418)
        Me.วิ่งบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งบน.Width = 71
        '
        'วิ่งล่าง
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งล่าง.DefaultCellStyle = DataGridViewCellStyle22
        Me.วิ่งล่าง.Frozen = True
        Me.วิ่งล่าง.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4460)
        Me.วิ่งล่าง.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4460)
        Me.วิ่งล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งล่าง.Width = 71
        '
        'Column8
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.LavenderBlush
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159570)
        Me.Column8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159660)
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 70
        '
        'ถูก4โต๊ด
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.LavenderBlush
        Me.ถูก4โต๊ด.DefaultCellStyle = DataGridViewCellStyle24
        Me.ถูก4โต๊ด.Frozen = True
        Me.ถูก4โต๊ด.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12830)
        Me.ถูก4โต๊ด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159678)
        Me.ถูก4โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ถูก4โต๊ด.Width = 71
        '
        'ถูก5โต๊ด
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.LavenderBlush
        Me.ถูก5โต๊ด.DefaultCellStyle = DataGridViewCellStyle25
        Me.ถูก5โต๊ด.Frozen = True
        Me.ถูก5โต๊ด.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159624)
        Me.ถูก5โต๊ด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159698)
        Me.ถูก5โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ถูก5โต๊ด.Width = 70
        '
        'Column9
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column9.HeaderText = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159718)
        Me.Column9.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159738)
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 80
        '
        'TextB1
        '
        Me.TextB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB1.Location = New System.Drawing.Point(75, 346)
        Me.TextB1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159756)
        Me.TextB1.ReadOnly = True
        Me.TextB1.Size = New System.Drawing.Size(72, 26)
        Me.TextB1.TabIndex = 2
        Me.TextB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p1
        '
        Me.p1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p1.BackColor = System.Drawing.Color.Gray
        Me.p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p1.Location = New System.Drawing.Point(75, 372)
        Me.p1.Margin = New System.Windows.Forms.Padding(4)
        Me.p1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153088)
        Me.p1.ReadOnly = True
        Me.p1.Size = New System.Drawing.Size(72, 26)
        Me.p1.TabIndex = 12
        Me.p1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P1_AMT
        '
        Me.P1_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P1_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P1_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P1_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P1_AMT.Location = New System.Drawing.Point(75, 398)
        Me.P1_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P1_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159772)
        Me.P1_AMT.ReadOnly = True
        Me.P1_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P1_AMT.TabIndex = 22
        Me.P1_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX32
        '
        Me.TextBoxX32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX32.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX32.Location = New System.Drawing.Point(4, 450)
        Me.TextBoxX32.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX32.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153024)
        Me.TextBoxX32.ReadOnly = True
        Me.TextBoxX32.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX32.TabIndex = 38
        Me.TextBoxX32.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(153048)
        Me.TextBoxX32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW3
        '
        Me.TextW3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW3.Location = New System.Drawing.Point(996, 346)
        Me.TextW3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159788)
        Me.TextW3.ReadOnly = True
        Me.TextW3.Size = New System.Drawing.Size(72, 26)
        Me.TextW3.TabIndex = 6
        Me.TextW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ยอดซื้อ
        '
        Me.ยอดซื้อ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ยอดซื้อ.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.ยอดซื้อ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ยอดซื้อ.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ยอดซื้อ.Location = New System.Drawing.Point(75, 424)
        Me.ยอดซื้อ.Margin = New System.Windows.Forms.Padding(4)
        Me.ยอดซื้อ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7954)
        Me.ยอดซื้อ.ReadOnly = True
        Me.ยอดซื้อ.Size = New System.Drawing.Size(780, 26)
        Me.ยอดซื้อ.TabIndex = 32
        Me.ยอดซื้อ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W3_AMT
        '
        Me.W3_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W3_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W3_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W3_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W3_AMT.Location = New System.Drawing.Point(996, 398)
        Me.W3_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W3_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159804)
        Me.W3_AMT.ReadOnly = True
        Me.W3_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W3_AMT.TabIndex = 26
        Me.W3_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX35
        '
        Me.TextBoxX35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX35.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX35.Location = New System.Drawing.Point(382, 450)
        Me.TextBoxX35.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX35.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152940)
        Me.TextBoxX35.ReadOnly = True
        Me.TextBoxX35.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX35.TabIndex = 42
        Me.TextBoxX35.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8122)
        Me.TextBoxX35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW1
        '
        Me.TextW1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW1.Location = New System.Drawing.Point(854, 346)
        Me.TextW1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159820)
        Me.TextW1.ReadOnly = True
        Me.TextW1.Size = New System.Drawing.Size(72, 26)
        Me.TextW1.TabIndex = 4
        Me.TextW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W1_AMT
        '
        Me.W1_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W1_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W1_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W1_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W1_AMT.Location = New System.Drawing.Point(854, 398)
        Me.W1_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W1_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159836)
        Me.W1_AMT.ReadOnly = True
        Me.W1_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W1_AMT.TabIndex = 24
        Me.W1_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX38
        '
        Me.TextBoxX38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX38.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX38.Location = New System.Drawing.Point(222, 450)
        Me.TextBoxX38.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX38.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152866)
        Me.TextBoxX38.ReadOnly = True
        Me.TextBoxX38.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX38.TabIndex = 40
        Me.TextBoxX38.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8088)
        Me.TextBoxX38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW6
        '
        Me.TextW6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW6.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW6.Location = New System.Drawing.Point(1208, 346)
        Me.TextW6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159852)
        Me.TextW6.ReadOnly = True
        Me.TextW6.Size = New System.Drawing.Size(72, 26)
        Me.TextW6.TabIndex = 8
        Me.TextW6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX33
        '
        Me.TextBoxX33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX33.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX33.Location = New System.Drawing.Point(854, 423)
        Me.TextBoxX33.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX33.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152820)
        Me.TextBoxX33.ReadOnly = True
        Me.TextBoxX33.Size = New System.Drawing.Size(72, 27)
        Me.TextBoxX33.TabIndex = 33
        Me.TextBoxX33.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7972)
        Me.TextBoxX33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'W6_AMT
        '
        Me.W6_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W6_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W6_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W6_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W6_AMT.Location = New System.Drawing.Point(1208, 398)
        Me.W6_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W6_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159868)
        Me.W6_AMT.ReadOnly = True
        Me.W6_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W6_AMT.TabIndex = 28
        Me.W6_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX39
        '
        Me.TextBoxX39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX39.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX39.Location = New System.Drawing.Point(542, 450)
        Me.TextBoxX39.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX39.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152768)
        Me.TextBoxX39.ReadOnly = True
        Me.TextBoxX39.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX39.TabIndex = 44
        Me.TextBoxX39.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8150)
        Me.TextBoxX39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextB2
        '
        Me.TextB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB2.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB2.Location = New System.Drawing.Point(145, 346)
        Me.TextB2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159884)
        Me.TextB2.ReadOnly = True
        Me.TextB2.Size = New System.Drawing.Size(72, 26)
        Me.TextB2.TabIndex = 3
        Me.TextB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'เก็บจ่ายบาท
        '
        Me.เก็บจ่ายบาท.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บจ่ายบาท.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.เก็บจ่ายบาท.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เก็บจ่ายบาท.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 25.25!)
        Me.เก็บจ่ายบาท.Location = New System.Drawing.Point(1153, 450)
        Me.เก็บจ่ายบาท.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บจ่ายบาท.Multiline = True
        Me.เก็บจ่ายบาท.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159900)
        Me.เก็บจ่ายบาท.ReadOnly = True
        Me.เก็บจ่ายบาท.Size = New System.Drawing.Size(482, 53)
        Me.เก็บจ่ายบาท.TabIndex = 37
        Me.เก็บจ่ายบาท.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p2
        '
        Me.p2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p2.BackColor = System.Drawing.Color.Gray
        Me.p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p2.Location = New System.Drawing.Point(145, 372)
        Me.p2.Margin = New System.Windows.Forms.Padding(4)
        Me.p2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152750)
        Me.p2.ReadOnly = True
        Me.p2.Size = New System.Drawing.Size(72, 26)
        Me.p2.TabIndex = 13
        Me.p2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P2_AMT
        '
        Me.P2_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P2_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P2_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P2_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P2_AMT.Location = New System.Drawing.Point(145, 398)
        Me.P2_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P2_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159926)
        Me.P2_AMT.ReadOnly = True
        Me.P2_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P2_AMT.TabIndex = 23
        Me.P2_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX41
        '
        Me.TextBoxX41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX41.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX41.Location = New System.Drawing.Point(113, 450)
        Me.TextBoxX41.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX41.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152706)
        Me.TextBoxX41.ReadOnly = True
        Me.TextBoxX41.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX41.TabIndex = 39
        Me.TextBoxX41.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8066)
        Me.TextBoxX41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW4
        '
        Me.TextW4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW4.Location = New System.Drawing.Point(1067, 346)
        Me.TextW4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159942)
        Me.TextW4.ReadOnly = True
        Me.TextW4.Size = New System.Drawing.Size(72, 26)
        Me.TextW4.TabIndex = 7
        Me.TextW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W4_AMT
        '
        Me.W4_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W4_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W4_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W4_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W4_AMT.Location = New System.Drawing.Point(1067, 398)
        Me.W4_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W4_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159958)
        Me.W4_AMT.ReadOnly = True
        Me.W4_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W4_AMT.TabIndex = 27
        Me.W4_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX42
        '
        Me.TextBoxX42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX42.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX42.Location = New System.Drawing.Point(462, 450)
        Me.TextBoxX42.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX42.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152632)
        Me.TextBoxX42.ReadOnly = True
        Me.TextBoxX42.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX42.TabIndex = 43
        Me.TextBoxX42.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8138)
        Me.TextBoxX42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW2
        '
        Me.TextW2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW2.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW2.Location = New System.Drawing.Point(925, 346)
        Me.TextW2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159974)
        Me.TextW2.ReadOnly = True
        Me.TextW2.Size = New System.Drawing.Size(72, 26)
        Me.TextW2.TabIndex = 5
        Me.TextW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX36
        '
        Me.TextBoxX36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX36.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX36.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 25.25!)
        Me.TextBoxX36.Location = New System.Drawing.Point(854, 450)
        Me.TextBoxX36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX36.Multiline = True
        Me.TextBoxX36.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152564)
        Me.TextBoxX36.ReadOnly = True
        Me.TextBoxX36.Size = New System.Drawing.Size(161, 53)
        Me.TextBoxX36.TabIndex = 35
        Me.TextBoxX36.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152588)
        Me.TextBoxX36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'เก็บหรือจ่ายข้อความ
        '
        Me.เก็บหรือจ่ายข้อความ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บหรือจ่ายข้อความ.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.เก็บหรือจ่ายข้อความ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เก็บหรือจ่ายข้อความ.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 25.25!)
        Me.เก็บหรือจ่ายข้อความ.Location = New System.Drawing.Point(1012, 450)
        Me.เก็บหรือจ่ายข้อความ.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บหรือจ่ายข้อความ.Multiline = True
        Me.เก็บหรือจ่ายข้อความ.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(159990)
        Me.เก็บหรือจ่ายข้อความ.ReadOnly = True
        Me.เก็บหรือจ่ายข้อความ.Size = New System.Drawing.Size(143, 53)
        Me.เก็บหรือจ่ายข้อความ.TabIndex = 36
        Me.เก็บหรือจ่ายข้อความ.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152548)
        Me.เก็บหรือจ่ายข้อความ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'W2_AMT
        '
        Me.W2_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W2_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W2_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W2_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W2_AMT.Location = New System.Drawing.Point(925, 398)
        Me.W2_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W2_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160032)
        Me.W2_AMT.ReadOnly = True
        Me.W2_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W2_AMT.TabIndex = 25
        Me.W2_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX43
        '
        Me.TextBoxX43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX43.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX43.Location = New System.Drawing.Point(302, 450)
        Me.TextBoxX43.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX43.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152476)
        Me.TextBoxX43.ReadOnly = True
        Me.TextBoxX43.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX43.TabIndex = 41
        Me.TextBoxX43.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8102)
        Me.TextBoxX43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW7
        '
        Me.TextW7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW7.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW7.Location = New System.Drawing.Point(1279, 346)
        Me.TextW7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160048)
        Me.TextW7.ReadOnly = True
        Me.TextW7.Size = New System.Drawing.Size(72, 26)
        Me.TextW7.TabIndex = 9
        Me.TextW7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ยอดถูก
        '
        Me.ยอดถูก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ยอดถูก.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ยอดถูก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ยอดถูก.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ยอดถูก.Location = New System.Drawing.Point(925, 424)
        Me.ยอดถูก.Margin = New System.Windows.Forms.Padding(4)
        Me.ยอดถูก.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7972)
        Me.ยอดถูก.ReadOnly = True
        Me.ยอดถูก.Size = New System.Drawing.Size(710, 26)
        Me.ยอดถูก.TabIndex = 34
        Me.ยอดถูก.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W7_AMT
        '
        Me.W7_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W7_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W7_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W7_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W7_AMT.Location = New System.Drawing.Point(1279, 398)
        Me.W7_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W7_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160064)
        Me.W7_AMT.ReadOnly = True
        Me.W7_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W7_AMT.TabIndex = 29
        Me.W7_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX44
        '
        Me.TextBoxX44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX44.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX44.Location = New System.Drawing.Point(622, 450)
        Me.TextBoxX44.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX44.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152374)
        Me.TextBoxX44.ReadOnly = True
        Me.TextBoxX44.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX44.TabIndex = 46
        Me.TextBoxX44.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152398)
        Me.TextBoxX44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW8
        '
        Me.TextW8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW8.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW8.Location = New System.Drawing.Point(1350, 346)
        Me.TextW8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160080)
        Me.TextW8.ReadOnly = True
        Me.TextW8.Size = New System.Drawing.Size(72, 26)
        Me.TextW8.TabIndex = 10
        Me.TextW8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W8
        '
        Me.W8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W8.BackColor = System.Drawing.Color.Gray
        Me.W8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W8.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W8.Location = New System.Drawing.Point(1350, 372)
        Me.W8.Margin = New System.Windows.Forms.Padding(4)
        Me.W8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160096)
        Me.W8.ReadOnly = True
        Me.W8.Size = New System.Drawing.Size(72, 26)
        Me.W8.TabIndex = 20
        Me.W8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W8_AMT
        '
        Me.W8_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W8_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W8_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W8_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W8_AMT.Location = New System.Drawing.Point(1350, 398)
        Me.W8_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W8_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160104)
        Me.W8_AMT.ReadOnly = True
        Me.W8_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W8_AMT.TabIndex = 30
        Me.W8_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX45
        '
        Me.TextBoxX45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX45.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX45.Location = New System.Drawing.Point(701, 450)
        Me.TextBoxX45.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX45.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152300)
        Me.TextBoxX45.ReadOnly = True
        Me.TextBoxX45.Size = New System.Drawing.Size(154, 27)
        Me.TextBoxX45.TabIndex = 45
        Me.TextBoxX45.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(8192)
        Me.TextBoxX45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX28.Location = New System.Drawing.Point(4, 345)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152276)
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX28.TabIndex = 1
        Me.TextBoxX28.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(5332)
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX29
        '
        Me.TextBoxX29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX29.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX29.Location = New System.Drawing.Point(4, 371)
        Me.TextBoxX29.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX29.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152236)
        Me.TextBoxX29.ReadOnly = True
        Me.TextBoxX29.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX29.TabIndex = 11
        Me.TextBoxX29.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152260)
        Me.TextBoxX29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX30
        '
        Me.TextBoxX30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX30.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX30.Location = New System.Drawing.Point(4, 397)
        Me.TextBoxX30.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX30.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152198)
        Me.TextBoxX30.ReadOnly = True
        Me.TextBoxX30.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX30.TabIndex = 21
        Me.TextBoxX30.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152222)
        Me.TextBoxX30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX40
        '
        Me.TextBoxX40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX40.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX40.Location = New System.Drawing.Point(4, 423)
        Me.TextBoxX40.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX40.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152174)
        Me.TextBoxX40.ReadOnly = True
        Me.TextBoxX40.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX40.TabIndex = 31
        Me.TextBoxX40.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7954)
        Me.TextBoxX40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextW5
        '
        Me.TextW5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW5.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW5.Location = New System.Drawing.Point(1138, 346)
        Me.TextW5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160120)
        Me.TextW5.ReadOnly = True
        Me.TextW5.Size = New System.Drawing.Size(72, 26)
        Me.TextW5.TabIndex = 60
        Me.TextW5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W5
        '
        Me.W5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W5.BackColor = System.Drawing.Color.Gray
        Me.W5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W5.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W5.Location = New System.Drawing.Point(1138, 372)
        Me.W5.Margin = New System.Windows.Forms.Padding(4)
        Me.W5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160136)
        Me.W5.ReadOnly = True
        Me.W5.Size = New System.Drawing.Size(72, 26)
        Me.W5.TabIndex = 61
        Me.W5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W5_AMT
        '
        Me.W5_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W5_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W5_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W5_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W5_AMT.Location = New System.Drawing.Point(1138, 398)
        Me.W5_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W5_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160144)
        Me.W5_AMT.ReadOnly = True
        Me.W5_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W5_AMT.TabIndex = 62
        Me.W5_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Radioถูก
        '
        Me.Radioถูก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Radioถูก.AutoSize = True
        Me.Radioถูก.ForeColor = System.Drawing.Color.Maroon
        Me.Radioถูก.Location = New System.Drawing.Point(274, 78)
        Me.Radioถูก.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radioถูก.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160160)
        Me.Radioถูก.Size = New System.Drawing.Size(183, 23)
        Me.Radioถูก.TabIndex = 68
        Me.Radioถูก.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(136546)
        Me.Radioถูก.UseVisualStyleBackColor = True
        '
        'Radioไม่ถูก
        '
        Me.Radioไม่ถูก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Radioไม่ถูก.AutoSize = True
        Me.Radioไม่ถูก.ForeColor = System.Drawing.Color.Maroon
        Me.Radioไม่ถูก.Location = New System.Drawing.Point(463, 78)
        Me.Radioไม่ถูก.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radioไม่ถูก.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160180)
        Me.Radioไม่ถูก.Size = New System.Drawing.Size(201, 23)
        Me.Radioไม่ถูก.TabIndex = 67
        Me.Radioไม่ถูก.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(136462)
        Me.Radioไม่ถูก.UseVisualStyleBackColor = True
        '
        'Radioทั้งหมด
        '
        Me.Radioทั้งหมด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Radioทั้งหมด.AutoSize = True
        Me.Radioทั้งหมด.Checked = True
        Me.Radioทั้งหมด.ForeColor = System.Drawing.Color.Maroon
        Me.Radioทั้งหมด.Location = New System.Drawing.Point(671, 78)
        Me.Radioทั้งหมด.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radioทั้งหมด.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160206)
        Me.Radioทั้งหมด.Size = New System.Drawing.Size(123, 23)
        Me.Radioทั้งหมด.TabIndex = 69
        Me.Radioทั้งหมด.TabStop = True
        Me.Radioทั้งหมด.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(136372)
        Me.Radioทั้งหมด.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(9, 80)
        Me.Label1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1744)
        Me.Label1.Size = New System.Drawing.Size(260, 19)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160234)
        '
        'TextB3
        '
        Me.TextB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB3.Location = New System.Drawing.Point(216, 346)
        Me.TextB3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160308)
        Me.TextB3.ReadOnly = True
        Me.TextB3.Size = New System.Drawing.Size(72, 26)
        Me.TextB3.TabIndex = 71
        Me.TextB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p3
        '
        Me.p3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p3.BackColor = System.Drawing.Color.Gray
        Me.p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p3.Location = New System.Drawing.Point(216, 372)
        Me.p3.Margin = New System.Windows.Forms.Padding(4)
        Me.p3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152910)
        Me.p3.ReadOnly = True
        Me.p3.Size = New System.Drawing.Size(72, 26)
        Me.p3.TabIndex = 73
        Me.p3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P3_AMT
        '
        Me.P3_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P3_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P3_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P3_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P3_AMT.Location = New System.Drawing.Point(216, 398)
        Me.P3_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P3_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160324)
        Me.P3_AMT.ReadOnly = True
        Me.P3_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P3_AMT.TabIndex = 75
        Me.P3_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB4
        '
        Me.TextB4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB4.Location = New System.Drawing.Point(287, 346)
        Me.TextB4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160340)
        Me.TextB4.ReadOnly = True
        Me.TextB4.Size = New System.Drawing.Size(72, 26)
        Me.TextB4.TabIndex = 72
        Me.TextB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p4
        '
        Me.p4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p4.BackColor = System.Drawing.Color.Gray
        Me.p4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p4.Location = New System.Drawing.Point(287, 372)
        Me.p4.Margin = New System.Windows.Forms.Padding(4)
        Me.p4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152520)
        Me.p4.ReadOnly = True
        Me.p4.Size = New System.Drawing.Size(72, 26)
        Me.p4.TabIndex = 74
        Me.p4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P4_AMT
        '
        Me.P4_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P4_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P4_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P4_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P4_AMT.Location = New System.Drawing.Point(287, 398)
        Me.P4_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P4_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160356)
        Me.P4_AMT.ReadOnly = True
        Me.P4_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P4_AMT.TabIndex = 76
        Me.P4_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB5
        '
        Me.TextB5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB5.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB5.Location = New System.Drawing.Point(358, 346)
        Me.TextB5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160372)
        Me.TextB5.ReadOnly = True
        Me.TextB5.Size = New System.Drawing.Size(72, 26)
        Me.TextB5.TabIndex = 77
        Me.TextB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p5
        '
        Me.p5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p5.BackColor = System.Drawing.Color.Gray
        Me.p5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p5.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p5.Location = New System.Drawing.Point(358, 372)
        Me.p5.Margin = New System.Windows.Forms.Padding(4)
        Me.p5.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152984)
        Me.p5.ReadOnly = True
        Me.p5.Size = New System.Drawing.Size(72, 26)
        Me.p5.TabIndex = 79
        Me.p5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P5_AMT
        '
        Me.P5_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P5_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P5_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P5_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P5_AMT.Location = New System.Drawing.Point(358, 398)
        Me.P5_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P5_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160388)
        Me.P5_AMT.ReadOnly = True
        Me.P5_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P5_AMT.TabIndex = 81
        Me.P5_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB6
        '
        Me.TextB6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB6.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB6.Location = New System.Drawing.Point(429, 346)
        Me.TextB6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160404)
        Me.TextB6.ReadOnly = True
        Me.TextB6.Size = New System.Drawing.Size(72, 26)
        Me.TextB6.TabIndex = 78
        Me.TextB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p6
        '
        Me.p6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p6.BackColor = System.Drawing.Color.Gray
        Me.p6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p6.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p6.Location = New System.Drawing.Point(429, 372)
        Me.p6.Margin = New System.Windows.Forms.Padding(4)
        Me.p6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152676)
        Me.p6.ReadOnly = True
        Me.p6.Size = New System.Drawing.Size(72, 26)
        Me.p6.TabIndex = 80
        Me.p6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P6_AMT
        '
        Me.P6_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P6_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P6_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P6_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P6_AMT.Location = New System.Drawing.Point(429, 398)
        Me.P6_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P6_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160420)
        Me.P6_AMT.ReadOnly = True
        Me.P6_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P6_AMT.TabIndex = 82
        Me.P6_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB7
        '
        Me.TextB7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB7.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB7.Location = New System.Drawing.Point(500, 346)
        Me.TextB7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160436)
        Me.TextB7.ReadOnly = True
        Me.TextB7.Size = New System.Drawing.Size(72, 26)
        Me.TextB7.TabIndex = 83
        Me.TextB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p7
        '
        Me.p7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p7.BackColor = System.Drawing.Color.Gray
        Me.p7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p7.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p7.Location = New System.Drawing.Point(500, 372)
        Me.p7.Margin = New System.Windows.Forms.Padding(4)
        Me.p7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152812)
        Me.p7.ReadOnly = True
        Me.p7.Size = New System.Drawing.Size(72, 26)
        Me.p7.TabIndex = 85
        Me.p7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P7_AMT
        '
        Me.P7_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P7_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P7_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P7_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P7_AMT.Location = New System.Drawing.Point(500, 398)
        Me.P7_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P7_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160452)
        Me.P7_AMT.ReadOnly = True
        Me.P7_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P7_AMT.TabIndex = 87
        Me.P7_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB8
        '
        Me.TextB8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB8.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB8.Location = New System.Drawing.Point(571, 346)
        Me.TextB8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160468)
        Me.TextB8.ReadOnly = True
        Me.TextB8.Size = New System.Drawing.Size(72, 26)
        Me.TextB8.TabIndex = 84
        Me.TextB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p8
        '
        Me.p8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p8.BackColor = System.Drawing.Color.Gray
        Me.p8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p8.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p8.Location = New System.Drawing.Point(571, 372)
        Me.p8.Margin = New System.Windows.Forms.Padding(4)
        Me.p8.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152436)
        Me.p8.ReadOnly = True
        Me.p8.Size = New System.Drawing.Size(72, 26)
        Me.p8.TabIndex = 86
        Me.p8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P8_AMT
        '
        Me.P8_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P8_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P8_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P8_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P8_AMT.Location = New System.Drawing.Point(571, 398)
        Me.P8_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P8_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160484)
        Me.P8_AMT.ReadOnly = True
        Me.P8_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P8_AMT.TabIndex = 88
        Me.P8_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W6
        '
        Me.W6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W6.BackColor = System.Drawing.Color.Gray
        Me.W6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W6.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W6.Location = New System.Drawing.Point(1209, 372)
        Me.W6.Margin = New System.Windows.Forms.Padding(4)
        Me.W6.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160500)
        Me.W6.ReadOnly = True
        Me.W6.Size = New System.Drawing.Size(72, 26)
        Me.W6.TabIndex = 89
        Me.W6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W7
        '
        Me.W7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W7.BackColor = System.Drawing.Color.Gray
        Me.W7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W7.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W7.Location = New System.Drawing.Point(1279, 372)
        Me.W7.Margin = New System.Windows.Forms.Padding(4)
        Me.W7.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160508)
        Me.W7.ReadOnly = True
        Me.W7.Size = New System.Drawing.Size(72, 26)
        Me.W7.TabIndex = 90
        Me.W7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelEx2
        '
        Me.PanelEx2.AutoScroll = True
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.Radioทั้งหมด)
        Me.PanelEx2.Controls.Add(Me.Radioไม่ถูก)
        Me.PanelEx2.Controls.Add(Me.Radioถูก)
        Me.PanelEx2.Controls.Add(Me.Button8)
        Me.PanelEx2.Controls.Add(Me.Button7)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 508)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(107064)
        Me.PanelEx2.Size = New System.Drawing.Size(1747, 106)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'P11_AMT
        '
        Me.P11_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P11_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P11_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P11_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P11_AMT.Location = New System.Drawing.Point(783, 398)
        Me.P11_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P11_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160516)
        Me.P11_AMT.ReadOnly = True
        Me.P11_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P11_AMT.TabIndex = 108
        Me.P11_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p11
        '
        Me.p11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p11.BackColor = System.Drawing.Color.Gray
        Me.p11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p11.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p11.Location = New System.Drawing.Point(783, 372)
        Me.p11.Margin = New System.Windows.Forms.Padding(4)
        Me.p11.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160534)
        Me.p11.ReadOnly = True
        Me.p11.Size = New System.Drawing.Size(72, 26)
        Me.p11.TabIndex = 107
        Me.p11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB11
        '
        Me.TextB11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB11.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB11.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB11.Location = New System.Drawing.Point(783, 346)
        Me.TextB11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB11.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160544)
        Me.TextB11.ReadOnly = True
        Me.TextB11.Size = New System.Drawing.Size(72, 26)
        Me.TextB11.TabIndex = 106
        Me.TextB11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P10_AMT
        '
        Me.P10_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P10_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P10_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P10_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P10_AMT.Location = New System.Drawing.Point(712, 398)
        Me.P10_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P10_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160562)
        Me.P10_AMT.ReadOnly = True
        Me.P10_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P10_AMT.TabIndex = 105
        Me.P10_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p10
        '
        Me.p10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p10.BackColor = System.Drawing.Color.Gray
        Me.p10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p10.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p10.Location = New System.Drawing.Point(712, 372)
        Me.p10.Margin = New System.Windows.Forms.Padding(4)
        Me.p10.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160580)
        Me.p10.ReadOnly = True
        Me.p10.Size = New System.Drawing.Size(72, 26)
        Me.p10.TabIndex = 104
        Me.p10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB10
        '
        Me.TextB10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB10.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB10.Location = New System.Drawing.Point(712, 346)
        Me.TextB10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB10.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160590)
        Me.TextB10.ReadOnly = True
        Me.TextB10.Size = New System.Drawing.Size(72, 26)
        Me.TextB10.TabIndex = 103
        Me.TextB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W11_AMT
        '
        Me.W11_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W11_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W11_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W11_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W11_AMT.Location = New System.Drawing.Point(1563, 398)
        Me.W11_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W11_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160608)
        Me.W11_AMT.ReadOnly = True
        Me.W11_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W11_AMT.TabIndex = 102
        Me.W11_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W11
        '
        Me.W11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W11.BackColor = System.Drawing.Color.Gray
        Me.W11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W11.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W11.Location = New System.Drawing.Point(1563, 372)
        Me.W11.Margin = New System.Windows.Forms.Padding(4)
        Me.W11.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160626)
        Me.W11.ReadOnly = True
        Me.W11.Size = New System.Drawing.Size(72, 26)
        Me.W11.TabIndex = 101
        Me.W11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextW11
        '
        Me.TextW11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW11.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW11.Location = New System.Drawing.Point(1563, 346)
        Me.TextW11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW11.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160636)
        Me.TextW11.ReadOnly = True
        Me.TextW11.Size = New System.Drawing.Size(72, 26)
        Me.TextW11.TabIndex = 100
        Me.TextW11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W10_AMT
        '
        Me.W10_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W10_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W10_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W10_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W10_AMT.Location = New System.Drawing.Point(1492, 398)
        Me.W10_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W10_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160654)
        Me.W10_AMT.ReadOnly = True
        Me.W10_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W10_AMT.TabIndex = 99
        Me.W10_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W10
        '
        Me.W10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W10.BackColor = System.Drawing.Color.Gray
        Me.W10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W10.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W10.Location = New System.Drawing.Point(1492, 372)
        Me.W10.Margin = New System.Windows.Forms.Padding(4)
        Me.W10.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160672)
        Me.W10.ReadOnly = True
        Me.W10.Size = New System.Drawing.Size(72, 26)
        Me.W10.TabIndex = 98
        Me.W10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextW10
        '
        Me.TextW10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW10.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW10.Location = New System.Drawing.Point(1492, 346)
        Me.TextW10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW10.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160682)
        Me.TextW10.ReadOnly = True
        Me.TextW10.Size = New System.Drawing.Size(72, 26)
        Me.TextW10.TabIndex = 97
        Me.TextW10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W9_AMT
        '
        Me.W9_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W9_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.W9_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W9_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W9_AMT.Location = New System.Drawing.Point(1421, 398)
        Me.W9_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.W9_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160700)
        Me.W9_AMT.ReadOnly = True
        Me.W9_AMT.Size = New System.Drawing.Size(72, 26)
        Me.W9_AMT.TabIndex = 96
        Me.W9_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W9
        '
        Me.W9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W9.BackColor = System.Drawing.Color.Gray
        Me.W9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W9.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W9.Location = New System.Drawing.Point(1421, 372)
        Me.W9.Margin = New System.Windows.Forms.Padding(4)
        Me.W9.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160716)
        Me.W9.ReadOnly = True
        Me.W9.Size = New System.Drawing.Size(72, 26)
        Me.W9.TabIndex = 95
        Me.W9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextW9
        '
        Me.TextW9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextW9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextW9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextW9.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextW9.Location = New System.Drawing.Point(1421, 346)
        Me.TextW9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextW9.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160724)
        Me.TextW9.ReadOnly = True
        Me.TextW9.Size = New System.Drawing.Size(72, 26)
        Me.TextW9.TabIndex = 94
        Me.TextW9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P9_AMT
        '
        Me.P9_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P9_AMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.P9_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P9_AMT.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.P9_AMT.Location = New System.Drawing.Point(642, 398)
        Me.P9_AMT.Margin = New System.Windows.Forms.Padding(4)
        Me.P9_AMT.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160740)
        Me.P9_AMT.ReadOnly = True
        Me.P9_AMT.Size = New System.Drawing.Size(72, 26)
        Me.P9_AMT.TabIndex = 93
        Me.P9_AMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'p9
        '
        Me.p9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p9.BackColor = System.Drawing.Color.Gray
        Me.p9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p9.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.p9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.p9.Location = New System.Drawing.Point(642, 372)
        Me.p9.Margin = New System.Windows.Forms.Padding(4)
        Me.p9.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(152344)
        Me.p9.ReadOnly = True
        Me.p9.Size = New System.Drawing.Size(72, 26)
        Me.p9.TabIndex = 92
        Me.p9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextB9
        '
        Me.TextB9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TextB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextB9.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextB9.Location = New System.Drawing.Point(642, 346)
        Me.TextB9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextB9.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160756)
        Me.TextB9.ReadOnly = True
        Me.TextB9.Size = New System.Drawing.Size(72, 26)
        Me.TextB9.TabIndex = 91
        Me.TextB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W3
        '
        Me.W3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W3.BackColor = System.Drawing.Color.Gray
        Me.W3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W3.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W3.Location = New System.Drawing.Point(996, 372)
        Me.W3.Margin = New System.Windows.Forms.Padding(4)
        Me.W3.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160772)
        Me.W3.ReadOnly = True
        Me.W3.Size = New System.Drawing.Size(72, 26)
        Me.W3.TabIndex = 90
        Me.W3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W2
        '
        Me.W2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W2.BackColor = System.Drawing.Color.Gray
        Me.W2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W2.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W2.Location = New System.Drawing.Point(925, 372)
        Me.W2.Margin = New System.Windows.Forms.Padding(4)
        Me.W2.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160780)
        Me.W2.ReadOnly = True
        Me.W2.Size = New System.Drawing.Size(72, 26)
        Me.W2.TabIndex = 89
        Me.W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W1
        '
        Me.W1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W1.BackColor = System.Drawing.Color.Gray
        Me.W1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W1.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W1.Location = New System.Drawing.Point(854, 372)
        Me.W1.Margin = New System.Windows.Forms.Padding(4)
        Me.W1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160788)
        Me.W1.ReadOnly = True
        Me.W1.Size = New System.Drawing.Size(72, 26)
        Me.W1.TabIndex = 61
        Me.W1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W4
        '
        Me.W4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.W4.BackColor = System.Drawing.Color.Gray
        Me.W4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.W4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(113162), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.W4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.W4.Location = New System.Drawing.Point(1067, 372)
        Me.W4.Margin = New System.Windows.Forms.Padding(4)
        Me.W4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160796)
        Me.W4.ReadOnly = True
        Me.W4.Size = New System.Drawing.Size(72, 26)
        Me.W4.TabIndex = 20
        Me.W4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Controls.Add(Me.PanelEx4)
        Me.Panel1.Controls.Add(Me.ยอดรวมแผ่น)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.P11_AMT)
        Me.Panel1.Controls.Add(Me.TextW3)
        Me.Panel1.Controls.Add(Me.p11)
        Me.Panel1.Controls.Add(Me.ยอดซื้อ)
        Me.Panel1.Controls.Add(Me.TextB11)
        Me.Panel1.Controls.Add(Me.W3_AMT)
        Me.Panel1.Controls.Add(Me.P10_AMT)
        Me.Panel1.Controls.Add(Me.รวมยอด)
        Me.Panel1.Controls.Add(Me.p10)
        Me.Panel1.Controls.Add(Me.TextBoxX35)
        Me.Panel1.Controls.Add(Me.TextB10)
        Me.Panel1.Controls.Add(Me.TextBoxX40)
        Me.Panel1.Controls.Add(Me.TextW1)
        Me.Panel1.Controls.Add(Me.TextBoxX30)
        Me.Panel1.Controls.Add(Me.W11_AMT)
        Me.Panel1.Controls.Add(Me.TextBoxX29)
        Me.Panel1.Controls.Add(Me.W1_AMT)
        Me.Panel1.Controls.Add(Me.TextBoxX28)
        Me.Panel1.Controls.Add(Me.W11)
        Me.Panel1.Controls.Add(Me.TextBoxX32)
        Me.Panel1.Controls.Add(Me.ยอดตก)
        Me.Panel1.Controls.Add(Me.จ่ายก่อน)
        Me.Panel1.Controls.Add(Me.TextW11)
        Me.Panel1.Controls.Add(Me.P1_AMT)
        Me.Panel1.Controls.Add(Me.TextBoxX38)
        Me.Panel1.Controls.Add(Me.p1)
        Me.Panel1.Controls.Add(Me.W10_AMT)
        Me.Panel1.Controls.Add(Me.TextB1)
        Me.Panel1.Controls.Add(Me.TextW6)
        Me.Panel1.Controls.Add(Me.W10)
        Me.Panel1.Controls.Add(Me.TextBoxX33)
        Me.Panel1.Controls.Add(Me.TextW10)
        Me.Panel1.Controls.Add(Me.W6_AMT)
        Me.Panel1.Controls.Add(Me.W9_AMT)
        Me.Panel1.Controls.Add(Me.ผู้รับเงิน)
        Me.Panel1.Controls.Add(Me.W9)
        Me.Panel1.Controls.Add(Me.TextBoxX39)
        Me.Panel1.Controls.Add(Me.TextW9)
        Me.Panel1.Controls.Add(Me.TextB2)
        Me.Panel1.Controls.Add(Me.P9_AMT)
        Me.Panel1.Controls.Add(Me.เก็บจ่ายบาท)
        Me.Panel1.Controls.Add(Me.p9)
        Me.Panel1.Controls.Add(Me.p2)
        Me.Panel1.Controls.Add(Me.TextB9)
        Me.Panel1.Controls.Add(Me.P2_AMT)
        Me.Panel1.Controls.Add(Me.W3)
        Me.Panel1.Controls.Add(Me.จ่ายพิเศษ)
        Me.Panel1.Controls.Add(Me.W7)
        Me.Panel1.Controls.Add(Me.TextBoxX41)
        Me.Panel1.Controls.Add(Me.W2)
        Me.Panel1.Controls.Add(Me.TextW4)
        Me.Panel1.Controls.Add(Me.W6)
        Me.Panel1.Controls.Add(Me.W4_AMT)
        Me.Panel1.Controls.Add(Me.P8_AMT)
        Me.Panel1.Controls.Add(Me.ชำระ)
        Me.Panel1.Controls.Add(Me.p8)
        Me.Panel1.Controls.Add(Me.TextBoxX42)
        Me.Panel1.Controls.Add(Me.TextB8)
        Me.Panel1.Controls.Add(Me.TextW2)
        Me.Panel1.Controls.Add(Me.P7_AMT)
        Me.Panel1.Controls.Add(Me.TextBoxX36)
        Me.Panel1.Controls.Add(Me.p7)
        Me.Panel1.Controls.Add(Me.เก็บหรือจ่ายข้อความ)
        Me.Panel1.Controls.Add(Me.TextB7)
        Me.Panel1.Controls.Add(Me.W2_AMT)
        Me.Panel1.Controls.Add(Me.P6_AMT)
        Me.Panel1.Controls.Add(Me.ค้างเก่า)
        Me.Panel1.Controls.Add(Me.p6)
        Me.Panel1.Controls.Add(Me.TextBoxX43)
        Me.Panel1.Controls.Add(Me.TextB6)
        Me.Panel1.Controls.Add(Me.TextW7)
        Me.Panel1.Controls.Add(Me.P5_AMT)
        Me.Panel1.Controls.Add(Me.ยอดถูก)
        Me.Panel1.Controls.Add(Me.p5)
        Me.Panel1.Controls.Add(Me.W7_AMT)
        Me.Panel1.Controls.Add(Me.TextB5)
        Me.Panel1.Controls.Add(Me.สูญเสีย)
        Me.Panel1.Controls.Add(Me.P4_AMT)
        Me.Panel1.Controls.Add(Me.TextBoxX44)
        Me.Panel1.Controls.Add(Me.p4)
        Me.Panel1.Controls.Add(Me.TextW8)
        Me.Panel1.Controls.Add(Me.TextB4)
        Me.Panel1.Controls.Add(Me.W8)
        Me.Panel1.Controls.Add(Me.P3_AMT)
        Me.Panel1.Controls.Add(Me.W8_AMT)
        Me.Panel1.Controls.Add(Me.p3)
        Me.Panel1.Controls.Add(Me.W4)
        Me.Panel1.Controls.Add(Me.TextB3)
        Me.Panel1.Controls.Add(Me.คงเหลือ)
        Me.Panel1.Controls.Add(Me.TextBoxX45)
        Me.Panel1.Controls.Add(Me.TextW5)
        Me.Panel1.Controls.Add(Me.W5)
        Me.Panel1.Controls.Add(Me.W1)
        Me.Panel1.Controls.Add(Me.W5_AMT)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(121850)
        Me.Panel1.Size = New System.Drawing.Size(1747, 508)
        Me.Panel1.TabIndex = 109
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(441, 0)
        Me.PanelEx4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx4.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(128462)
        Me.PanelEx4.Size = New System.Drawing.Size(1301, 42)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.DarkRed
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.MarginLeft = 20
        Me.PanelEx4.TabIndex = 110
        '
        'ยอดรวมแผ่น
        '
        Me.ยอดรวมแผ่น.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ยอดรวมแผ่น.BackColor = System.Drawing.Color.Green
        Me.ยอดรวมแผ่น.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ยอดรวมแผ่น.ForeColor = System.Drawing.Color.White
        Me.ยอดรวมแผ่น.Location = New System.Drawing.Point(1634, 346)
        Me.ยอดรวมแผ่น.Margin = New System.Windows.Forms.Padding(4)
        Me.ยอดรวมแผ่น.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160804)
        Me.ยอดรวมแผ่น.ReadOnly = True
        Me.ยอดรวมแผ่น.Size = New System.Drawing.Size(80, 27)
        Me.ยอดรวมแผ่น.TabIndex = 109
        Me.ยอดรวมแผ่น.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FrmLottoMainF5_NEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1747, 614)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(160828)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(133724)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
