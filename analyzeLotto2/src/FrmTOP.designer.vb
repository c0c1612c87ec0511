Partial Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTOP))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.T2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX22 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TRUN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX21 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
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
        Me.TimerCheckCut = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.PanelEx1)
        Me.PanelEx2.Controls.Add(Me.ButtonX8)
        Me.PanelEx2.Controls.Add(Me.CheckBox1)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ComboBox1)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX22)
        Me.PanelEx2.Controls.Add(Me.TRUN)
        Me.PanelEx2.Controls.Add(Me.TextBoxX21)
        Me.PanelEx2.Controls.Add(Me.T1)
        Me.PanelEx2.Controls.Add(Me.TextBoxX11)
        Me.PanelEx2.Controls.Add(Me.KeepRunDown)
        Me.PanelEx2.Controls.Add(Me.TrunDown)
        Me.PanelEx2.Controls.Add(Me.TextBoxX10)
        Me.PanelEx2.Controls.Add(Me.Keep3tod)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.TextBoxX8)
        Me.PanelEx2.Controls.Add(Me.Keep2tod)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.TextBoxX7)
        Me.PanelEx2.Controls.Add(Me.Keep3Down)
        Me.PanelEx2.Controls.Add(Me.T3Down)
        Me.PanelEx2.Controls.Add(Me.TextBoxX6)
        Me.PanelEx2.Controls.Add(Me.Keep2Down)
        Me.PanelEx2.Controls.Add(Me.T2Down)
        Me.PanelEx2.Controls.Add(Me.TextBoxX5)
        Me.PanelEx2.Controls.Add(Me.Keep3Up)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX4)
        Me.PanelEx2.Controls.Add(Me.KeepRunUp)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.TextBoxX3)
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
        Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(985, 749)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Location = New System.Drawing.Point(61, 254)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(875, 45)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 11
        Me.PanelEx1.Visible = False
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX8.Location = New System.Drawing.Point(522, 696)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(158, 45)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 49
        Me.ButtonX8.Text = "เปิดหน้าเทียบเลข"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(319, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(123, 23)
        Me.CheckBox1.TabIndex = 48
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX7.Location = New System.Drawing.Point(377, 696)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(138, 45)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 47
        Me.ButtonX7.Text = "ข้อมูลเพิ่มเติม"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.Checked = True
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(289, 696)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(82, 45)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3})
        Me.ButtonX6.TabIndex = 46
        Me.ButtonX6.Text = "ย้อนgroup"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = resources.GetString("ButtonItem1.Text")
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = resources.GetString("ButtonItem2.Text")
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = resources.GetString("ButtonItem3.Text")
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX4.Location = New System.Drawing.Point(83, 696)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(100, 45)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 45
        Me.ButtonX4.Text = "อกบางตำแหน่ง"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX5.Location = New System.Drawing.Point(686, 696)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(71, 45)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 45
        Me.ButtonX5.Text = "สัญลักษณ์"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX3.Location = New System.Drawing.Point(6, 696)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(71, 45)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 45
        Me.ButtonX3.Text = "ตรง"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Location = New System.Drawing.Point(189, 696)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(94, 45)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 45
        Me.ButtonX2.Text = "บางหลัก"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"ล่างสุด", "บนสุด"})
        Me.ComboBox1.Location = New System.Drawing.Point(182, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(133, 24)
        Me.ComboBox1.TabIndex = 44
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Checked = True
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(812, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(170, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 40
        Me.ButtonX1.Text = "พิมพ์ด่วน...........OK"
        Me.ButtonX1.Tooltip = "กดเพื่อพิมพ์หวย"
        Me.ButtonX1.Visible = False
        '
        'T2Up
        '
        Me.T2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2Up.Border.Class = "TextBoxBorder"
        Me.T2Up.ForeColor = System.Drawing.Color.Black
        Me.T2Up.Location = New System.Drawing.Point(48, 637)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(134, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX22
        '
        Me.TextBoxX22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX22.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX22.Border.Class = "TextBoxBorder"
        Me.TextBoxX22.Location = New System.Drawing.Point(772, 692)
        Me.TextBoxX22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX22.Name = "TextBoxX22"
        Me.TextBoxX22.ReadOnly = True
        Me.TextBoxX22.Size = New System.Drawing.Size(76, 27)
        Me.TextBoxX22.TabIndex = 37
        Me.TextBoxX22.Text = "วิ่งล่าง"
        Me.TextBoxX22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TRUN
        '
        Me.TRUN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TRUN.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TRUN.Border.Class = "TextBoxBorder"
        Me.TRUN.ForeColor = System.Drawing.Color.Black
        Me.TRUN.Location = New System.Drawing.Point(847, 692)
        Me.TRUN.Margin = New System.Windows.Forms.Padding(4)
        Me.TRUN.Name = "TRUN"
        Me.TRUN.ReadOnly = True
        Me.TRUN.Size = New System.Drawing.Size(135, 27)
        Me.TRUN.TabIndex = 36
        Me.TRUN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX21
        '
        Me.TextBoxX21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX21.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX21.Border.Class = "TextBoxBorder"
        Me.TextBoxX21.Location = New System.Drawing.Point(772, 720)
        Me.TextBoxX21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX21.Name = "TextBoxX21"
        Me.TextBoxX21.ReadOnly = True
        Me.TextBoxX21.Size = New System.Drawing.Size(76, 27)
        Me.TextBoxX21.TabIndex = 35
        Me.TextBoxX21.Text = "เลขวิ่ง"
        Me.TextBoxX21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T1
        '
        Me.T1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T1.Border.Class = "TextBoxBorder"
        Me.T1.ForeColor = System.Drawing.Color.Black
        Me.T1.Location = New System.Drawing.Point(847, 720)
        Me.T1.Margin = New System.Windows.Forms.Padding(4)
        Me.T1.Name = "T1"
        Me.T1.ReadOnly = True
        Me.T1.Size = New System.Drawing.Size(135, 27)
        Me.T1.TabIndex = 34
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'KeepRunDown
        '
        Me.KeepRunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeepRunDown.BackColor = System.Drawing.Color.MistyRose
        Me.KeepRunDown.Border.Class = "TextBoxBorder"
        Me.KeepRunDown.FocusHighlightColor = System.Drawing.Color.White
        Me.KeepRunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeepRunDown.Location = New System.Drawing.Point(847, 663)
        Me.KeepRunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunDown.Name = "KeepRunDown"
        Me.KeepRunDown.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunDown.TabIndex = 30
        Me.KeepRunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunDown
        '
        Me.TrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.ForeColor = System.Drawing.Color.Black
        Me.TrunDown.Location = New System.Drawing.Point(847, 637)
        Me.TrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.ReadOnly = True
        Me.TrunDown.Size = New System.Drawing.Size(135, 27)
        Me.TrunDown.TabIndex = 30
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'Keep3tod
        '
        Me.Keep3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3tod.BackColor = System.Drawing.Color.MistyRose
        Me.Keep3tod.Border.Class = "TextBoxBorder"
        Me.Keep3tod.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep3tod.Location = New System.Drawing.Point(713, 663)
        Me.Keep3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3tod.Name = "Keep3tod"
        Me.Keep3tod.Size = New System.Drawing.Size(136, 27)
        Me.Keep3tod.TabIndex = 29
        Me.Keep3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3tod
        '
        Me.T3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3tod.Border.Class = "TextBoxBorder"
        Me.T3tod.ForeColor = System.Drawing.Color.Black
        Me.T3tod.Location = New System.Drawing.Point(713, 637)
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
        'Keep2tod
        '
        Me.Keep2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2tod.BackColor = System.Drawing.Color.MistyRose
        Me.Keep2tod.Border.Class = "TextBoxBorder"
        Me.Keep2tod.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep2tod.Location = New System.Drawing.Point(580, 663)
        Me.Keep2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2tod.Name = "Keep2tod"
        Me.Keep2tod.Size = New System.Drawing.Size(134, 27)
        Me.Keep2tod.TabIndex = 28
        Me.Keep2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2tod
        '
        Me.T2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2tod.Border.Class = "TextBoxBorder"
        Me.T2tod.ForeColor = System.Drawing.Color.Black
        Me.T2tod.Location = New System.Drawing.Point(580, 637)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(134, 27)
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
        'Keep3Down
        '
        Me.Keep3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Down.BackColor = System.Drawing.Color.MistyRose
        Me.Keep3Down.Border.Class = "TextBoxBorder"
        Me.Keep3Down.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3Down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep3Down.Location = New System.Drawing.Point(447, 663)
        Me.Keep3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Down.Name = "Keep3Down"
        Me.Keep3Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Down.TabIndex = 27
        Me.Keep3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Down
        '
        Me.T3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.ForeColor = System.Drawing.Color.Black
        Me.T3Down.Location = New System.Drawing.Point(447, 637)
        Me.T3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.ReadOnly = True
        Me.T3Down.Size = New System.Drawing.Size(134, 27)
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
        'Keep2Down
        '
        Me.Keep2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Down.BackColor = System.Drawing.Color.MistyRose
        Me.Keep2Down.Border.Class = "TextBoxBorder"
        Me.Keep2Down.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2Down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep2Down.Location = New System.Drawing.Point(314, 663)
        Me.Keep2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2Down.Name = "Keep2Down"
        Me.Keep2Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep2Down.TabIndex = 26
        Me.Keep2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2Down
        '
        Me.T2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T2Down.Border.Class = "TextBoxBorder"
        Me.T2Down.ForeColor = System.Drawing.Color.Black
        Me.T2Down.Location = New System.Drawing.Point(314, 637)
        Me.T2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Down.Name = "T2Down"
        Me.T2Down.ReadOnly = True
        Me.T2Down.Size = New System.Drawing.Size(134, 27)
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
        'Keep3Up
        '
        Me.Keep3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Up.BackColor = System.Drawing.Color.MistyRose
        Me.Keep3Up.Border.Class = "TextBoxBorder"
        Me.Keep3Up.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep3Up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep3Up.Location = New System.Drawing.Point(181, 663)
        Me.Keep3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Up.Name = "Keep3Up"
        Me.Keep3Up.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Up.TabIndex = 25
        Me.Keep3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Up
        '
        Me.T3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.T3Up.Border.Class = "TextBoxBorder"
        Me.T3Up.ForeColor = System.Drawing.Color.Black
        Me.T3Up.Location = New System.Drawing.Point(181, 637)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(134, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX4
        '
        Me.TextBoxX4.BackColor = System.Drawing.Color.Tomato
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX4.ForeColor = System.Drawing.Color.White
        Me.TextBoxX4.Location = New System.Drawing.Point(0, 80)
        Me.TextBoxX4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(135, 27)
        Me.TextBoxX4.TabIndex = 24
        Me.TextBoxX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxX4.Visible = False
        '
        'KeepRunUp
        '
        Me.KeepRunUp.BackColor = System.Drawing.Color.MistyRose
        Me.KeepRunUp.Border.Class = "TextBoxBorder"
        Me.KeepRunUp.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KeepRunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeepRunUp.Location = New System.Drawing.Point(847, 341)
        Me.KeepRunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunUp.Name = "KeepRunUp"
        Me.KeepRunUp.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunUp.TabIndex = 24
        Me.KeepRunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunUp
        '
        Me.TrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TrunUp.Border.Class = "TextBoxBorder"
        Me.TrunUp.ForeColor = System.Drawing.Color.Black
        Me.TrunUp.Location = New System.Drawing.Point(847, 315)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(135, 27)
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
        'Keep2Up
        '
        Me.Keep2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Up.BackColor = System.Drawing.Color.MistyRose
        Me.Keep2Up.Border.Class = "TextBoxBorder"
        Me.Keep2Up.FocusHighlightColor = System.Drawing.Color.White
        Me.Keep2Up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Keep2Up.Location = New System.Drawing.Point(48, 663)
        Me.Keep2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2Up.Name = "Keep2Up"
        Me.Keep2Up.Size = New System.Drawing.Size(134, 27)
        Me.Keep2Up.TabIndex = 22
        Me.Keep2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX9.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(5, 663)
        Me.TextBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX9.TabIndex = 21
        Me.TextBoxX9.Text = "บน"
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX28.Border.Class = "TextBoxBorder"
        Me.TextBoxX28.Location = New System.Drawing.Point(5, 637)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX28.TabIndex = 21
        Me.TextBoxX28.Text = "ล่าง"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LrunDown
        '
        Me.LrunDown.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown.BackColor = System.Drawing.Color.Black
        Me.LrunDown.Border.Class = "ListViewBorder"
        Me.LrunDown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17})
        Me.LrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunDown.FullRowSelect = True
        Me.LrunDown.Location = New System.Drawing.Point(847, 367)
        Me.LrunDown.MultiSelect = False
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Scrollable = False
        Me.LrunDown.Size = New System.Drawing.Size(135, 269)
        Me.LrunDown.TabIndex = 20
        Me.LrunDown.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunDown.UseCompatibleStateImageBehavior = False
        Me.LrunDown.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "วิ่ง↓"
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
        Me.LrunUp.BackColor = System.Drawing.Color.Black
        Me.LrunUp.Border.Class = "ListViewBorder"
        Me.LrunUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LrunUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunUp.FullRowSelect = True
        Me.LrunUp.Location = New System.Drawing.Point(847, 28)
        Me.LrunUp.MultiSelect = False
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Scrollable = False
        Me.LrunUp.Size = New System.Drawing.Size(135, 290)
        Me.LrunUp.TabIndex = 19
        Me.LrunUp.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunUp.UseCompatibleStateImageBehavior = False
        Me.LrunUp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "วิ่ง↑"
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
        Me.L3tod.Border.Class = "ListViewBorder"
        Me.L3tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.L3tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3tod.FullRowSelect = True
        Me.L3tod.Location = New System.Drawing.Point(713, 28)
        Me.L3tod.MultiSelect = False
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(172, 608)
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
        Me.L2tod.Border.Class = "ListViewBorder"
        Me.L2tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.L2tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2tod.FullRowSelect = True
        Me.L2tod.Location = New System.Drawing.Point(580, 28)
        Me.L2tod.MultiSelect = False
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(172, 608)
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
        Me.L3down.Border.Class = "ListViewBorder"
        Me.L3down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.L3down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3down.FullRowSelect = True
        Me.L3down.Location = New System.Drawing.Point(447, 28)
        Me.L3down.MultiSelect = False
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(168, 608)
        Me.L3down.TabIndex = 16
        Me.L3down.TileSize = New System.Drawing.Size(190, 26)
        Me.L3down.UseCompatibleStateImageBehavior = False
        Me.L3down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "3ตัว↓"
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
        Me.L2down.Border.Class = "ListViewBorder"
        Me.L2down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L2down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2down.FullRowSelect = True
        Me.L2down.Location = New System.Drawing.Point(314, 28)
        Me.L2down.MultiSelect = False
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(169, 608)
        Me.L2down.TabIndex = 15
        Me.L2down.TileSize = New System.Drawing.Size(190, 26)
        Me.L2down.UseCompatibleStateImageBehavior = False
        Me.L2down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "2ตัว↓"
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
        Me.L3up.Border.Class = "ListViewBorder"
        Me.L3up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L3up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3up.FullRowSelect = True
        Me.L3up.Location = New System.Drawing.Point(181, 28)
        Me.L3up.MultiSelect = False
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(159, 608)
        Me.L3up.TabIndex = 14
        Me.L3up.TileSize = New System.Drawing.Size(190, 26)
        Me.L3up.UseCompatibleStateImageBehavior = False
        Me.L3up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "3ตัว↑"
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
        Me.L2up.Border.Class = "ListViewBorder"
        Me.L2up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.L2up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2up.FullRowSelect = True
        Me.L2up.Location = New System.Drawing.Point(48, 28)
        Me.L2up.MultiSelect = False
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(166, 608)
        Me.L2up.TabIndex = 12
        Me.L2up.TileSize = New System.Drawing.Size(190, 26)
        Me.L2up.UseCompatibleStateImageBehavior = False
        Me.L2up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "2ตัว↑"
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
        Me.Lno.Border.Class = "ListViewBorder"
        Me.Lno.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lno.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lno.FullRowSelect = True
        Me.Lno.HoverSelection = True
        Me.Lno.Location = New System.Drawing.Point(5, 28)
        Me.Lno.MultiSelect = False
        Me.Lno.Name = "Lno"
        Me.Lno.Size = New System.Drawing.Size(71, 608)
        Me.Lno.TabIndex = 13
        Me.Lno.TileSize = New System.Drawing.Size(190, 26)
        Me.Lno.UseCompatibleStateImageBehavior = False
        Me.Lno.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "เลข"
        Me.ColumnHeader1.Width = 40
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "วิเคราะห์เลขเด็ด"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "avt2"
        Me.SaveFileDialog1.FileName = "ตัวจัดเลข"
        Me.SaveFileDialog1.Filter = "TalviMex Files|*.avt2"
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 1000
        '
        'TimerCheckCut
        '
        Me.TimerCheckCut.Interval = 300
        '
        'FrmTOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 751)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmTOP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "วิเคราะห์เลขเด็ด"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
