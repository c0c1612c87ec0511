Partial Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBalance_Cust))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.totalAll = New System.Windows.Forms.Label
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.รวมยอด = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ราคา = New System.Windows.Forms.Label
        Me.balance = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.รวมยอดขาย = New System.Windows.Forms.Label
        Me.Labelสรุป = New System.Windows.Forms.Label
        Me.ส่วนลด = New System.Windows.Forms.Label
        Me.เหลือยอดขาย = New System.Windows.Forms.Label
        Me.WIN_4ตรง = New System.Windows.Forms.Label
        Me.WIN_4โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_2หลังกลับ = New System.Windows.Forms.Label
        Me.WIN_3หน้า = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.WIN_3หลัง = New System.Windows.Forms.Label
        Me.TOTAL_2หน้ากลับ = New System.Windows.Forms.Label
        Me.WIN_2หน้า = New System.Windows.Forms.Label
        Me.PRICE_2หลังกลับ = New System.Windows.Forms.Label
        Me.WIN_3โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.WIN_2หลัง = New System.Windows.Forms.Label
        Me.PRICE_2หน้ากลับ = New System.Windows.Forms.Label
        Me.PRICE_4ตรง = New System.Windows.Forms.Label
        Me.WIN_2หลังกลับ = New System.Windows.Forms.Label
        Me.PRICE_4โต๊ด = New System.Windows.Forms.Label
        Me.WIN_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.PRICE_3หน้า = New System.Windows.Forms.Label
        Me.WIN_2หน้ากลับ = New System.Windows.Forms.Label
        Me.PRICE_3หลัง = New System.Windows.Forms.Label
        Me.PRICE_2หน้า = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_2หลัง = New System.Windows.Forms.Label
        Me.TOTAL_4ตรง = New System.Windows.Forms.Label
        Me.TOTAL_4โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_3หน้า = New System.Windows.Forms.Label
        Me.TOTAL_3หลัง = New System.Windows.Forms.Label
        Me.TOTAL_2หน้า = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ด = New System.Windows.Forms.Label
        Me.WIN_TOTAL = New System.Windows.Forms.Label
        Me.TOTAL_2หลัง = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.TOTAL_WIN = New System.Windows.Forms.Label
        Me.ListView1 = New PrintableListView.PrintableListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelWin = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ลำดับ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ยอดซื้อ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สองตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สามตัวล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tod2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.โต๊ด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งบน = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.วิ่งล่าง = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Panel2)
        Me.PanelEx2.Controls.Add(Me.Panel1)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.LabelWin)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1131, 686)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(404, 649)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(163, 32)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 198
        Me.ButtonX4.Text = "เลือกจาก Listview"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(235, 649)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(163, 32)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 140
        Me.ButtonX3.Text = "พิมพ์ผล [ScrollLock]"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("Tahoma", 38.25!)
        Me.PanelEx3.Location = New System.Drawing.Point(311, 172)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(787, 145)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 109
        Me.PanelEx3.Text = "DELETE"
        Me.PanelEx3.Visible = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(4, 649)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(225, 32)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 138
        Me.ButtonX1.Text = "ตรวจหวยลอย"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.totalAll)
        Me.Panel2.Controls.Add(Me.PanelEx8)
        Me.Panel2.Controls.Add(Me.ListView2)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Location = New System.Drawing.Point(4, 61)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(270, 591)
        Me.Panel2.TabIndex = 197
        '
        'totalAll
        '
        Me.totalAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalAll.BackColor = System.Drawing.Color.Green
        Me.totalAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.totalAll.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.totalAll.ForeColor = System.Drawing.Color.White
        Me.totalAll.Location = New System.Drawing.Point(104, 549)
        Me.totalAll.Name = "totalAll"
        Me.totalAll.Size = New System.Drawing.Size(163, 33)
        Me.totalAll.TabIndex = 144
        Me.totalAll.Text = "0.00"
        Me.totalAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEx8
        '
        Me.PanelEx8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.ButtonX2)
        Me.PanelEx8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx8.Location = New System.Drawing.Point(3, 4)
        Me.PanelEx8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(264, 32)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Style.MarginRight = 76
        Me.PanelEx8.TabIndex = 142
        Me.PanelEx8.Text = "Balance รวม"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ButtonX2.Location = New System.Drawing.Point(195, 3)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(65, 25)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 141
        Me.ButtonX2.Text = "รวมงวด"
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.SystemColors.Window
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(3, 35)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(264, 515)
        Me.ListView2.TabIndex = 141
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "รหัส"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "เลข"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "เรท"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 549)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 33)
        Me.Label14.TabIndex = 143
        Me.Label14.Text = "Balance รวม"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.รวมยอด)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.ราคา)
        Me.Panel1.Controls.Add(Me.balance)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.รวมยอดขาย)
        Me.Panel1.Controls.Add(Me.Labelสรุป)
        Me.Panel1.Controls.Add(Me.ส่วนลด)
        Me.Panel1.Controls.Add(Me.เหลือยอดขาย)
        Me.Panel1.Controls.Add(Me.WIN_4ตรง)
        Me.Panel1.Controls.Add(Me.WIN_4โต๊ด)
        Me.Panel1.Controls.Add(Me.TOTAL_2หลังกลับ)
        Me.Panel1.Controls.Add(Me.WIN_3หน้า)
        Me.Panel1.Controls.Add(Me.TOTAL_3โต๊ดหน้า)
        Me.Panel1.Controls.Add(Me.WIN_3หลัง)
        Me.Panel1.Controls.Add(Me.TOTAL_2หน้ากลับ)
        Me.Panel1.Controls.Add(Me.WIN_2หน้า)
        Me.Panel1.Controls.Add(Me.PRICE_2หลังกลับ)
        Me.Panel1.Controls.Add(Me.WIN_3โต๊ด)
        Me.Panel1.Controls.Add(Me.PRICE_3โต๊ดหน้า)
        Me.Panel1.Controls.Add(Me.WIN_2หลัง)
        Me.Panel1.Controls.Add(Me.PRICE_2หน้ากลับ)
        Me.Panel1.Controls.Add(Me.PRICE_4ตรง)
        Me.Panel1.Controls.Add(Me.WIN_2หลังกลับ)
        Me.Panel1.Controls.Add(Me.PRICE_4โต๊ด)
        Me.Panel1.Controls.Add(Me.WIN_3โต๊ดหน้า)
        Me.Panel1.Controls.Add(Me.PRICE_3หน้า)
        Me.Panel1.Controls.Add(Me.WIN_2หน้ากลับ)
        Me.Panel1.Controls.Add(Me.PRICE_3หลัง)
        Me.Panel1.Controls.Add(Me.PRICE_2หน้า)
        Me.Panel1.Controls.Add(Me.PRICE_3โต๊ด)
        Me.Panel1.Controls.Add(Me.PRICE_2หลัง)
        Me.Panel1.Controls.Add(Me.TOTAL_4ตรง)
        Me.Panel1.Controls.Add(Me.TOTAL_4โต๊ด)
        Me.Panel1.Controls.Add(Me.TOTAL_3หน้า)
        Me.Panel1.Controls.Add(Me.TOTAL_3หลัง)
        Me.Panel1.Controls.Add(Me.TOTAL_2หน้า)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.TOTAL_3โต๊ด)
        Me.Panel1.Controls.Add(Me.WIN_TOTAL)
        Me.Panel1.Controls.Add(Me.TOTAL_2หลัง)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.TOTAL_WIN)
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(273, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(855, 588)
        Me.Panel1.TabIndex = 196
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(4, 358)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 25)
        Me.Label20.TabIndex = 193
        Me.Label20.Text = "ส่วนลด"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 334)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 25)
        Me.Label19.TabIndex = 192
        Me.Label19.Text = "รวม"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 310)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 25)
        Me.Label18.TabIndex = 191
        Me.Label18.Text = "จำนวน"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label76.Location = New System.Drawing.Point(4, 286)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(51, 25)
        Me.Label76.TabIndex = 80
        Me.Label76.Text = "ตรง"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 40
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.Column3, Me.ยอดซื้อ, Me.สองตัวบน, Me.สามตัวบน, Me.สองตัวล่าง, Me.สามตัวล่าง, Me.tod2, Me.โต๊ด, Me.วิ่งบน, Me.วิ่งล่าง, Me.Column1, Me.Column2})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.HighlightSelectedColumnHeaders = False
        Me.DataGridView1.Location = New System.Drawing.Point(4, 4)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(844, 283)
        Me.DataGridView1.TabIndex = 190
        '
        'รวมยอด
        '
        Me.รวมยอด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.รวมยอด.BackColor = System.Drawing.Color.White
        Me.รวมยอด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอด.Font = New System.Drawing.Font("Tahoma", 10.25!, System.Drawing.FontStyle.Bold)
        Me.รวมยอด.ForeColor = System.Drawing.Color.Blue
        Me.รวมยอด.Location = New System.Drawing.Point(52, 286)
        Me.รวมยอด.Name = "รวมยอด"
        Me.รวมยอด.Size = New System.Drawing.Size(124, 25)
        Me.รวมยอด.TabIndex = 21
        Me.รวมยอด.Text = "0.00"
        Me.รวมยอด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(155, 358)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 25)
        Me.Label22.TabIndex = 195
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ราคา
        '
        Me.ราคา.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ราคา.BackColor = System.Drawing.Color.White
        Me.ราคา.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ราคา.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ราคา.ForeColor = System.Drawing.Color.Blue
        Me.ราคา.Location = New System.Drawing.Point(52, 310)
        Me.ราคา.Name = "ราคา"
        Me.ราคา.Size = New System.Drawing.Size(124, 25)
        Me.ราคา.TabIndex = 21
        Me.ราคา.Text = "0.00"
        Me.ราคา.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'balance
        '
        Me.balance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.balance.BackColor = System.Drawing.Color.Green
        Me.balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.balance.Font = New System.Drawing.Font("Tahoma", 14.75!, System.Drawing.FontStyle.Bold)
        Me.balance.ForeColor = System.Drawing.Color.White
        Me.balance.Location = New System.Drawing.Point(565, 388)
        Me.balance.Name = "balance"
        Me.balance.Size = New System.Drawing.Size(196, 42)
        Me.balance.TabIndex = 76
        Me.balance.Text = "0.00"
        Me.balance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(175, 358)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(131, 25)
        Me.Label21.TabIndex = 194
        Me.Label21.Text = "ยอดส่ง"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 14.75!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(760, 388)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 42)
        Me.Label66.TabIndex = 75
        Me.Label66.Text = "บาท"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'รวมยอดขาย
        '
        Me.รวมยอดขาย.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.รวมยอดขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.รวมยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอดขาย.Font = New System.Drawing.Font("Tahoma", 10.25!, System.Drawing.FontStyle.Bold)
        Me.รวมยอดขาย.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.รวมยอดขาย.Location = New System.Drawing.Point(52, 334)
        Me.รวมยอดขาย.Name = "รวมยอดขาย"
        Me.รวมยอดขาย.Size = New System.Drawing.Size(124, 25)
        Me.รวมยอดขาย.TabIndex = 24
        Me.รวมยอดขาย.Text = "0.00"
        Me.รวมยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelสรุป
        '
        Me.Labelสรุป.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelสรุป.BackColor = System.Drawing.SystemColors.Control
        Me.Labelสรุป.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelสรุป.Font = New System.Drawing.Font("Tahoma", 14.75!, System.Drawing.FontStyle.Bold)
        Me.Labelสรุป.Location = New System.Drawing.Point(436, 388)
        Me.Labelสรุป.Name = "Labelสรุป"
        Me.Labelสรุป.Size = New System.Drawing.Size(130, 42)
        Me.Labelสรุป.TabIndex = 74
        Me.Labelสรุป.Text = "สรุป ="
        Me.Labelสรุป.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ส่วนลด
        '
        Me.ส่วนลด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ส่วนลด.BackColor = System.Drawing.Color.White
        Me.ส่วนลด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ส่วนลด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ส่วนลด.ForeColor = System.Drawing.Color.Blue
        Me.ส่วนลด.Location = New System.Drawing.Point(52, 358)
        Me.ส่วนลด.Name = "ส่วนลด"
        Me.ส่วนลด.Size = New System.Drawing.Size(105, 25)
        Me.ส่วนลด.TabIndex = 27
        Me.ส่วนลด.Text = "0.00"
        Me.ส่วนลด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'เหลือยอดขาย
        '
        Me.เหลือยอดขาย.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เหลือยอดขาย.BackColor = System.Drawing.Color.Green
        Me.เหลือยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เหลือยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.เหลือยอดขาย.ForeColor = System.Drawing.Color.White
        Me.เหลือยอดขาย.Location = New System.Drawing.Point(305, 358)
        Me.เหลือยอดขาย.Name = "เหลือยอดขาย"
        Me.เหลือยอดขาย.Size = New System.Drawing.Size(131, 25)
        Me.เหลือยอดขาย.TabIndex = 30
        Me.เหลือยอดขาย.Text = "0.00"
        Me.เหลือยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_4ตรง
        '
        Me.WIN_4ตรง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_4ตรง.BackColor = System.Drawing.Color.White
        Me.WIN_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4ตรง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4ตรง.Location = New System.Drawing.Point(175, 286)
        Me.WIN_4ตรง.Name = "WIN_4ตรง"
        Me.WIN_4ตรง.Size = New System.Drawing.Size(66, 25)
        Me.WIN_4ตรง.TabIndex = 36
        Me.WIN_4ตรง.Text = "0.00"
        Me.WIN_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_4โต๊ด
        '
        Me.WIN_4โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4โต๊ด.Location = New System.Drawing.Point(240, 286)
        Me.WIN_4โต๊ด.Name = "WIN_4โต๊ด"
        Me.WIN_4โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.WIN_4โต๊ด.TabIndex = 35
        Me.WIN_4โต๊ด.Text = "0.00"
        Me.WIN_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หลังกลับ
        '
        Me.TOTAL_2หลังกลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_2หลังกลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลังกลับ.Location = New System.Drawing.Point(760, 334)
        Me.TOTAL_2หลังกลับ.Name = "TOTAL_2หลังกลับ"
        Me.TOTAL_2หลังกลับ.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_2หลังกลับ.TabIndex = 184
        Me.TOTAL_2หลังกลับ.Text = "0.00"
        Me.TOTAL_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3หน้า
        '
        Me.WIN_3หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_3หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หน้า.Location = New System.Drawing.Point(305, 286)
        Me.WIN_3หน้า.Name = "WIN_3หน้า"
        Me.WIN_3หน้า.Size = New System.Drawing.Size(66, 25)
        Me.WIN_3หน้า.TabIndex = 39
        Me.WIN_3หน้า.Text = "0.00"
        Me.WIN_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3โต๊ดหน้า
        '
        Me.TOTAL_3โต๊ดหน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_3โต๊ดหน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.Location = New System.Drawing.Point(630, 334)
        Me.TOTAL_3โต๊ดหน้า.Name = "TOTAL_3โต๊ดหน้า"
        Me.TOTAL_3โต๊ดหน้า.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_3โต๊ดหน้า.TabIndex = 185
        Me.TOTAL_3โต๊ดหน้า.Text = "0.00"
        Me.TOTAL_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3หลัง
        '
        Me.WIN_3หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_3หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หลัง.Location = New System.Drawing.Point(370, 286)
        Me.WIN_3หลัง.Name = "WIN_3หลัง"
        Me.WIN_3หลัง.Size = New System.Drawing.Size(66, 25)
        Me.WIN_3หลัง.TabIndex = 42
        Me.WIN_3หลัง.Text = "0.00"
        Me.WIN_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้ากลับ
        '
        Me.TOTAL_2หน้ากลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_2หน้ากลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.Location = New System.Drawing.Point(695, 334)
        Me.TOTAL_2หน้ากลับ.Name = "TOTAL_2หน้ากลับ"
        Me.TOTAL_2หน้ากลับ.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_2หน้ากลับ.TabIndex = 183
        Me.TOTAL_2หน้ากลับ.Text = "0.00"
        Me.TOTAL_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_2หน้า
        '
        Me.WIN_2หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_2หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้า.Location = New System.Drawing.Point(500, 286)
        Me.WIN_2หน้า.Name = "WIN_2หน้า"
        Me.WIN_2หน้า.Size = New System.Drawing.Size(66, 25)
        Me.WIN_2หน้า.TabIndex = 42
        Me.WIN_2หน้า.Text = "0.00"
        Me.WIN_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หลังกลับ
        '
        Me.PRICE_2หลังกลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลังกลับ.Location = New System.Drawing.Point(760, 310)
        Me.PRICE_2หลังกลับ.Name = "PRICE_2หลังกลับ"
        Me.PRICE_2หลังกลับ.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_2หลังกลับ.TabIndex = 178
        Me.PRICE_2หลังกลับ.Text = "0.00"
        Me.PRICE_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ด
        '
        Me.WIN_3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ด.Location = New System.Drawing.Point(435, 286)
        Me.WIN_3โต๊ด.Name = "WIN_3โต๊ด"
        Me.WIN_3โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.WIN_3โต๊ด.TabIndex = 45
        Me.WIN_3โต๊ด.Text = "0.00"
        Me.WIN_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ดหน้า
        '
        Me.PRICE_3โต๊ดหน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ดหน้า.Location = New System.Drawing.Point(630, 310)
        Me.PRICE_3โต๊ดหน้า.Name = "PRICE_3โต๊ดหน้า"
        Me.PRICE_3โต๊ดหน้า.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_3โต๊ดหน้า.TabIndex = 179
        Me.PRICE_3โต๊ดหน้า.Text = "0.00"
        Me.PRICE_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_2หลัง
        '
        Me.WIN_2หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_2หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลัง.Location = New System.Drawing.Point(565, 286)
        Me.WIN_2หลัง.Name = "WIN_2หลัง"
        Me.WIN_2หลัง.Size = New System.Drawing.Size(66, 25)
        Me.WIN_2หลัง.TabIndex = 45
        Me.WIN_2หลัง.Text = "0.00"
        Me.WIN_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้ากลับ
        '
        Me.PRICE_2หน้ากลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้ากลับ.Location = New System.Drawing.Point(695, 310)
        Me.PRICE_2หน้ากลับ.Name = "PRICE_2หน้ากลับ"
        Me.PRICE_2หน้ากลับ.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_2หน้ากลับ.TabIndex = 177
        Me.PRICE_2หน้ากลับ.Text = "0.00"
        Me.PRICE_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4ตรง
        '
        Me.PRICE_4ตรง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_4ตรง.BackColor = System.Drawing.Color.White
        Me.PRICE_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4ตรง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4ตรง.Location = New System.Drawing.Point(175, 310)
        Me.PRICE_4ตรง.Name = "PRICE_4ตรง"
        Me.PRICE_4ตรง.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_4ตรง.TabIndex = 54
        Me.PRICE_4ตรง.Text = "0.00"
        Me.PRICE_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_2หลังกลับ
        '
        Me.WIN_2หลังกลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลังกลับ.Location = New System.Drawing.Point(760, 286)
        Me.WIN_2หลังกลับ.Name = "WIN_2หลังกลับ"
        Me.WIN_2หลังกลับ.Size = New System.Drawing.Size(66, 25)
        Me.WIN_2หลังกลับ.TabIndex = 172
        Me.WIN_2หลังกลับ.Text = "0.00"
        Me.WIN_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4โต๊ด
        '
        Me.PRICE_4โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4โต๊ด.Location = New System.Drawing.Point(240, 310)
        Me.PRICE_4โต๊ด.Name = "PRICE_4โต๊ด"
        Me.PRICE_4โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_4โต๊ด.TabIndex = 53
        Me.PRICE_4โต๊ด.Text = "0.00"
        Me.PRICE_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ดหน้า
        '
        Me.WIN_3โต๊ดหน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ดหน้า.Location = New System.Drawing.Point(630, 286)
        Me.WIN_3โต๊ดหน้า.Name = "WIN_3โต๊ดหน้า"
        Me.WIN_3โต๊ดหน้า.Size = New System.Drawing.Size(66, 25)
        Me.WIN_3โต๊ดหน้า.TabIndex = 173
        Me.WIN_3โต๊ดหน้า.Text = "0.00"
        Me.WIN_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หน้า
        '
        Me.PRICE_3หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_3หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หน้า.Location = New System.Drawing.Point(305, 310)
        Me.PRICE_3หน้า.Name = "PRICE_3หน้า"
        Me.PRICE_3หน้า.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_3หน้า.TabIndex = 55
        Me.PRICE_3หน้า.Text = "0.00"
        Me.PRICE_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_2หน้ากลับ
        '
        Me.WIN_2หน้ากลับ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้ากลับ.Location = New System.Drawing.Point(695, 286)
        Me.WIN_2หน้ากลับ.Name = "WIN_2หน้ากลับ"
        Me.WIN_2หน้ากลับ.Size = New System.Drawing.Size(66, 25)
        Me.WIN_2หน้ากลับ.TabIndex = 167
        Me.WIN_2หน้ากลับ.Text = "0.00"
        Me.WIN_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หลัง
        '
        Me.PRICE_3หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_3หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หลัง.Location = New System.Drawing.Point(370, 310)
        Me.PRICE_3หลัง.Name = "PRICE_3หลัง"
        Me.PRICE_3หลัง.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_3หลัง.TabIndex = 56
        Me.PRICE_3หลัง.Text = "0.00"
        Me.PRICE_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้า
        '
        Me.PRICE_2หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_2หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้า.Location = New System.Drawing.Point(500, 310)
        Me.PRICE_2หน้า.Name = "PRICE_2หน้า"
        Me.PRICE_2หน้า.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_2หน้า.TabIndex = 57
        Me.PRICE_2หน้า.Text = "0.00"
        Me.PRICE_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ด
        '
        Me.PRICE_3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ด.Location = New System.Drawing.Point(435, 310)
        Me.PRICE_3โต๊ด.Name = "PRICE_3โต๊ด"
        Me.PRICE_3โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_3โต๊ด.TabIndex = 59
        Me.PRICE_3โต๊ด.Text = "0.00"
        Me.PRICE_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หลัง
        '
        Me.PRICE_2หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PRICE_2หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.PRICE_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลัง.Location = New System.Drawing.Point(565, 310)
        Me.PRICE_2หลัง.Name = "PRICE_2หลัง"
        Me.PRICE_2หลัง.Size = New System.Drawing.Size(66, 25)
        Me.PRICE_2หลัง.TabIndex = 58
        Me.PRICE_2หลัง.Text = "0.00"
        Me.PRICE_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4ตรง
        '
        Me.TOTAL_4ตรง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_4ตรง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4ตรง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4ตรง.Location = New System.Drawing.Point(175, 334)
        Me.TOTAL_4ตรง.Name = "TOTAL_4ตรง"
        Me.TOTAL_4ตรง.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_4ตรง.TabIndex = 68
        Me.TOTAL_4ตรง.Text = "0.00"
        Me.TOTAL_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4โต๊ด
        '
        Me.TOTAL_4โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_4โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4โต๊ด.Location = New System.Drawing.Point(240, 334)
        Me.TOTAL_4โต๊ด.Name = "TOTAL_4โต๊ด"
        Me.TOTAL_4โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_4โต๊ด.TabIndex = 67
        Me.TOTAL_4โต๊ด.Text = "0.00"
        Me.TOTAL_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หน้า
        '
        Me.TOTAL_3หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_3หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หน้า.Location = New System.Drawing.Point(305, 334)
        Me.TOTAL_3หน้า.Name = "TOTAL_3หน้า"
        Me.TOTAL_3หน้า.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_3หน้า.TabIndex = 69
        Me.TOTAL_3หน้า.Text = "0.00"
        Me.TOTAL_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หลัง
        '
        Me.TOTAL_3หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_3หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หลัง.Location = New System.Drawing.Point(370, 334)
        Me.TOTAL_3หลัง.Name = "TOTAL_3หลัง"
        Me.TOTAL_3หลัง.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_3หลัง.TabIndex = 70
        Me.TOTAL_3หลัง.Text = "0.00"
        Me.TOTAL_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้า
        '
        Me.TOTAL_2หน้า.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_2หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้า.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้า.Location = New System.Drawing.Point(500, 334)
        Me.TOTAL_2หน้า.Name = "TOTAL_2หน้า"
        Me.TOTAL_2หน้า.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_2หน้า.TabIndex = 71
        Me.TOTAL_2หน้า.Text = "0.00"
        Me.TOTAL_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 436)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(844, 25)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "ยอดแทง"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOTAL_3โต๊ด
        '
        Me.TOTAL_3โต๊ด.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ด.Location = New System.Drawing.Point(435, 334)
        Me.TOTAL_3โต๊ด.Name = "TOTAL_3โต๊ด"
        Me.TOTAL_3โต๊ด.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_3โต๊ด.TabIndex = 73
        Me.TOTAL_3โต๊ด.Text = "0.00"
        Me.TOTAL_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_TOTAL
        '
        Me.WIN_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WIN_TOTAL.BackColor = System.Drawing.Color.White
        Me.WIN_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_TOTAL.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.WIN_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_TOTAL.Location = New System.Drawing.Point(565, 358)
        Me.WIN_TOTAL.Name = "WIN_TOTAL"
        Me.WIN_TOTAL.Size = New System.Drawing.Size(66, 25)
        Me.WIN_TOTAL.TabIndex = 92
        Me.WIN_TOTAL.Text = "0.00"
        Me.WIN_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หลัง
        '
        Me.TOTAL_2หลัง.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_2หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลัง.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.TOTAL_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลัง.Location = New System.Drawing.Point(565, 334)
        Me.TOTAL_2หลัง.Name = "TOTAL_2หลัง"
        Me.TOTAL_2หลัง.Size = New System.Drawing.Size(66, 25)
        Me.TOTAL_2หลัง.TabIndex = 72
        Me.TOTAL_2หลัง.Text = "0.00"
        Me.TOTAL_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(630, 358)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 25)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "ถูกรางวัล"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label68.Location = New System.Drawing.Point(435, 358)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(131, 25)
        Me.Label68.TabIndex = 77
        Me.Label68.Text = "ลูกเล่น"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOTAL_WIN
        '
        Me.TOTAL_WIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TOTAL_WIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_WIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_WIN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_WIN.ForeColor = System.Drawing.Color.White
        Me.TOTAL_WIN.Location = New System.Drawing.Point(695, 358)
        Me.TOTAL_WIN.Name = "TOTAL_WIN"
        Me.TOTAL_WIN.Size = New System.Drawing.Size(131, 25)
        Me.TOTAL_WIN.TabIndex = 78
        Me.TOTAL_WIN.Text = "0.00"
        Me.TOTAL_WIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Atto_กระดาษแนวนอน = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader8})
        Me.ListView1.FitToPage = True
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(4, 460)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(844, 122)
        Me.ListView1.TabIndex = 87
        Me.ListView1.Title = ""
        Me.ListView1.Title2 = ""
        Me.ListView1.Title2Tab = ""
        Me.ListView1.Title3 = ""
        Me.ListView1.Title3Tab = ""
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "เวลา"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ลำดับ"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "รหัส"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "เลข"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ยอด"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ชื่อ"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "เรท"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.75!)
        Me.Label8.Location = New System.Drawing.Point(791, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 50)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "รับหวย"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.75!)
        Me.Label4.Location = New System.Drawing.Point(709, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 50)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "ดูลอง"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelWin
        '
        Me.LabelWin.BackColor = System.Drawing.Color.Black
        Me.LabelWin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelWin.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelWin.ForeColor = System.Drawing.Color.Yellow
        Me.LabelWin.Location = New System.Drawing.Point(574, 9)
        Me.LabelWin.Name = "LabelWin"
        Me.LabelWin.Size = New System.Drawing.Size(136, 50)
        Me.LabelWin.TabIndex = 89
        Me.LabelWin.Text = "351"
        Me.LabelWin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(407, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 50)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "0.00"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 50)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "เจ้ารุ่ง"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'ลำดับ
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ลำดับ.DefaultCellStyle = DataGridViewCellStyle5
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = "งวด"
        Me.ลำดับ.Name = "ลำดับ"
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ลำดับ.Width = 35
        '
        'Column3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Honeydew
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column3.HeaderText = "ถูกรางวัล"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 50
        '
        'ยอดซื้อ
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Honeydew
        Me.ยอดซื้อ.DefaultCellStyle = DataGridViewCellStyle7
        Me.ยอดซื้อ.HeaderText = "ยอดซื้อ"
        Me.ยอดซื้อ.Name = "ยอดซื้อ"
        Me.ยอดซื้อ.ReadOnly = True
        Me.ยอดซื้อ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดซื้อ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ยอดซื้อ.Width = 75
        '
        'สองตัวบน
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวบน.DefaultCellStyle = DataGridViewCellStyle8
        Me.สองตัวบน.HeaderText = "2ตัวบน"
        Me.สองตัวบน.Name = "สองตัวบน"
        Me.สองตัวบน.ReadOnly = True
        Me.สองตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวบน.Width = 65
        '
        'สามตัวบน
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวบน.DefaultCellStyle = DataGridViewCellStyle9
        Me.สามตัวบน.HeaderText = "3ตัวบน"
        Me.สามตัวบน.Name = "สามตัวบน"
        Me.สามตัวบน.ReadOnly = True
        Me.สามตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวบน.Width = 65
        '
        'สองตัวล่าง
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวล่าง.DefaultCellStyle = DataGridViewCellStyle10
        Me.สองตัวล่าง.HeaderText = "2ตัวล่าง"
        Me.สองตัวล่าง.Name = "สองตัวล่าง"
        Me.สองตัวล่าง.ReadOnly = True
        Me.สองตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวล่าง.Width = 65
        '
        'สามตัวล่าง
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวล่าง.DefaultCellStyle = DataGridViewCellStyle11
        Me.สามตัวล่าง.HeaderText = "3ตัวล่าง"
        Me.สามตัวล่าง.Name = "สามตัวล่าง"
        Me.สามตัวล่าง.ReadOnly = True
        Me.สามตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวล่าง.Width = 65
        '
        'tod2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LavenderBlush
        Me.tod2.DefaultCellStyle = DataGridViewCellStyle2
        Me.tod2.HeaderText = "โต๊ด"
        Me.tod2.Name = "tod2"
        Me.tod2.ReadOnly = True
        Me.tod2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tod2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tod2.Width = 65
        '
        'โต๊ด
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด.DefaultCellStyle = DataGridViewCellStyle3
        Me.โต๊ด.HeaderText = "โต๊ด3"
        Me.โต๊ด.Name = "โต๊ด"
        Me.โต๊ด.ReadOnly = True
        Me.โต๊ด.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด.Width = 65
        '
        'วิ่งบน
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งบน.DefaultCellStyle = DataGridViewCellStyle12
        Me.วิ่งบน.HeaderText = "วิ่งบน"
        Me.วิ่งบน.Name = "วิ่งบน"
        Me.วิ่งบน.ReadOnly = True
        Me.วิ่งบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งบน.Width = 65
        '
        'วิ่งล่าง
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งล่าง.DefaultCellStyle = DataGridViewCellStyle13
        Me.วิ่งล่าง.HeaderText = "วิ่งล่าง"
        Me.วิ่งล่าง.Name = "วิ่งล่าง"
        Me.วิ่งล่าง.ReadOnly = True
        Me.วิ่งล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งล่าง.Width = 65
        '
        'Column1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LavenderBlush
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column1.HeaderText = "ตรง3"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 65
        '
        'Column2
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LavenderBlush
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column2.HeaderText = "โต๊ด3"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 65
        '
        'FrmBalance_Cust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 686)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmBalance_Cust"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เจ้ารุ่ง"
        Me.PanelEx2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
