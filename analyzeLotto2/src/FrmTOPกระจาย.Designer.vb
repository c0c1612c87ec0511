Partial Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX19 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX28 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LrunDown = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LrunUp = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.L3tod = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.L2tod = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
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
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.TextBoxX3)
        Me.PanelEx2.Controls.Add(Me.TextBoxX2)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX19)
        Me.PanelEx2.Controls.Add(Me.TrunDown)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.TextBoxX28)
        Me.PanelEx2.Controls.Add(Me.LrunDown)
        Me.PanelEx2.Controls.Add(Me.LrunUp)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.L3tod)
        Me.PanelEx2.Controls.Add(Me.L2tod)
        Me.PanelEx2.Controls.Add(Me.L3up)
        Me.PanelEx2.Controls.Add(Me.L2up)
        Me.PanelEx2.Controls.Add(Me.Lno)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(985, 621)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX7.Location = New System.Drawing.Point(846, 586)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(136, 33)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX7.TabIndex = 114
        Me.ButtonX7.Text = "กระจาย"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX6.Location = New System.Drawing.Point(713, 586)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX6.TabIndex = 113
        Me.ButtonX6.Text = "กระจาย"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX5.Location = New System.Drawing.Point(580, 586)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2})
        Me.ButtonX5.TabIndex = 112
        Me.ButtonX5.Text = "กระจาย"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX4.Location = New System.Drawing.Point(447, 586)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX4.TabIndex = 111
        Me.ButtonX4.Text = "กระจาย"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX3.Location = New System.Drawing.Point(314, 586)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 110
        Me.ButtonX3.Text = "รัน2บน"
        Me.ButtonX3.Tooltip = "กดดูผลรวม 4 บอล"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX2.Location = New System.Drawing.Point(181, 586)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 109
        Me.ButtonX2.Text = "สามตัวบน"
        Me.ButtonX2.Tooltip = "กดดูผลรวม 4 บอล"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX1.Location = New System.Drawing.Point(48, 586)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(134, 33)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 108
        Me.ButtonX1.Text = "2ตัวบน"
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX3.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxX3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX3.Location = New System.Drawing.Point(751, 0)
        Me.TextBoxX3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(98, 27)
        Me.TextBoxX3.TabIndex = 45
        Me.TextBoxX3.Text = "6W02"
        Me.TextBoxX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxX2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX2.Location = New System.Drawing.Point(655, 0)
        Me.TextBoxX2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(98, 27)
        Me.TextBoxX2.TabIndex = 44
        Me.TextBoxX2.Text = "17W01"
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.T2Up.Location = New System.Drawing.Point(48, 560)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(134, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX19
        '
        Me.TextBoxX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX19.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.TextBoxX19.Border.Class = "TextBoxBorder"
        Me.TextBoxX19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxX19.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX19.Location = New System.Drawing.Point(848, 0)
        Me.TextBoxX19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX19.Name = "TextBoxX19"
        Me.TextBoxX19.ReadOnly = True
        Me.TextBoxX19.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX19.TabIndex = 33
        Me.TextBoxX19.Text = "งวดที่ 1/2560"
        Me.TextBoxX19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.TrunDown.Location = New System.Drawing.Point(846, 560)
        Me.TrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.ReadOnly = True
        Me.TrunDown.Size = New System.Drawing.Size(135, 27)
        Me.TrunDown.TabIndex = 30
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.T3tod.Location = New System.Drawing.Point(580, 560)
        Me.T3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod.Name = "T3tod"
        Me.T3tod.ReadOnly = True
        Me.T3tod.Size = New System.Drawing.Size(134, 27)
        Me.T3tod.TabIndex = 29
        Me.T3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.T2tod.Location = New System.Drawing.Point(447, 560)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(134, 27)
        Me.T2tod.TabIndex = 28
        Me.T2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.T3Up.Location = New System.Drawing.Point(181, 560)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(267, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TrunUp.Location = New System.Drawing.Point(713, 560)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(135, 27)
        Me.TrunUp.TabIndex = 23
        Me.TrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX28.Border.Class = "TextBoxBorder"
        Me.TextBoxX28.Location = New System.Drawing.Point(5, 560)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX28.TabIndex = 21
        Me.TextBoxX28.Text = "กล่อง"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LrunDown
        '
        Me.LrunDown.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        '
        '
        '
        Me.LrunDown.Border.Class = "ListViewBorder"
        Me.LrunDown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17})
        Me.LrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunDown.FullRowSelect = True
        Me.LrunDown.Location = New System.Drawing.Point(846, 28)
        Me.LrunDown.MultiSelect = False
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Scrollable = False
        Me.LrunDown.Size = New System.Drawing.Size(135, 545)
        Me.LrunDown.TabIndex = 20
        Me.LrunDown.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunDown.UseCompatibleStateImageBehavior = False
        Me.LrunDown.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "ล่าง"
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
        Me.LrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        '
        '
        '
        Me.LrunUp.Border.Class = "ListViewBorder"
        Me.LrunUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LrunUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunUp.FullRowSelect = True
        Me.LrunUp.Location = New System.Drawing.Point(713, 28)
        Me.LrunUp.MultiSelect = False
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Scrollable = False
        Me.LrunUp.Size = New System.Drawing.Size(135, 533)
        Me.LrunUp.TabIndex = 19
        Me.LrunUp.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunUp.UseCompatibleStateImageBehavior = False
        Me.LrunUp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "บน"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 70
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Location = New System.Drawing.Point(212, 254)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(552, 45)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 11
        Me.PanelEx3.Visible = False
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
        Me.L3tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3tod.FullRowSelect = True
        Me.L3tod.Location = New System.Drawing.Point(580, 28)
        Me.L3tod.MultiSelect = False
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(172, 533)
        Me.L3tod.TabIndex = 18
        Me.L3tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L3tod.UseCompatibleStateImageBehavior = False
        Me.L3tod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "สามตัวโต๊ด"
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
        Me.L2tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2tod.FullRowSelect = True
        Me.L2tod.Location = New System.Drawing.Point(447, 28)
        Me.L2tod.MultiSelect = False
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(172, 533)
        Me.L2tod.TabIndex = 17
        Me.L2tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L2tod.UseCompatibleStateImageBehavior = False
        Me.L2tod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "สองตัวโต๊ด"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 70
        '
        'L3up
        '
        Me.L3up.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3up.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3up.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        '
        '
        '
        Me.L3up.Border.Class = "ListViewBorder"
        Me.L3up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L3up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3up.FullRowSelect = True
        Me.L3up.Location = New System.Drawing.Point(181, 28)
        Me.L3up.MultiSelect = False
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(295, 533)
        Me.L3up.TabIndex = 14
        Me.L3up.TileSize = New System.Drawing.Size(190, 26)
        Me.L3up.UseCompatibleStateImageBehavior = False
        Me.L3up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "สามตัวบน"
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
        Me.L2up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2up.FullRowSelect = True
        Me.L2up.Location = New System.Drawing.Point(48, 28)
        Me.L2up.MultiSelect = False
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(166, 533)
        Me.L2up.TabIndex = 12
        Me.L2up.TileSize = New System.Drawing.Size(190, 26)
        Me.L2up.UseCompatibleStateImageBehavior = False
        Me.L2up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "สองตัวบน"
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
        Me.Lno.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lno.FullRowSelect = True
        Me.Lno.Location = New System.Drawing.Point(5, 28)
        Me.Lno.MultiSelect = False
        Me.Lno.Name = "Lno"
        Me.Lno.Size = New System.Drawing.Size(71, 533)
        Me.Lno.TabIndex = 13
        Me.Lno.TileSize = New System.Drawing.Size(190, 26)
        Me.Lno.UseCompatibleStateImageBehavior = False
        Me.Lno.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "เลขที่"
        Me.ColumnHeader1.Width = 40
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(644, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "สรุปยอดเงินทั้งหมด"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "html"
        Me.SaveFileDialog1.FileName = "result_torrifen"
        Me.SaveFileDialog1.Filter = "Web Page (*.html)|*.html"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "กระจายเท่าๆกัน"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "กระจายเฉพาะเลขที่ถูก"
        '
        'FrmTOPกระจาย
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 621)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmTOPกระจาย"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แปลตัวย่อ"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
