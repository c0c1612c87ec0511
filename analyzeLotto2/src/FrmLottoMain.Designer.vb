Partial Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoMain))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Labelof1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Labelof2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.Checktod2_UN = New System.Windows.Forms.CheckBox
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX
        Me.CheckrunDown_UN = New System.Windows.Forms.CheckBox
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.CheckrunUP_UN = New System.Windows.Forms.CheckBox
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBoxtod_UN = New System.Windows.Forms.CheckBox
        Me.CheckBox3Down_UN = New System.Windows.Forms.CheckBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ทำใบปะหนาF5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.พมพใบปะหนาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพใบปะหนาสำเนาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เซฟรปใบปะหนาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.พมพใบสรปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพใบสรปมสำเนาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เซฟรปใบสรปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.แกไขToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ลบToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckBox2DOwn_UN = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3UP_UN = New System.Windows.Forms.CheckBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.CheckBox2UP_UN = New System.Windows.Forms.CheckBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX
        Me.T5tod_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T5tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.T4tod_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T4tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.Tother_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tother = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod2_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod2_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP_UN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP_PER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Tname = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Thouse = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tlink = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button6 = New System.Windows.Forms.Button
        Me.Tpay_sp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Ttel = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button5 = New System.Windows.Forms.Button
        Me.Tbank_no = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tpay_debt = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.Tbank_type = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tbank_name = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tbank_province = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tbank_branch = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.Tbank = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tprovince = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tamper = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.Ttambon = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.ItemPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1010, 33)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "ระบบบัญชีสลากกินแบ่งรัฐบาล ©Copyright by owner@mail.example"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Labelof1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Labelof2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(726, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel1.Size = New System.Drawing.Size(284, 33)
        Me.Panel1.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(19, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "-->"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(51, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "<-"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Labelof1
        '
        Me.Labelof1.BackColor = System.Drawing.Color.Black
        Me.Labelof1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Labelof1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelof1.ForeColor = System.Drawing.Color.Yellow
        Me.Labelof1.Location = New System.Drawing.Point(77, 5)
        Me.Labelof1.Name = "Labelof1"
        Me.Labelof1.Size = New System.Drawing.Size(56, 23)
        Me.Labelof1.TabIndex = 4
        Me.Labelof1.Text = "1/xx"
        Me.Labelof1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(133, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Of"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelof2
        '
        Me.Labelof2.BackColor = System.Drawing.Color.Black
        Me.Labelof2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Labelof2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelof2.ForeColor = System.Drawing.Color.Yellow
        Me.Labelof2.Location = New System.Drawing.Point(170, 5)
        Me.Labelof2.Name = "Labelof2"
        Me.Labelof2.Size = New System.Drawing.Size(56, 23)
        Me.Labelof2.TabIndex = 2
        Me.Labelof2.Text = "1/xx"
        Me.Labelof2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(226, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "<-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(252, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "-->"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.PanelEx7)
        Me.PanelEx2.Controls.Add(Me.Checktod2_UN)
        Me.PanelEx2.Controls.Add(Me.ButtonX15)
        Me.PanelEx2.Controls.Add(Me.CheckrunDown_UN)
        Me.PanelEx2.Controls.Add(Me.ButtonX14)
        Me.PanelEx2.Controls.Add(Me.CheckrunUP_UN)
        Me.PanelEx2.Controls.Add(Me.PanelEx8)
        Me.PanelEx2.Controls.Add(Me.CheckBoxtod_UN)
        Me.PanelEx2.Controls.Add(Me.CheckBox3Down_UN)
        Me.PanelEx2.Controls.Add(Me.ListView1)
        Me.PanelEx2.Controls.Add(Me.CheckBox2DOwn_UN)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.CheckBox3UP_UN)
        Me.PanelEx2.Controls.Add(Me.RadioButton3)
        Me.PanelEx2.Controls.Add(Me.CheckBox2UP_UN)
        Me.PanelEx2.Controls.Add(Me.RadioButton2)
        Me.PanelEx2.Controls.Add(Me.RadioButton1)
        Me.PanelEx2.Controls.Add(Me.ButtonX13)
        Me.PanelEx2.Controls.Add(Me.ButtonX11)
        Me.PanelEx2.Controls.Add(Me.ButtonX10)
        Me.PanelEx2.Controls.Add(Me.ButtonX8)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX9)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.PanelEx6)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.PanelEx5)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Location = New System.Drawing.Point(-1, 3)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1012, 582)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(793, 560)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 16)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "กรุณาคำนวณ[F10] หากมีแก้ไข"
        '
        'PanelEx7
        '
        Me.PanelEx7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx7.Controls.Add(Me.LabelX17)
        Me.PanelEx7.Controls.Add(Me.LabelX16)
        Me.PanelEx7.Location = New System.Drawing.Point(33, 164)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(920, 50)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 15
        Me.PanelEx7.Visible = False
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.Location = New System.Drawing.Point(3, 5)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(914, 23)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBarX1"
        '
        'LabelX17
        '
        Me.LabelX17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX17.BackgroundStyle.Class = ""
        Me.LabelX17.Location = New System.Drawing.Point(648, 24)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(269, 23)
        Me.LabelX17.TabIndex = 2
        Me.LabelX17.Text = "Last downloaded date = "
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.Class = ""
        Me.LabelX16.Location = New System.Drawing.Point(3, 26)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(269, 23)
        Me.LabelX16.TabIndex = 1
        Me.LabelX16.Text = "กำลัง download ข้อมูลจากเว็บ...."
        '
        'Checktod2_UN
        '
        Me.Checktod2_UN.AutoSize = True
        Me.Checktod2_UN.Enabled = False
        Me.Checktod2_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Checktod2_UN.Location = New System.Drawing.Point(925, 271)
        Me.Checktod2_UN.Name = "Checktod2_UN"
        Me.Checktod2_UN.Size = New System.Drawing.Size(87, 20)
        Me.Checktod2_UN.TabIndex = 47
        Me.Checktod2_UN.Text = "ล่างลอย"
        Me.Checktod2_UN.UseVisualStyleBackColor = True
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX15.FocusCuesEnabled = False
        Me.ButtonX15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX15.Image = CType(resources.GetObject("ButtonX15.Image"), System.Drawing.Image)
        Me.ButtonX15.Location = New System.Drawing.Point(6, 556)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX15.Size = New System.Drawing.Size(147, 23)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX15.TabIndex = 21
        Me.ButtonX15.Text = "คำนวณ ⁄ ยอดขาย [F10]"
        '
        'CheckrunDown_UN
        '
        Me.CheckrunDown_UN.AutoSize = True
        Me.CheckrunDown_UN.Enabled = False
        Me.CheckrunDown_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunDown_UN.Location = New System.Drawing.Point(925, 242)
        Me.CheckrunDown_UN.Name = "CheckrunDown_UN"
        Me.CheckrunDown_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckrunDown_UN.TabIndex = 47
        Me.CheckrunDown_UN.Text = "ล่างลอย"
        Me.CheckrunDown_UN.UseVisualStyleBackColor = True
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX14.FocusCuesEnabled = False
        Me.ButtonX14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX14.Location = New System.Drawing.Point(6, 467)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX14.Size = New System.Drawing.Size(249, 27)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.TabIndex = 21
        Me.ButtonX14.Text = "รายการอั้น ⁄ ยอดตัด && บั้ง && เสียว"
        '
        'CheckrunUP_UN
        '
        Me.CheckrunUP_UN.AutoSize = True
        Me.CheckrunUP_UN.Enabled = False
        Me.CheckrunUP_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckrunUP_UN.Location = New System.Drawing.Point(925, 213)
        Me.CheckrunUP_UN.Name = "CheckrunUP_UN"
        Me.CheckrunUP_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckrunUP_UN.TabIndex = 47
        Me.CheckrunUP_UN.Text = "ล่างลอย"
        Me.CheckrunUP_UN.UseVisualStyleBackColor = True
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx8.Location = New System.Drawing.Point(6, 4)
        Me.PanelEx8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(249, 32)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 20
        Me.PanelEx8.Text = "รายชื่อสมาชิกตัดหุ้น"
        '
        'CheckBoxtod_UN
        '
        Me.CheckBoxtod_UN.AutoSize = True
        Me.CheckBoxtod_UN.Enabled = False
        Me.CheckBoxtod_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxtod_UN.Location = New System.Drawing.Point(925, 184)
        Me.CheckBoxtod_UN.Name = "CheckBoxtod_UN"
        Me.CheckBoxtod_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckBoxtod_UN.TabIndex = 47
        Me.CheckBoxtod_UN.Text = "ล่างลอย"
        Me.CheckBoxtod_UN.UseVisualStyleBackColor = True
        '
        'CheckBox3Down_UN
        '
        Me.CheckBox3Down_UN.AutoSize = True
        Me.CheckBox3Down_UN.Enabled = False
        Me.CheckBox3Down_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3Down_UN.Location = New System.Drawing.Point(925, 156)
        Me.CheckBox3Down_UN.Name = "CheckBox3Down_UN"
        Me.CheckBox3Down_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckBox3Down_UN.TabIndex = 47
        Me.CheckBox3Down_UN.Text = "ล่างลอย"
        Me.CheckBox3Down_UN.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(6, 35)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(249, 433)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No."
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 95
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ยอดชำระ"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem, Me.ToolStripSeparator4, Me.ทำใบปะหนาF5ToolStripMenuItem, Me.ToolStripSeparator2, Me.พมพใบปะหนาToolStripMenuItem, Me.พมพใบปะหนาสำเนาToolStripMenuItem, Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem, Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem, Me.เซฟรปใบปะหนาToolStripMenuItem, Me.ToolStripSeparator1, Me.พมพใบสรปToolStripMenuItem, Me.พมพใบสรปมสำเนาToolStripMenuItem, Me.เซฟรปใบสรปToolStripMenuItem, Me.ToolStripSeparator3, Me.แกไขToolStripMenuItem, Me.ลบToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(241, 292)
        '
        'ดงขอมลจากโปรแกรมคดToolStripMenuItem
        '
        Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem.Image = My.Resources.Resources.add
        Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem.Name = "ดงขอมลจากโปรแกรมคดToolStripMenuItem"
        Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ดงขอมลจากโปรแกรมคดToolStripMenuItem.Text = "ดึงข้อมูลจากโปรแกรมคำนวณ"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(237, 6)
        '
        'ทำใบปะหนาF5ToolStripMenuItem
        '
        Me.ทำใบปะหนาF5ToolStripMenuItem.Image = My.Resources.Resources.HD_up
        Me.ทำใบปะหนาF5ToolStripMenuItem.Name = "ทำใบปะหนาF5ToolStripMenuItem"
        Me.ทำใบปะหนาF5ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ทำใบปะหนาF5ToolStripMenuItem.Text = "ส่ง & เรียกดู รายการซื้อ & ทำใบปะหน้า(F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(237, 6)
        '
        'พมพใบปะหนาToolStripMenuItem
        '
        Me.พมพใบปะหนาToolStripMenuItem.Image = My.Resources.Resources.print
        Me.พมพใบปะหนาToolStripMenuItem.Name = "พมพใบปะหนาToolStripMenuItem"
        Me.พมพใบปะหนาToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบปะหนาToolStripMenuItem.Text = "พิมพ์ใบปะหน้า"
        '
        'พมพใบปะหนาสำเนาToolStripMenuItem
        '
        Me.พมพใบปะหนาสำเนาToolStripMenuItem.Image = CType(resources.GetObject("พมพใบปะหนาสำเนาToolStripMenuItem.Image"), System.Drawing.Image)
        Me.พมพใบปะหนาสำเนาToolStripMenuItem.Name = "พมพใบปะหนาสำเนาToolStripMenuItem"
        Me.พมพใบปะหนาสำเนาToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบปะหนาสำเนาToolStripMenuItem.Text = "พิมพ์ใบปะหน้าสำเนา"
        '
        'พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem
        '
        Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem.Image = My.Resources.Resources.print
        Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem.Name = "พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem"
        Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem.Text = "พิมพ์ใบปะหน้าเฉพาะยอดซื้อ"
        '
        'พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem
        '
        Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem.Image = My.Resources.Resources.print
        Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem.Name = "พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem"
        Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem.Text = "พิมพ์ใบปะหน้าเฉพาะยอดถูก"
        '
        'เซฟรปใบปะหนาToolStripMenuItem
        '
        Me.เซฟรปใบปะหนาToolStripMenuItem.Image = CType(resources.GetObject("เซฟรปใบปะหนาToolStripMenuItem.Image"), System.Drawing.Image)
        Me.เซฟรปใบปะหนาToolStripMenuItem.Name = "เซฟรปใบปะหนาToolStripMenuItem"
        Me.เซฟรปใบปะหนาToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.เซฟรปใบปะหนาToolStripMenuItem.Text = "เซฟรูปใบปะหน้า"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(237, 6)
        '
        'พมพใบสรปToolStripMenuItem
        '
        Me.พมพใบสรปToolStripMenuItem.Image = CType(resources.GetObject("พมพใบสรปToolStripMenuItem.Image"), System.Drawing.Image)
        Me.พมพใบสรปToolStripMenuItem.Name = "พมพใบสรปToolStripMenuItem"
        Me.พมพใบสรปToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบสรปToolStripMenuItem.Text = "พิมพ์ใบสรุป"
        '
        'พมพใบสรปมสำเนาToolStripMenuItem
        '
        Me.พมพใบสรปมสำเนาToolStripMenuItem.Image = CType(resources.GetObject("พมพใบสรปมสำเนาToolStripMenuItem.Image"), System.Drawing.Image)
        Me.พมพใบสรปมสำเนาToolStripMenuItem.Name = "พมพใบสรปมสำเนาToolStripMenuItem"
        Me.พมพใบสรปมสำเนาToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.พมพใบสรปมสำเนาToolStripMenuItem.Text = "พิมพ์ใบสรุปมีสำเนา"
        '
        'เซฟรปใบสรปToolStripMenuItem
        '
        Me.เซฟรปใบสรปToolStripMenuItem.Image = CType(resources.GetObject("เซฟรปใบสรปToolStripMenuItem.Image"), System.Drawing.Image)
        Me.เซฟรปใบสรปToolStripMenuItem.Name = "เซฟรปใบสรปToolStripMenuItem"
        Me.เซฟรปใบสรปToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.เซฟรปใบสรปToolStripMenuItem.Text = "เซฟรูปใบสรุป"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(237, 6)
        '
        'แกไขToolStripMenuItem
        '
        Me.แกไขToolStripMenuItem.Image = My.Resources.Resources.edit
        Me.แกไขToolStripMenuItem.Name = "แกไขToolStripMenuItem"
        Me.แกไขToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.แกไขToolStripMenuItem.Text = "แก้ไข"
        '
        'ลบToolStripMenuItem
        '
        Me.ลบToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.ลบToolStripMenuItem.Name = "ลบToolStripMenuItem"
        Me.ลบToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ลบToolStripMenuItem.Text = "ลบออกจากรายชื่อ"
        '
        'CheckBox2DOwn_UN
        '
        Me.CheckBox2DOwn_UN.AutoSize = True
        Me.CheckBox2DOwn_UN.Enabled = False
        Me.CheckBox2DOwn_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2DOwn_UN.Location = New System.Drawing.Point(925, 127)
        Me.CheckBox2DOwn_UN.Name = "CheckBox2DOwn_UN"
        Me.CheckBox2DOwn_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckBox2DOwn_UN.TabIndex = 47
        Me.CheckBox2DOwn_UN.Text = "ล่างลอย"
        Me.CheckBox2DOwn_UN.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(159, 560)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "จะคำนวณอันแรกสุดเสมอ"
        '
        'CheckBox3UP_UN
        '
        Me.CheckBox3UP_UN.AutoSize = True
        Me.CheckBox3UP_UN.Enabled = False
        Me.CheckBox3UP_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3UP_UN.Location = New System.Drawing.Point(925, 97)
        Me.CheckBox3UP_UN.Name = "CheckBox3UP_UN"
        Me.CheckBox3UP_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckBox3UP_UN.TabIndex = 47
        Me.CheckBox3UP_UN.Text = "ล่างลอย"
        Me.CheckBox3UP_UN.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(673, 558)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(103, 20)
        Me.RadioButton3.TabIndex = 17
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "T เสียว แยกอั้น"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'CheckBox2UP_UN
        '
        Me.CheckBox2UP_UN.AutoSize = True
        Me.CheckBox2UP_UN.Enabled = False
        Me.CheckBox2UP_UN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2UP_UN.Location = New System.Drawing.Point(925, 67)
        Me.CheckBox2UP_UN.Name = "CheckBox2UP_UN"
        Me.CheckBox2UP_UN.Size = New System.Drawing.Size(87, 20)
        Me.CheckBox2UP_UN.TabIndex = 47
        Me.CheckBox2UP_UN.Text = "ล่างลอย"
        Me.CheckBox2UP_UN.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(494, 558)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(169, 20)
        Me.RadioButton2.TabIndex = 17
        Me.RadioButton2.Text = "ย 3 ตัว แยกตัดหุ้น"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(334, 558)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(154, 20)
        Me.RadioButton1.TabIndex = 17
        Me.RadioButton1.Text = "ย 3 ตัว แยกอั้น"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX13.FocusCuesEnabled = False
        Me.ButtonX13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX13.Location = New System.Drawing.Point(909, 501)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(99, 51)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 16
        Me.ButtonX13.Text = "ยอดรวม"
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX11.FocusCuesEnabled = False
        Me.ButtonX11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX11.Location = New System.Drawing.Point(808, 501)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(98, 51)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 14
        Me.ButtonX11.Text = "ยอดรวม"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Font = New System.Drawing.Font("Tahoma", 9.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonX10.Location = New System.Drawing.Point(667, 501)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(137, 51)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 13
        Me.ButtonX10.Text = "ยอดขาย / 4 ตัวหน้าตรง"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX8.Location = New System.Drawing.Point(521, 501)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 11
        Me.ButtonX8.Text = "รวม"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX4.Location = New System.Drawing.Point(229, 501)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 7
        Me.ButtonX4.Text = "ยอดรวม"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX6.Location = New System.Drawing.Point(375, 501)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 9
        Me.ButtonX6.Text = "ยอดรวม"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(83, 501)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 5
        Me.ButtonX2.Text = "ยอดรวม"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX9.Location = New System.Drawing.Point(594, 501)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 12
        Me.ButtonX9.Text = "ยอดรวม"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX7.Location = New System.Drawing.Point(448, 501)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 10
        Me.ButtonX7.Text = "ยอดรวม"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Location = New System.Drawing.Point(156, 501)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 6
        Me.ButtonX3.Text = "ยอดรวม"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX5.Location = New System.Drawing.Point(302, 501)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(70, 51)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 8
        Me.ButtonX5.Text = "ยอดรวม"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(6, 501)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(74, 51)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "ยอดรวม"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.ButtonX16)
        Me.PanelEx6.Controls.Add(Me.T5tod_PER)
        Me.PanelEx6.Controls.Add(Me.T5tod)
        Me.PanelEx6.Controls.Add(Me.LabelX26)
        Me.PanelEx6.Controls.Add(Me.T4tod_PER)
        Me.PanelEx6.Controls.Add(Me.T4tod)
        Me.PanelEx6.Controls.Add(Me.LabelX25)
        Me.PanelEx6.Controls.Add(Me.Tother_PER)
        Me.PanelEx6.Controls.Add(Me.Tother)
        Me.PanelEx6.Controls.Add(Me.Ttod2_PER)
        Me.PanelEx6.Controls.Add(Me.TrunDown_PER)
        Me.PanelEx6.Controls.Add(Me.TrunUP_PER)
        Me.PanelEx6.Controls.Add(Me.Ttod_PER)
        Me.PanelEx6.Controls.Add(Me.T3Down_PER)
        Me.PanelEx6.Controls.Add(Me.T2DOwn_PER)
        Me.PanelEx6.Controls.Add(Me.Ttod2_UN)
        Me.PanelEx6.Controls.Add(Me.Ttod2)
        Me.PanelEx6.Controls.Add(Me.TrunDown_UN)
        Me.PanelEx6.Controls.Add(Me.TrunDown)
        Me.PanelEx6.Controls.Add(Me.TrunUP_UN)
        Me.PanelEx6.Controls.Add(Me.TrunUP)
        Me.PanelEx6.Controls.Add(Me.Ttod_UN)
        Me.PanelEx6.Controls.Add(Me.Ttod)
        Me.PanelEx6.Controls.Add(Me.T3Down_UN)
        Me.PanelEx6.Controls.Add(Me.T3Down)
        Me.PanelEx6.Controls.Add(Me.T2DOwn_UN)
        Me.PanelEx6.Controls.Add(Me.T2DOwn)
        Me.PanelEx6.Controls.Add(Me.T3UP_UN)
        Me.PanelEx6.Controls.Add(Me.T3UP)
        Me.PanelEx6.Controls.Add(Me.T2UP_UN)
        Me.PanelEx6.Controls.Add(Me.T2UP)
        Me.PanelEx6.Controls.Add(Me.T3UP_PER)
        Me.PanelEx6.Controls.Add(Me.T2UP_PER)
        Me.PanelEx6.Controls.Add(Me.LabelX22)
        Me.PanelEx6.Controls.Add(Me.LabelX24)
        Me.PanelEx6.Controls.Add(Me.LabelX18)
        Me.PanelEx6.Controls.Add(Me.LabelX37)
        Me.PanelEx6.Controls.Add(Me.LabelX29)
        Me.PanelEx6.Controls.Add(Me.LabelX30)
        Me.PanelEx6.Controls.Add(Me.LabelX31)
        Me.PanelEx6.Controls.Add(Me.LabelX32)
        Me.PanelEx6.Controls.Add(Me.LabelX33)
        Me.PanelEx6.Controls.Add(Me.LabelX34)
        Me.PanelEx6.Controls.Add(Me.LabelX35)
        Me.PanelEx6.Controls.Add(Me.LabelX36)
        Me.PanelEx6.Controls.Add(Me.ButtonX12)
        Me.PanelEx6.Controls.Add(Me.LabelX19)
        Me.PanelEx6.Controls.Add(Me.LabelX23)
        Me.PanelEx6.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx6.Location = New System.Drawing.Point(594, 35)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(326, 459)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 3
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX16.FocusCuesEnabled = False
        Me.ButtonX16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonX16.Image = CType(resources.GetObject("ButtonX16.Image"), System.Drawing.Image)
        Me.ButtonX16.Location = New System.Drawing.Point(178, 393)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(131, 58)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX16.TabIndex = 53
        Me.ButtonX16.Text = "ยอดชำระ"
        Me.ButtonX16.Visible = False
        '
        'T5tod_PER
        '
        Me.T5tod_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T5tod_PER.Border.Class = "TextBoxBorder"
        Me.T5tod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5tod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T5tod_PER, True)
        Me.T5tod_PER.Location = New System.Drawing.Point(76, 317)
        Me.T5tod_PER.Name = "T5tod_PER"
        Me.T5tod_PER.Size = New System.Drawing.Size(67, 27)
        Me.T5tod_PER.TabIndex = 51
        Me.T5tod_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T5tod
        '
        Me.T5tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T5tod.Border.Class = "TextBoxBorder"
        Me.T5tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T5tod, True)
        Me.T5tod.Location = New System.Drawing.Point(160, 317)
        Me.T5tod.Name = "T5tod"
        Me.T5tod.Size = New System.Drawing.Size(65, 27)
        Me.T5tod.TabIndex = 50
        Me.T5tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.Class = ""
        Me.LabelX26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX26.Location = New System.Drawing.Point(3, 315)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(67, 29)
        Me.LabelX26.TabIndex = 52
        Me.LabelX26.Text = "เสียว"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'T4tod_PER
        '
        Me.T4tod_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T4tod_PER.Border.Class = "TextBoxBorder"
        Me.T4tod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4tod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T4tod_PER, True)
        Me.T4tod_PER.Location = New System.Drawing.Point(76, 288)
        Me.T4tod_PER.Name = "T4tod_PER"
        Me.T4tod_PER.Size = New System.Drawing.Size(67, 27)
        Me.T4tod_PER.TabIndex = 48
        Me.T4tod_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T4tod
        '
        Me.T4tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T4tod.Border.Class = "TextBoxBorder"
        Me.T4tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T4tod, True)
        Me.T4tod.Location = New System.Drawing.Point(160, 288)
        Me.T4tod.Name = "T4tod"
        Me.T4tod.Size = New System.Drawing.Size(65, 27)
        Me.T4tod.TabIndex = 47
        Me.T4tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.Class = ""
        Me.LabelX25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(3, 286)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(67, 29)
        Me.LabelX25.TabIndex = 49
        Me.LabelX25.Text = "สามตัว"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Tother_PER
        '
        Me.Tother_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tother_PER.Border.Class = "TextBoxBorder"
        Me.Tother_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tother_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tother_PER, True)
        Me.Tother_PER.Location = New System.Drawing.Point(76, 259)
        Me.Tother_PER.Name = "Tother_PER"
        Me.Tother_PER.Size = New System.Drawing.Size(67, 27)
        Me.Tother_PER.TabIndex = 44
        Me.Tother_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tother
        '
        Me.Tother.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tother.Border.Class = "TextBoxBorder"
        Me.Tother.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tother.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tother, True)
        Me.Tother.Location = New System.Drawing.Point(160, 259)
        Me.Tother.Name = "Tother"
        Me.Tother.Size = New System.Drawing.Size(65, 27)
        Me.Tother.TabIndex = 43
        Me.Tother.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod2_PER
        '
        Me.Ttod2_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttod2_PER.Border.Class = "TextBoxBorder"
        Me.Ttod2_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod2_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod2_PER, True)
        Me.Ttod2_PER.Location = New System.Drawing.Point(76, 230)
        Me.Ttod2_PER.Name = "Ttod2_PER"
        Me.Ttod2_PER.Size = New System.Drawing.Size(67, 27)
        Me.Ttod2_PER.TabIndex = 30
        Me.Ttod2_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown_PER
        '
        Me.TrunDown_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrunDown_PER.Border.Class = "TextBoxBorder"
        Me.TrunDown_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown_PER, True)
        Me.TrunDown_PER.Location = New System.Drawing.Point(76, 201)
        Me.TrunDown_PER.Name = "TrunDown_PER"
        Me.TrunDown_PER.Size = New System.Drawing.Size(67, 27)
        Me.TrunDown_PER.TabIndex = 29
        Me.TrunDown_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP_PER
        '
        Me.TrunUP_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrunUP_PER.Border.Class = "TextBoxBorder"
        Me.TrunUP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP_PER, True)
        Me.TrunUP_PER.Location = New System.Drawing.Point(76, 172)
        Me.TrunUP_PER.Name = "TrunUP_PER"
        Me.TrunUP_PER.Size = New System.Drawing.Size(67, 27)
        Me.TrunUP_PER.TabIndex = 28
        Me.TrunUP_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod_PER
        '
        Me.Ttod_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttod_PER.Border.Class = "TextBoxBorder"
        Me.Ttod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod_PER, True)
        Me.Ttod_PER.Location = New System.Drawing.Point(76, 143)
        Me.Ttod_PER.Name = "Ttod_PER"
        Me.Ttod_PER.Size = New System.Drawing.Size(67, 27)
        Me.Ttod_PER.TabIndex = 27
        Me.Ttod_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down_PER
        '
        Me.T3Down_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T3Down_PER.Border.Class = "TextBoxBorder"
        Me.T3Down_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down_PER, True)
        Me.T3Down_PER.Location = New System.Drawing.Point(76, 114)
        Me.T3Down_PER.Name = "T3Down_PER"
        Me.T3Down_PER.Size = New System.Drawing.Size(67, 27)
        Me.T3Down_PER.TabIndex = 26
        Me.T3Down_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn_PER
        '
        Me.T2DOwn_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T2DOwn_PER.Border.Class = "TextBoxBorder"
        Me.T2DOwn_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn_PER, True)
        Me.T2DOwn_PER.Location = New System.Drawing.Point(76, 85)
        Me.T2DOwn_PER.Name = "T2DOwn_PER"
        Me.T2DOwn_PER.Size = New System.Drawing.Size(67, 27)
        Me.T2DOwn_PER.TabIndex = 25
        Me.T2DOwn_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod2_UN
        '
        Me.Ttod2_UN.BackColor = System.Drawing.Color.MistyRose
        Me.Ttod2_UN.Border.Class = "TextBoxBorder"
        Me.Ttod2_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod2_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod2_UN, True)
        Me.Ttod2_UN.Location = New System.Drawing.Point(242, 230)
        Me.Ttod2_UN.Name = "Ttod2_UN"
        Me.Ttod2_UN.Size = New System.Drawing.Size(65, 27)
        Me.Ttod2_UN.TabIndex = 8
        Me.Ttod2_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod2
        '
        Me.Ttod2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttod2.Border.Class = "TextBoxBorder"
        Me.Ttod2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod2, True)
        Me.Ttod2.Location = New System.Drawing.Point(160, 230)
        Me.Ttod2.Name = "Ttod2"
        Me.Ttod2.Size = New System.Drawing.Size(65, 27)
        Me.Ttod2.TabIndex = 8
        Me.Ttod2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown_UN
        '
        Me.TrunDown_UN.BackColor = System.Drawing.Color.MistyRose
        Me.TrunDown_UN.Border.Class = "TextBoxBorder"
        Me.TrunDown_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown_UN, True)
        Me.TrunDown_UN.Location = New System.Drawing.Point(242, 201)
        Me.TrunDown_UN.Name = "TrunDown_UN"
        Me.TrunDown_UN.Size = New System.Drawing.Size(65, 27)
        Me.TrunDown_UN.TabIndex = 8
        Me.TrunDown_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown
        '
        Me.TrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown, True)
        Me.TrunDown.Location = New System.Drawing.Point(160, 201)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.Size = New System.Drawing.Size(65, 27)
        Me.TrunDown.TabIndex = 8
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP_UN
        '
        Me.TrunUP_UN.BackColor = System.Drawing.Color.MistyRose
        Me.TrunUP_UN.Border.Class = "TextBoxBorder"
        Me.TrunUP_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP_UN, True)
        Me.TrunUP_UN.Location = New System.Drawing.Point(242, 172)
        Me.TrunUP_UN.Name = "TrunUP_UN"
        Me.TrunUP_UN.Size = New System.Drawing.Size(65, 27)
        Me.TrunUP_UN.TabIndex = 7
        Me.TrunUP_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP
        '
        Me.TrunUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrunUP.Border.Class = "TextBoxBorder"
        Me.TrunUP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP, True)
        Me.TrunUP.Location = New System.Drawing.Point(160, 172)
        Me.TrunUP.Name = "TrunUP"
        Me.TrunUP.Size = New System.Drawing.Size(65, 27)
        Me.TrunUP.TabIndex = 7
        Me.TrunUP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod_UN
        '
        Me.Ttod_UN.BackColor = System.Drawing.Color.MistyRose
        Me.Ttod_UN.Border.Class = "TextBoxBorder"
        Me.Ttod_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod_UN, True)
        Me.Ttod_UN.Location = New System.Drawing.Point(242, 143)
        Me.Ttod_UN.Name = "Ttod_UN"
        Me.Ttod_UN.Size = New System.Drawing.Size(65, 27)
        Me.Ttod_UN.TabIndex = 6
        Me.Ttod_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ttod
        '
        Me.Ttod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttod.Border.Class = "TextBoxBorder"
        Me.Ttod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod, True)
        Me.Ttod.Location = New System.Drawing.Point(160, 143)
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(65, 27)
        Me.Ttod.TabIndex = 6
        Me.Ttod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down_UN
        '
        Me.T3Down_UN.BackColor = System.Drawing.Color.MistyRose
        Me.T3Down_UN.Border.Class = "TextBoxBorder"
        Me.T3Down_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down_UN, True)
        Me.T3Down_UN.Location = New System.Drawing.Point(242, 114)
        Me.T3Down_UN.Name = "T3Down_UN"
        Me.T3Down_UN.Size = New System.Drawing.Size(65, 27)
        Me.T3Down_UN.TabIndex = 5
        Me.T3Down_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down
        '
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down, True)
        Me.T3Down.Location = New System.Drawing.Point(160, 114)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.Size = New System.Drawing.Size(65, 27)
        Me.T3Down.TabIndex = 5
        Me.T3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn_UN
        '
        Me.T2DOwn_UN.BackColor = System.Drawing.Color.MistyRose
        Me.T2DOwn_UN.Border.Class = "TextBoxBorder"
        Me.T2DOwn_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn_UN, True)
        Me.T2DOwn_UN.Location = New System.Drawing.Point(242, 85)
        Me.T2DOwn_UN.Name = "T2DOwn_UN"
        Me.T2DOwn_UN.Size = New System.Drawing.Size(65, 27)
        Me.T2DOwn_UN.TabIndex = 4
        Me.T2DOwn_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn
        '
        Me.T2DOwn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T2DOwn.Border.Class = "TextBoxBorder"
        Me.T2DOwn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn, True)
        Me.T2DOwn.Location = New System.Drawing.Point(160, 85)
        Me.T2DOwn.Name = "T2DOwn"
        Me.T2DOwn.Size = New System.Drawing.Size(65, 27)
        Me.T2DOwn.TabIndex = 4
        Me.T2DOwn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP_UN
        '
        Me.T3UP_UN.BackColor = System.Drawing.Color.MistyRose
        Me.T3UP_UN.Border.Class = "TextBoxBorder"
        Me.T3UP_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP_UN, True)
        Me.T3UP_UN.Location = New System.Drawing.Point(242, 56)
        Me.T3UP_UN.Name = "T3UP_UN"
        Me.T3UP_UN.Size = New System.Drawing.Size(65, 27)
        Me.T3UP_UN.TabIndex = 3
        Me.T3UP_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP
        '
        Me.T3UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T3UP.Border.Class = "TextBoxBorder"
        Me.T3UP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP, True)
        Me.T3UP.Location = New System.Drawing.Point(160, 56)
        Me.T3UP.Name = "T3UP"
        Me.T3UP.Size = New System.Drawing.Size(65, 27)
        Me.T3UP.TabIndex = 3
        Me.T3UP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP_UN
        '
        Me.T2UP_UN.BackColor = System.Drawing.Color.MistyRose
        Me.T2UP_UN.Border.Class = "TextBoxBorder"
        Me.T2UP_UN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP_UN, True)
        Me.T2UP_UN.Location = New System.Drawing.Point(242, 27)
        Me.T2UP_UN.Name = "T2UP_UN"
        Me.T2UP_UN.Size = New System.Drawing.Size(65, 27)
        Me.T2UP_UN.TabIndex = 2
        Me.T2UP_UN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP
        '
        Me.T2UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T2UP.Border.Class = "TextBoxBorder"
        Me.T2UP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP, True)
        Me.T2UP.Location = New System.Drawing.Point(160, 27)
        Me.T2UP.Name = "T2UP"
        Me.T2UP.Size = New System.Drawing.Size(65, 27)
        Me.T2UP.TabIndex = 2
        Me.T2UP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP_PER
        '
        Me.T3UP_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T3UP_PER.Border.Class = "TextBoxBorder"
        Me.T3UP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP_PER, True)
        Me.T3UP_PER.Location = New System.Drawing.Point(76, 56)
        Me.T3UP_PER.Name = "T3UP_PER"
        Me.T3UP_PER.Size = New System.Drawing.Size(67, 27)
        Me.T3UP_PER.TabIndex = 1
        Me.T3UP_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP_PER
        '
        Me.T2UP_PER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T2UP_PER.Border.Class = "TextBoxBorder"
        Me.T2UP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP_PER, True)
        Me.T2UP_PER.Location = New System.Drawing.Point(76, 27)
        Me.T2UP_PER.Name = "T2UP_PER"
        Me.T2UP_PER.Size = New System.Drawing.Size(67, 27)
        Me.T2UP_PER.TabIndex = 0
        Me.T2UP_PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.Class = ""
        Me.LabelX22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(3, 257)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(67, 29)
        Me.LabelX22.TabIndex = 45
        Me.LabelX22.Text = "บน"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.Class = ""
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(239, 0)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(84, 33)
        Me.LabelX24.TabIndex = 32
        Me.LabelX24.Text = "ยอดตัด"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.Class = ""
        Me.LabelX18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(157, 0)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(84, 33)
        Me.LabelX18.TabIndex = 32
        Me.LabelX18.Text = "ยอดอั้น"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX37
        '
        Me.LabelX37.BackgroundStyle.Class = ""
        Me.LabelX37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX37.Location = New System.Drawing.Point(74, 1)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(82, 33)
        Me.LabelX37.TabIndex = 31
        Me.LabelX37.Text = "ยอดซื้อรวม"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.Class = ""
        Me.LabelX29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX29.Location = New System.Drawing.Point(3, 230)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(67, 24)
        Me.LabelX29.TabIndex = 22
        Me.LabelX29.Text = "บน"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX30
        '
        Me.LabelX30.BackgroundStyle.Class = ""
        Me.LabelX30.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX30.Location = New System.Drawing.Point(3, 202)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(67, 28)
        Me.LabelX30.TabIndex = 21
        Me.LabelX30.Text = "สามตัว"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX31
        '
        Me.LabelX31.BackgroundStyle.Class = ""
        Me.LabelX31.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX31.Location = New System.Drawing.Point(3, 173)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(67, 23)
        Me.LabelX31.TabIndex = 24
        Me.LabelX31.Text = "บน"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX32
        '
        Me.LabelX32.BackgroundStyle.Class = ""
        Me.LabelX32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX32.Location = New System.Drawing.Point(3, 143)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(67, 24)
        Me.LabelX32.TabIndex = 23
        Me.LabelX32.Text = "เสียว"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.Class = ""
        Me.LabelX33.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX33.Location = New System.Drawing.Point(3, 112)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(67, 28)
        Me.LabelX33.TabIndex = 18
        Me.LabelX33.Text = "บนกลับ"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX34
        '
        Me.LabelX34.BackgroundStyle.Class = ""
        Me.LabelX34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX34.Location = New System.Drawing.Point(3, 82)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(67, 28)
        Me.LabelX34.TabIndex = 17
        Me.LabelX34.Text = "บน"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX35
        '
        Me.LabelX35.BackgroundStyle.Class = ""
        Me.LabelX35.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX35.Location = New System.Drawing.Point(3, 53)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(67, 28)
        Me.LabelX35.TabIndex = 20
        Me.LabelX35.Text = "สามตัว"
        Me.LabelX35.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX36
        '
        Me.LabelX36.BackgroundStyle.Class = ""
        Me.LabelX36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX36.Location = New System.Drawing.Point(3, 24)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(67, 27)
        Me.LabelX36.TabIndex = 19
        Me.LabelX36.Text = "สองตัว"
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX12.FocusCuesEnabled = False
        Me.ButtonX12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonX12.Image = CType(resources.GetObject("ButtonX12.Image"), System.Drawing.Image)
        Me.ButtonX12.Location = New System.Drawing.Point(21, 393)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(135, 58)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.TabIndex = 16
        Me.ButtonX12.Text = "ยอดขาย"
        Me.ButtonX12.Visible = False
        '
        'LabelX19
        '
        Me.LabelX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX19.BackgroundStyle.Class = ""
        Me.LabelX19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX19.Location = New System.Drawing.Point(6, 377)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(319, 90)
        Me.LabelX19.TabIndex = 0
        Me.LabelX19.Text = resources.GetString("LabelX19.Text")
        Me.LabelX19.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelX23
        '
        Me.LabelX23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX23.BackgroundStyle.Class = ""
        Me.LabelX23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.ForeColor = System.Drawing.Color.Blue
        Me.LabelX23.Location = New System.Drawing.Point(82, 334)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(183, 53)
        Me.LabelX23.TabIndex = 46
        Me.LabelX23.Text = "ยอดยังไม่คำนวณ                          [F10] คำนวณ  และ [F12] ตัดหน้าลงบัญชี"
        Me.LabelX23.Visible = False
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.Tname)
        Me.PanelEx4.Controls.Add(Me.Thouse)
        Me.PanelEx4.Controls.Add(Me.Tlink)
        Me.PanelEx4.Controls.Add(Me.Tcode)
        Me.PanelEx4.Controls.Add(Me.Button6)
        Me.PanelEx4.Controls.Add(Me.Tpay_sp)
        Me.PanelEx4.Controls.Add(Me.Ttel)
        Me.PanelEx4.Controls.Add(Me.Button5)
        Me.PanelEx4.Controls.Add(Me.Tbank_no)
        Me.PanelEx4.Controls.Add(Me.Tpay_debt)
        Me.PanelEx4.Controls.Add(Me.LabelX20)
        Me.PanelEx4.Controls.Add(Me.LabelX21)
        Me.PanelEx4.Controls.Add(Me.LabelX15)
        Me.PanelEx4.Controls.Add(Me.Tbank_type)
        Me.PanelEx4.Controls.Add(Me.Tbank_name)
        Me.PanelEx4.Controls.Add(Me.Tbank_province)
        Me.PanelEx4.Controls.Add(Me.Tbank_branch)
        Me.PanelEx4.Controls.Add(Me.LabelX9)
        Me.PanelEx4.Controls.Add(Me.Tbank)
        Me.PanelEx4.Controls.Add(Me.Tprovince)
        Me.PanelEx4.Controls.Add(Me.Tamper)
        Me.PanelEx4.Controls.Add(Me.LabelX5)
        Me.PanelEx4.Controls.Add(Me.Ttambon)
        Me.PanelEx4.Controls.Add(Me.LabelX1)
        Me.PanelEx4.Controls.Add(Me.LabelX2)
        Me.PanelEx4.Controls.Add(Me.LabelX14)
        Me.PanelEx4.Controls.Add(Me.LabelX13)
        Me.PanelEx4.Controls.Add(Me.LabelX12)
        Me.PanelEx4.Controls.Add(Me.LabelX11)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.Controls.Add(Me.LabelX8)
        Me.PanelEx4.Controls.Add(Me.LabelX7)
        Me.PanelEx4.Controls.Add(Me.LabelX6)
        Me.PanelEx4.Controls.Add(Me.LabelX4)
        Me.PanelEx4.Controls.Add(Me.LabelX3)
        Me.PanelEx4.Enabled = False
        Me.PanelEx4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(261, 35)
        Me.PanelEx4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(334, 459)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 2
        '
        'Tname
        '
        Me.Tname.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tname.Border.Class = "TextBoxBorder"
        Me.Tname.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tname, True)
        Me.Tname.Location = New System.Drawing.Point(109, 69)
        Me.Tname.Name = "Tname"
        Me.Tname.Size = New System.Drawing.Size(222, 27)
        Me.Tname.TabIndex = 1
        '
        'Thouse
        '
        Me.Thouse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Thouse.Border.Class = "TextBoxBorder"
        Me.Thouse.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Thouse, True)
        Me.Thouse.Location = New System.Drawing.Point(109, 98)
        Me.Thouse.Name = "Thouse"
        Me.Thouse.Size = New System.Drawing.Size(222, 27)
        Me.Thouse.TabIndex = 2
        '
        'Tlink
        '
        Me.Tlink.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Tlink.Border.Class = "TextBoxBorder"
        Me.Tlink.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tlink.ForeColor = System.Drawing.Color.Red
        Me.Highlighter1.SetHighlightOnFocus(Me.Tlink, True)
        Me.Tlink.Location = New System.Drawing.Point(141, 38)
        Me.Tlink.Name = "Tlink"
        Me.Tlink.ReadOnly = True
        Me.Tlink.Size = New System.Drawing.Size(115, 27)
        Me.Tlink.TabIndex = 18
        '
        'Tcode
        '
        Me.Tcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tcode.Border.Class = "TextBoxBorder"
        Me.Tcode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tcode.ForeColor = System.Drawing.Color.Blue
        Me.Highlighter1.SetHighlightOnFocus(Me.Tcode, True)
        Me.Tcode.Location = New System.Drawing.Point(141, 7)
        Me.Tcode.Name = "Tcode"
        Me.Tcode.Size = New System.Drawing.Size(115, 27)
        Me.Tcode.TabIndex = 0
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button6.Location = New System.Drawing.Point(257, 37)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 29)
        Me.Button6.TabIndex = 20
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Tpay_sp
        '
        Me.Tpay_sp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tpay_sp.Border.Class = "TextBoxBorder"
        Me.Tpay_sp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tpay_sp, True)
        Me.Tpay_sp.Location = New System.Drawing.Point(109, 360)
        Me.Tpay_sp.Name = "Tpay_sp"
        Me.Tpay_sp.Size = New System.Drawing.Size(81, 27)
        Me.Tpay_sp.TabIndex = 13
        '
        'Ttel
        '
        Me.Ttel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttel.Border.Class = "TextBoxBorder"
        Me.Ttel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttel, True)
        Me.Ttel.Location = New System.Drawing.Point(109, 186)
        Me.Ttel.Name = "Ttel"
        Me.Ttel.Size = New System.Drawing.Size(222, 27)
        Me.Ttel.TabIndex = 6
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button5.Location = New System.Drawing.Point(257, 7)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 27)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Tbank_no
        '
        Me.Tbank_no.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank_no.Border.Class = "TextBoxBorder"
        Me.Tbank_no.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank_no, True)
        Me.Tbank_no.Location = New System.Drawing.Point(109, 331)
        Me.Tbank_no.Name = "Tbank_no"
        Me.Tbank_no.Size = New System.Drawing.Size(222, 27)
        Me.Tbank_no.TabIndex = 12
        '
        'Tpay_debt
        '
        Me.Tpay_debt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tpay_debt.Border.Class = "TextBoxBorder"
        Me.Tpay_debt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tpay_debt, True)
        Me.Tpay_debt.Location = New System.Drawing.Point(249, 360)
        Me.Tpay_debt.Name = "Tpay_debt"
        Me.Tpay_debt.Size = New System.Drawing.Size(82, 27)
        Me.Tpay_debt.TabIndex = 14
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.Class = ""
        Me.LabelX20.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelX20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX20.Location = New System.Drawing.Point(5, 30)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(141, 22)
        Me.LabelX20.TabIndex = 17
        Me.LabelX20.Text = "ไม่ต้องใส่ Enter เข้าไป"
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.Class = ""
        Me.LabelX21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelX21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX21.Location = New System.Drawing.Point(4, 45)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(162, 25)
        Me.LabelX21.TabIndex = 19
        Me.LabelX21.Text = "จะเพิ่มชื่อใหม่ อัตโนมัติ"
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.Class = ""
        Me.LabelX15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX15.Location = New System.Drawing.Point(193, 362)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(104, 25)
        Me.LabelX15.TabIndex = 0
        Me.LabelX15.Text = "ยอดชำระ"
        '
        'Tbank_type
        '
        Me.Tbank_type.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank_type.Border.Class = "TextBoxBorder"
        Me.Tbank_type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank_type, True)
        Me.Tbank_type.Location = New System.Drawing.Point(109, 302)
        Me.Tbank_type.Name = "Tbank_type"
        Me.Tbank_type.Size = New System.Drawing.Size(222, 27)
        Me.Tbank_type.TabIndex = 11
        '
        'Tbank_name
        '
        Me.Tbank_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank_name.Border.Class = "TextBoxBorder"
        Me.Tbank_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank_name, True)
        Me.Tbank_name.Location = New System.Drawing.Point(109, 273)
        Me.Tbank_name.Name = "Tbank_name"
        Me.Tbank_name.Size = New System.Drawing.Size(222, 27)
        Me.Tbank_name.TabIndex = 10
        '
        'Tbank_province
        '
        Me.Tbank_province.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank_province.Border.Class = "TextBoxBorder"
        Me.Tbank_province.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank_province, True)
        Me.Tbank_province.Location = New System.Drawing.Point(109, 244)
        Me.Tbank_province.Name = "Tbank_province"
        Me.Tbank_province.Size = New System.Drawing.Size(222, 27)
        Me.Tbank_province.TabIndex = 9
        '
        'Tbank_branch
        '
        Me.Tbank_branch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank_branch.Border.Class = "TextBoxBorder"
        Me.Tbank_branch.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank_branch, True)
        Me.Tbank_branch.Location = New System.Drawing.Point(249, 215)
        Me.Tbank_branch.Name = "Tbank_branch"
        Me.Tbank_branch.Size = New System.Drawing.Size(82, 27)
        Me.Tbank_branch.TabIndex = 8
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(208, 214)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(104, 27)
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "จังหวัดสาขา"
        '
        'Tbank
        '
        Me.Tbank.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tbank.Border.Class = "TextBoxBorder"
        Me.Tbank.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tbank, True)
        Me.Tbank.Location = New System.Drawing.Point(109, 215)
        Me.Tbank.Name = "Tbank"
        Me.Tbank.Size = New System.Drawing.Size(81, 27)
        Me.Tbank.TabIndex = 7
        '
        'Tprovince
        '
        Me.Tprovince.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tprovince.Border.Class = "TextBoxBorder"
        Me.Tprovince.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tprovince, True)
        Me.Tprovince.Location = New System.Drawing.Point(109, 157)
        Me.Tprovince.Name = "Tprovince"
        Me.Tprovince.Size = New System.Drawing.Size(222, 27)
        Me.Tprovince.TabIndex = 5
        '
        'Tamper
        '
        Me.Tamper.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tamper.Border.Class = "TextBoxBorder"
        Me.Tamper.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tamper, True)
        Me.Tamper.Location = New System.Drawing.Point(249, 127)
        Me.Tamper.Name = "Tamper"
        Me.Tamper.Size = New System.Drawing.Size(82, 27)
        Me.Tamper.TabIndex = 4
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(202, 126)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(104, 29)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "อำเภอ"
        '
        'Ttambon
        '
        Me.Ttambon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ttambon.Border.Class = "TextBoxBorder"
        Me.Ttambon.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttambon, True)
        Me.Ttambon.Location = New System.Drawing.Point(109, 127)
        Me.Ttambon.Name = "Ttambon"
        Me.Ttambon.Size = New System.Drawing.Size(81, 27)
        Me.Ttambon.TabIndex = 3
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(104, 28)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "LABELX5"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(9, 71)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(104, 29)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "Name"
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX14.Location = New System.Drawing.Point(9, 361)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(104, 25)
        Me.LabelX14.TabIndex = 0
        Me.LabelX14.Text = "ยอดค้างชำระ"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(9, 332)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(104, 26)
        Me.LabelX13.TabIndex = 0
        Me.LabelX13.Text = "เลขที่บัญชี"
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(9, 304)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(104, 23)
        Me.LabelX12.TabIndex = 0
        Me.LabelX12.Text = "ประเภทบัญชี"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(9, 272)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(104, 29)
        Me.LabelX11.TabIndex = 0
        Me.LabelX11.Text = "ชื่อบัญชี"
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(8, 243)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(104, 29)
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "จังหวัดธนาคาร"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(9, 214)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(104, 29)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "ชื่อธนาคาร"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(9, 184)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(104, 29)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "อำเภอธนาคาร"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(9, 155)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(104, 29)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "จังหวัดธนาคาร"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(9, 125)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(104, 34)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "จังหวัด"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(9, 96)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(104, 29)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "บ้านเลขที่"
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(594, 4)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(326, 32)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 1
        Me.PanelEx5.Text = "บัตเปิดอัตโนมัติ แยกอัตโนมัติ"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(261, 4)
        Me.PanelEx3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(334, 32)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        Me.PanelEx3.Text = "บัสแยกอัตโนมัติ อั้นอัตโนมัติ"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        '
        'ItemPanel1
        '
        Me.ItemPanel1.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ItemPanel1.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanelPaletteBackground"
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Controls.Add(Me.PanelEx2)
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem1})
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 33)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.ResizeItemsToFit = False
        Me.ItemPanel1.Size = New System.Drawing.Size(1010, 585)
        Me.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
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
        Me.Timer1.Interval = 1000
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "JPeg Image (*.jpg)|*.jpg|All Files (*.*)|*.*"
        '
        'FrmLottoMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 618)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "FrmLottoMain"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "โปรแกรมบัญชี สลากกินแบ่งรัฐบาล"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.ItemPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
