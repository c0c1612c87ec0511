<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettings4_Jaw))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tnum = New System.Windows.Forms.TextBox
        Me.CheckBoxกลับ = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.U_RUNDOWN = New DevComponents.DotNetBar.ButtonX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.U_RUNUP = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.U_3TOD = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.U_2TOD = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.U_3DOWN = New DevComponents.DotNetBar.ButtonX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.U_2DOWN = New DevComponents.DotNetBar.ButtonX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.U_2UP = New DevComponents.DotNetBar.ButtonX
        Me.U_3UP = New DevComponents.DotNetBar.ButtonX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxrundown = New System.Windows.Forms.TextBox
        Me.TextBox2up = New System.Windows.Forms.TextBox
        Me.TextBox3down = New System.Windows.Forms.TextBox
        Me.TextBoxrunup = New System.Windows.Forms.TextBox
        Me.TextBox2tod = New System.Windows.Forms.TextBox
        Me.TextBox3up = New System.Windows.Forms.TextBox
        Me.TextBox2down = New System.Windows.Forms.TextBox
        Me.TextBox3tod = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.แกไขToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ลบToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PanelEx2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ItemPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(984, 42)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "GAME SUPER 3 TOP & DOWN"
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.LabelX11)
        Me.PanelEx2.Controls.Add(Me.TabControl1)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.TextBox1)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.ListView1)
        Me.PanelEx2.Controls.Add(Me.Panel1)
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 3)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(984, 626)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(824, 3)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(153, 33)
        Me.LabelX11.TabIndex = 87
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(375, 14)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(606, 609)
        Me.TabControl1.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TabPage1.Controls.Add(Me.ListView2)
        Me.TabPage1.Controls.Add(Me.LabelX22)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.U_RUNDOWN)
        Me.TabPage1.Controls.Add(Me.LabelX23)
        Me.TabPage1.Controls.Add(Me.U_RUNUP)
        Me.TabPage1.Controls.Add(Me.ButtonX5)
        Me.TabPage1.Controls.Add(Me.U_3TOD)
        Me.TabPage1.Controls.Add(Me.LabelX1)
        Me.TabPage1.Controls.Add(Me.U_2TOD)
        Me.TabPage1.Controls.Add(Me.ButtonX3)
        Me.TabPage1.Controls.Add(Me.U_3DOWN)
        Me.TabPage1.Controls.Add(Me.LabelX24)
        Me.TabPage1.Controls.Add(Me.U_2DOWN)
        Me.TabPage1.Controls.Add(Me.LabelX25)
        Me.TabPage1.Controls.Add(Me.U_2UP)
        Me.TabPage1.Controls.Add(Me.U_3UP)
        Me.TabPage1.Controls.Add(Me.LabelX26)
        Me.TabPage1.Controls.Add(Me.LabelX27)
        Me.TabPage1.Controls.Add(Me.LabelX28)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(598, 578)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "กดปุ่มยิงเลข"
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(6, 3)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(318, 485)
        Me.ListView2.TabIndex = 41
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "เลขอั้น"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "บน"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ล่าง"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "โต๊"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX22
        '
        '
        '
        '
        Me.LabelX22.BackgroundStyle.Class = ""
        Me.LabelX22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(342, 259)
        Me.LabelX22.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(77, 39)
        Me.LabelX22.TabIndex = 54
        Me.LabelX22.Text = "ยอด"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Tnum)
        Me.Panel2.Controls.Add(Me.CheckBoxกลับ)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(6, 516)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(589, 58)
        Me.Panel2.TabIndex = 85
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.ComboBox1, True)
        Me.ComboBox1.Items.AddRange(New Object() {"บน", "ล่าง", "โต๊", "รวด", "โต๊สลับ", "โต๊กลับ"})
        Me.ComboBox1.Location = New System.Drawing.Point(70, 7)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(113, 31)
        Me.ComboBox1.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(1, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 23)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "ประเภท"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(230, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "(พิมพ์ 1 ชุด 1 บิล)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(188, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 23)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "ตัวเลข"
        '
        'Tnum
        '
        Me.Tnum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tnum.ForeColor = System.Drawing.Color.Red
        Me.Highlighter1.SetHighlightOnFocus(Me.Tnum, True)
        Me.Tnum.Location = New System.Drawing.Point(251, 9)
        Me.Tnum.MaxLength = 3
        Me.Tnum.Name = "Tnum"
        Me.Tnum.Size = New System.Drawing.Size(61, 30)
        Me.Tnum.TabIndex = 46
        Me.Tnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxกลับ
        '
        Me.CheckBoxกลับ.AutoSize = True
        Me.CheckBoxกลับ.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.CheckBoxกลับ.ForeColor = System.Drawing.Color.Navy
        Me.CheckBoxกลับ.Location = New System.Drawing.Point(319, 11)
        Me.CheckBoxกลับ.Name = "CheckBoxกลับ"
        Me.CheckBoxกลับ.Size = New System.Drawing.Size(62, 26)
        Me.CheckBoxกลับ.TabIndex = 47
        Me.CheckBoxกลับ.Text = "ถูกทุกกลับ"
        Me.CheckBoxกลับ.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(332, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 16)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "(ถูกเท่าหน้าแต่ล่างแบบเท่า)"
        '
        'U_RUNDOWN
        '
        Me.U_RUNDOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_RUNDOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_RUNDOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RUNDOWN.FocusCuesEnabled = False
        Me.U_RUNDOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_RUNDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_RUNDOWN.Location = New System.Drawing.Point(422, 269)
        Me.U_RUNDOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_RUNDOWN.Name = "U_RUNDOWN"
        Me.U_RUNDOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_RUNDOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_RUNDOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_RUNDOWN.TabIndex = 79
        Me.U_RUNDOWN.Text = "ยิง"
        '
        'LabelX23
        '
        '
        '
        '
        Me.LabelX23.BackgroundStyle.Class = ""
        Me.LabelX23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(342, 223)
        Me.LabelX23.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(77, 39)
        Me.LabelX23.TabIndex = 53
        Me.LabelX23.Text = "วิ่ง"
        '
        'U_RUNUP
        '
        Me.U_RUNUP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_RUNUP.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_RUNUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RUNUP.FocusCuesEnabled = False
        Me.U_RUNUP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_RUNUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_RUNUP.Location = New System.Drawing.Point(422, 234)
        Me.U_RUNUP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_RUNUP.Name = "U_RUNUP"
        Me.U_RUNUP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_RUNUP.Size = New System.Drawing.Size(93, 27)
        Me.U_RUNUP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_RUNUP.TabIndex = 78
        Me.U_RUNUP.Text = "ยิง"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonX5.Image = My.Resources.Resources.delete
        Me.ButtonX5.Location = New System.Drawing.Point(98, 487)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX5.Size = New System.Drawing.Size(93, 23)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX5.TabIndex = 83
        Me.ButtonX5.Text = "ลบเลข"
        '
        'U_3TOD
        '
        Me.U_3TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_3TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3TOD.FocusCuesEnabled = False
        Me.U_3TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3TOD.Location = New System.Drawing.Point(422, 199)
        Me.U_3TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3TOD.Name = "U_3TOD"
        Me.U_3TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3TOD.Size = New System.Drawing.Size(93, 27)
        Me.U_3TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_3TOD.TabIndex = 77
        Me.U_3TOD.Text = "ยิง"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(342, 188)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(77, 39)
        Me.LabelX1.TabIndex = 56
        Me.LabelX1.Text = "3 ตัวโต๊"
        '
        'U_2TOD
        '
        Me.U_2TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_2TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2TOD.FocusCuesEnabled = False
        Me.U_2TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2TOD.Location = New System.Drawing.Point(422, 165)
        Me.U_2TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2TOD.Name = "U_2TOD"
        Me.U_2TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2TOD.Size = New System.Drawing.Size(93, 27)
        Me.U_2TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_2TOD.TabIndex = 76
        Me.U_2TOD.Text = "ยิง"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(6, 487)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX3.Size = New System.Drawing.Size(93, 23)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 82
        Me.ButtonX3.Text = "เรียกเลข"
        '
        'U_3DOWN
        '
        Me.U_3DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_3DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3DOWN.FocusCuesEnabled = False
        Me.U_3DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3DOWN.Location = New System.Drawing.Point(422, 130)
        Me.U_3DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3DOWN.Name = "U_3DOWN"
        Me.U_3DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3DOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_3DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_3DOWN.TabIndex = 75
        Me.U_3DOWN.Text = "ยิง"
        '
        'LabelX24
        '
        '
        '
        '
        Me.LabelX24.BackgroundStyle.Class = ""
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(342, 153)
        Me.LabelX24.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(77, 39)
        Me.LabelX24.TabIndex = 55
        Me.LabelX24.Text = "3 ตัวล่าง"
        '
        'U_2DOWN
        '
        Me.U_2DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_2DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2DOWN.FocusCuesEnabled = False
        Me.U_2DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2DOWN.Location = New System.Drawing.Point(422, 95)
        Me.U_2DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2DOWN.Name = "U_2DOWN"
        Me.U_2DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2DOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_2DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_2DOWN.TabIndex = 74
        Me.U_2DOWN.Text = "ยิง"
        '
        'LabelX25
        '
        '
        '
        '
        Me.LabelX25.BackgroundStyle.Class = ""
        Me.LabelX25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(342, 118)
        Me.LabelX25.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(77, 39)
        Me.LabelX25.TabIndex = 50
        Me.LabelX25.Text = "2 ตัวล่าง"
        '
        'U_2UP
        '
        Me.U_2UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2UP.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_2UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2UP.FocusCuesEnabled = False
        Me.U_2UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2UP.Location = New System.Drawing.Point(422, 25)
        Me.U_2UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2UP.Name = "U_2UP"
        Me.U_2UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2UP.Size = New System.Drawing.Size(93, 27)
        Me.U_2UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_2UP.TabIndex = 72
        Me.U_2UP.Text = "ยิง"
        '
        'U_3UP
        '
        Me.U_3UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3UP.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.U_3UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3UP.FocusCuesEnabled = False
        Me.U_3UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3UP.Location = New System.Drawing.Point(422, 60)
        Me.U_3UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3UP.Name = "U_3UP"
        Me.U_3UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3UP.Size = New System.Drawing.Size(93, 27)
        Me.U_3UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.U_3UP.TabIndex = 73
        Me.U_3UP.Text = "ยิง"
        '
        'LabelX26
        '
        '
        '
        '
        Me.LabelX26.BackgroundStyle.Class = ""
        Me.LabelX26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX26.Location = New System.Drawing.Point(342, 84)
        Me.LabelX26.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(77, 39)
        Me.LabelX26.TabIndex = 49
        Me.LabelX26.Text = "3 ตัวบน"
        '
        'LabelX27
        '
        '
        '
        '
        Me.LabelX27.BackgroundStyle.Class = ""
        Me.LabelX27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX27.Location = New System.Drawing.Point(342, 48)
        Me.LabelX27.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(77, 39)
        Me.LabelX27.TabIndex = 52
        Me.LabelX27.Text = "2 ตัวบน"
        '
        'LabelX28
        '
        '
        '
        '
        Me.LabelX28.BackgroundStyle.Class = ""
        Me.LabelX28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(342, 13)
        Me.LabelX28.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(77, 39)
        Me.LabelX28.TabIndex = 51
        Me.LabelX28.Text = "วิ่งบน"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(329, 318)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 46)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "ยิงกลับหน้าไปกลับหลังอัตโนมัติ จำนวน 2 ยอด เช่น 123 = 123/321"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LavenderBlush
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.LabelX3)
        Me.TabPage2.Controls.Add(Me.LabelX4)
        Me.TabPage2.Controls.Add(Me.LabelX5)
        Me.TabPage2.Controls.Add(Me.LabelX6)
        Me.TabPage2.Controls.Add(Me.LabelX7)
        Me.TabPage2.Controls.Add(Me.LabelX8)
        Me.TabPage2.Controls.Add(Me.LabelX9)
        Me.TabPage2.Controls.Add(Me.LabelX10)
        Me.TabPage2.Controls.Add(Me.LabelX2)
        Me.TabPage2.Controls.Add(Me.TextBoxrundown)
        Me.TabPage2.Controls.Add(Me.TextBox2up)
        Me.TabPage2.Controls.Add(Me.TextBox3down)
        Me.TabPage2.Controls.Add(Me.TextBoxrunup)
        Me.TabPage2.Controls.Add(Me.TextBox2tod)
        Me.TabPage2.Controls.Add(Me.TextBox3up)
        Me.TabPage2.Controls.Add(Me.TextBox2down)
        Me.TabPage2.Controls.Add(Me.TextBox3tod)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(598, 578)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "โพยจำนวน"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(21, 362)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(561, 90)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(24, 465)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(506, 81)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "ตรวจคุณภาพของเลขก่อนใส่ยอดและอย่าดูแค่ล่างอย่างเดียว"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(75, 305)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(67, 39)
        Me.LabelX3.TabIndex = 100
        Me.LabelX3.Text = "ยอด"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(75, 269)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 39)
        Me.LabelX4.TabIndex = 99
        Me.LabelX4.Text = "วิ่ง"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(75, 234)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 39)
        Me.LabelX5.TabIndex = 102
        Me.LabelX5.Text = "3 ตัวโต๊"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(75, 199)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(67, 39)
        Me.LabelX6.TabIndex = 101
        Me.LabelX6.Text = "3 ตัวล่าง"
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(75, 164)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(67, 39)
        Me.LabelX7.TabIndex = 96
        Me.LabelX7.Text = "2 ตัวล่าง"
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(75, 130)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(67, 39)
        Me.LabelX8.TabIndex = 95
        Me.LabelX8.Text = "3 ตัวบน"
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(75, 94)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(67, 39)
        Me.LabelX9.TabIndex = 98
        Me.LabelX9.Text = "2 ตัวบน"
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(75, 59)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(67, 39)
        Me.LabelX10.TabIndex = 97
        Me.LabelX10.Text = "วิ่งบน"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(21, 7)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(561, 39)
        Me.LabelX2.TabIndex = 86
        Me.LabelX2.Text = "พิมพ์เลข หรือ เลขโดด แล้วกดยิง"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxrundown
        '
        Me.TextBoxrundown.Location = New System.Drawing.Point(149, 312)
        Me.TextBoxrundown.Name = "TextBoxrundown"
        Me.TextBoxrundown.Size = New System.Drawing.Size(284, 26)
        Me.TextBoxrundown.TabIndex = 94
        Me.TextBoxrundown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2up
        '
        Me.TextBox2up.Location = New System.Drawing.Point(149, 66)
        Me.TextBox2up.Name = "TextBox2up"
        Me.TextBox2up.Size = New System.Drawing.Size(284, 26)
        Me.TextBox2up.TabIndex = 87
        Me.TextBox2up.Text = "0"
        Me.TextBox2up.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3down
        '
        Me.TextBox3down.Location = New System.Drawing.Point(149, 171)
        Me.TextBox3down.Name = "TextBox3down"
        Me.TextBox3down.Size = New System.Drawing.Size(284, 26)
        Me.TextBox3down.TabIndex = 90
        Me.TextBox3down.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxrunup
        '
        Me.TextBoxrunup.Location = New System.Drawing.Point(149, 276)
        Me.TextBoxrunup.Name = "TextBoxrunup"
        Me.TextBoxrunup.Size = New System.Drawing.Size(284, 26)
        Me.TextBoxrunup.TabIndex = 93
        Me.TextBoxrunup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2tod
        '
        Me.TextBox2tod.Location = New System.Drawing.Point(149, 206)
        Me.TextBox2tod.Name = "TextBox2tod"
        Me.TextBox2tod.Size = New System.Drawing.Size(284, 26)
        Me.TextBox2tod.TabIndex = 91
        Me.TextBox2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3up
        '
        Me.TextBox3up.Location = New System.Drawing.Point(149, 101)
        Me.TextBox3up.Name = "TextBox3up"
        Me.TextBox3up.Size = New System.Drawing.Size(284, 26)
        Me.TextBox3up.TabIndex = 88
        Me.TextBox3up.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2down
        '
        Me.TextBox2down.Location = New System.Drawing.Point(149, 137)
        Me.TextBox2down.Name = "TextBox2down"
        Me.TextBox2down.Size = New System.Drawing.Size(284, 26)
        Me.TextBox2down.TabIndex = 89
        Me.TextBox2down.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3tod
        '
        Me.TextBox3tod.Location = New System.Drawing.Point(149, 241)
        Me.TextBox3tod.Name = "TextBox3tod"
        Me.TextBox3tod.Size = New System.Drawing.Size(284, 26)
        Me.TextBox3tod.TabIndex = 92
        Me.TextBox3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonX1.Location = New System.Drawing.Point(262, 585)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX1.Size = New System.Drawing.Size(89, 30)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 82
        Me.ButtonX1.Text = "เท่ากับ"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextBox1, True)
        Me.TextBox1.Location = New System.Drawing.Point(93, 585)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(165, 30)
        Me.TextBox1.TabIndex = 81
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 588)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 23)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "เท่ากับเลข"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(14, 14)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(337, 563)
        Me.ListView1.TabIndex = 40
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ลำดับ"
        Me.ColumnHeader1.Width = 45
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "เท่ากับเลข"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ยอดซื้อ"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.แกไขToolStripMenuItem, Me.ลบToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(115, 52)
        '
        'แกไขToolStripMenuItem
        '
        Me.แกไขToolStripMenuItem.Name = "แกไขToolStripMenuItem"
        Me.แกไขToolStripMenuItem.Size = New System.Drawing.Size(114, 24)
        Me.แกไขToolStripMenuItem.Text = "แก้ไข"
        '
        'ลบToolStripMenuItem
        '
        Me.ลบToolStripMenuItem.Name = "ลบToolStripMenuItem"
        Me.ลบToolStripMenuItem.Size = New System.Drawing.Size(114, 24)
        Me.ลบToolStripMenuItem.Text = "ลบออก"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Location = New System.Drawing.Point(347, 178)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(27, 71)
        Me.Panel1.TabIndex = 85
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'ItemPanel1
        '
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ItemPanel1.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ItemPanel1.BackgroundStyle.Class = "ItemContainer"
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Controls.Add(Me.PanelEx2)
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem1})
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 42)
        Me.ItemPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.ResizeItemsToFit = False
        Me.ItemPanel1.Size = New System.Drawing.Size(984, 629)
        Me.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.ItemPanel1.TabIndex = 2
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.Control = Me.PanelEx2
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(444, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 33)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "เลขวิ่ง = เลขบน-ล่าง จำนวนเท่ากัน"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(455, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 33)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "เลขวิ่ง = เลขบน-ล่าง จำนวนเท่ากัน"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSettings4_Jaw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 671)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings4_Jaw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เพิ่มเลขพิเศษ"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ItemPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents U_2DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_2TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_2UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_RUNDOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_RUNUP As DevComponents.DotNetBar.ButtonX
End Class
