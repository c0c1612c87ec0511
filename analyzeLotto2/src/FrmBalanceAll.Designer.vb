Partial Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBalanceAll))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.DG2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LabelWIN = New System.Windows.Forms.Label()
        Me.LabelLOSE = New System.Windows.Forms.Label()
        Me.Labelกำไร = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Labelเลข = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.เหลือยอดขาย = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ส่วนลด = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.รวมยอดขาย = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ราคา = New System.Windows.Forms.Label()
        Me.รวมยอด = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.DG2)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx2.Controls.Add(Me.Labelกำไร)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Labelเลข)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.DG)
        Me.PanelEx2.Controls.Add(Me.Label78)
        Me.PanelEx2.Controls.Add(Me.เหลือยอดขาย)
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.ส่วนลด)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Controls.Add(Me.รวมยอดขาย)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.ราคา)
        Me.PanelEx2.Controls.Add(Me.รวมยอด)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1054, 684)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(875, 632)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 16)
        Me.Label7.TabIndex = 148
        Me.Label7.Text = "*คนขายรวมยอดเสียภาษีแล้ว"
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Font = New System.Drawing.Font("Tahoma", 28.25!)
        Me.PanelEx3.Location = New System.Drawing.Point(34, 236)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(947, 121)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx3.Style.MarginTop = 10
        Me.PanelEx3.TabIndex = 109
        Me.PanelEx3.Text = "PanelEx3"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 22.25!)
        Me.ButtonX1.Location = New System.Drawing.Point(409, 67)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(127, 44)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "คำนวณ"
        '
        'DG2
        '
        Me.DG2.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG2.AllowEditing = False
        Me.DG2.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.DG2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG2.BackColor = System.Drawing.SystemColors.Control
        Me.DG2.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.DG2.CellButtonImage = CType(resources.GetObject("DG2.CellButtonImage"), System.Drawing.Image)
        Me.DG2.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.DG2.ColumnInfo = resources.GetString("DG2.ColumnInfo")
        Me.DG2.EditOptions = CType(64, C1.Win.C1FlexGrid.EditFlags)
        Me.DG2.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DG2.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG2.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.DG2.Location = New System.Drawing.Point(870, 89)
        Me.DG2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG2.Name = "DG2"
        Me.DG2.Rows.Count = 10001
        Me.DG2.Rows.DefaultSize = 21
        Me.DG2.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.DG2.Size = New System.Drawing.Size(183, 535)
        Me.DG2.StyleInfo = resources.GetString("DG2.StyleInfo")
        Me.DG2.TabIndex = 147
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(438, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(270, 18)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "Pointงดจ่าย Pointงวดก่อน  เบี้ยสุทธิ จ่าย%"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelWIN)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelLOSE)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 657)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1900, 27)
        Me.FlowLayoutPanel1.TabIndex = 145
        '
        'LabelWIN
        '
        Me.LabelWIN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWIN.BackColor = System.Drawing.Color.Green
        Me.LabelWIN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelWIN.ForeColor = System.Drawing.Color.White
        Me.LabelWIN.Location = New System.Drawing.Point(3, 4)
        Me.LabelWIN.Name = "LabelWIN"
        Me.LabelWIN.Size = New System.Drawing.Size(520, 19)
        Me.LabelWIN.TabIndex = 143
        Me.LabelWIN.Text = "ตารางผลบวกสูง  บวก3ตัว+2ตัว"
        Me.LabelWIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLOSE
        '
        Me.LabelLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLOSE.BackColor = System.Drawing.Color.DarkRed
        Me.LabelLOSE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelLOSE.ForeColor = System.Drawing.Color.White
        Me.LabelLOSE.Location = New System.Drawing.Point(529, 4)
        Me.LabelLOSE.Name = "LabelLOSE"
        Me.LabelLOSE.Size = New System.Drawing.Size(520, 19)
        Me.LabelLOSE.TabIndex = 144
        Me.LabelLOSE.Text = "ตารางผลบวกต่ำ บวก3ตัว+2ตัว"
        Me.LabelLOSE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelกำไร
        '
        Me.Labelกำไร.BackColor = System.Drawing.Color.Green
        Me.Labelกำไร.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelกำไร.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Labelกำไร.ForeColor = System.Drawing.Color.White
        Me.Labelกำไร.Location = New System.Drawing.Point(227, 61)
        Me.Labelกำไร.Name = "Labelกำไร"
        Me.Labelกำไร.Size = New System.Drawing.Size(196, 25)
        Me.Labelกำไร.TabIndex = 140
        Me.Labelกำไร.Text = "กำไร/ขาดทุน"
        Me.Labelกำไร.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(211, 19)
        Me.Label11.TabIndex = 139
        Me.Label11.Text = "สถานะ ขาโพย,คนขาย"
        '
        'Labelเลข
        '
        Me.Labelเลข.AutoSize = True
        Me.Labelเลข.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Labelเลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelเลข.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelเลข.ForeColor = System.Drawing.Color.Blue
        Me.Labelเลข.Location = New System.Drawing.Point(110, 37)
        Me.Labelเลข.Name = "Labelเลข"
        Me.Labelเลข.Size = New System.Drawing.Size(66, 27)
        Me.Labelเลข.TabIndex = 138
        Me.Labelเลข.Text = "9-9--9"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 19)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "เลขที่ออกรับ"
        '
        'DG
        '
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowEditing = False
        Me.DG.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.DG.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BackColor = System.Drawing.SystemColors.Control
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.DG.CellButtonImage = CType(resources.GetObject("DG.CellButtonImage"), System.Drawing.Image)
        Me.DG.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.DG.ColumnInfo = resources.GetString("DG.ColumnInfo")
        Me.DG.EditOptions = CType(64, C1.Win.C1FlexGrid.EditFlags)
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font("Tahoma", 6.0!)
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.DG.Location = New System.Drawing.Point(4, 89)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.Rows.Count = 100
        Me.DG.Rows.DefaultSize = 16
        Me.DG.Rows.Fixed = 0
        Me.DG.Rows.MaxSize = 7
        Me.DG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.DG.Size = New System.Drawing.Size(863, 567)
        Me.DG.StyleInfo = resources.GetString("DG.StyleInfo")
        Me.DG.TabIndex = 136
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label78.Location = New System.Drawing.Point(434, 9)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(140, 25)
        Me.Label78.TabIndex = 135
        Me.Label78.Text = "สรุปยอดขายตอนนี้"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'เหลือยอดขาย
        '
        Me.เหลือยอดขาย.BackColor = System.Drawing.Color.Green
        Me.เหลือยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เหลือยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.เหลือยอดขาย.ForeColor = System.Drawing.Color.White
        Me.เหลือยอดขาย.Location = New System.Drawing.Point(800, 57)
        Me.เหลือยอดขาย.Name = "เหลือยอดขาย"
        Me.เหลือยอดขาย.Size = New System.Drawing.Size(113, 29)
        Me.เหลือยอดขาย.TabIndex = 30
        Me.เหลือยอดขาย.Text = "0.00"
        Me.เหลือยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(912, 57)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 29)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "อัตรา"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(718, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 29)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = " เหลือยอดขาย"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ส่วนลด
        '
        Me.ส่วนลด.BackColor = System.Drawing.Color.White
        Me.ส่วนลด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ส่วนลด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ส่วนลด.ForeColor = System.Drawing.Color.Blue
        Me.ส่วนลด.Location = New System.Drawing.Point(800, 33)
        Me.ส่วนลด.Name = "ส่วนลด"
        Me.ส่วนลด.Size = New System.Drawing.Size(113, 25)
        Me.ส่วนลด.TabIndex = 27
        Me.ส่วนลด.Text = "0.00"
        Me.ส่วนลด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(912, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 25)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "18 %"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(718, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 25)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = " ส่วนลดค่าคอม"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'รวมยอดขาย
        '
        Me.รวมยอดขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.รวมยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอดขาย.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.รวมยอดขาย.Location = New System.Drawing.Point(573, 33)
        Me.รวมยอดขาย.Name = "รวมยอดขาย"
        Me.รวมยอดขาย.Size = New System.Drawing.Size(107, 25)
        Me.รวมยอดขาย.TabIndex = 24
        Me.รวมยอดขาย.Text = "0.00"
        Me.รวมยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(679, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 25)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "อัตรา"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(434, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 25)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "ส่วนลดค่าคอม"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ราคา
        '
        Me.ราคา.BackColor = System.Drawing.Color.White
        Me.ราคา.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ราคา.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ราคา.ForeColor = System.Drawing.Color.Blue
        Me.ราคา.Location = New System.Drawing.Point(800, 9)
        Me.ราคา.Name = "ราคา"
        Me.ราคา.Size = New System.Drawing.Size(113, 25)
        Me.ราคา.TabIndex = 21
        Me.ราคา.Text = "0.00"
        Me.ราคา.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'รวมยอด
        '
        Me.รวมยอด.BackColor = System.Drawing.Color.White
        Me.รวมยอด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอด.ForeColor = System.Drawing.Color.Blue
        Me.รวมยอด.Location = New System.Drawing.Point(573, 9)
        Me.รวมยอด.Name = "รวมยอด"
        Me.รวมยอด.Size = New System.Drawing.Size(107, 25)
        Me.รวมยอด.TabIndex = 21
        Me.รวมยอด.Text = "0.00"
        Me.รวมยอด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(912, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 25)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "อัตรา"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(718, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 25)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "รวมยอดขาย"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(679, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "100 %"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(412, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "เฉพาะผลลัพธ์ที่ลงใน ตาราง ผลบวกสูง/ต่ำ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'FrmBalanceAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 684)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmBalanceAll"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เฉพาะผลลัพธ์ที่ลงใน ตาราง ผลบวกสูง/ต่ำ"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
