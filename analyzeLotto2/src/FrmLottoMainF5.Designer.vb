Partial Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Button8 = New DevComponents.DotNetBar.ButtonX
        Me.Button7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.t5T = New System.Windows.Forms.TextBox
        Me.p5T = New System.Windows.Forms.TextBox
        Me.TextBoxX5T = New System.Windows.Forms.TextBox
        Me.t4T = New System.Windows.Forms.TextBox
        Me.p4T = New System.Windows.Forms.TextBox
        Me.TextBoxX4T = New System.Windows.Forms.TextBox
        Me.t12 = New System.Windows.Forms.TextBox
        Me.p12 = New System.Windows.Forms.TextBox
        Me.TextBoxX12 = New System.Windows.Forms.TextBox
        Me.TextBoxX40 = New System.Windows.Forms.TextBox
        Me.TextBoxX30 = New System.Windows.Forms.TextBox
        Me.TextBoxX29 = New System.Windows.Forms.TextBox
        Me.TextBoxX28 = New System.Windows.Forms.TextBox
        Me.TextBoxX45 = New System.Windows.Forms.TextBox
        Me.PTT9 = New System.Windows.Forms.TextBox
        Me.t9 = New System.Windows.Forms.TextBox
        Me.p9 = New System.Windows.Forms.TextBox
        Me.TextBoxX9 = New System.Windows.Forms.TextBox
        Me.TextBoxX44 = New System.Windows.Forms.TextBox
        Me.PTT8 = New System.Windows.Forms.TextBox
        Me.t8 = New System.Windows.Forms.TextBox
        Me.p8 = New System.Windows.Forms.TextBox
        Me.tt2 = New System.Windows.Forms.TextBox
        Me.TextBoxX8 = New System.Windows.Forms.TextBox
        Me.TextBoxX43 = New System.Windows.Forms.TextBox
        Me.PTT4 = New System.Windows.Forms.TextBox
        Me.t4 = New System.Windows.Forms.TextBox
        Me.p4 = New System.Windows.Forms.TextBox
        Me.tt3_text = New System.Windows.Forms.TextBox
        Me.TextBoxX36 = New System.Windows.Forms.TextBox
        Me.TextBoxX4 = New System.Windows.Forms.TextBox
        Me.TextBoxX42 = New System.Windows.Forms.TextBox
        Me.PTT6 = New System.Windows.Forms.TextBox
        Me.t6 = New System.Windows.Forms.TextBox
        Me.p6 = New System.Windows.Forms.TextBox
        Me.TextBoxX6 = New System.Windows.Forms.TextBox
        Me.TextBoxX41 = New System.Windows.Forms.TextBox
        Me.PTT2 = New System.Windows.Forms.TextBox
        Me.t2 = New System.Windows.Forms.TextBox
        Me.p2 = New System.Windows.Forms.TextBox
        Me.tt3 = New System.Windows.Forms.TextBox
        Me.TextBoxX2 = New System.Windows.Forms.TextBox
        Me.TextBoxX39 = New System.Windows.Forms.TextBox
        Me.PTT7 = New System.Windows.Forms.TextBox
        Me.t7 = New System.Windows.Forms.TextBox
        Me.p7 = New System.Windows.Forms.TextBox
        Me.TextBoxX33 = New System.Windows.Forms.TextBox
        Me.TextBoxX7 = New System.Windows.Forms.TextBox
        Me.TextBoxX38 = New System.Windows.Forms.TextBox
        Me.PTT3 = New System.Windows.Forms.TextBox
        Me.t3 = New System.Windows.Forms.TextBox
        Me.p3 = New System.Windows.Forms.TextBox
        Me.TextBoxX3 = New System.Windows.Forms.TextBox
        Me.TextBoxX35 = New System.Windows.Forms.TextBox
        Me.PTT5 = New System.Windows.Forms.TextBox
        Me.t5 = New System.Windows.Forms.TextBox
        Me.p5 = New System.Windows.Forms.TextBox
        Me.tt1 = New System.Windows.Forms.TextBox
        Me.TextBoxX5 = New System.Windows.Forms.TextBox
        Me.TextBoxX32 = New System.Windows.Forms.TextBox
        Me.PTT1 = New System.Windows.Forms.TextBox
        Me.t1 = New System.Windows.Forms.TextBox
        Me.p1 = New System.Windows.Forms.TextBox
        Me.TextBoxX1 = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ลำดับ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ตรง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่ง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tod2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.โต๊ด4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.โต๊ด5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font("TH SarabunPSK", 13.75!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Location = New System.Drawing.Point(4, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(331, 42)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 20
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "วิ่งกลับ"
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Button8)
        Me.PanelEx2.Controls.Add(Me.Button7)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 630)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1128, 82)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        'Button8
        Me.Button8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button8.Font = New System.Drawing.Font("TH SarabunPSK", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Button8, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Button8.Location = New System.Drawing.Point(857, 17)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(96, 55)
        Me.Button8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button8.TabIndex = 66
        Me.Button8.Text = "ยอดเงิน 8"
        'Button7
        Me.Button7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button7.Font = New System.Drawing.Font("TH SarabunPSK", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Button7, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Button7.Location = New System.Drawing.Point(753, 17)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(96, 55)
        Me.Button7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button7.TabIndex = 65
        Me.Button7.Text = "ยอดเงิน 7"
        'ButtonX6
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Font = New System.Drawing.Font("TH SarabunPSK", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX6, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX6.Location = New System.Drawing.Point(649, 17)
        Me.ButtonX6.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 64
        Me.ButtonX6.Text = "บ.1-6&7-12"
        'ButtonX5
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Font = New System.Drawing.Font("TH SarabunPSK", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX5, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX5.Location = New System.Drawing.Point(433, 17)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(208, 55)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 63
        Me.ButtonX5.Text = "ยอดรวม"
        'ButtonX4
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Font = New System.Drawing.Font("TH SarabunPSK", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX4, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX4.Location = New System.Drawing.Point(329, 17)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 59
        Me.ButtonX4.Text = "ยอดเงิน 5&6"
        'ButtonX2
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font("TH SarabunPSK", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX2, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX2.Location = New System.Drawing.Point(121, 17)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 57
        Me.ButtonX2.Text = "บ.1&2"
        'ButtonX3
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("TH SarabunPSK", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX3, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX3.Location = New System.Drawing.Point(225, 17)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 58
        Me.ButtonX3.Text = "ยอดเงิน 3&4"
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("TH SarabunPSK", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX1, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX1.Location = New System.Drawing.Point(16, 17)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(96, 55)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 56
        Me.ButtonX1.Text = "บ.1&2&3"
        't5T
        Me.t5T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t5T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t5T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t5T.Location = New System.Drawing.Point(1014, 522)
        Me.t5T.Margin = New System.Windows.Forms.Padding(4)
        Me.t5T.Name = "t5T"
        Me.t5T.ReadOnly = True
        Me.t5T.Size = New System.Drawing.Size(81, 27)
        Me.t5T.TabIndex = 72
        Me.t5T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p5T
        Me.p5T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p5T.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p5T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p5T.Location = New System.Drawing.Point(1014, 496)
        Me.p5T.Margin = New System.Windows.Forms.Padding(4)
        Me.p5T.Name = "p5T"
        Me.p5T.ReadOnly = True
        Me.p5T.Size = New System.Drawing.Size(81, 27)
        Me.p5T.TabIndex = 71
        Me.p5T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX5T
        Me.TextBoxX5T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX5T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX5T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX5T.Location = New System.Drawing.Point(1014, 470)
        Me.TextBoxX5T.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX5T.Name = "TextBoxX5T"
        Me.TextBoxX5T.ReadOnly = True
        Me.TextBoxX5T.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX5T.TabIndex = 70
        Me.TextBoxX5T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't4T
        Me.t4T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t4T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t4T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t4T.Location = New System.Drawing.Point(934, 522)
        Me.t4T.Margin = New System.Windows.Forms.Padding(4)
        Me.t4T.Name = "t4T"
        Me.t4T.ReadOnly = True
        Me.t4T.Size = New System.Drawing.Size(81, 27)
        Me.t4T.TabIndex = 69
        Me.t4T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p4T
        Me.p4T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p4T.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p4T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4T.Location = New System.Drawing.Point(934, 496)
        Me.p4T.Margin = New System.Windows.Forms.Padding(4)
        Me.p4T.Name = "p4T"
        Me.p4T.ReadOnly = True
        Me.p4T.Size = New System.Drawing.Size(81, 27)
        Me.p4T.TabIndex = 68
        Me.p4T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX4T
        Me.TextBoxX4T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX4T.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX4T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX4T.Location = New System.Drawing.Point(934, 470)
        Me.TextBoxX4T.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX4T.Name = "TextBoxX4T"
        Me.TextBoxX4T.ReadOnly = True
        Me.TextBoxX4T.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX4T.TabIndex = 67
        Me.TextBoxX4T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't12
        Me.t12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t12.Location = New System.Drawing.Point(614, 522)
        Me.t12.Margin = New System.Windows.Forms.Padding(4)
        Me.t12.Name = "t12"
        Me.t12.ReadOnly = True
        Me.t12.Size = New System.Drawing.Size(81, 27)
        Me.t12.TabIndex = 62
        Me.t12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p12
        Me.p12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p12.Location = New System.Drawing.Point(614, 496)
        Me.p12.Margin = New System.Windows.Forms.Padding(4)
        Me.p12.Name = "p12"
        Me.p12.ReadOnly = True
        Me.p12.Size = New System.Drawing.Size(81, 27)
        Me.p12.TabIndex = 61
        Me.p12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX12
        Me.TextBoxX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX12.Location = New System.Drawing.Point(614, 470)
        Me.TextBoxX12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX12.Name = "TextBoxX12"
        Me.TextBoxX12.ReadOnly = True
        Me.TextBoxX12.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX12.TabIndex = 60
        Me.TextBoxX12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX40
        Me.TextBoxX40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX40.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX40.Location = New System.Drawing.Point(4, 548)
        Me.TextBoxX40.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX40.Name = "TextBoxX40"
        Me.TextBoxX40.ReadOnly = True
        Me.TextBoxX40.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX40.TabIndex = 31
        Me.TextBoxX40.Text = "โต๊ด 2"
        Me.TextBoxX40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX30
        Me.TextBoxX30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX30.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX30.Location = New System.Drawing.Point(4, 522)
        Me.TextBoxX30.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX30.Name = "TextBoxX30"
        Me.TextBoxX30.ReadOnly = True
        Me.TextBoxX30.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX30.TabIndex = 21
        Me.TextBoxX30.Text = "ย.3โต๊ด"
        Me.TextBoxX30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX29
        Me.TextBoxX29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX29.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX29.Location = New System.Drawing.Point(4, 496)
        Me.TextBoxX29.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX29.Name = "TextBoxX29"
        Me.TextBoxX29.ReadOnly = True
        Me.TextBoxX29.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX29.TabIndex = 11
        Me.TextBoxX29.Text = "ย.2ตรง"
        Me.TextBoxX29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX28
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX28.Location = New System.Drawing.Point(4, 470)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(71, 27)
        Me.TextBoxX28.TabIndex = 1
        Me.TextBoxX28.Text = "ย.1ตรง"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX45
        Me.TextBoxX45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX45.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX45.Location = New System.Drawing.Point(774, 574)
        Me.TextBoxX45.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX45.Name = "TextBoxX45"
        Me.TextBoxX45.ReadOnly = True
        Me.TextBoxX45.Size = New System.Drawing.Size(321, 27)
        Me.TextBoxX45.TabIndex = 45
        Me.TextBoxX45.Text = "ยอดซื้อย. 9"
        Me.TextBoxX45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT9
        Me.PTT9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT9.BackColor = System.Drawing.Color.Blue
        Me.PTT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PTT9.ForeColor = System.Drawing.Color.White
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT9, True)
        Me.PTT9.Location = New System.Drawing.Point(774, 600)
        Me.PTT9.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT9.Name = "PTT9"
        Me.PTT9.ReadOnly = True
        Me.PTT9.Size = New System.Drawing.Size(321, 27)
        Me.PTT9.TabIndex = 55
        Me.PTT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't9
        Me.t9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t9.Location = New System.Drawing.Point(854, 522)
        Me.t9.Margin = New System.Windows.Forms.Padding(4)
        Me.t9.Name = "t9"
        Me.t9.ReadOnly = True
        Me.t9.Size = New System.Drawing.Size(81, 27)
        Me.t9.TabIndex = 30
        Me.t9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p9
        Me.p9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p9.Location = New System.Drawing.Point(854, 496)
        Me.p9.Margin = New System.Windows.Forms.Padding(4)
        Me.p9.Name = "p9"
        Me.p9.ReadOnly = True
        Me.p9.Size = New System.Drawing.Size(81, 27)
        Me.p9.TabIndex = 20
        Me.p9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX9
        Me.TextBoxX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX9.Location = New System.Drawing.Point(854, 470)
        Me.TextBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX9.TabIndex = 10
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX44
        Me.TextBoxX44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX44.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX44.Location = New System.Drawing.Point(694, 574)
        Me.TextBoxX44.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX44.Name = "TextBoxX44"
        Me.TextBoxX44.ReadOnly = True
        Me.TextBoxX44.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX44.TabIndex = 46
        Me.TextBoxX44.Text = "ยอดซื้อย.8"
        Me.TextBoxX44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT8
        Me.PTT8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT8.BackColor = System.Drawing.Color.LemonChiffon
        Me.PTT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT8, True)
        Me.PTT8.Location = New System.Drawing.Point(694, 600)
        Me.PTT8.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT8.Name = "PTT8"
        Me.PTT8.Size = New System.Drawing.Size(81, 27)
        Me.PTT8.TabIndex = 54
        Me.PTT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't8
        Me.t8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t8.Location = New System.Drawing.Point(774, 522)
        Me.t8.Margin = New System.Windows.Forms.Padding(4)
        Me.t8.Name = "t8"
        Me.t8.ReadOnly = True
        Me.t8.Size = New System.Drawing.Size(81, 27)
        Me.t8.TabIndex = 29
        Me.t8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p8
        Me.p8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p8.Location = New System.Drawing.Point(774, 496)
        Me.p8.Margin = New System.Windows.Forms.Padding(4)
        Me.p8.Name = "p8"
        Me.p8.ReadOnly = True
        Me.p8.Size = New System.Drawing.Size(81, 27)
        Me.p8.TabIndex = 19
        Me.p8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'tt2
        Me.tt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tt2.Location = New System.Drawing.Point(374, 548)
        Me.tt2.Margin = New System.Windows.Forms.Padding(4)
        Me.tt2.Name = "tt2"
        Me.tt2.ReadOnly = True
        Me.tt2.Size = New System.Drawing.Size(161, 27)
        Me.tt2.TabIndex = 34
        Me.tt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX8
        Me.TextBoxX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX8.Location = New System.Drawing.Point(774, 470)
        Me.TextBoxX8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX8.TabIndex = 9
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX43
        Me.TextBoxX43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX43.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX43.Location = New System.Drawing.Point(374, 574)
        Me.TextBoxX43.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX43.Name = "TextBoxX43"
        Me.TextBoxX43.ReadOnly = True
        Me.TextBoxX43.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX43.TabIndex = 41
        Me.TextBoxX43.Text = "ยอดย.4"
        Me.TextBoxX43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT4
        Me.PTT4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT4.BackColor = System.Drawing.Color.White
        Me.PTT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT4, True)
        Me.PTT4.Location = New System.Drawing.Point(374, 600)
        Me.PTT4.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT4.Name = "PTT4"
        Me.PTT4.Size = New System.Drawing.Size(81, 27)
        Me.PTT4.TabIndex = 50
        Me.PTT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't4
        Me.t4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t4.Location = New System.Drawing.Point(374, 522)
        Me.t4.Margin = New System.Windows.Forms.Padding(4)
        Me.t4.Name = "t4"
        Me.t4.ReadOnly = True
        Me.t4.Size = New System.Drawing.Size(81, 27)
        Me.t4.TabIndex = 25
        Me.t4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p4
        Me.p4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4.Location = New System.Drawing.Point(374, 496)
        Me.p4.Margin = New System.Windows.Forms.Padding(4)
        Me.p4.Name = "p4"
        Me.p4.ReadOnly = True
        Me.p4.Size = New System.Drawing.Size(81, 27)
        Me.p4.TabIndex = 15
        Me.p4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'tt3_text
        Me.tt3_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tt3_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tt3_text.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tt3_text.Location = New System.Drawing.Point(614, 548)
        Me.tt3_text.Margin = New System.Windows.Forms.Padding(4)
        Me.tt3_text.Name = "tt3_text"
        Me.tt3_text.ReadOnly = True
        Me.tt3_text.Size = New System.Drawing.Size(81, 27)
        Me.tt3_text.TabIndex = 36
        Me.tt3_text.Text = "เงิน ต3"
        Me.tt3_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBoxX36
        Me.TextBoxX36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX36.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX36.Location = New System.Drawing.Point(534, 548)
        Me.TextBoxX36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX36.Name = "TextBoxX36"
        Me.TextBoxX36.ReadOnly = True
        Me.TextBoxX36.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX36.TabIndex = 35
        Me.TextBoxX36.Text = "ลำดับเงิน"
        Me.TextBoxX36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX4
        Me.TextBoxX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX4.Location = New System.Drawing.Point(374, 470)
        Me.TextBoxX4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.ReadOnly = True
        Me.TextBoxX4.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX4.TabIndex = 5
        Me.TextBoxX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX42
        Me.TextBoxX42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX42.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX42.Location = New System.Drawing.Point(534, 574)
        Me.TextBoxX42.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX42.Name = "TextBoxX42"
        Me.TextBoxX42.ReadOnly = True
        Me.TextBoxX42.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX42.TabIndex = 43
        Me.TextBoxX42.Text = "ยอดย.6"
        Me.TextBoxX42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT6
        Me.PTT6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PTT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT6, True)
        Me.PTT6.Location = New System.Drawing.Point(534, 600)
        Me.PTT6.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT6.Name = "PTT6"
        Me.PTT6.Size = New System.Drawing.Size(81, 27)
        Me.PTT6.TabIndex = 52
        Me.PTT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't6
        Me.t6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t6.Location = New System.Drawing.Point(534, 522)
        Me.t6.Margin = New System.Windows.Forms.Padding(4)
        Me.t6.Name = "t6"
        Me.t6.ReadOnly = True
        Me.t6.Size = New System.Drawing.Size(81, 27)
        Me.t6.TabIndex = 27
        Me.t6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p6
        Me.p6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p6.Location = New System.Drawing.Point(534, 496)
        Me.p6.Margin = New System.Windows.Forms.Padding(4)
        Me.p6.Name = "p6"
        Me.p6.ReadOnly = True
        Me.p6.Size = New System.Drawing.Size(81, 27)
        Me.p6.TabIndex = 17
        Me.p6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX6
        Me.TextBoxX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX6.Location = New System.Drawing.Point(534, 470)
        Me.TextBoxX6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.ReadOnly = True
        Me.TextBoxX6.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX6.TabIndex = 7
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX41
        Me.TextBoxX41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX41.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX41.Location = New System.Drawing.Point(184, 574)
        Me.TextBoxX41.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX41.Name = "TextBoxX41"
        Me.TextBoxX41.ReadOnly = True
        Me.TextBoxX41.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX41.TabIndex = 39
        Me.TextBoxX41.Text = "ยอดย.2"
        Me.TextBoxX41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT2
        Me.PTT2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PTT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT2, True)
        Me.PTT2.Location = New System.Drawing.Point(184, 600)
        Me.PTT2.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT2.Name = "PTT2"
        Me.PTT2.Size = New System.Drawing.Size(111, 27)
        Me.PTT2.TabIndex = 48
        Me.PTT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't2
        Me.t2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t2.Location = New System.Drawing.Point(184, 522)
        Me.t2.Margin = New System.Windows.Forms.Padding(4)
        Me.t2.Name = "t2"
        Me.t2.ReadOnly = True
        Me.t2.Size = New System.Drawing.Size(111, 27)
        Me.t2.TabIndex = 23
        Me.t2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p2
        Me.p2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2.Location = New System.Drawing.Point(184, 496)
        Me.p2.Margin = New System.Windows.Forms.Padding(4)
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Size = New System.Drawing.Size(111, 27)
        Me.p2.TabIndex = 13
        Me.p2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'tt3
        Me.tt3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tt3.Location = New System.Drawing.Point(694, 548)
        Me.tt3.Margin = New System.Windows.Forms.Padding(4)
        Me.tt3.Name = "tt3"
        Me.tt3.ReadOnly = True
        Me.tt3.Size = New System.Drawing.Size(401, 27)
        Me.tt3.TabIndex = 37
        Me.tt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX2
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxX2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX2.Location = New System.Drawing.Point(184, 470)
        Me.TextBoxX2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX2.TabIndex = 3
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX39
        Me.TextBoxX39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX39.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX39.Location = New System.Drawing.Point(614, 574)
        Me.TextBoxX39.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX39.Name = "TextBoxX39"
        Me.TextBoxX39.ReadOnly = True
        Me.TextBoxX39.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX39.TabIndex = 44
        Me.TextBoxX39.Text = "ยอดย.9"
        Me.TextBoxX39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT7
        Me.PTT7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT7.BackColor = System.Drawing.Color.LemonChiffon
        Me.PTT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT7, True)
        Me.PTT7.Location = New System.Drawing.Point(614, 600)
        Me.PTT7.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT7.Name = "PTT7"
        Me.PTT7.Size = New System.Drawing.Size(81, 27)
        Me.PTT7.TabIndex = 53
        Me.PTT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't7
        Me.t7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t7.Location = New System.Drawing.Point(694, 522)
        Me.t7.Margin = New System.Windows.Forms.Padding(4)
        Me.t7.Name = "t7"
        Me.t7.ReadOnly = True
        Me.t7.Size = New System.Drawing.Size(81, 27)
        Me.t7.TabIndex = 28
        Me.t7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p7
        Me.p7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p7.Location = New System.Drawing.Point(694, 496)
        Me.p7.Margin = New System.Windows.Forms.Padding(4)
        Me.p7.Name = "p7"
        Me.p7.ReadOnly = True
        Me.p7.Size = New System.Drawing.Size(81, 27)
        Me.p7.TabIndex = 18
        Me.p7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX33
        Me.TextBoxX33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX33.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX33.Location = New System.Drawing.Point(294, 548)
        Me.TextBoxX33.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX33.Name = "TextBoxX33"
        Me.TextBoxX33.ReadOnly = True
        Me.TextBoxX33.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX33.TabIndex = 33
        Me.TextBoxX33.Text = "เงิน ต3"
        Me.TextBoxX33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX7
        Me.TextBoxX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX7.Location = New System.Drawing.Point(694, 470)
        Me.TextBoxX7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.ReadOnly = True
        Me.TextBoxX7.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX7.TabIndex = 8
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX38
        Me.TextBoxX38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX38.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX38.Location = New System.Drawing.Point(294, 574)
        Me.TextBoxX38.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX38.Name = "TextBoxX38"
        Me.TextBoxX38.ReadOnly = True
        Me.TextBoxX38.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX38.TabIndex = 40
        Me.TextBoxX38.Text = "ยอดย.3"
        Me.TextBoxX38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT3
        Me.PTT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PTT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT3, True)
        Me.PTT3.Location = New System.Drawing.Point(294, 600)
        Me.PTT3.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT3.Name = "PTT3"
        Me.PTT3.Size = New System.Drawing.Size(81, 27)
        Me.PTT3.TabIndex = 49
        Me.PTT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't3
        Me.t3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t3.Location = New System.Drawing.Point(294, 522)
        Me.t3.Margin = New System.Windows.Forms.Padding(4)
        Me.t3.Name = "t3"
        Me.t3.ReadOnly = True
        Me.t3.Size = New System.Drawing.Size(81, 27)
        Me.t3.TabIndex = 24
        Me.t3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p3
        Me.p3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3.Location = New System.Drawing.Point(294, 496)
        Me.p3.Margin = New System.Windows.Forms.Padding(4)
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Size = New System.Drawing.Size(81, 27)
        Me.p3.TabIndex = 14
        Me.p3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX3
        Me.TextBoxX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX3.Location = New System.Drawing.Point(294, 470)
        Me.TextBoxX3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX3.TabIndex = 4
        Me.TextBoxX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX35
        Me.TextBoxX35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX35.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX35.Location = New System.Drawing.Point(454, 574)
        Me.TextBoxX35.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX35.Name = "TextBoxX35"
        Me.TextBoxX35.ReadOnly = True
        Me.TextBoxX35.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX35.TabIndex = 42
        Me.TextBoxX35.Text = "ยอดย.5"
        Me.TextBoxX35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT5
        Me.PTT5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT5.BackColor = System.Drawing.Color.Blue
        Me.PTT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PTT5.ForeColor = System.Drawing.Color.White
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT5, True)
        Me.PTT5.Location = New System.Drawing.Point(454, 600)
        Me.PTT5.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT5.Name = "PTT5"
        Me.PTT5.ReadOnly = True
        Me.PTT5.Size = New System.Drawing.Size(81, 27)
        Me.PTT5.TabIndex = 51
        Me.PTT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't5
        Me.t5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t5.Location = New System.Drawing.Point(454, 522)
        Me.t5.Margin = New System.Windows.Forms.Padding(4)
        Me.t5.Name = "t5"
        Me.t5.ReadOnly = True
        Me.t5.Size = New System.Drawing.Size(81, 27)
        Me.t5.TabIndex = 26
        Me.t5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p5
        Me.p5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p5.Location = New System.Drawing.Point(454, 496)
        Me.p5.Margin = New System.Windows.Forms.Padding(4)
        Me.p5.Name = "p5"
        Me.p5.ReadOnly = True
        Me.p5.Size = New System.Drawing.Size(81, 27)
        Me.p5.TabIndex = 16
        Me.p5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'tt1
        Me.tt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.tt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tt1.Location = New System.Drawing.Point(74, 548)
        Me.tt1.Margin = New System.Windows.Forms.Padding(4)
        Me.tt1.Name = "tt1"
        Me.tt1.ReadOnly = True
        Me.tt1.Size = New System.Drawing.Size(221, 27)
        Me.tt1.TabIndex = 32
        Me.tt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX5
        Me.TextBoxX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX5.Location = New System.Drawing.Point(454, 470)
        Me.TextBoxX5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.ReadOnly = True
        Me.TextBoxX5.Size = New System.Drawing.Size(81, 27)
        Me.TextBoxX5.TabIndex = 6
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX32
        Me.TextBoxX32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX32.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX32.Location = New System.Drawing.Point(74, 574)
        Me.TextBoxX32.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX32.Name = "TextBoxX32"
        Me.TextBoxX32.ReadOnly = True
        Me.TextBoxX32.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX32.TabIndex = 38
        Me.TextBoxX32.Text = "ยอดย.1"
        Me.TextBoxX32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PTT1
        Me.PTT1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PTT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Highlighter1.SetHighlightOnFocus(Me.PTT1, True)
        Me.PTT1.Location = New System.Drawing.Point(74, 600)
        Me.PTT1.Margin = New System.Windows.Forms.Padding(4)
        Me.PTT1.Name = "PTT1"
        Me.PTT1.Size = New System.Drawing.Size(111, 27)
        Me.PTT1.TabIndex = 47
        Me.PTT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        't1
        Me.t1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t1.Location = New System.Drawing.Point(74, 522)
        Me.t1.Margin = New System.Windows.Forms.Padding(4)
        Me.t1.Name = "t1"
        Me.t1.ReadOnly = True
        Me.t1.Size = New System.Drawing.Size(111, 27)
        Me.t1.TabIndex = 22
        Me.t1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'p1
        Me.p1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1.Location = New System.Drawing.Point(74, 496)
        Me.p1.Margin = New System.Windows.Forms.Padding(4)
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Size = New System.Drawing.Size(111, 27)
        Me.p1.TabIndex = 12
        Me.p1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxX1
        Me.TextBoxX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxX1.Location = New System.Drawing.Point(74, 470)
        Me.TextBoxX1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(111, 27)
        Me.TextBoxX1.TabIndex = 2
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DataGridView1
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("TH SarabunPSK", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 50
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.ตรง, Me.วิ่ง, Me.สองตัวบน, Me.สามตัวบน, Me.สองตัวล่าง, Me.สามตัวล่าง, Me.tod2, Me.โต๊ด, Me.วิ่งบน, Me.วิ่งล่าง, Me.โต๊ด4, Me.โต๊ด5})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("TH SarabunPSK", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(4, 42)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(1120, 429)
        Me.DataGridView1.TabIndex = 0
        'ลำดับ
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = "ลำดับ"
        Me.ลำดับ.Name = "ลำดับ"
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ลำดับ.Width = 50
        'ตรง
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Honeydew
        Me.ตรง.DefaultCellStyle = DataGridViewCellStyle19
        Me.ตรง.HeaderText = "ตรง"
        Me.ตรง.Name = "ตรง"
        Me.ตรง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ตรง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ตรง.Width = 110
        'วิ่ง
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Honeydew
        Me.วิ่ง.DefaultCellStyle = DataGridViewCellStyle20
        Me.วิ่ง.HeaderText = "วิ่ง"
        Me.วิ่ง.Name = "วิ่ง"
        Me.วิ่ง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่ง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่ง.Width = 110
        'สองตัวบน
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวบน.DefaultCellStyle = DataGridViewCellStyle21
        Me.สองตัวบน.HeaderText = "บน"
        Me.สองตัวบน.Name = "สองตัวบน"
        Me.สองตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวบน.Width = 80
        'สามตัวบน
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวบน.DefaultCellStyle = DataGridViewCellStyle22
        Me.สามตัวบน.HeaderText = "บน3"
        Me.สามตัวบน.Name = "สามตัวบน"
        Me.สามตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวบน.Width = 80
        'สองตัวล่าง
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวล่าง.DefaultCellStyle = DataGridViewCellStyle8
        Me.สองตัวล่าง.HeaderText = "ล่าง"
        Me.สองตัวล่าง.Name = "สองตัวล่าง"
        Me.สองตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวล่าง.Width = 80
        'สามตัวล่าง
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวล่าง.DefaultCellStyle = DataGridViewCellStyle2
        Me.สามตัวล่าง.HeaderText = "ล่าง3"
        Me.สามตัวล่าง.Name = "สามตัวล่าง"
        Me.สามตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวล่าง.Width = 80
        'tod2
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LavenderBlush
        Me.tod2.DefaultCellStyle = DataGridViewCellStyle3
        Me.tod2.HeaderText = "โต๊ด2"
        Me.tod2.Name = "tod2"
        Me.tod2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tod2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tod2.Width = 80
        'โต๊ด
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด.DefaultCellStyle = DataGridViewCellStyle9
        Me.โต๊ด.HeaderText = "โต๊ด3"
        Me.โต๊ด.Name = "โต๊ด"
        Me.โต๊ด.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด.Width = 80
        'วิ่งบน
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งบน.DefaultCellStyle = DataGridViewCellStyle4
        Me.วิ่งบน.HeaderText = "วิ่งบน"
        Me.วิ่งบน.Name = "วิ่งบน"
        Me.วิ่งบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งบน.Width = 80
        'วิ่งล่าง
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งล่าง.DefaultCellStyle = DataGridViewCellStyle5
        Me.วิ่งล่าง.HeaderText = "วิ่งล่าง"
        Me.วิ่งล่าง.Name = "วิ่งล่าง"
        Me.วิ่งล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งล่าง.Width = 80
        'โต๊ด4
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด4.DefaultCellStyle = DataGridViewCellStyle6
        Me.โต๊ด4.HeaderText = "โต๊ด4"
        Me.โต๊ด4.Name = "โต๊ด4"
        Me.โต๊ด4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด4.Width = 80
        'โต๊ด5
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด5.DefaultCellStyle = DataGridViewCellStyle7
        Me.โต๊ด5.HeaderText = "โต๊ด5"
        Me.โต๊ด5.Name = "โต๊ด5"
        Me.โต๊ด5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด5.Width = 80
        'Highlighter1
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        'Timer1
        Me.Timer1.Interval = 10
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx3.Font = New System.Drawing.Font("TH SarabunPSK", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(137, 219)
        Me.PanelEx3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(864, 65)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.LineAlignment = System.Drawing.StringAlignment.Far
        Me.PanelEx3.Style.MarginBottom = 5
        Me.PanelEx3.TabIndex = 19
        Me.PanelEx3.Text = "กำลังคำนวณย่าง รอสักครู่..."
        'ProgressBarX1
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.Location = New System.Drawing.Point(15, 11)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(834, 23)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBarX1"
        'Panel1
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PanelEx4)
        Me.Panel1.Controls.Add(Me.t5T)
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Controls.Add(Me.p5T)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.TextBoxX5T)
        Me.Panel1.Controls.Add(Me.TextBoxX1)
        Me.Panel1.Controls.Add(Me.t4T)
        Me.Panel1.Controls.Add(Me.p1)
        Me.Panel1.Controls.Add(Me.p4T)
        Me.Panel1.Controls.Add(Me.t1)
        Me.Panel1.Controls.Add(Me.TextBoxX4T)
        Me.Panel1.Controls.Add(Me.PTT1)
        Me.Panel1.Controls.Add(Me.TextBoxX32)
        Me.Panel1.Controls.Add(Me.TextBoxX5)
        Me.Panel1.Controls.Add(Me.tt1)
        Me.Panel1.Controls.Add(Me.p5)
        Me.Panel1.Controls.Add(Me.t12)
        Me.Panel1.Controls.Add(Me.t5)
        Me.Panel1.Controls.Add(Me.p12)
        Me.Panel1.Controls.Add(Me.PTT5)
        Me.Panel1.Controls.Add(Me.TextBoxX12)
        Me.Panel1.Controls.Add(Me.TextBoxX35)
        Me.Panel1.Controls.Add(Me.TextBoxX3)
        Me.Panel1.Controls.Add(Me.p3)
        Me.Panel1.Controls.Add(Me.t3)
        Me.Panel1.Controls.Add(Me.PTT3)
        Me.Panel1.Controls.Add(Me.TextBoxX40)
        Me.Panel1.Controls.Add(Me.TextBoxX38)
        Me.Panel1.Controls.Add(Me.TextBoxX30)
        Me.Panel1.Controls.Add(Me.TextBoxX7)
        Me.Panel1.Controls.Add(Me.TextBoxX29)
        Me.Panel1.Controls.Add(Me.TextBoxX33)
        Me.Panel1.Controls.Add(Me.TextBoxX28)
        Me.Panel1.Controls.Add(Me.p7)
        Me.Panel1.Controls.Add(Me.TextBoxX45)
        Me.Panel1.Controls.Add(Me.t7)
        Me.Panel1.Controls.Add(Me.PTT9)
        Me.Panel1.Controls.Add(Me.PTT7)
        Me.Panel1.Controls.Add(Me.t9)
        Me.Panel1.Controls.Add(Me.TextBoxX39)
        Me.Panel1.Controls.Add(Me.p9)
        Me.Panel1.Controls.Add(Me.TextBoxX2)
        Me.Panel1.Controls.Add(Me.TextBoxX9)
        Me.Panel1.Controls.Add(Me.tt3)
        Me.Panel1.Controls.Add(Me.TextBoxX44)
        Me.Panel1.Controls.Add(Me.p2)
        Me.Panel1.Controls.Add(Me.PTT8)
        Me.Panel1.Controls.Add(Me.t2)
        Me.Panel1.Controls.Add(Me.t8)
        Me.Panel1.Controls.Add(Me.PTT2)
        Me.Panel1.Controls.Add(Me.p8)
        Me.Panel1.Controls.Add(Me.TextBoxX41)
        Me.Panel1.Controls.Add(Me.tt2)
        Me.Panel1.Controls.Add(Me.TextBoxX6)
        Me.Panel1.Controls.Add(Me.TextBoxX8)
        Me.Panel1.Controls.Add(Me.p6)
        Me.Panel1.Controls.Add(Me.TextBoxX43)
        Me.Panel1.Controls.Add(Me.t6)
        Me.Panel1.Controls.Add(Me.PTT4)
        Me.Panel1.Controls.Add(Me.PTT6)
        Me.Panel1.Controls.Add(Me.t4)
        Me.Panel1.Controls.Add(Me.TextBoxX42)
        Me.Panel1.Controls.Add(Me.p4)
        Me.Panel1.Controls.Add(Me.TextBoxX4)
        Me.Panel1.Controls.Add(Me.tt3_text)
        Me.Panel1.Controls.Add(Me.TextBoxX36)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1128, 640)
        Me.Panel1.TabIndex = 20
        'PanelEx4
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Font = New System.Drawing.Font("TH SarabunPSK", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(334, 0)
        Me.PanelEx4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(790, 42)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.DarkRed
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.MarginLeft = 20
        Me.PanelEx4.TabIndex = 111
        'FrmLottoMainF5
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1128, 712)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("TH SarabunPSK", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmLottoMainF5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "หน้าจอบันทึก"
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
