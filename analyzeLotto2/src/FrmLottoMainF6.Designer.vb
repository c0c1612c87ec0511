Partial Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonF12 = New DevComponents.DotNetBar.ButtonX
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
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ลบToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX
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
        Me.PanelEx1.Font = New System.Drawing.Font(Global.MyResources.Ligh, 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = Global.MyResources.STAT_ALL_CLASS
        Me.PanelEx1.Size = New System.Drawing.Size(1319, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = Global.MyResources.ANALYZE_LOTTO
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ButtonX16)
        Me.PanelEx2.Controls.Add(Me.ButtonX15)
        Me.PanelEx2.Controls.Add(Me.ButtonX14)
        Me.PanelEx2.Controls.Add(Me.ButtonX13)
        Me.PanelEx2.Controls.Add(Me.ButtonF12)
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
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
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
        Me.PanelEx2.Name = Global.MyResources.PANEL_EX2
        Me.PanelEx2.Size = New System.Drawing.Size(1319, 542)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX14.Location = New System.Drawing.Point(990, 470)
        Me.ButtonX14.Name = Global.MyResources.STAT_BENCHMARK
        Me.ButtonX14.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX14.Size = New System.Drawing.Size(81, 60)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.TabIndex = 25
        Me.ButtonX14.Text = Global.MyResources.BENCHMARK
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX13.Location = New System.Drawing.Point(912, 470)
        Me.ButtonX13.Name = Global.MyResources.STAT_IN_SHOP
        Me.ButtonX13.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX13.Size = New System.Drawing.Size(79, 60)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 24
        Me.ButtonX13.Text = Global.MyResources.IN_SHOP
        '
        'ButtonF12
        '
        Me.ButtonF12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonF12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonF12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonF12.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonF12.Location = New System.Drawing.Point(803, 470)
        Me.ButtonF12.Name = Global.MyResources.STAT_DISCORD
        Me.ButtonF12.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonF12.Size = New System.Drawing.Size(110, 60)
        Me.ButtonF12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonF12.TabIndex = 23
        Me.ButtonF12.Text = Global.MyResources.DISCORD
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.Location = New System.Drawing.Point(12, 303)
        Me.ButtonX12.Name = Global.MyResources.STAT_ADD_DLUCK_DETAIL
        Me.ButtonX12.Size = New System.Drawing.Size(118, 23)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3})
        Me.ButtonX12.TabIndex = 22
        Me.ButtonX12.Text = Global.MyResources.ADD_DLUCK_DETAIL
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = Global.MyResources.FCHK_UST
        Me.ButtonItem1.Text = Global.MyResources.SAVE_LOTTO_ALL_CLASS
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = Global.MyResources.FCHK_CST
        Me.ButtonItem2.Text = Global.MyResources.SHOW_TOTAL_WIN
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = Global.MyResources.FCHK_VIP
        Me.ButtonItem3.Text = Global.MyResources.SUM_ACCUM_DETAIL_WINNER
        '
        'TextBoxX10
        '
        Me.TextBoxX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX10.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX10.Location = New System.Drawing.Point(802, 301)
        Me.TextBoxX10.Name = Global.MyResources.STAT_ANALYZE_CLASS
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
        Me.ButtonX11.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX11.Location = New System.Drawing.Point(698, 470)
        Me.ButtonX11.Name = Global.MyResources.STAT_ADD_POINT
        Me.ButtonX11.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX11.Size = New System.Drawing.Size(106, 60)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 20
        Me.ButtonX11.Text = Global.MyResources.ADD_POINT
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX10.Location = New System.Drawing.Point(618, 470)
        Me.ButtonX10.Name = Global.MyResources.STAT_PAY
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX10.Size = New System.Drawing.Size(81, 60)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 19
        Me.ButtonX10.Text = Global.MyResources.PAY
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font(Global.MyResources.Ligh, 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(114, 160)
        Me.PanelEx3.Name = Global.MyResources.STAT_TOTAL_CLASS
        Me.PanelEx3.Size = New System.Drawing.Size(1096, 45)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 18
        Me.PanelEx3.Text = Global.MyResources.TOTAL_CLASS_ACCUM
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeight = 28
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.ColumnHeadersVisible = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView2.Location = New System.Drawing.Point(62, 331)
        Me.DataGridView2.Name = Global.MyResources.STAT_ALL_WIN
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.Size = New System.Drawing.Size(1245, 113)
        Me.DataGridView2.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = Global.MyResources.RUT_CODE_CLM
        Me.DataGridViewTextBoxColumn2.Name = Global.MyResources.DGV2_RUT_CODE_CLM
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = Global.MyResources.NCLASS
        Me.DataGridViewTextBoxColumn3.Name = Global.MyResources.UST_POINT_CLM
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = Global.MyResources.NAME_SHOP
        Me.DataGridViewTextBoxColumn4.Name = Global.MyResources.UST_SUB_POINT_CLM
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = Global.MyResources.SUM_LUCK
        Me.DataGridViewTextBoxColumn5.Name = Global.MyResources.SUM_LUCK_CLM
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.HeaderText = Global.MyResources.LS_PRICE_ACCUM
        Me.DataGridViewTextBoxColumn6.Name = Global.MyResources.SUM_ACCUM_CLM
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = Global.MyResources.LS_PRICE_WIN
        Me.DataGridViewTextBoxColumn7.Name = Global.MyResources.SUM_WIN_CLM
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = Global.MyResources.LS_PRICE_WIN_HDR
        Me.DataGridViewTextBoxColumn8.Name = Global.MyResources.SUM_WINP_CLM
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.HeaderText = Global.MyResources.PRICE_DIVIDE
        Me.DataGridViewTextBoxColumn9.Name = Global.MyResources.SUM_PAY_CLM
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
        Me.ButtonX9.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX9.Location = New System.Drawing.Point(544, 470)
        Me.ButtonX9.Name = Global.MyResources.STAT_SHOP_RECORD
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX9.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 17
        Me.ButtonX9.Text = Global.MyResources.SHOP_RECORD
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX8.Location = New System.Drawing.Point(460, 470)
        Me.ButtonX8.Name = Global.MyResources.STAT_TAKE
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX8.Size = New System.Drawing.Size(85, 60)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 17
        Me.ButtonX8.Text = Global.MyResources.TAKE
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX7.Location = New System.Drawing.Point(376, 470)
        Me.ButtonX7.Name = Global.MyResources.STAT_ALL
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX7.Size = New System.Drawing.Size(85, 60)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 17
        Me.ButtonX7.Text = Global.MyResources.ALL
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX6.Location = New System.Drawing.Point(302, 470)
        Me.ButtonX6.Name = Global.MyResources.STAT_WIN
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX6.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 17
        Me.ButtonX6.Text = Global.MyResources.WIN
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX5.Location = New System.Drawing.Point(228, 470)
        Me.ButtonX5.Name = Global.MyResources.MAIN_LUCK
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX5.Size = New System.Drawing.Size(75, 60)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 16
        Me.ButtonX5.Text = Global.MyResources.LUCK_LOTTO
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX4.Location = New System.Drawing.Point(169, 470)
        Me.ButtonX4.Name = Global.MyResources.STAT_CLASS
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX4.Size = New System.Drawing.Size(60, 60)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 15
        Me.ButtonX4.Text = Global.MyResources.CLASS
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX2.Location = New System.Drawing.Point(63, 470)
        Me.ButtonX2.Name = Global.MyResources.ESC
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX2.Size = New System.Drawing.Size(48, 60)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 13
        Me.ButtonX2.Text = Global.MyResources.ESC_EXIT
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX3.Location = New System.Drawing.Point(110, 470)
        Me.ButtonX3.Name = Global.MyResources.F2
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX3.Size = New System.Drawing.Size(60, 60)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 14
        Me.ButtonX3.Text = Global.MyResources.F2_DICT
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX1.Location = New System.Drawing.Point(12, 470)
        Me.ButtonX1.Name = Global.MyResources.F
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX1.Size = New System.Drawing.Size(52, 60)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 12
        Me.ButtonX1.Text = Global.MyResources.F_DICT
        '
        'TextBoxX6
        '
        Me.TextBoxX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX6.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX6.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX6.Location = New System.Drawing.Point(12, 331)
        Me.TextBoxX6.Multiline = True
        Me.TextBoxX6.Name = Global.MyResources.STAT_DATE
        Me.TextBoxX6.ReadOnly = True
        Me.TextBoxX6.Size = New System.Drawing.Size(52, 113)
        Me.TextBoxX6.TabIndex = 8
        Me.TextBoxX6.Text = Global.MyResources.DATE
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX9.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX9.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX9.Location = New System.Drawing.Point(12, 443)
        Me.TextBoxX9.Name = Global.MyResources.TEXT_BOX_X14
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(151, 23)
        Me.TextBoxX9.TabIndex = 9
        Me.TextBoxX9.Text = Global.MyResources.NUMBER
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX28.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX28.Location = New System.Drawing.Point(282, 301)
        Me.TextBoxX28.Name = Global.MyResources.TEXT_BOX_X9
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(151, 23)
        Me.TextBoxX28.TabIndex = 2
        Me.TextBoxX28.Text = Global.MyResources.TEXT
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX4.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX4.Location = New System.Drawing.Point(642, 301)
        Me.TextBoxX4.Name = Global.MyResources.V_TAKE
        Me.TextBoxX4.ReadOnly = True
        Me.TextBoxX4.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX4.TabIndex = 6
        Me.TextBoxX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX8.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.TextBoxX8.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX8.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.TextBoxX8.ForeColor = System.Drawing.Color.Yellow
        Me.TextBoxX8.Location = New System.Drawing.Point(248, 443)
        Me.TextBoxX8.Name = Global.MyResources.NO_WIN_10
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(170, 23)
        Me.TextBoxX8.TabIndex = 11
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX2.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX2.Location = New System.Drawing.Point(482, 301)
        Me.TextBoxX2.Name = Global.MyResources.SL_BILL
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX2.TabIndex = 4
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX3.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX3.Location = New System.Drawing.Point(562, 301)
        Me.TextBoxX3.Name = Global.MyResources.SL_BILL_WIN
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX3.TabIndex = 5
        Me.TextBoxX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX7
        '
        Me.TextBoxX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX7.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.TextBoxX7.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX7.ForeColor = System.Drawing.Color.Yellow
        Me.TextBoxX7.Location = New System.Drawing.Point(162, 443)
        Me.TextBoxX7.Name = Global.MyResources.TEXT_BOX_X_7
        Me.TextBoxX7.ReadOnly = True
        Me.TextBoxX7.Size = New System.Drawing.Size(87, 23)
        Me.TextBoxX7.TabIndex = 10
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX5
        '
        Me.TextBoxX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX5.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX5.Location = New System.Drawing.Point(722, 301)
        Me.TextBoxX5.Name = Global.MyResources.SL_BILL_WIN_UNIT
        Me.TextBoxX5.ReadOnly = True
        Me.TextBoxX5.Size = New System.Drawing.Size(81, 23)
        Me.TextBoxX5.TabIndex = 7
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX1.Border.Class = Global.MyResources.TEXT_BOX_X_BORDER
        Me.TextBoxX1.Location = New System.Drawing.Point(432, 301)
        Me.TextBoxX1.Name = Global.MyResources.STAT_NAME
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(51, 23)
        Me.TextBoxX1.TabIndex = 3
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.ColumnHeadersHeight = 28
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.รหัส, Me.วชื่, Me.บ้าน, Me.จำนวน, Me.ยอดซื้อ, Me.ยอดถูก, Me.เก็บ, Me.จ่าย, Me.Column1, Me.ยอดตรง, Me.ยอดวิ่ง})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(12, 17)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = Global.MyResources.DATA_GRID_VIEW1
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1295, 284)
        Me.DataGridView1.TabIndex = 0
        '
        'ลำดับ
        '
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = Global.MyResources.NROW
        Me.ลำดับ.Name = Global.MyResources.NROW
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ลำดับ.Width = 50
        '
        'รหัส
        '
        Me.รหัส.HeaderText = Global.MyResources.RUT_CODE_CLM
        Me.รหัส.Name = Global.MyResources.RUT_CODE_CLM
        Me.รหัส.ReadOnly = True
        Me.รหัส.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.รหัส.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.รหัส.Width = 50
        '
        'วชื่
        '
        Me.วชื่.HeaderText = Global.MyResources.NCLASS
        Me.วชื่.Name = Global.MyResources.CLST_POINT_CLM
        Me.วชื่.ReadOnly = True
        Me.วชื่.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วชื่.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วชื่.Width = 150
        '
        'บ้าน
        '
        Me.บ้าน.HeaderText = Global.MyResources.NAME_SHOP
        Me.บ้าน.Name = Global.MyResources.NAME_SHOP
        Me.บ้าน.ReadOnly = True
        Me.บ้าน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.บ้าน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.บ้าน.Width = 150
        '
        'จำนวน
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.จำนวน.DefaultCellStyle = DataGridViewCellStyle9
        Me.จำนวน.HeaderText = Global.MyResources.SUM_LUCK
        Me.จำนวน.Name = Global.MyResources.SUM_LUCK
        Me.จำนวน.ReadOnly = True
        Me.จำนวน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.จำนวน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.จำนวน.Width = 50
        '
        'ยอดซื้อ
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ยอดซื้อ.DefaultCellStyle = DataGridViewCellStyle10
        Me.ยอดซื้อ.HeaderText = Global.MyResources.LS_PRICE_ACCUM
        Me.ยอดซื้อ.Name = Global.MyResources.LS_PRICE_ACCUM
        Me.ยอดซื้อ.ReadOnly = True
        Me.ยอดซื้อ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดซื้อ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ยอดซื้อ.Width = 80
        '
        'ยอดถูก
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ยอดถูก.DefaultCellStyle = DataGridViewCellStyle11
        Me.ยอดถูก.HeaderText = Global.MyResources.LS_PRICE_WIN
        Me.ยอดถูก.Name = Global.MyResources.LS_PRICE_WIN
        Me.ยอดถูก.ReadOnly = True
        Me.ยอดถูก.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดถูก.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ยอดถูก.Width = 80
        '
        'เก็บ
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.เก็บ.DefaultCellStyle = DataGridViewCellStyle12
        Me.เก็บ.HeaderText = Global.MyResources.LS_PRICE_WIN_HDR
        Me.เก็บ.Name = Global.MyResources.LS_PRICE_WIN_HDR
        Me.เก็บ.ReadOnly = True
        Me.เก็บ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.เก็บ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.เก็บ.Width = 80
        '
        'จ่าย
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.จ่าย.DefaultCellStyle = DataGridViewCellStyle13
        Me.จ่าย.HeaderText = Global.MyResources.PRICE_DIVIDE
        Me.จ่าย.Name = Global.MyResources.PRICE_DIVIDE
        Me.จ่าย.ReadOnly = True
        Me.จ่าย.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.จ่าย.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.จ่าย.Width = 80
        '
        'Column1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column1.HeaderText = Global.MyResources.LS_PRICE_WIN_DIVIDE
        Me.Column1.Name = Global.MyResources.SUM_WIN_HDR_CLM
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 120
        '
        'ยอดตรง
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ยอดตรง.DefaultCellStyle = DataGridViewCellStyle15
        Me.ยอดตรง.HeaderText = Global.MyResources.HIT
        Me.ยอดตรง.Name = Global.MyResources.HIT
        Me.ยอดตรง.ReadOnly = True
        '
        'ยอดวิ่ง
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ยอดวิ่ง.DefaultCellStyle = DataGridViewCellStyle17
        Me.ยอดวิ่ง.HeaderText = Global.MyResources.NO_WIN_L
        Me.ยอดวิ่ง.Name = Global.MyResources.NO_WIN_L
        Me.ยอดวิ่ง.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ลบToolStripMenuItem})
        Me.ContextMenuStrip1.Name = Global.MyResources.CONTEXT_MENU
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(88, 26)
        '
        'ลบToolStripMenuItem
        '
        Me.ลบToolStripMenuItem.Name = Global.MyResources.CNT_DELETE
        Me.ลบToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.ลบToolStripMenuItem.Text = Global.MyResources.DELETE
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = Global.MyResources.TXT
        Me.SaveFileDialog1.FileName = Global.MyResources.UST_LOTTO
        Me.SaveFileDialog1.Filter = Global.MyResources.TEXT_FILE_TXT
        '
        'FolderBrowserDialog1
        '
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX15.Location = New System.Drawing.Point(1070, 470)
        Me.ButtonX15.Name = Global.MyResources.BENCHMARK_5_WIN
        Me.ButtonX15.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX15.Size = New System.Drawing.Size(81, 60)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX15.TabIndex = 26
        Me.ButtonX15.Text = Global.MyResources.BENCMARK_WIN
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.0!)
        Me.ButtonX16.Location = New System.Drawing.Point(1150, 470)
        Me.ButtonX16.Name = Global.MyResources.BENCHMARK_2_UST
        Me.ButtonX16.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX16.Size = New System.Drawing.Size(81, 60)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX16.TabIndex = 27
        Me.ButtonX16.Text = Global.MyResources.BENCHMARK_UST
        '
        'FrmLottoMainF6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1319, 577)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(Global.MyResources.Ligh, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = Global.MyResources.FRM_STAT_LOTTO_ANALYZE_MAIN_04
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.MyResources.ANALYZE_LOTTO
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
