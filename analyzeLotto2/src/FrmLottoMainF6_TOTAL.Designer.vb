Partial Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.T_สถานะ = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T_ส่งออกคงเหลือ = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX18 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T_ส่งออกถูก = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX16 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T_ส่งออกหักPER = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T_ส่งออก = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.DataGridView2 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX28 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ลำดับ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.รหัส = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วชื่ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.บ้าน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.จำนวน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดซื้อ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดถูก = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.เก็บ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.จ่าย = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดตรง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดวิ่ง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดเรียง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ลบToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Angsana New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(944, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "บัญชีรายตัว สารสนเทศบริหารออกรอบ"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.CheckBox1)
        Me.PanelEx2.Controls.Add(Me.T_สถานะ)
        Me.PanelEx2.Controls.Add(Me.T_ส่งออกคงเหลือ)
        Me.PanelEx2.Controls.Add(Me.TextBoxX18)
        Me.PanelEx2.Controls.Add(Me.T_ส่งออกถูก)
        Me.PanelEx2.Controls.Add(Me.TextBoxX16)
        Me.PanelEx2.Controls.Add(Me.T_ส่งออกหักPER)
        Me.PanelEx2.Controls.Add(Me.TextBoxX13)
        Me.PanelEx2.Controls.Add(Me.T_ส่งออก)
        Me.PanelEx2.Controls.Add(Me.TextBoxX11)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.ButtonX12)
        Me.PanelEx2.Controls.Add(Me.TextBoxX10)
        Me.PanelEx2.Controls.Add(Me.ButtonX11)
        Me.PanelEx2.Controls.Add(Me.ButtonX10)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.DataGridView2)
        Me.PanelEx2.Controls.Add(Me.ButtonX9)
        Me.PanelEx2.Controls.Add(Me.ButtonX8)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.TextBoxX6)
        Me.PanelEx2.Controls.Add(Me.TextBoxX9)
        Me.PanelEx2.Controls.Add(Me.TextBoxX28)
        Me.PanelEx2.Controls.Add(Me.TextBoxX4)
        Me.PanelEx2.Controls.Add(Me.TextBoxX8)
        Me.PanelEx2.Controls.Add(Me.TextBoxX2)
        Me.PanelEx2.Controls.Add(Me.TextBoxX3)
        Me.PanelEx2.Controls.Add(Me.TextBoxX7)
        Me.PanelEx2.Controls.Add(Me.TextBoxX5)
        Me.PanelEx2.Controls.Add(Me.TextBoxX1)
        Me.PanelEx2.Controls.Add(Me.DataGridView1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 35)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(944, 585)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(99, 540)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 20)
        Me.CheckBox1.TabIndex = 33
        Me.CheckBox1.Text = "ใช้ยอดเรียง ลำดับสูง-มาก"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'T_สถานะ
        '
        Me.T_สถานะ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_สถานะ.BackColor = System.Drawing.Color.Black
        Me.T_สถานะ.Border.Class = "TextBoxBorder"
        Me.T_สถานะ.ForeColor = System.Drawing.Color.Yellow
        Me.T_สถานะ.Location = New System.Drawing.Point(790, 461)
        Me.T_สถานะ.Name = "T_สถานะ"
        Me.T_สถานะ.ReadOnly = True
        Me.T_สถานะ.Size = New System.Drawing.Size(40, 23)
        Me.T_สถานะ.TabIndex = 32
        Me.T_สถานะ.Text = "เก็บ"
        Me.T_สถานะ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_ส่งออกคงเหลือ
        '
        Me.T_ส่งออกคงเหลือ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_ส่งออกคงเหลือ.BackColor = System.Drawing.Color.Black
        Me.T_ส่งออกคงเหลือ.Border.Class = "TextBoxBorder"
        Me.T_ส่งออกคงเหลือ.ForeColor = System.Drawing.Color.Lime
        Me.T_ส่งออกคงเหลือ.Location = New System.Drawing.Point(828, 461)
        Me.T_ส่งออกคงเหลือ.Name = "T_ส่งออกคงเหลือ"
        Me.T_ส่งออกคงเหลือ.ReadOnly = True
        Me.T_ส่งออกคงเหลือ.Size = New System.Drawing.Size(105, 23)
        Me.T_ส่งออกคงเหลือ.TabIndex = 31
        Me.T_ส่งออกคงเหลือ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX18
        '
        Me.TextBoxX18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX18.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX18.Border.Class = "TextBoxBorder"
        Me.TextBoxX18.Location = New System.Drawing.Point(695, 461)
        Me.TextBoxX18.Name = "TextBoxX18"
        Me.TextBoxX18.ReadOnly = True
        Me.TextBoxX18.Size = New System.Drawing.Size(96, 23)
        Me.TextBoxX18.TabIndex = 30
        Me.TextBoxX18.Text = "ส่งออกคงเหลือ"
        Me.TextBoxX18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_ส่งออกถูก
        '
        Me.T_ส่งออกถูก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_ส่งออกถูก.BackColor = System.Drawing.Color.Black
        Me.T_ส่งออกถูก.Border.Class = "TextBoxBorder"
        Me.T_ส่งออกถูก.ForeColor = System.Drawing.Color.Yellow
        Me.T_ส่งออกถูก.Location = New System.Drawing.Point(597, 461)
        Me.T_ส่งออกถูก.Name = "T_ส่งออกถูก"
        Me.T_ส่งออกถูก.ReadOnly = True
        Me.T_ส่งออกถูก.Size = New System.Drawing.Size(100, 23)
        Me.T_ส่งออกถูก.TabIndex = 29
        Me.T_ส่งออกถูก.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX16
        '
        Me.TextBoxX16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX16.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX16.Border.Class = "TextBoxBorder"
        Me.TextBoxX16.Location = New System.Drawing.Point(510, 461)
        Me.TextBoxX16.Name = "TextBoxX16"
        Me.TextBoxX16.ReadOnly = True
        Me.TextBoxX16.Size = New System.Drawing.Size(88, 23)
        Me.TextBoxX16.TabIndex = 28
        Me.TextBoxX16.Text = "ส่งออกถูก"
        Me.TextBoxX16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_ส่งออกหักPER
        '
        Me.T_ส่งออกหักPER.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_ส่งออกหักPER.BackColor = System.Drawing.Color.Black
        Me.T_ส่งออกหักPER.Border.Class = "TextBoxBorder"
        Me.T_ส่งออกหักPER.ForeColor = System.Drawing.Color.Yellow
        Me.T_ส่งออกหักPER.Location = New System.Drawing.Point(401, 461)
        Me.T_ส่งออกหักPER.Name = "T_ส่งออกหักPER"
        Me.T_ส่งออกหักPER.ReadOnly = True
        Me.T_ส่งออกหักPER.Size = New System.Drawing.Size(110, 23)
        Me.T_ส่งออกหักPER.TabIndex = 27
        Me.T_ส่งออกหักPER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX13
        '
        Me.TextBoxX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.Location = New System.Drawing.Point(279, 461)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.ReadOnly = True
        Me.TextBoxX13.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxX13.TabIndex = 26
        Me.TextBoxX13.Text = "ส่งออกหักค่าPER"
        Me.TextBoxX13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_ส่งออก
        '
        Me.T_ส่งออก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_ส่งออก.BackColor = System.Drawing.Color.Black
        Me.T_ส่งออก.Border.Class = "TextBoxBorder"
        Me.T_ส่งออก.ForeColor = System.Drawing.Color.Yellow
        Me.T_ส่งออก.Location = New System.Drawing.Point(162, 461)
        Me.T_ส่งออก.Name = "T_ส่งออก"
        Me.T_ส่งออก.ReadOnly = True
        Me.T_ส่งออก.Size = New System.Drawing.Size(118, 23)
        Me.T_ส่งออก.TabIndex = 25
        Me.T_ส่งออก.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX11
        '
        Me.TextBoxX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX11.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Location = New System.Drawing.Point(12, 461)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.ReadOnly = True
        Me.TextBoxX11.Size = New System.Drawing.Size(151, 23)
        Me.TextBoxX11.TabIndex = 24
        Me.TextBoxX11.Text = "จำนวนคำนวณส่งออก"
        Me.TextBoxX11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Angsana New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX1, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX1.Location = New System.Drawing.Point(12, 516)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 23
        Me.ButtonX1.Text = "F6 รวมยอด"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ButtonX12.Location = New System.Drawing.Point(12, 315)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(118, 23)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3})
        Me.ButtonX12.TabIndex = 22
        Me.ButtonX12.Text = "กลับไปดู17/18 พิมพ์สดๆ"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "กลับเลขเดิม ไม่ เอาเลขใหม่ (F10/29/31)"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "เลือกดูเลขส่งออกก่อน (F6)"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "รวมแบบเลขเรียง"
        '
        'TextBoxX10
        '
        Me.TextBoxX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Location = New System.Drawing.Point(802, 314)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.ReadOnly = True
        Me.TextBoxX10.Size = New System.Drawing.Size(120, 23)
        Me.TextBoxX10.TabIndex = 21
        Me.TextBoxX10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Font = New System.Drawing.Font("Angsana New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX11.Location = New System.Drawing.Point(828, 517)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(106, 60)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 20
        Me.ButtonX11.Text = "กดF8 ข้ามไล่ ส่วนจ่าย" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "แถม ทาน+ย้อน"
        Me.ButtonX11.Visible = False
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Font = New System.Drawing.Font("Angsana New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX10.Location = New System.Drawing.Point(741, 517)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(81, 60)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 19
        Me.ButtonX10.Text = "กด F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ทาน=ย้อน"
        Me.ButtonX10.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("Angsana New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(114, 160)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(721, 45)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 18
        Me.PanelEx3.Text = "- เลขหน้าใบกระดาษส่งออก -"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Angsana New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.ColumnHeadersHeight = 28
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.ColumnHeadersVisible = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Angsana New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.DataGridView2, True)
        Me.DataGridView2.Location = New System.Drawing.Point(62, 343)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.Size = New System.Drawing.Size(870, 113)
        Me.DataGridView2.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ช่วง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "บ้าน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "ยอดซื้อ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "ยอดถูก"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn8.HeaderText = "เก็บ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn9.HeaderText = "จ่าย"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Font = New System.Drawing.Font("Angsana New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX9.Location = New System.Drawing.Point(660, 517)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 17
        Me.ButtonX9.Text = "F9 ย้อนปิด"
        Me.ButtonX9.Visible = False
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Font = New System.Drawing.Font("Angsana New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX8.Location = New System.Drawing.Point(579, 517)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 17
        Me.ButtonX8.Text = "F8 ไล่ที่เก็บ"
        Me.ButtonX8.Visible = False
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Font = New System.Drawing.Font("Angsana New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX7.Location = New System.Drawing.Point(498, 517)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 17
        Me.ButtonX7.Text = "F7 ลดเก็บBuyถูก"
        Me.ButtonX7.Visible = False
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Font = New System.Drawing.Font("Angsana New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX6.Location = New System.Drawing.Point(417, 517)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 17
        Me.ButtonX6.Text = "F6 ยอด Buy ล่าง"
        Me.ButtonX6.Visible = False
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Font = New System.Drawing.Font("Angsana New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX5.Location = New System.Drawing.Point(336, 517)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 16
        Me.ButtonX5.Text = "F5 ยอด Buy บน"
        Me.ButtonX5.Visible = False
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Font = New System.Drawing.Font("Angsana New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX4, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX4.Location = New System.Drawing.Point(255, 517)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 15
        Me.ButtonX4.Text = "F4 คงเหลือยอด ทาน=ย้อน"
        Me.ButtonX4.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Angsana New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightColor(Me.ButtonX3, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.ButtonX3.Location = New System.Drawing.Point(174, 517)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 14
        Me.ButtonX3.Text = "F3 มากวิ่ง"
        Me.ButtonX3.Visible = False
        '
        'TextBoxX6
        '
        Me.TextBoxX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX6.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.Location = New System.Drawing.Point(12, 343)
        Me.TextBoxX6.Multiline = True
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.ReadOnly = True
        Me.TextBoxX6.Size = New System.Drawing.Size(52, 113)
        Me.TextBoxX6.TabIndex = 8
        Me.TextBoxX6.Text = "Summary"
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX9.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(12, 487)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(151, 23)
        Me.TextBoxX9.TabIndex = 9
        Me.TextBoxX9.Text = "มากGM.เอง"
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxX28.Border.Class = "TextBoxBorder"
        Me.TextBoxX28.Location = New System.Drawing.Point(282, 314)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(151, 23)
        Me.TextBoxX28.TabIndex = 2
        Me.TextBoxX28.Text = "รวมยอดตามเลขชุดหน้า"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Location = New System.Drawing.Point(642, 314)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.ReadOnly = True
        Me.TextBoxX4.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX4.TabIndex = 6
        Me.TextBoxX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX8.BackColor = System.Drawing.Color.Black
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.TextBoxX8.ForeColor = System.Drawing.Color.Yellow
        Me.TextBoxX8.Location = New System.Drawing.Point(279, 487)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxX8.TabIndex = 11
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Location = New System.Drawing.Point(482, 314)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX2.TabIndex = 4
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(562, 314)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX3.TabIndex = 5
        Me.TextBoxX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX7
        '
        Me.TextBoxX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX7.BackColor = System.Drawing.Color.Black
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.ForeColor = System.Drawing.Color.Yellow
        Me.TextBoxX7.Location = New System.Drawing.Point(162, 487)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.ReadOnly = True
        Me.TextBoxX7.Size = New System.Drawing.Size(118, 23)
        Me.TextBoxX7.TabIndex = 10
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX5
        '
        Me.TextBoxX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Location = New System.Drawing.Point(722, 314)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.ReadOnly = True
        Me.TextBoxX5.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX5.TabIndex = 7
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.White
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(432, 314)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(51, 23)
        Me.TextBoxX1.TabIndex = 3
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Angsana New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.ColumnHeadersHeight = 28
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.รหัส, Me.วชื่, Me.บ้าน, Me.จำนวน, Me.ยอดซื้อ, Me.ยอดถูก, Me.เก็บ, Me.จ่าย, Me.Column1, Me.ยอดตรง, Me.ยอดวิ่ง, Me.ยอดเรียง})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Angsana New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.DataGridView1, True)
        Me.DataGridView1.Location = New System.Drawing.Point(12, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.Size = New System.Drawing.Size(920, 297)
        Me.DataGridView1.TabIndex = 0
        '
        'ลำดับ
        '
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8.Format = "0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.ลำดับ.DefaultCellStyle = DataGridViewCellStyle8
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = "ลำดับ"
        Me.ลำดับ.Name = "ลำดับ"
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.Width = 50
        '
        'รหัส
        '
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.รหัส.DefaultCellStyle = DataGridViewCellStyle9
        Me.รหัส.HeaderText = "รหัส"
        Me.รหัส.Name = "รหัส"
        Me.รหัส.ReadOnly = True
        Me.รหัส.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.รหัส.Width = 50
        '
        'วชื่
        '
        Me.วชื่.HeaderText = "ช่วง"
        Me.วชื่.Name = "วชื่"
        Me.วชื่.ReadOnly = True
        Me.วชื่.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วชื่.Width = 150
        '
        'บ้าน
        '
        Me.บ้าน.HeaderText = "บ้าน"
        Me.บ้าน.Name = "บ้าน"
        Me.บ้าน.ReadOnly = True
        Me.บ้าน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.บ้าน.Width = 150
        '
        'จำนวน
        '
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.จำนวน.DefaultCellStyle = DataGridViewCellStyle10
        Me.จำนวน.HeaderText = "จำนวน"
        Me.จำนวน.Name = "จำนวน"
        Me.จำนวน.ReadOnly = True
        Me.จำนวน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.จำนวน.Width = 50
        '
        'ยอดซื้อ
        '
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ยอดซื้อ.DefaultCellStyle = DataGridViewCellStyle11
        Me.ยอดซื้อ.HeaderText = "ยอดซื้อ"
        Me.ยอดซื้อ.Name = "ยอดซื้อ"
        Me.ยอดซื้อ.ReadOnly = True
        Me.ยอดซื้อ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดซื้อ.Width = 80
        '
        'ยอดถูก
        '
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ยอดถูก.DefaultCellStyle = DataGridViewCellStyle13
        Me.ยอดถูก.HeaderText = "ยอดถูก"
        Me.ยอดถูก.Name = "ยอดถูก"
        Me.ยอดถูก.ReadOnly = True
        Me.ยอดถูก.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดถูก.Width = 80
        '
        'เก็บ
        '
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.เก็บ.DefaultCellStyle = DataGridViewCellStyle14
        Me.เก็บ.HeaderText = "เก็บ"
        Me.เก็บ.Name = "เก็บ"
        Me.เก็บ.ReadOnly = True
        Me.เก็บ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.เก็บ.Width = 80
        '
        'จ่าย
        '
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.จ่าย.DefaultCellStyle = DataGridViewCellStyle15
        Me.จ่าย.HeaderText = "จ่าย"
        Me.จ่าย.Name = "จ่าย"
        Me.จ่าย.ReadOnly = True
        Me.จ่าย.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.จ่าย.Width = 80
        '
        'Column1
        '
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1.HeaderText = "คงเหลือบน"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 120
        '
        'ยอดตรง
        '
        Me.ยอดตรง.HeaderText = "ยอดตรง"
        Me.ยอดตรง.Name = "ยอดตรง"
        '
        'ยอดวิ่ง
        '
        Me.ยอดวิ่ง.HeaderText = "ยอดวิ่ง"
        Me.ยอดวิ่ง.Name = "ยอดวิ่ง"
        '
        'ยอดเรียง
        '
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6.Format = "0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.ยอดเรียง.DefaultCellStyle = DataGridViewCellStyle6
        Me.ยอดเรียง.HeaderText = "ยอดเรียง"
        Me.ยอดเรียง.Name = "ยอดเรียง"
        Me.ยอดเรียง.ReadOnly = True
        Me.ยอดเรียง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดเรียง.Width = 5
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ลบToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(88, 26)
        '
        'ลบToolStripMenuItem
        '
        Me.ลบToolStripMenuItem.Name = "ลบToolStripMenuItem"
        Me.ลบToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.ลบToolStripMenuItem.Text = "ลบรายการนี้"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.FileName = "ผลการตรวจ"
        Me.SaveFileDialog1.Filter = "Exclx|*.xls|All|*.*"
        '
        'FrmLottoMainF6_TOTAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 620)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Angsana New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "FrmLottoMainF6_TOTAL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บัญชีรายตัว สารสนเทศบริหารออกรอบ"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
