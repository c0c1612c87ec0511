Partial Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.T2Up = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T3tod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T2tod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T2Down = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T3Up = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.L2back = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.L2front = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.L3front = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.L3todd = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.L3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.L4tod = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.L4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.ButtonX11)
        Me.PanelEx2.Controls.Add(Me.ButtonX10)
        Me.PanelEx2.Controls.Add(Me.ButtonX9)
        Me.PanelEx2.Controls.Add(Me.ButtonX8)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ComboBox1)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX11)
        Me.PanelEx2.Controls.Add(Me.TextBoxX10)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.TextBoxX8)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.TextBoxX7)
        Me.PanelEx2.Controls.Add(Me.T3Down)
        Me.PanelEx2.Controls.Add(Me.TextBoxX6)
        Me.PanelEx2.Controls.Add(Me.T2Down)
        Me.PanelEx2.Controls.Add(Me.TextBoxX5)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.TextBoxX3)
        Me.PanelEx2.Controls.Add(Me.L2back)
        Me.PanelEx2.Controls.Add(Me.PanelEx1)
        Me.PanelEx2.Controls.Add(Me.L2front)
        Me.PanelEx2.Controls.Add(Me.L3front)
        Me.PanelEx2.Controls.Add(Me.L3todd)
        Me.PanelEx2.Controls.Add(Me.L3)
        Me.PanelEx2.Controls.Add(Me.L4tod)
        Me.PanelEx2.Controls.Add(Me.L4)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Location = New System.Drawing.Point(5, 1)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(977, 749)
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
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX7.Location = New System.Drawing.Point(190, 696)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(138, 45)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX7.TabIndex = 47
        Me.ButtonX7.Text = "(_4-1-0)"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX4.Location = New System.Drawing.Point(84, 696)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(100, 45)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX4.TabIndex = 45
        Me.ButtonX4.Text = "L-บน"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX5.Location = New System.Drawing.Point(334, 696)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(71, 45)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX5.TabIndex = 45
        Me.ButtonX5.Text = "3-บน"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX3.Location = New System.Drawing.Point(7, 696)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(71, 45)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX3.TabIndex = 45
        Me.ButtonX3.Text = "เลข 2ตัว"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"7รายการ 07 และ 70", "13รายการ 13,21,17,71,27"})
        Me.ComboBox1.Location = New System.Drawing.Point(842, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(133, 24)
        Me.ComboBox1.TabIndex = 44
        '
        'T2Up
        '
        Me.T2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2Up.Border.Class = "TextBoxBorder"
        Me.T2Up.ForeColor = System.Drawing.Color.Black
        Me.T2Up.Location = New System.Drawing.Point(7, 634)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(136, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX11
        '
        Me.TextBoxX11.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX11.ForeColor = System.Drawing.Color.White
        Me.TextBoxX11.Location = New System.Drawing.Point(1082, 1172)
        Me.TextBoxX11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.Size = New System.Drawing.Size(135, 27)
        Me.TextBoxX11.TabIndex = 30
        Me.TextBoxX11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX10
        '
        Me.TextBoxX10.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX10.ForeColor = System.Drawing.Color.White
        Me.TextBoxX10.Location = New System.Drawing.Point(948, 1172)
        Me.TextBoxX10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.Size = New System.Drawing.Size(136, 27)
        Me.TextBoxX10.TabIndex = 29
        Me.TextBoxX10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3tod
        '
        Me.T3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3tod.Border.Class = "TextBoxBorder"
        Me.T3tod.ForeColor = System.Drawing.Color.Black
        Me.T3tod.Location = New System.Drawing.Point(697, 634)
        Me.T3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod.Name = "T3tod"
        Me.T3tod.ReadOnly = True
        Me.T3tod.Size = New System.Drawing.Size(136, 27)
        Me.T3tod.TabIndex = 29
        Me.T3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX8
        '
        Me.TextBoxX8.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX8.ForeColor = System.Drawing.Color.White
        Me.TextBoxX8.Location = New System.Drawing.Point(815, 1172)
        Me.TextBoxX8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX8.TabIndex = 28
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2tod
        '
        Me.T2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2tod.Border.Class = "TextBoxBorder"
        Me.T2tod.ForeColor = System.Drawing.Color.Black
        Me.T2tod.Location = New System.Drawing.Point(559, 634)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(136, 27)
        Me.T2tod.TabIndex = 28
        Me.T2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX7
        '
        Me.TextBoxX7.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX7.ForeColor = System.Drawing.Color.White
        Me.TextBoxX7.Location = New System.Drawing.Point(682, 1172)
        Me.TextBoxX7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX7.TabIndex = 27
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Down
        '
        Me.T3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.ForeColor = System.Drawing.Color.Black
        Me.T3Down.Location = New System.Drawing.Point(421, 634)
        Me.T3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.ReadOnly = True
        Me.T3Down.Size = New System.Drawing.Size(136, 27)
        Me.T3Down.TabIndex = 27
        Me.T3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX6
        '
        Me.TextBoxX6.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX6.ForeColor = System.Drawing.Color.White
        Me.TextBoxX6.Location = New System.Drawing.Point(549, 1172)
        Me.TextBoxX6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX6.TabIndex = 26
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2Down
        '
        Me.T2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2Down.Border.Class = "TextBoxBorder"
        Me.T2Down.ForeColor = System.Drawing.Color.Black
        Me.T2Down.Location = New System.Drawing.Point(283, 634)
        Me.T2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Down.Name = "T2Down"
        Me.T2Down.ReadOnly = True
        Me.T2Down.Size = New System.Drawing.Size(136, 27)
        Me.T2Down.TabIndex = 26
        Me.T2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX5
        '
        Me.TextBoxX5.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX5.ForeColor = System.Drawing.Color.White
        Me.TextBoxX5.Location = New System.Drawing.Point(416, 1172)
        Me.TextBoxX5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX5.TabIndex = 25
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Up
        '
        Me.T3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3Up.Border.Class = "TextBoxBorder"
        Me.T3Up.ForeColor = System.Drawing.Color.Black
        Me.T3Up.Location = New System.Drawing.Point(145, 634)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(136, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunUp
        '
        Me.TrunUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TrunUp.Border.Class = "TextBoxBorder"
        Me.TrunUp.ForeColor = System.Drawing.Color.Black
        Me.TrunUp.Location = New System.Drawing.Point(835, 634)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(136, 27)
        Me.TrunUp.TabIndex = 23
        Me.TrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX3
        '
        Me.TextBoxX3.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.FocusHighlightColor = System.Drawing.Color.White
        Me.TextBoxX3.ForeColor = System.Drawing.Color.White
        Me.TextBoxX3.Location = New System.Drawing.Point(283, 1172)
        Me.TextBoxX3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX3.TabIndex = 22
        Me.TextBoxX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L2back
        '
        Me.L2back.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2back.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2back.BackColor = System.Drawing.Color.White
        Me.L2back.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.L2back.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2back.ForeColor = System.Drawing.Color.DarkGray
        Me.L2back.FullRowSelect = True
        Me.L2back.GridLines = True
        Me.L2back.Location = New System.Drawing.Point(835, 30)
        Me.L2back.MultiSelect = False
        Me.L2back.Name = "L2back"
        Me.L2back.Size = New System.Drawing.Size(136, 605)
        Me.L2back.TabIndex = 19
        Me.L2back.TileSize = New System.Drawing.Size(190, 26)
        Me.L2back.UseCompatibleStateImageBehavior = False
        Me.L2back.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "เลข 2 ตัวหลัง"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 50
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Location = New System.Drawing.Point(207, 254)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(552, 45)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 11
        Me.PanelEx1.Visible = False
        '
        'L2front
        '
        Me.L2front.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2front.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2front.BackColor = System.Drawing.Color.White
        Me.L2front.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.L2front.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2front.ForeColor = System.Drawing.Color.DarkGray
        Me.L2front.FullRowSelect = True
        Me.L2front.GridLines = True
        Me.L2front.Location = New System.Drawing.Point(697, 30)
        Me.L2front.MultiSelect = False
        Me.L2front.Name = "L2front"
        Me.L2front.Size = New System.Drawing.Size(136, 605)
        Me.L2front.TabIndex = 18
        Me.L2front.TileSize = New System.Drawing.Size(190, 26)
        Me.L2front.UseCompatibleStateImageBehavior = False
        Me.L2front.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "เลข 2 ตัวหน้า"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 50
        '
        'L3front
        '
        Me.L3front.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3front.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3front.BackColor = System.Drawing.Color.White
        Me.L3front.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.L3front.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3front.ForeColor = System.Drawing.Color.DarkGray
        Me.L3front.FullRowSelect = True
        Me.L3front.GridLines = True
        Me.L3front.Location = New System.Drawing.Point(559, 30)
        Me.L3front.MultiSelect = False
        Me.L3front.Name = "L3front"
        Me.L3front.Size = New System.Drawing.Size(136, 605)
        Me.L3front.TabIndex = 17
        Me.L3front.TileSize = New System.Drawing.Size(190, 26)
        Me.L3front.UseCompatibleStateImageBehavior = False
        Me.L3front.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "เลข3ตัวหน้า"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 50
        '
        'L3todd
        '
        Me.L3todd.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3todd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3todd.BackColor = System.Drawing.Color.White
        Me.L3todd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.L3todd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3todd.ForeColor = System.Drawing.Color.DarkGray
        Me.L3todd.FullRowSelect = True
        Me.L3todd.GridLines = True
        Me.L3todd.Location = New System.Drawing.Point(421, 30)
        Me.L3todd.MultiSelect = False
        Me.L3todd.Name = "L3todd"
        Me.L3todd.Size = New System.Drawing.Size(136, 605)
        Me.L3todd.TabIndex = 16
        Me.L3todd.TileSize = New System.Drawing.Size(190, 26)
        Me.L3todd.UseCompatibleStateImageBehavior = False
        Me.L3todd.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "เลข3ตัวโต๊ด"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 50
        '
        'L3
        '
        Me.L3.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3.BackColor = System.Drawing.Color.White
        Me.L3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.ForeColor = System.Drawing.Color.DarkGray
        Me.L3.FullRowSelect = True
        Me.L3.GridLines = True
        Me.L3.Location = New System.Drawing.Point(283, 30)
        Me.L3.MultiSelect = False
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(136, 605)
        Me.L3.TabIndex = 15
        Me.L3.TileSize = New System.Drawing.Size(190, 26)
        Me.L3.UseCompatibleStateImageBehavior = False
        Me.L3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "เลข3ตัวตรง"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 50
        '
        'L4tod
        '
        Me.L4tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L4tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L4tod.BackColor = System.Drawing.Color.White
        Me.L4tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L4tod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4tod.ForeColor = System.Drawing.Color.DarkGray
        Me.L4tod.FullRowSelect = True
        Me.L4tod.GridLines = True
        Me.L4tod.Location = New System.Drawing.Point(145, 30)
        Me.L4tod.MultiSelect = False
        Me.L4tod.Name = "L4tod"
        Me.L4tod.Size = New System.Drawing.Size(136, 605)
        Me.L4tod.TabIndex = 14
        Me.L4tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L4tod.UseCompatibleStateImageBehavior = False
        Me.L4tod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "เลข4ตัวโต๊ด"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 50
        '
        'L4
        '
        Me.L4.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L4.BackColor = System.Drawing.Color.White
        Me.L4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.L4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.ForeColor = System.Drawing.Color.DarkGray
        Me.L4.FullRowSelect = True
        Me.L4.GridLines = True
        Me.L4.Location = New System.Drawing.Point(7, 30)
        Me.L4.MultiSelect = False
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(136, 605)
        Me.L4.TabIndex = 12
        Me.L4.TileSize = New System.Drawing.Size(190, 26)
        Me.L4.UseCompatibleStateImageBehavior = False
        Me.L4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "เลข4ตัวตรง"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 50
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(830, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "Xls"
        Me.SaveFileDialog1.FileName = "excel"
        Me.SaveFileDialog1.Filter = "File Excel|*.csv"
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 1000
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX1.Location = New System.Drawing.Point(283, 660)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX1.TabIndex = 48
        Me.ButtonX1.Text = "L(_4-1-0)"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX2.Location = New System.Drawing.Point(7, 660)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX2.TabIndex = 49
        Me.ButtonX2.Text = "L(4-3-2)"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX6.Location = New System.Drawing.Point(145, 660)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX6.TabIndex = 50
        Me.ButtonX6.Text = "L(4-3-2)"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX8.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX8.Location = New System.Drawing.Point(421, 660)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX8.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX8.TabIndex = 51
        Me.ButtonX8.Text = "L(_4-1-0)"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX9.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX9.Location = New System.Drawing.Point(559, 660)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX9.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX9.TabIndex = 52
        Me.ButtonX9.Text = "L(_4-1-0)"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX10.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX10.Location = New System.Drawing.Point(697, 660)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX10.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX10.TabIndex = 53
        Me.ButtonX10.Text = "L(_4_3_2-1)"
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonX11.Location = New System.Drawing.Point(835, 660)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX11.Size = New System.Drawing.Size(136, 28)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX11.TabIndex = 54
        Me.ButtonX11.Text = "L(_4_3_2-1)"
        '
        'FrmTOP_laos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 751)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmTOP_laos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "label1"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
