Partial Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.TextBoxESC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.เก็บ3โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ส่ง3โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.เก็บ2โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ส่ง2โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.เก็บ3บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.เก็บ2บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX19 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX22 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ส่ง2บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ส่ง3บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX21 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.L2TOD_KEEP = New System.Windows.Forms.ListView
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.L3up_KEEP = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L3tod_KEEP = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L2UP_KEEP = New System.Windows.Forms.ListView
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadioOld = New System.Windows.Forms.RadioButton
        Me.RadioNew = New System.Windows.Forms.RadioButton
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.T2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxXF1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX28 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LrunDown = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LrunUp = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L3tod = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L2tod = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L3down = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L2down = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L3up = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L2up = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Lno = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.จ่าย3บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.จ่าย2บน = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.จ่าย3โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.จ่าย2โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.TextBoxESC)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.ComboBox1)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.RadioOld)
        Me.PanelEx2.Controls.Add(Me.RadioNew)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxXF1)
        Me.PanelEx2.Controls.Add(Me.KeepRunDown)
        Me.PanelEx2.Controls.Add(Me.TrunDown)
        Me.PanelEx2.Controls.Add(Me.Keep3tod)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.Keep2tod)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.Keep3Down)
        Me.PanelEx2.Controls.Add(Me.T3Down)
        Me.PanelEx2.Controls.Add(Me.Keep2Down)
        Me.PanelEx2.Controls.Add(Me.T2Down)
        Me.PanelEx2.Controls.Add(Me.Keep3Up)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.KeepRunUp)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.Keep2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX9)
        Me.PanelEx2.Controls.Add(Me.TextBoxX28)
        Me.PanelEx2.Controls.Add(Me.LrunDown)
        Me.PanelEx2.Controls.Add(Me.LrunUp)
        Me.PanelEx2.Controls.Add(Me.L3tod)
        Me.PanelEx2.Controls.Add(Me.L2tod)
        Me.PanelEx2.Controls.Add(Me.L3down)
        Me.PanelEx2.Controls.Add(Me.L2down)
        Me.PanelEx2.Controls.Add(Me.L3up)
        Me.PanelEx2.Controls.Add(Me.L2up)
        Me.PanelEx2.Controls.Add(Me.Lno)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(985, 684)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'TextBoxESC
        '
        Me.TextBoxESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxESC.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxESC.Border.Class = "TextBoxBorder"
        Me.TextBoxESC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxESC.ForeColor = System.Drawing.Color.Black
        Me.TextBoxESC.Location = New System.Drawing.Point(148, 656)
        Me.TextBoxESC.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxESC.Name = "TextBoxESC"
        Me.TextBoxESC.ReadOnly = True
        Me.TextBoxESC.Size = New System.Drawing.Size(86, 27)
        Me.TextBoxESC.TabIndex = 49
        Me.TextBoxESC.Text = "= ปิดรายการ"
        Me.TextBoxESC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.PanelEx1)
        Me.PanelEx3.Controls.Add(Me.จ่าย2โต๊ด)
        Me.PanelEx3.Controls.Add(Me.จ่าย3โต๊ด)
        Me.PanelEx3.Controls.Add(Me.จ่าย2บน)
        Me.PanelEx3.Controls.Add(Me.จ่าย3บน)
        Me.PanelEx3.Controls.Add(Me.ButtonX4)
        Me.PanelEx3.Controls.Add(Me.ButtonX3)
        Me.PanelEx3.Controls.Add(Me.TextBoxX2)
        Me.PanelEx3.Controls.Add(Me.เก็บ3โต๊ด)
        Me.PanelEx3.Controls.Add(Me.ส่ง3โต๊ด)
        Me.PanelEx3.Controls.Add(Me.เก็บ2โต๊ด)
        Me.PanelEx3.Controls.Add(Me.ส่ง2โต๊ด)
        Me.PanelEx3.Controls.Add(Me.เก็บ3บน)
        Me.PanelEx3.Controls.Add(Me.เก็บ2บน)
        Me.PanelEx3.Controls.Add(Me.TextBoxX19)
        Me.PanelEx3.Controls.Add(Me.TextBoxX1)
        Me.PanelEx3.Controls.Add(Me.T2)
        Me.PanelEx3.Controls.Add(Me.TextBoxX22)
        Me.PanelEx3.Controls.Add(Me.ส่ง2บน)
        Me.PanelEx3.Controls.Add(Me.ส่ง3บน)
        Me.PanelEx3.Controls.Add(Me.T1)
        Me.PanelEx3.Controls.Add(Me.TextBoxX21)
        Me.PanelEx3.Controls.Add(Me.L2TOD_KEEP)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.L3up_KEEP)
        Me.PanelEx3.Controls.Add(Me.L3tod_KEEP)
        Me.PanelEx3.Controls.Add(Me.L2UP_KEEP)
        Me.PanelEx3.Location = New System.Drawing.Point(1, 28)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(984, 628)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 48
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX4.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX4.Location = New System.Drawing.Point(849, 155)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(123, 63)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 57
        Me.ButtonX4.Text = "เปิดโปรแกรม"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX3.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Location = New System.Drawing.Point(849, 85)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(123, 63)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 56
        Me.ButtonX3.Text = "เปลี่ยนรหัส"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Location = New System.Drawing.Point(843, 540)
        Me.TextBoxX2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(125, 27)
        Me.TextBoxX2.TabIndex = 49
        Me.TextBoxX2.Text = "4"
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Location = New System.Drawing.Point(158, 257)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(561, 91)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 11
        Me.PanelEx1.Visible = False
        '
        'เก็บ3โต๊ด
        '
        Me.เก็บ3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บ3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.เก็บ3โต๊ด.Border.Class = "TextBoxBorder"
        Me.เก็บ3โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.เก็บ3โต๊ด.Location = New System.Drawing.Point(643, 594)
        Me.เก็บ3โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บ3โต๊ด.Name = "เก็บ3โต๊ด"
        Me.เก็บ3โต๊ด.ReadOnly = True
        Me.เก็บ3โต๊ด.Size = New System.Drawing.Size(76, 27)
        Me.เก็บ3โต๊ด.TabIndex = 55
        Me.เก็บ3โต๊ด.Text = "30%"
        Me.เก็บ3โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ส่ง3โต๊ด
        '
        Me.ส่ง3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ส่ง3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.ส่ง3โต๊ด.Border.Class = "TextBoxBorder"
        Me.ส่ง3โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.ส่ง3โต๊ด.Location = New System.Drawing.Point(718, 594)
        Me.ส่ง3โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.ส่ง3โต๊ด.Name = "ส่ง3โต๊ด"
        Me.ส่ง3โต๊ด.ReadOnly = True
        Me.ส่ง3โต๊ด.Size = New System.Drawing.Size(71, 27)
        Me.ส่ง3โต๊ด.TabIndex = 54
        Me.ส่ง3โต๊ด.Text = "30%"
        Me.ส่ง3โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'เก็บ2โต๊ด
        '
        Me.เก็บ2โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บ2โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.เก็บ2โต๊ด.Border.Class = "TextBoxBorder"
        Me.เก็บ2โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.เก็บ2โต๊ด.Location = New System.Drawing.Point(643, 287)
        Me.เก็บ2โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บ2โต๊ด.Name = "เก็บ2โต๊ด"
        Me.เก็บ2โต๊ด.ReadOnly = True
        Me.เก็บ2โต๊ด.Size = New System.Drawing.Size(76, 27)
        Me.เก็บ2โต๊ด.TabIndex = 53
        Me.เก็บ2โต๊ด.Text = "30%"
        Me.เก็บ2โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ส่ง2โต๊ด
        '
        Me.ส่ง2โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ส่ง2โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.ส่ง2โต๊ด.Border.Class = "TextBoxBorder"
        Me.ส่ง2โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.ส่ง2โต๊ด.Location = New System.Drawing.Point(718, 287)
        Me.ส่ง2โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.ส่ง2โต๊ด.Name = "ส่ง2โต๊ด"
        Me.ส่ง2โต๊ด.ReadOnly = True
        Me.ส่ง2โต๊ด.Size = New System.Drawing.Size(71, 27)
        Me.ส่ง2โต๊ด.TabIndex = 52
        Me.ส่ง2โต๊ด.Text = "30%"
        Me.ส่ง2โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'เก็บ3บน
        '
        Me.เก็บ3บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บ3บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.เก็บ3บน.Border.Class = "TextBoxBorder"
        Me.เก็บ3บน.ForeColor = System.Drawing.Color.Black
        Me.เก็บ3บน.Location = New System.Drawing.Point(72, 594)
        Me.เก็บ3บน.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บ3บน.Name = "เก็บ3บน"
        Me.เก็บ3บน.ReadOnly = True
        Me.เก็บ3บน.Size = New System.Drawing.Size(76, 27)
        Me.เก็บ3บน.TabIndex = 51
        Me.เก็บ3บน.Text = "30%"
        Me.เก็บ3บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'เก็บ2บน
        '
        Me.เก็บ2บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เก็บ2บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.เก็บ2บน.Border.Class = "TextBoxBorder"
        Me.เก็บ2บน.ForeColor = System.Drawing.Color.Black
        Me.เก็บ2บน.Location = New System.Drawing.Point(390, 594)
        Me.เก็บ2บน.Margin = New System.Windows.Forms.Padding(4)
        Me.เก็บ2บน.Name = "เก็บ2บน"
        Me.เก็บ2บน.ReadOnly = True
        Me.เก็บ2บน.Size = New System.Drawing.Size(76, 27)
        Me.เก็บ2บน.TabIndex = 51
        Me.เก็บ2บน.Text = "30%"
        Me.เก็บ2บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX19
        '
        Me.TextBoxX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX19.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxX19.Border.Class = "TextBoxBorder"
        Me.TextBoxX19.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX19.Location = New System.Drawing.Point(843, 566)
        Me.TextBoxX19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX19.Name = "TextBoxX19"
        Me.TextBoxX19.ReadOnly = True
        Me.TextBoxX19.Size = New System.Drawing.Size(125, 27)
        Me.TextBoxX19.TabIndex = 33
        Me.TextBoxX19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX1.Location = New System.Drawing.Point(844, 121)
        Me.TextBoxX1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(115, 27)
        Me.TextBoxX1.TabIndex = 39
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX1.Visible = False
        '
        'T2
        '
        Me.T2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.T2.Border.Class = "TextBoxBorder"
        Me.T2.ForeColor = System.Drawing.Color.Black
        Me.T2.Location = New System.Drawing.Point(843, 506)
        Me.T2.Margin = New System.Windows.Forms.Padding(4)
        Me.T2.Name = "T2"
        Me.T2.ReadOnly = True
        Me.T2.Size = New System.Drawing.Size(126, 27)
        Me.T2.TabIndex = 36
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX22
        '
        Me.TextBoxX22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX22.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX22.Border.Class = "TextBoxBorder"
        Me.TextBoxX22.Location = New System.Drawing.Point(843, 480)
        Me.TextBoxX22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX22.Name = "TextBoxX22"
        Me.TextBoxX22.ReadOnly = True
        Me.TextBoxX22.Size = New System.Drawing.Size(126, 27)
        Me.TextBoxX22.TabIndex = 37
        Me.TextBoxX22.Text = "ส่ง"
        Me.TextBoxX22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ส่ง2บน
        '
        Me.ส่ง2บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ส่ง2บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.ส่ง2บน.Border.Class = "TextBoxBorder"
        Me.ส่ง2บน.ForeColor = System.Drawing.Color.Black
        Me.ส่ง2บน.Location = New System.Drawing.Point(465, 594)
        Me.ส่ง2บน.Margin = New System.Windows.Forms.Padding(4)
        Me.ส่ง2บน.Name = "ส่ง2บน"
        Me.ส่ง2บน.ReadOnly = True
        Me.ส่ง2บน.Size = New System.Drawing.Size(70, 27)
        Me.ส่ง2บน.TabIndex = 50
        Me.ส่ง2บน.Text = "30%"
        Me.ส่ง2บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ส่ง3บน
        '
        Me.ส่ง3บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ส่ง3บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.ส่ง3บน.Border.Class = "TextBoxBorder"
        Me.ส่ง3บน.ForeColor = System.Drawing.Color.Black
        Me.ส่ง3บน.Location = New System.Drawing.Point(147, 594)
        Me.ส่ง3บน.Margin = New System.Windows.Forms.Padding(4)
        Me.ส่ง3บน.Name = "ส่ง3บน"
        Me.ส่ง3บน.ReadOnly = True
        Me.ส่ง3บน.Size = New System.Drawing.Size(70, 27)
        Me.ส่ง3บน.TabIndex = 50
        Me.ส่ง3บน.Text = "30%"
        Me.ส่ง3บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T1
        '
        Me.T1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.T1.Border.Class = "TextBoxBorder"
        Me.T1.ForeColor = System.Drawing.Color.Black
        Me.T1.Location = New System.Drawing.Point(843, 447)
        Me.T1.Margin = New System.Windows.Forms.Padding(4)
        Me.T1.Name = "T1"
        Me.T1.ReadOnly = True
        Me.T1.Size = New System.Drawing.Size(126, 27)
        Me.T1.TabIndex = 34
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX21
        '
        Me.TextBoxX21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX21.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX21.Border.Class = "TextBoxBorder"
        Me.TextBoxX21.Location = New System.Drawing.Point(843, 421)
        Me.TextBoxX21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX21.Name = "TextBoxX21"
        Me.TextBoxX21.ReadOnly = True
        Me.TextBoxX21.Size = New System.Drawing.Size(126, 27)
        Me.TextBoxX21.TabIndex = 35
        Me.TextBoxX21.Text = "4ตัว"
        Me.TextBoxX21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L2TOD_KEEP
        '
        Me.L2TOD_KEEP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33})
        Me.L2TOD_KEEP.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2TOD_KEEP.FullRowSelect = True
        Me.L2TOD_KEEP.GridLines = True
        Me.L2TOD_KEEP.Location = New System.Drawing.Point(586, 15)
        Me.L2TOD_KEEP.Name = "L2TOD_KEEP"
        Me.L2TOD_KEEP.Size = New System.Drawing.Size(245, 273)
        Me.L2TOD_KEEP.TabIndex = 49
        Me.L2TOD_KEEP.UseCompatibleStateImageBehavior = False
        Me.L2TOD_KEEP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "2ตัวโต๊ด"
        Me.ColumnHeader30.Width = 56
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "เก็บ"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 74
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "ส่ง"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader32.Width = 70
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "กำไร"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader33.Width = 0
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX2.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(849, 15)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(123, 63)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 48
        Me.ButtonX2.Text = "คำนวณยอดขาย"
        '
        'L3up_KEEP
        '
        Me.L3up_KEEP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.L3up_KEEP.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up_KEEP.FullRowSelect = True
        Me.L3up_KEEP.GridLines = True
        Me.L3up_KEEP.Location = New System.Drawing.Point(25, 15)
        Me.L3up_KEEP.Name = "L3up_KEEP"
        Me.L3up_KEEP.Size = New System.Drawing.Size(300, 580)
        Me.L3up_KEEP.TabIndex = 45
        Me.L3up_KEEP.UseCompatibleStateImageBehavior = False
        Me.L3up_KEEP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "3 ตัวบน"
        Me.ColumnHeader18.Width = 46
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "เก็บ"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 74
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "ส่ง"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 70
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "จ่าย"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 70
        '
        'L3tod_KEEP
        '
        Me.L3tod_KEEP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.L3tod_KEEP.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3tod_KEEP.FullRowSelect = True
        Me.L3tod_KEEP.GridLines = True
        Me.L3tod_KEEP.Location = New System.Drawing.Point(586, 320)
        Me.L3tod_KEEP.Name = "L3tod_KEEP"
        Me.L3tod_KEEP.Size = New System.Drawing.Size(245, 275)
        Me.L3tod_KEEP.TabIndex = 46
        Me.L3tod_KEEP.UseCompatibleStateImageBehavior = False
        Me.L3tod_KEEP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "3ตัวโต๊ด"
        Me.ColumnHeader22.Width = 56
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "เก็บ"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 74
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "ส่ง"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 70
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "กำไร"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader25.Width = 0
        '
        'L2UP_KEEP
        '
        Me.L2UP_KEEP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29})
        Me.L2UP_KEEP.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2UP_KEEP.FullRowSelect = True
        Me.L2UP_KEEP.GridLines = True
        Me.L2UP_KEEP.Location = New System.Drawing.Point(333, 15)
        Me.L2UP_KEEP.Name = "L2UP_KEEP"
        Me.L2UP_KEEP.Size = New System.Drawing.Size(245, 580)
        Me.L2UP_KEEP.TabIndex = 47
        Me.L2UP_KEEP.UseCompatibleStateImageBehavior = False
        Me.L2UP_KEEP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "2 ตัวบน"
        Me.ColumnHeader26.Width = 56
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "เก็บ"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 74
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "ส่ง"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader28.Width = 70
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "กำไร"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader29.Width = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"ยกเลิกรายการ", "ล้างเครื่อง"})
        Me.ComboBox1.Location = New System.Drawing.Point(169, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(133, 24)
        Me.ComboBox1.TabIndex = 44
        Me.ComboBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(449, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "เวอร์ชั่น   ver 1.0"
        Me.Label2.Visible = False
        '
        'RadioOld
        '
        Me.RadioOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioOld.AutoSize = True
        Me.RadioOld.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioOld.Location = New System.Drawing.Point(589, 4)
        Me.RadioOld.Name = "RadioOld"
        Me.RadioOld.Size = New System.Drawing.Size(97, 20)
        Me.RadioOld.TabIndex = 42
        Me.RadioOld.Text = "ภาษาไทย"
        Me.RadioOld.UseVisualStyleBackColor = True
        Me.RadioOld.Visible = False
        '
        'RadioNew
        '
        Me.RadioNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioNew.AutoSize = True
        Me.RadioNew.Checked = True
        Me.RadioNew.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioNew.Location = New System.Drawing.Point(696, 4)
        Me.RadioNew.Name = "RadioNew"
        Me.RadioNew.Size = New System.Drawing.Size(113, 20)
        Me.RadioNew.TabIndex = 41
        Me.RadioNew.TabStop = True
        Me.RadioNew.Text = "อังกฤษ 1.5"
        Me.RadioNew.UseVisualStyleBackColor = True
        Me.RadioNew.Visible = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.Checked = True
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(812, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(170, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 40
        Me.ButtonX1.Text = "ปิดโปรแกรม"
        Me.ButtonX1.Visible = False
        '
        'T2Up
        '
        Me.T2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2Up.Border.Class = "TextBoxBorder"
        Me.T2Up.ForeColor = System.Drawing.Color.Black
        Me.T2Up.Location = New System.Drawing.Point(48, 604)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(134, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxXF1
        '
        Me.TextBoxXF1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxXF1.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxXF1.Border.Class = "TextBoxBorder"
        Me.TextBoxXF1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxXF1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxXF1.Location = New System.Drawing.Point(1, 656)
        Me.TextBoxXF1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxXF1.Name = "TextBoxXF1"
        Me.TextBoxXF1.ReadOnly = True
        Me.TextBoxXF1.Size = New System.Drawing.Size(148, 27)
        Me.TextBoxXF1.TabIndex = 32
        Me.TextBoxXF1.Text = "= เรียกข้อมูลล่าสุด"
        Me.TextBoxXF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeepRunDown
        '
        Me.KeepRunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeepRunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.KeepRunDown.Border.Class = "TextBoxBorder"
        Me.KeepRunDown.FocusHighlightColor = System.Drawing.Color.White
        Me.KeepRunDown.ForeColor = System.Drawing.Color.Blue
        Me.KeepRunDown.Location = New System.Drawing.Point(847, 630)
        Me.KeepRunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunDown.Name = "KeepRunDown"
        Me.KeepRunDown.ReadOnly = True
        Me.KeepRunDown.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunDown.TabIndex = 30
        Me.KeepRunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunDown
        '
        Me.TrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.ForeColor = System.Drawing.Color.Black
        Me.TrunDown.Location = New System.Drawing.Point(847, 604)
        Me.TrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.ReadOnly = True
        Me.TrunDown.Size = New System.Drawing.Size(135, 27)
        Me.TrunDown.TabIndex = 30
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3tod
        '
        Me.Keep3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep3tod.Border.Class = "TextBoxBorder"
        Me.Keep3tod.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3tod.ForeColor = System.Drawing.Color.Blue
        Me.Keep3tod.Location = New System.Drawing.Point(713, 630)
        Me.Keep3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3tod.Name = "Keep3tod"
        Me.Keep3tod.ReadOnly = True
        Me.Keep3tod.Size = New System.Drawing.Size(136, 27)
        Me.Keep3tod.TabIndex = 29
        Me.Keep3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3tod
        '
        Me.T3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3tod.Border.Class = "TextBoxBorder"
        Me.T3tod.ForeColor = System.Drawing.Color.Black
        Me.T3tod.Location = New System.Drawing.Point(713, 604)
        Me.T3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod.Name = "T3tod"
        Me.T3tod.ReadOnly = True
        Me.T3tod.Size = New System.Drawing.Size(136, 27)
        Me.T3tod.TabIndex = 29
        Me.T3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2tod
        '
        Me.Keep2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep2tod.Border.Class = "TextBoxBorder"
        Me.Keep2tod.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2tod.ForeColor = System.Drawing.Color.Blue
        Me.Keep2tod.Location = New System.Drawing.Point(580, 630)
        Me.Keep2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2tod.Name = "Keep2tod"
        Me.Keep2tod.ReadOnly = True
        Me.Keep2tod.Size = New System.Drawing.Size(134, 27)
        Me.Keep2tod.TabIndex = 28
        Me.Keep2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2tod
        '
        Me.T2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2tod.Border.Class = "TextBoxBorder"
        Me.T2tod.ForeColor = System.Drawing.Color.Black
        Me.T2tod.Location = New System.Drawing.Point(580, 604)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(134, 27)
        Me.T2tod.TabIndex = 28
        Me.T2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3Down
        '
        Me.Keep3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep3Down.Border.Class = "TextBoxBorder"
        Me.Keep3Down.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3Down.ForeColor = System.Drawing.Color.Blue
        Me.Keep3Down.Location = New System.Drawing.Point(447, 630)
        Me.Keep3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Down.Name = "Keep3Down"
        Me.Keep3Down.ReadOnly = True
        Me.Keep3Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Down.TabIndex = 27
        Me.Keep3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Down
        '
        Me.T3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.ForeColor = System.Drawing.Color.Black
        Me.T3Down.Location = New System.Drawing.Point(447, 604)
        Me.T3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.ReadOnly = True
        Me.T3Down.Size = New System.Drawing.Size(134, 27)
        Me.T3Down.TabIndex = 27
        Me.T3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2Down
        '
        Me.Keep2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep2Down.Border.Class = "TextBoxBorder"
        Me.Keep2Down.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2Down.ForeColor = System.Drawing.Color.Blue
        Me.Keep2Down.Location = New System.Drawing.Point(314, 630)
        Me.Keep2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2Down.Name = "Keep2Down"
        Me.Keep2Down.ReadOnly = True
        Me.Keep2Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep2Down.TabIndex = 26
        Me.Keep2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2Down
        '
        Me.T2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2Down.Border.Class = "TextBoxBorder"
        Me.T2Down.ForeColor = System.Drawing.Color.Black
        Me.T2Down.Location = New System.Drawing.Point(314, 604)
        Me.T2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Down.Name = "T2Down"
        Me.T2Down.ReadOnly = True
        Me.T2Down.Size = New System.Drawing.Size(134, 27)
        Me.T2Down.TabIndex = 26
        Me.T2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3Up
        '
        Me.Keep3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep3Up.Border.Class = "TextBoxBorder"
        Me.Keep3Up.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3Up.ForeColor = System.Drawing.Color.Blue
        Me.Keep3Up.Location = New System.Drawing.Point(181, 630)
        Me.Keep3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Up.Name = "Keep3Up"
        Me.Keep3Up.ReadOnly = True
        Me.Keep3Up.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Up.TabIndex = 25
        Me.Keep3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Up
        '
        Me.T3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3Up.Border.Class = "TextBoxBorder"
        Me.T3Up.ForeColor = System.Drawing.Color.Black
        Me.T3Up.Location = New System.Drawing.Point(181, 604)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(134, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KeepRunUp
        '
        Me.KeepRunUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeepRunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.KeepRunUp.Border.Class = "TextBoxBorder"
        Me.KeepRunUp.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KeepRunUp.ForeColor = System.Drawing.Color.Blue
        Me.KeepRunUp.Location = New System.Drawing.Point(847, 315)
        Me.KeepRunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunUp.Name = "KeepRunUp"
        Me.KeepRunUp.ReadOnly = True
        Me.KeepRunUp.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunUp.TabIndex = 24
        Me.KeepRunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunUp
        '
        Me.TrunUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TrunUp.Border.Class = "TextBoxBorder"
        Me.TrunUp.ForeColor = System.Drawing.Color.Black
        Me.TrunUp.Location = New System.Drawing.Point(847, 289)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(135, 27)
        Me.TrunUp.TabIndex = 23
        Me.TrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2Up
        '
        Me.Keep2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Keep2Up.Border.Class = "TextBoxBorder"
        Me.Keep2Up.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2Up.ForeColor = System.Drawing.Color.Blue
        Me.Keep2Up.Location = New System.Drawing.Point(48, 630)
        Me.Keep2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2Up.Name = "Keep2Up"
        Me.Keep2Up.ReadOnly = True
        Me.Keep2Up.Size = New System.Drawing.Size(134, 27)
        Me.Keep2Up.TabIndex = 22
        Me.Keep2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX9.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(5, 630)
        Me.TextBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX9.TabIndex = 21
        Me.TextBoxX9.Text = "ขึ้น"
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX28.Border.Class = "TextBoxBorder"
        Me.TextBoxX28.Location = New System.Drawing.Point(5, 604)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX28.TabIndex = 21
        Me.TextBoxX28.Text = "ลง"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LrunDown
        '
        Me.LrunDown.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.LrunDown.Border.Class = "ListViewBorder"
        Me.LrunDown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17})
        Me.LrunDown.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunDown.FullRowSelect = True
        Me.LrunDown.Location = New System.Drawing.Point(847, 341)
        Me.LrunDown.MultiSelect = False
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Scrollable = False
        Me.LrunDown.Size = New System.Drawing.Size(135, 265)
        Me.LrunDown.TabIndex = 20
        Me.LrunDown.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunDown.UseCompatibleStateImageBehavior = False
        Me.LrunDown.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "วิ่งล่าง"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = ""
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 70
        '
        'LrunUp
        '
        Me.LrunUp.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunUp.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.LrunUp.Border.Class = "ListViewBorder"
        Me.LrunUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LrunUp.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunUp.FullRowSelect = True
        Me.LrunUp.Location = New System.Drawing.Point(847, 28)
        Me.LrunUp.MultiSelect = False
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Scrollable = False
        Me.LrunUp.Size = New System.Drawing.Size(135, 261)
        Me.LrunUp.TabIndex = 19
        Me.LrunUp.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunUp.UseCompatibleStateImageBehavior = False
        Me.LrunUp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "วิ่งบน"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 70
        '
        'L3tod
        '
        Me.L3tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3tod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3tod.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L3tod.Border.Class = "ListViewBorder"
        Me.L3tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.L3tod.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3tod.FullRowSelect = True
        Me.L3tod.Location = New System.Drawing.Point(713, 28)
        Me.L3tod.MultiSelect = False
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(172, 578)
        Me.L3tod.TabIndex = 18
        Me.L3tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L3tod.UseCompatibleStateImageBehavior = False
        Me.L3tod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "3ตัวโต๊ด"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 70
        '
        'L2tod
        '
        Me.L2tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2tod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2tod.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L2tod.Border.Class = "ListViewBorder"
        Me.L2tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.L2tod.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2tod.FullRowSelect = True
        Me.L2tod.Location = New System.Drawing.Point(580, 28)
        Me.L2tod.MultiSelect = False
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(172, 578)
        Me.L2tod.TabIndex = 17
        Me.L2tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L2tod.UseCompatibleStateImageBehavior = False
        Me.L2tod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "2ตัวโต๊ด"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 70
        '
        'L3down
        '
        Me.L3down.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3down.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3down.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L3down.Border.Class = "ListViewBorder"
        Me.L3down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.L3down.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3down.FullRowSelect = True
        Me.L3down.Location = New System.Drawing.Point(447, 28)
        Me.L3down.MultiSelect = False
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(168, 578)
        Me.L3down.TabIndex = 16
        Me.L3down.TileSize = New System.Drawing.Size(190, 26)
        Me.L3down.UseCompatibleStateImageBehavior = False
        Me.L3down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "3 ตัวล่าง"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 70
        '
        'L2down
        '
        Me.L2down.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2down.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2down.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L2down.Border.Class = "ListViewBorder"
        Me.L2down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L2down.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2down.FullRowSelect = True
        Me.L2down.Location = New System.Drawing.Point(314, 28)
        Me.L2down.MultiSelect = False
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(169, 578)
        Me.L2down.TabIndex = 15
        Me.L2down.TileSize = New System.Drawing.Size(190, 26)
        Me.L2down.UseCompatibleStateImageBehavior = False
        Me.L2down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "2 ตัวล่าง"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 70
        '
        'L3up
        '
        Me.L3up.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3up.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3up.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L3up.Border.Class = "ListViewBorder"
        Me.L3up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L3up.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3up.FullRowSelect = True
        Me.L3up.Location = New System.Drawing.Point(181, 28)
        Me.L3up.MultiSelect = False
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(159, 578)
        Me.L3up.TabIndex = 14
        Me.L3up.TileSize = New System.Drawing.Size(190, 26)
        Me.L3up.UseCompatibleStateImageBehavior = False
        Me.L3up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "3 ตัวบน"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 70
        '
        'L2up
        '
        Me.L2up.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2up.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2up.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L2up.Border.Class = "ListViewBorder"
        Me.L2up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.L2up.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2up.FullRowSelect = True
        Me.L2up.Location = New System.Drawing.Point(48, 28)
        Me.L2up.MultiSelect = False
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(166, 578)
        Me.L2up.TabIndex = 12
        Me.L2up.TileSize = New System.Drawing.Size(190, 26)
        Me.L2up.UseCompatibleStateImageBehavior = False
        Me.L2up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "2 ตัวบน"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 70
        '
        'Lno
        '
        Me.Lno.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lno.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.Lno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lno.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.Lno.Border.Class = "ListViewBorder"
        Me.Lno.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lno.Font = New System.Drawing.Font("TH Sarabun New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lno.FullRowSelect = True
        Me.Lno.Location = New System.Drawing.Point(5, 28)
        Me.Lno.MultiSelect = False
        Me.Lno.Name = "Lno"
        Me.Lno.Size = New System.Drawing.Size(71, 578)
        Me.Lno.TabIndex = 13
        Me.Lno.TileSize = New System.Drawing.Size(190, 26)
        Me.Lno.UseCompatibleStateImageBehavior = False
        Me.Lno.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รายการ"
        Me.ColumnHeader1.Width = 40
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ตู้ brasalio"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "lst"
        Me.SaveFileDialog1.FileName = "keeprcn.lst"
        Me.SaveFileDialog1.Filter = "ข้อมูลผลรางวัล | *.lst"
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 1000
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(644, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(338, 26)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "l"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'จ่าย3บน
        '
        Me.จ่าย3บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่าย3บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.จ่าย3บน.Border.Class = "TextBoxBorder"
        Me.จ่าย3บน.ForeColor = System.Drawing.Color.Black
        Me.จ่าย3บน.Location = New System.Drawing.Point(25, 594)
        Me.จ่าย3บน.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่าย3บน.Name = "จ่าย3บน"
        Me.จ่าย3บน.ReadOnly = True
        Me.จ่าย3บน.Size = New System.Drawing.Size(48, 27)
        Me.จ่าย3บน.TabIndex = 58
        Me.จ่าย3บน.Text = "30%"
        Me.จ่าย3บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'จ่าย2บน
        '
        Me.จ่าย2บน.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่าย2บน.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.จ่าย2บน.Border.Class = "TextBoxBorder"
        Me.จ่าย2บน.ForeColor = System.Drawing.Color.Black
        Me.จ่าย2บน.Location = New System.Drawing.Point(333, 594)
        Me.จ่าย2บน.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่าย2บน.Name = "จ่าย2บน"
        Me.จ่าย2บน.ReadOnly = True
        Me.จ่าย2บน.Size = New System.Drawing.Size(58, 27)
        Me.จ่าย2บน.TabIndex = 59
        Me.จ่าย2บน.Text = "30%"
        Me.จ่าย2บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'จ่าย3โต๊ด
        '
        Me.จ่าย3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่าย3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.จ่าย3โต๊ด.Border.Class = "TextBoxBorder"
        Me.จ่าย3โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.จ่าย3โต๊ด.Location = New System.Drawing.Point(586, 594)
        Me.จ่าย3โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่าย3โต๊ด.Name = "จ่าย3โต๊ด"
        Me.จ่าย3โต๊ด.ReadOnly = True
        Me.จ่าย3โต๊ด.Size = New System.Drawing.Size(58, 27)
        Me.จ่าย3โต๊ด.TabIndex = 59
        Me.จ่าย3โต๊ด.Text = "30%"
        Me.จ่าย3โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'จ่าย2โต๊ด
        '
        Me.จ่าย2โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.จ่าย2โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.จ่าย2โต๊ด.Border.Class = "TextBoxBorder"
        Me.จ่าย2โต๊ด.ForeColor = System.Drawing.Color.Black
        Me.จ่าย2โต๊ด.Location = New System.Drawing.Point(586, 287)
        Me.จ่าย2โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.จ่าย2โต๊ด.Name = "จ่าย2โต๊ด"
        Me.จ่าย2โต๊ด.ReadOnly = True
        Me.จ่าย2โต๊ด.Size = New System.Drawing.Size(58, 27)
        Me.จ่าย2โต๊ด.TabIndex = 60
        Me.จ่าย2โต๊ด.Text = "30%"
        Me.จ่าย2โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(178, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(338, 26)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "LALALA"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_สู้รวม
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 684)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_สู้รวม"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตู้ brasalio"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
