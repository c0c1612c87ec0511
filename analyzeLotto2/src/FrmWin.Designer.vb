Partial Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmWin))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.Checktod2_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckBox2UP_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckrunDown_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3UP_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckrunUP_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckBox2DOwn_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxtod_UN2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3Down_UN2 = New System.Windows.Forms.CheckBox
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.L2 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.Checktod2_UN = New System.Windows.Forms.CheckBox
        Me.CheckBox2UP_UN = New System.Windows.Forms.CheckBox
        Me.CheckrunDown_UN = New System.Windows.Forms.CheckBox
        Me.CheckBox3UP_UN = New System.Windows.Forms.CheckBox
        Me.CheckrunUP_UN = New System.Windows.Forms.CheckBox
        Me.CheckBox2DOwn_UN = New System.Windows.Forms.CheckBox
        Me.CheckBoxtod_UN = New System.Windows.Forms.CheckBox
        Me.CheckBox3Down_UN = New System.Windows.Forms.CheckBox
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.สามหน้า2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สามหน้า1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สามล่าง2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สามล่าง1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สองบน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สองล่าง = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.สามบน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx1.Name = EncodedStrings.StringDecoder.Decode(100860)
        Me.PanelEx1.Size = New System.Drawing.Size(948, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Red
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Maroon
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Text = EncodedStrings.StringDecoder.Decode(3896)
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.CheckBox1)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.สามหน้า2)
        Me.PanelEx2.Controls.Add(Me.สามหน้า1)
        Me.PanelEx2.Controls.Add(Me.สามล่าง2)
        Me.PanelEx2.Controls.Add(Me.สามล่าง1)
        Me.PanelEx2.Controls.Add(Me.สองบน)
        Me.PanelEx2.Controls.Add(Me.สองล่าง)
        Me.PanelEx2.Controls.Add(Me.สามบน)
        Me.PanelEx2.Controls.Add(Me.DateTimePicker1)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX8)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx2.Name = EncodedStrings.StringDecoder.Decode(107064)
        Me.PanelEx2.Size = New System.Drawing.Size(948, 368)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Controls.Add(Me.Checktod2_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckBox2UP_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckrunDown_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckBox3UP_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckrunUP_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckBox2DOwn_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckBoxtod_UN2)
        Me.PanelEx4.Controls.Add(Me.CheckBox3Down_UN2)
        Me.PanelEx4.Controls.Add(Me.LabelX12)
        Me.PanelEx4.Location = New System.Drawing.Point(737, 13)
        Me.PanelEx4.Name = EncodedStrings.StringDecoder.Decode(128462)
        Me.PanelEx4.Size = New System.Drawing.Size(204, 294)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 58
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Location = New System.Drawing.Point(19, 258)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX3.Name = EncodedStrings.StringDecoder.Decode(2040)
        Me.ButtonX3.Size = New System.Drawing.Size(162, 29)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 100
        Me.ButtonX3.Text = EncodedStrings.StringDecoder.Decode(341206)
        '
        'Checktod2_UN2
        '
        Me.Checktod2_UN2.AutoSize = True
        Me.Checktod2_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Checktod2_UN2.Location = New System.Drawing.Point(19, 215)
        Me.Checktod2_UN2.Name = EncodedStrings.StringDecoder.Decode(341254)
        Me.Checktod2_UN2.Size = New System.Drawing.Size(162, 23)
        Me.Checktod2_UN2.TabIndex = 53
        Me.Checktod2_UN2.Text = EncodedStrings.StringDecoder.Decode(341284)
        Me.Checktod2_UN2.UseVisualStyleBackColor = True
        '
        'CheckBox2UP_UN2
        '
        Me.CheckBox2UP_UN2.AutoSize = True
        Me.CheckBox2UP_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2UP_UN2.Location = New System.Drawing.Point(19, 38)
        Me.CheckBox2UP_UN2.Name = EncodedStrings.StringDecoder.Decode(341326)
        Me.CheckBox2UP_UN2.Size = New System.Drawing.Size(154, 23)
        Me.CheckBox2UP_UN2.TabIndex = 50
        Me.CheckBox2UP_UN2.Text = EncodedStrings.StringDecoder.Decode(341360)
        Me.CheckBox2UP_UN2.UseVisualStyleBackColor = True
        '
        'CheckrunDown_UN2
        '
        Me.CheckrunDown_UN2.AutoSize = True
        Me.CheckrunDown_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunDown_UN2.Location = New System.Drawing.Point(19, 190)
        Me.CheckrunDown_UN2.Name = EncodedStrings.StringDecoder.Decode(341398)
        Me.CheckrunDown_UN2.Size = New System.Drawing.Size(149, 23)
        Me.CheckrunDown_UN2.TabIndex = 52
        Me.CheckrunDown_UN2.Text = EncodedStrings.StringDecoder.Decode(341434)
        Me.CheckrunDown_UN2.UseVisualStyleBackColor = True
        '
        'CheckBox3UP_UN2
        '
        Me.CheckBox3UP_UN2.AutoSize = True
        Me.CheckBox3UP_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3UP_UN2.Location = New System.Drawing.Point(19, 64)
        Me.CheckBox3UP_UN2.Name = EncodedStrings.StringDecoder.Decode(341476)
        Me.CheckBox3UP_UN2.Size = New System.Drawing.Size(154, 23)
        Me.CheckBox3UP_UN2.TabIndex = 51
        Me.CheckBox3UP_UN2.Text = EncodedStrings.StringDecoder.Decode(341510)
        Me.CheckBox3UP_UN2.UseVisualStyleBackColor = True
        '
        'CheckrunUP_UN2
        '
        Me.CheckrunUP_UN2.AutoSize = True
        Me.CheckrunUP_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunUP_UN2.Location = New System.Drawing.Point(19, 165)
        Me.CheckrunUP_UN2.Name = EncodedStrings.StringDecoder.Decode(341548)
        Me.CheckrunUP_UN2.Size = New System.Drawing.Size(143, 23)
        Me.CheckrunUP_UN2.TabIndex = 55
        Me.CheckrunUP_UN2.Text = EncodedStrings.StringDecoder.Decode(341580)
        Me.CheckrunUP_UN2.UseVisualStyleBackColor = True
        '
        'CheckBox2DOwn_UN2
        '
        Me.CheckBox2DOwn_UN2.AutoSize = True
        Me.CheckBox2DOwn_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2DOwn_UN2.Location = New System.Drawing.Point(19, 90)
        Me.CheckBox2DOwn_UN2.Name = EncodedStrings.StringDecoder.Decode(341618)
        Me.CheckBox2DOwn_UN2.Size = New System.Drawing.Size(160, 23)
        Me.CheckBox2DOwn_UN2.TabIndex = 48
        Me.CheckBox2DOwn_UN2.Text = EncodedStrings.StringDecoder.Decode(341656)
        Me.CheckBox2DOwn_UN2.UseVisualStyleBackColor = True
        '
        'CheckBoxtod_UN2
        '
        Me.CheckBoxtod_UN2.AutoSize = True
        Me.CheckBoxtod_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxtod_UN2.Location = New System.Drawing.Point(19, 141)
        Me.CheckBoxtod_UN2.Name = EncodedStrings.StringDecoder.Decode(341698)
        Me.CheckBoxtod_UN2.Size = New System.Drawing.Size(162, 23)
        Me.CheckBoxtod_UN2.TabIndex = 54
        Me.CheckBoxtod_UN2.Text = EncodedStrings.StringDecoder.Decode(341732)
        Me.CheckBoxtod_UN2.UseVisualStyleBackColor = True
        '
        'CheckBox3Down_UN2
        '
        Me.CheckBox3Down_UN2.AutoSize = True
        Me.CheckBox3Down_UN2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3Down_UN2.Location = New System.Drawing.Point(19, 116)
        Me.CheckBox3Down_UN2.Name = EncodedStrings.StringDecoder.Decode(341774)
        Me.CheckBox3Down_UN2.Size = New System.Drawing.Size(160, 23)
        Me.CheckBox3Down_UN2.TabIndex = 49
        Me.CheckBox3Down_UN2.Text = EncodedStrings.StringDecoder.Decode(341812)
        Me.CheckBox3Down_UN2.UseVisualStyleBackColor = True
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(7, -5)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX12.Name = EncodedStrings.StringDecoder.Decode(128564)
        Me.LabelX12.Size = New System.Drawing.Size(297, 43)
        Me.LabelX12.TabIndex = 56
        Me.LabelX12.Text = EncodedStrings.StringDecoder.Decode(341854)
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.L2)
        Me.PanelEx3.Controls.Add(Me.LabelX11)
        Me.PanelEx3.Controls.Add(Me.Checktod2_UN)
        Me.PanelEx3.Controls.Add(Me.CheckBox2UP_UN)
        Me.PanelEx3.Controls.Add(Me.CheckrunDown_UN)
        Me.PanelEx3.Controls.Add(Me.CheckBox3UP_UN)
        Me.PanelEx3.Controls.Add(Me.CheckrunUP_UN)
        Me.PanelEx3.Controls.Add(Me.CheckBox2DOwn_UN)
        Me.PanelEx3.Controls.Add(Me.CheckBoxtod_UN)
        Me.PanelEx3.Controls.Add(Me.CheckBox3Down_UN)
        Me.PanelEx3.Controls.Add(Me.LabelX9)
        Me.PanelEx3.Location = New System.Drawing.Point(291, 13)
        Me.PanelEx3.Name = EncodedStrings.StringDecoder.Decode(113254)
        Me.PanelEx3.Size = New System.Drawing.Size(442, 294)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 57
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(333, 258)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = EncodedStrings.StringDecoder.Decode(1960)
        Me.ButtonX2.Size = New System.Drawing.Size(102, 29)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 99
        Me.ButtonX2.Text = EncodedStrings.StringDecoder.Decode(341910)
        '
        'L2
        '
        Me.L2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2.BackColor = System.Drawing.Color.LightYellow
        Me.L2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader1})
        Me.L2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 10.0!)
        Me.L2.FullRowSelect = True
        Me.L2.GridLines = True
        Me.L2.Location = New System.Drawing.Point(187, 5)
        Me.L2.Name = EncodedStrings.StringDecoder.Decode(341942)
        Me.L2.Size = New System.Drawing.Size(250, 248)
        Me.L2.TabIndex = 98
        Me.L2.UseCompatibleStateImageBehavior = False
        Me.L2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = EncodedStrings.StringDecoder.Decode(3722)
        Me.ColumnHeader9.Width = 45
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = EncodedStrings.StringDecoder.Decode(14012)
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 85
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = EncodedStrings.StringDecoder.Decode(106416)
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(7, 256)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX11.Name = EncodedStrings.StringDecoder.Decode(129008)
        Me.LabelX11.Size = New System.Drawing.Size(367, 36)
        Me.LabelX11.TabIndex = 58
        Me.LabelX11.Text = EncodedStrings.StringDecoder.Decode(341950)
        '
        'Checktod2_UN
        '
        Me.Checktod2_UN.AutoSize = True
        Me.Checktod2_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Checktod2_UN.Location = New System.Drawing.Point(11, 215)
        Me.Checktod2_UN.Name = EncodedStrings.StringDecoder.Decode(133986)
        Me.Checktod2_UN.Size = New System.Drawing.Size(162, 23)
        Me.Checktod2_UN.TabIndex = 53
        Me.Checktod2_UN.Text = EncodedStrings.StringDecoder.Decode(341284)
        Me.Checktod2_UN.UseVisualStyleBackColor = True
        '
        'CheckBox2UP_UN
        '
        Me.CheckBox2UP_UN.AutoSize = True
        Me.CheckBox2UP_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2UP_UN.Location = New System.Drawing.Point(11, 38)
        Me.CheckBox2UP_UN.Name = EncodedStrings.StringDecoder.Decode(136402)
        Me.CheckBox2UP_UN.Size = New System.Drawing.Size(154, 23)
        Me.CheckBox2UP_UN.TabIndex = 50
        Me.CheckBox2UP_UN.Text = EncodedStrings.StringDecoder.Decode(341360)
        Me.CheckBox2UP_UN.UseVisualStyleBackColor = True
        '
        'CheckrunDown_UN
        '
        Me.CheckrunDown_UN.AutoSize = True
        Me.CheckrunDown_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunDown_UN.Location = New System.Drawing.Point(11, 190)
        Me.CheckrunDown_UN.Name = EncodedStrings.StringDecoder.Decode(134140)
        Me.CheckrunDown_UN.Size = New System.Drawing.Size(149, 23)
        Me.CheckrunDown_UN.TabIndex = 52
        Me.CheckrunDown_UN.Text = EncodedStrings.StringDecoder.Decode(341434)
        Me.CheckrunDown_UN.UseVisualStyleBackColor = True
        '
        'CheckBox3UP_UN
        '
        Me.CheckBox3UP_UN.AutoSize = True
        Me.CheckBox3UP_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3UP_UN.Location = New System.Drawing.Point(11, 64)
        Me.CheckBox3UP_UN.Name = EncodedStrings.StringDecoder.Decode(136312)
        Me.CheckBox3UP_UN.Size = New System.Drawing.Size(154, 23)
        Me.CheckBox3UP_UN.TabIndex = 51
        Me.CheckBox3UP_UN.Text = EncodedStrings.StringDecoder.Decode(341510)
        Me.CheckBox3UP_UN.UseVisualStyleBackColor = True
        '
        'CheckrunUP_UN
        '
        Me.CheckrunUP_UN.AutoSize = True
        Me.CheckrunUP_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunUP_UN.Location = New System.Drawing.Point(11, 165)
        Me.CheckrunUP_UN.Name = EncodedStrings.StringDecoder.Decode(134260)
        Me.CheckrunUP_UN.Size = New System.Drawing.Size(143, 23)
        Me.CheckrunUP_UN.TabIndex = 55
        Me.CheckrunUP_UN.Text = EncodedStrings.StringDecoder.Decode(341580)
        Me.CheckrunUP_UN.UseVisualStyleBackColor = True
        '
        'CheckBox2DOwn_UN
        '
        Me.CheckBox2DOwn_UN.AutoSize = True
        Me.CheckBox2DOwn_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2DOwn_UN.Location = New System.Drawing.Point(11, 90)
        Me.CheckBox2DOwn_UN.Name = EncodedStrings.StringDecoder.Decode(136210)
        Me.CheckBox2DOwn_UN.Size = New System.Drawing.Size(160, 23)
        Me.CheckBox2DOwn_UN.TabIndex = 48
        Me.CheckBox2DOwn_UN.Text = EncodedStrings.StringDecoder.Decode(341656)
        Me.CheckBox2DOwn_UN.UseVisualStyleBackColor = True
        '
        'CheckBoxtod_UN
        '
        Me.CheckBoxtod_UN.AutoSize = True
        Me.CheckBoxtod_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxtod_UN.Location = New System.Drawing.Point(11, 141)
        Me.CheckBoxtod_UN.Name = EncodedStrings.StringDecoder.Decode(134336)
        Me.CheckBoxtod_UN.Size = New System.Drawing.Size(162, 23)
        Me.CheckBoxtod_UN.TabIndex = 54
        Me.CheckBoxtod_UN.Text = EncodedStrings.StringDecoder.Decode(341732)
        Me.CheckBoxtod_UN.UseVisualStyleBackColor = True
        '
        'CheckBox3Down_UN
        '
        Me.CheckBox3Down_UN.AutoSize = True
        Me.CheckBox3Down_UN.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3Down_UN.Location = New System.Drawing.Point(11, 116)
        Me.CheckBox3Down_UN.Name = EncodedStrings.StringDecoder.Decode(134368)
        Me.CheckBox3Down_UN.Size = New System.Drawing.Size(160, 23)
        Me.CheckBox3Down_UN.TabIndex = 49
        Me.CheckBox3Down_UN.Text = EncodedStrings.StringDecoder.Decode(341812)
        Me.CheckBox3Down_UN.UseVisualStyleBackColor = True
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(7, -2)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = EncodedStrings.StringDecoder.Decode(129396)
        Me.LabelX9.Size = New System.Drawing.Size(297, 43)
        Me.LabelX9.TabIndex = 56
        Me.LabelX9.Text = EncodedStrings.StringDecoder.Decode(342124)
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(11, 327)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = EncodedStrings.StringDecoder.Decode(119296)
        Me.CheckBox1.Size = New System.Drawing.Size(331, 23)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = EncodedStrings.StringDecoder.Decode(342180)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject(EncodedStrings.StringDecoder.Decode(107640)), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(748, 316)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = EncodedStrings.StringDecoder.Decode(1820)
        Me.ButtonX1.Size = New System.Drawing.Size(192, 44)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = EncodedStrings.StringDecoder.Decode(342288)
        '
        'สามหน้า2
        '
        '
        '
        '
        Me.สามหน้า2.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สามหน้า2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สามหน้า2.ForeColor = System.Drawing.Color.Red
        Me.สามหน้า2.Location = New System.Drawing.Point(129, 274)
        Me.สามหน้า2.Margin = New System.Windows.Forms.Padding(4)
        Me.สามหน้า2.MaxLength = 3
        Me.สามหน้า2.Name = EncodedStrings.StringDecoder.Decode(342312)
        Me.สามหน้า2.Size = New System.Drawing.Size(154, 30)
        Me.สามหน้า2.TabIndex = 2
        Me.สามหน้า2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สามหน้า1
        '
        '
        '
        '
        Me.สามหน้า1.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สามหน้า1.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สามหน้า1.ForeColor = System.Drawing.Color.Red
        Me.สามหน้า1.Location = New System.Drawing.Point(129, 237)
        Me.สามหน้า1.Margin = New System.Windows.Forms.Padding(4)
        Me.สามหน้า1.MaxLength = 3
        Me.สามหน้า1.Name = EncodedStrings.StringDecoder.Decode(342332)
        Me.สามหน้า1.Size = New System.Drawing.Size(154, 30)
        Me.สามหน้า1.TabIndex = 2
        Me.สามหน้า1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สามล่าง2
        '
        '
        '
        '
        Me.สามล่าง2.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สามล่าง2.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สามล่าง2.ForeColor = System.Drawing.Color.Red
        Me.สามล่าง2.Location = New System.Drawing.Point(129, 200)
        Me.สามล่าง2.Margin = New System.Windows.Forms.Padding(4)
        Me.สามล่าง2.MaxLength = 3
        Me.สามล่าง2.Name = EncodedStrings.StringDecoder.Decode(342352)
        Me.สามล่าง2.Size = New System.Drawing.Size(154, 30)
        Me.สามล่าง2.TabIndex = 2
        Me.สามล่าง2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สามล่าง1
        '
        '
        '
        '
        Me.สามล่าง1.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สามล่าง1.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สามล่าง1.ForeColor = System.Drawing.Color.Red
        Me.สามล่าง1.Location = New System.Drawing.Point(129, 164)
        Me.สามล่าง1.Margin = New System.Windows.Forms.Padding(4)
        Me.สามล่าง1.MaxLength = 3
        Me.สามล่าง1.Name = EncodedStrings.StringDecoder.Decode(342372)
        Me.สามล่าง1.Size = New System.Drawing.Size(154, 30)
        Me.สามล่าง1.TabIndex = 2
        Me.สามล่าง1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สองบน
        '
        '
        '
        '
        Me.สองบน.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สองบน.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สองบน.ForeColor = System.Drawing.Color.Red
        Me.สองบน.Location = New System.Drawing.Point(129, 91)
        Me.สองบน.Margin = New System.Windows.Forms.Padding(4)
        Me.สองบน.MaxLength = 2
        Me.สองบน.Name = EncodedStrings.StringDecoder.Decode(342392)
        Me.สองบน.Size = New System.Drawing.Size(154, 30)
        Me.สองบน.TabIndex = 2
        Me.สองบน.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สองล่าง
        '
        '
        '
        '
        Me.สองล่าง.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สองล่าง.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สองล่าง.ForeColor = System.Drawing.Color.Red
        Me.สองล่าง.Location = New System.Drawing.Point(129, 127)
        Me.สองล่าง.Margin = New System.Windows.Forms.Padding(4)
        Me.สองล่าง.MaxLength = 2
        Me.สองล่าง.Name = EncodedStrings.StringDecoder.Decode(342406)
        Me.สองล่าง.Size = New System.Drawing.Size(154, 30)
        Me.สองล่าง.TabIndex = 2
        Me.สองล่าง.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'สามบน
        '
        '
        '
        '
        Me.สามบน.Border.Class = EncodedStrings.StringDecoder.Decode(121888)
        Me.สามบน.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.สามบน.ForeColor = System.Drawing.Color.Red
        Me.สามบน.Location = New System.Drawing.Point(129, 55)
        Me.สามบน.Margin = New System.Windows.Forms.Padding(4)
        Me.สามบน.MaxLength = 3
        Me.สามบน.Name = EncodedStrings.StringDecoder.Decode(342424)
        Me.สามบน.Size = New System.Drawing.Size(154, 30)
        Me.สามบน.TabIndex = 2
        Me.สามบน.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = EncodedStrings.StringDecoder.Decode(186710)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(129, 14)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker1.Name = EncodedStrings.StringDecoder.Decode(110224)
        Me.DateTimePicker1.Size = New System.Drawing.Size(154, 30)
        Me.DateTimePicker1.TabIndex = 1
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Location = New System.Drawing.Point(11, 273)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = EncodedStrings.StringDecoder.Decode(130012)
        Me.LabelX7.Size = New System.Drawing.Size(256, 33)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = EncodedStrings.StringDecoder.Decode(342438)
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Location = New System.Drawing.Point(11, 237)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = EncodedStrings.StringDecoder.Decode(130254)
        Me.LabelX6.Size = New System.Drawing.Size(256, 33)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = EncodedStrings.StringDecoder.Decode(342468)
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Location = New System.Drawing.Point(11, 200)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = EncodedStrings.StringDecoder.Decode(116812)
        Me.LabelX5.Size = New System.Drawing.Size(256, 33)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = EncodedStrings.StringDecoder.Decode(342498)
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Location = New System.Drawing.Point(11, 91)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = EncodedStrings.StringDecoder.Decode(129704)
        Me.LabelX8.Size = New System.Drawing.Size(256, 33)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = EncodedStrings.StringDecoder.Decode(138144)
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Location = New System.Drawing.Point(11, 164)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = EncodedStrings.StringDecoder.Decode(117858)
        Me.LabelX4.Size = New System.Drawing.Size(256, 33)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = EncodedStrings.StringDecoder.Decode(342528)
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Location = New System.Drawing.Point(11, 127)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = EncodedStrings.StringDecoder.Decode(118006)
        Me.LabelX3.Size = New System.Drawing.Size(256, 33)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = EncodedStrings.StringDecoder.Decode(138064)
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(11, 53)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = EncodedStrings.StringDecoder.Decode(107220)
        Me.LabelX2.Size = New System.Drawing.Size(256, 33)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = EncodedStrings.StringDecoder.Decode(138106)
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(11, 12)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = EncodedStrings.StringDecoder.Decode(1642)
        Me.LabelX1.Size = New System.Drawing.Size(107, 33)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = EncodedStrings.StringDecoder.Decode(342558)
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        '
        'FrmWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 406)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(EncodedStrings.StringDecoder.Decode(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = EncodedStrings.StringDecoder.Decode(342584)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = EncodedStrings.StringDecoder.Decode(3896)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
