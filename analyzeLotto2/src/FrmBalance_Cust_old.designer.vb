Partial Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBalance_Cust_old))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TOTAL_2หลังกลับ = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.TOTAL_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.PRICE_2หลังกลับ = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.PRICE_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.WIN_2หลังกลับ = New System.Windows.Forms.Label
        Me.WIN_3โต๊ดหน้า = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.WIN_2หน้ากลับ = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.totalAll = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.WIN_TOTAL = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelWin = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ListView1 = New PrintableListView.PrintableListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TOTAL_WIN = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.balance = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Labelสรุป = New System.Windows.Forms.Label
        Me.TOTAL_2หลัง = New System.Windows.Forms.Label
        Me.TOTAL_3โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_2หน้า = New System.Windows.Forms.Label
        Me.TOTAL_3หลัง = New System.Windows.Forms.Label
        Me.TOTAL_3หน้า = New System.Windows.Forms.Label
        Me.TOTAL_4โต๊ด = New System.Windows.Forms.Label
        Me.TOTAL_4ตรง = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.PRICE_2หลัง = New System.Windows.Forms.Label
        Me.PRICE_3โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_2หน้า = New System.Windows.Forms.Label
        Me.PRICE_3หลัง = New System.Windows.Forms.Label
        Me.PRICE_3หน้า = New System.Windows.Forms.Label
        Me.PRICE_4โต๊ด = New System.Windows.Forms.Label
        Me.PRICE_4ตรง = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.WIN_2หลัง = New System.Windows.Forms.Label
        Me.WIN_3โต๊ด = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.WIN_2หน้า = New System.Windows.Forms.Label
        Me.WIN_3หลัง = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.WIN_3หน้า = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.WIN_4โต๊ด = New System.Windows.Forms.Label
        Me.WIN_4ตรง = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.เหลือยอดขาย = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ส่วนลด = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.รวมยอดขาย = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ราคา = New System.Windows.Forms.Label
        Me.รวมยอด = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ลำดับ = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.DataGridView1)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.Label27)
        Me.PanelEx2.Controls.Add(Me.Label45)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label57)
        Me.PanelEx2.Controls.Add(Me.Label80)
        Me.PanelEx2.Controls.Add(Me.Label81)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.PRICE_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label85)
        Me.PanelEx2.Controls.Add(Me.Label86)
        Me.PanelEx2.Controls.Add(Me.Label87)
        Me.PanelEx2.Controls.Add(Me.WIN_2หลังกลับ)
        Me.PanelEx2.Controls.Add(Me.WIN_3โต๊ดหน้า)
        Me.PanelEx2.Controls.Add(Me.Label90)
        Me.PanelEx2.Controls.Add(Me.Label91)
        Me.PanelEx2.Controls.Add(Me.Label92)
        Me.PanelEx2.Controls.Add(Me.Label93)
        Me.PanelEx2.Controls.Add(Me.WIN_2หน้ากลับ)
        Me.PanelEx2.Controls.Add(Me.Label95)
        Me.PanelEx2.Controls.Add(Me.Label96)
        Me.PanelEx2.Controls.Add(Me.totalAll)
        Me.PanelEx2.Controls.Add(Me.Label23)
        Me.PanelEx2.Controls.Add(Me.Label14)
        Me.PanelEx2.Controls.Add(Me.PanelEx8)
        Me.PanelEx2.Controls.Add(Me.ListView2)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label78)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.WIN_TOTAL)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.LabelWin)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.ListView1)
        Me.PanelEx2.Controls.Add(Me.Label77)
        Me.PanelEx2.Controls.Add(Me.Label70)
        Me.PanelEx2.Controls.Add(Me.Label71)
        Me.PanelEx2.Controls.Add(Me.Label72)
        Me.PanelEx2.Controls.Add(Me.Label73)
        Me.PanelEx2.Controls.Add(Me.Label74)
        Me.PanelEx2.Controls.Add(Me.Label75)
        Me.PanelEx2.Controls.Add(Me.Label76)
        Me.PanelEx2.Controls.Add(Me.TOTAL_WIN)
        Me.PanelEx2.Controls.Add(Me.Label68)
        Me.PanelEx2.Controls.Add(Me.balance)
        Me.PanelEx2.Controls.Add(Me.Label66)
        Me.PanelEx2.Controls.Add(Me.Labelสรุป)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หลัง)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.TOTAL_2หน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3หลัง)
        Me.PanelEx2.Controls.Add(Me.TOTAL_3หน้า)
        Me.PanelEx2.Controls.Add(Me.TOTAL_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.TOTAL_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label59)
        Me.PanelEx2.Controls.Add(Me.Label60)
        Me.PanelEx2.Controls.Add(Me.Label61)
        Me.PanelEx2.Controls.Add(Me.Label62)
        Me.PanelEx2.Controls.Add(Me.Label63)
        Me.PanelEx2.Controls.Add(Me.Label64)
        Me.PanelEx2.Controls.Add(Me.Label65)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หลัง)
        Me.PanelEx2.Controls.Add(Me.PRICE_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.PRICE_2หน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_3หลัง)
        Me.PanelEx2.Controls.Add(Me.PRICE_3หน้า)
        Me.PanelEx2.Controls.Add(Me.PRICE_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.PRICE_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label38)
        Me.PanelEx2.Controls.Add(Me.Label39)
        Me.PanelEx2.Controls.Add(Me.Label40)
        Me.PanelEx2.Controls.Add(Me.Label41)
        Me.PanelEx2.Controls.Add(Me.Label42)
        Me.PanelEx2.Controls.Add(Me.Label43)
        Me.PanelEx2.Controls.Add(Me.Label44)
        Me.PanelEx2.Controls.Add(Me.WIN_2หลัง)
        Me.PanelEx2.Controls.Add(Me.WIN_3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.Label36)
        Me.PanelEx2.Controls.Add(Me.Label18)
        Me.PanelEx2.Controls.Add(Me.Label35)
        Me.PanelEx2.Controls.Add(Me.Label19)
        Me.PanelEx2.Controls.Add(Me.WIN_2หน้า)
        Me.PanelEx2.Controls.Add(Me.WIN_3หลัง)
        Me.PanelEx2.Controls.Add(Me.Label33)
        Me.PanelEx2.Controls.Add(Me.Label21)
        Me.PanelEx2.Controls.Add(Me.Label32)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Controls.Add(Me.WIN_3หน้า)
        Me.PanelEx2.Controls.Add(Me.Label24)
        Me.PanelEx2.Controls.Add(Me.Label25)
        Me.PanelEx2.Controls.Add(Me.WIN_4โต๊ด)
        Me.PanelEx2.Controls.Add(Me.WIN_4ตรง)
        Me.PanelEx2.Controls.Add(Me.Label28)
        Me.PanelEx2.Controls.Add(Me.Label29)
        Me.PanelEx2.Controls.Add(Me.Label30)
        Me.PanelEx2.Controls.Add(Me.Label31)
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
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1360, 714)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 45
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ลำดับ, Me.ยอดซื้อ, Me.สองตัวบน, Me.สามตัวบน, Me.สองตัวล่าง, Me.สามตัวล่าง, Me.tod2, Me.โต๊ด, Me.วิ่งบน, Me.วิ่งล่าง, Me.Column1, Me.Column2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(841, 64)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.Size = New System.Drawing.Size(495, 589)
        Me.DataGridView1.TabIndex = 190
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("Tahoma", 38.25!)
        Me.PanelEx3.Location = New System.Drawing.Point(47, 263)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(247, 73)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 109
        Me.PanelEx3.Text = "777"
        Me.PanelEx3.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(794, 432)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 25)
        Me.Label20.TabIndex = 187
        Me.Label20.Text = "บาท"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(794, 384)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 25)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "บาท"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.Location = New System.Drawing.Point(794, 408)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 25)
        Me.Label45.TabIndex = 186
        Me.Label45.Text = "บาท"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOTAL_2หลังกลับ
        '
        Me.TOTAL_2หลังกลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลังกลับ.Location = New System.Drawing.Point(705, 432)
        Me.TOTAL_2หลังกลับ.Name = "TOTAL_2หลังกลับ"
        Me.TOTAL_2หลังกลับ.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หลังกลับ.TabIndex = 184
        Me.TOTAL_2หลังกลับ.Text = "0"
        Me.TOTAL_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3โต๊ดหน้า
        '
        Me.TOTAL_3โต๊ดหน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ดหน้า.Location = New System.Drawing.Point(705, 384)
        Me.TOTAL_3โต๊ดหน้า.Name = "TOTAL_3โต๊ดหน้า"
        Me.TOTAL_3โต๊ดหน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3โต๊ดหน้า.TabIndex = 185
        Me.TOTAL_3โต๊ดหน้า.Text = "0"
        Me.TOTAL_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้ากลับ
        '
        Me.TOTAL_2หน้ากลับ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้ากลับ.Location = New System.Drawing.Point(705, 408)
        Me.TOTAL_2หน้ากลับ.Name = "TOTAL_2หน้ากลับ"
        Me.TOTAL_2หน้ากลับ.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หน้ากลับ.TabIndex = 183
        Me.TOTAL_2หน้ากลับ.Text = "0"
        Me.TOTAL_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label57.Location = New System.Drawing.Point(671, 432)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 25)
        Me.Label57.TabIndex = 181
        Me.Label57.Text = "x"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label80.Location = New System.Drawing.Point(671, 384)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(35, 25)
        Me.Label80.TabIndex = 182
        Me.Label80.Text = "x"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label81.Location = New System.Drawing.Point(671, 408)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(35, 25)
        Me.Label81.TabIndex = 180
        Me.Label81.Text = "x"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRICE_2หลังกลับ
        '
        Me.PRICE_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลังกลับ.Location = New System.Drawing.Point(601, 432)
        Me.PRICE_2หลังกลับ.Name = "PRICE_2หลังกลับ"
        Me.PRICE_2หลังกลับ.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หลังกลับ.TabIndex = 178
        Me.PRICE_2หลังกลับ.Text = "0"
        Me.PRICE_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ดหน้า
        '
        Me.PRICE_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ดหน้า.Location = New System.Drawing.Point(601, 384)
        Me.PRICE_3โต๊ดหน้า.Name = "PRICE_3โต๊ดหน้า"
        Me.PRICE_3โต๊ดหน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3โต๊ดหน้า.TabIndex = 179
        Me.PRICE_3โต๊ดหน้า.Text = "0"
        Me.PRICE_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้ากลับ
        '
        Me.PRICE_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้ากลับ.Location = New System.Drawing.Point(601, 408)
        Me.PRICE_2หน้ากลับ.Name = "PRICE_2หน้ากลับ"
        Me.PRICE_2หน้ากลับ.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หน้ากลับ.TabIndex = 177
        Me.PRICE_2หน้ากลับ.Text = "0"
        Me.PRICE_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label85.Location = New System.Drawing.Point(562, 432)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 25)
        Me.Label85.TabIndex = 175
        Me.Label85.Text = "ราคา"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label86.Location = New System.Drawing.Point(562, 384)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 25)
        Me.Label86.TabIndex = 176
        Me.Label86.Text = "ราคา"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label87.Location = New System.Drawing.Point(562, 408)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 25)
        Me.Label87.TabIndex = 174
        Me.Label87.Text = "ราคา"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WIN_2หลังกลับ
        '
        Me.WIN_2หลังกลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หลังกลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลังกลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หลังกลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลังกลับ.Location = New System.Drawing.Point(464, 432)
        Me.WIN_2หลังกลับ.Name = "WIN_2หลังกลับ"
        Me.WIN_2หลังกลับ.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หลังกลับ.TabIndex = 172
        Me.WIN_2หลังกลับ.Text = "0"
        Me.WIN_2หลังกลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ดหน้า
        '
        Me.WIN_3โต๊ดหน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ดหน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ดหน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3โต๊ดหน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ดหน้า.Location = New System.Drawing.Point(464, 384)
        Me.WIN_3โต๊ดหน้า.Name = "WIN_3โต๊ดหน้า"
        Me.WIN_3โต๊ดหน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3โต๊ดหน้า.TabIndex = 173
        Me.WIN_3โต๊ดหน้า.Text = "0"
        Me.WIN_3โต๊ดหน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label90.Location = New System.Drawing.Point(528, 432)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(35, 25)
        Me.Label90.TabIndex = 170
        Me.Label90.Text = "XBet"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label91.Location = New System.Drawing.Point(528, 384)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(35, 25)
        Me.Label91.TabIndex = 171
        Me.Label91.Text = "XBet"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label92.Location = New System.Drawing.Point(338, 432)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(127, 25)
        Me.Label92.TabIndex = 168
        Me.Label92.Text = "ยอดคนถูกวิ่งกลับ"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label93.Location = New System.Drawing.Point(338, 384)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(127, 25)
        Me.Label93.TabIndex = 169
        Me.Label93.Text = "ยอดคนถูกล่าง"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_2หน้ากลับ
        '
        Me.WIN_2หน้ากลับ.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้ากลับ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้ากลับ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หน้ากลับ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้ากลับ.Location = New System.Drawing.Point(464, 408)
        Me.WIN_2หน้ากลับ.Name = "WIN_2หน้ากลับ"
        Me.WIN_2หน้ากลับ.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หน้ากลับ.TabIndex = 167
        Me.WIN_2หน้ากลับ.Text = "0"
        Me.WIN_2หน้ากลับ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label95.Location = New System.Drawing.Point(528, 408)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 25)
        Me.Label95.TabIndex = 166
        Me.Label95.Text = "XBet"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.Label96.Location = New System.Drawing.Point(338, 408)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(127, 25)
        Me.Label96.TabIndex = 165
        Me.Label96.Text = "ยอดคนถูกหน้า"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totalAll
        '
        Me.totalAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.totalAll.BackColor = System.Drawing.Color.Green
        Me.totalAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.totalAll.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.totalAll.ForeColor = System.Drawing.Color.White
        Me.totalAll.Location = New System.Drawing.Point(114, 620)
        Me.totalAll.Name = "totalAll"
        Me.totalAll.Size = New System.Drawing.Size(144, 33)
        Me.totalAll.TabIndex = 144
        Me.totalAll.Text = "0"
        Me.totalAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(257, 620)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 33)
        Me.Label23.TabIndex = 145
        Me.Label23.Text = "บาท"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 620)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 33)
        Me.Label14.TabIndex = 143
        Me.Label14.Text = "ยอดขาย"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx8.Location = New System.Drawing.Point(7, 64)
        Me.PanelEx8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(325, 32)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 142
        Me.PanelEx8.Text = "ยอดขายวันนี้"
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.SystemColors.Window
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(7, 95)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(325, 526)
        Me.ListView2.TabIndex = 141
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "เวลา"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "รายการ"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ยอดเงิน"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 90
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(238, 659)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(163, 48)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 140
        Me.ButtonX3.Text = "บันทึก"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(7, 659)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(225, 48)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 138
        Me.ButtonX1.Text = "Print"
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
        Me.Label8.Text = "เลขอื่นๆ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label78.Location = New System.Drawing.Point(338, 64)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(496, 25)
        Me.Label78.TabIndex = 135
        Me.Label78.Text = "ยอดที่ถูกรางวัล"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(338, 487)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(496, 25)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "ถอดตัวที่ถูกรางวัล"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_TOTAL
        '
        Me.WIN_TOTAL.BackColor = System.Drawing.Color.White
        Me.WIN_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_TOTAL.Location = New System.Drawing.Point(464, 457)
        Me.WIN_TOTAL.Name = "WIN_TOTAL"
        Me.WIN_TOTAL.Size = New System.Drawing.Size(65, 25)
        Me.WIN_TOTAL.TabIndex = 92
        Me.WIN_TOTAL.Text = "0"
        Me.WIN_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(528, 457)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 25)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "XBet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label4.Text = "รางวัล 4.5"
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
        Me.LabelWin.Text = "0"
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
        Me.Label7.Text = "รางวัลที่ ๑"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Bridavia_กระดาษแนวนอน = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader8})
        Me.ListView1.FitToPage = True
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(338, 511)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(496, 142)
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
        Me.ColumnHeader1.Text = "เลข"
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
        Me.ColumnHeader3.Text = "ชื่อ"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "เบี้ย"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ได้"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "สรุป"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ตาชน"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 0
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label77.Location = New System.Drawing.Point(794, 457)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 25)
        Me.Label77.TabIndex = 86
        Me.Label77.Text = "บาท"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label70.Location = New System.Drawing.Point(794, 359)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 25)
        Me.Label70.TabIndex = 84
        Me.Label70.Text = "บาท"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label71.Location = New System.Drawing.Point(794, 311)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 25)
        Me.Label71.TabIndex = 85
        Me.Label71.Text = "บาท"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label72.Location = New System.Drawing.Point(794, 335)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 25)
        Me.Label72.TabIndex = 83
        Me.Label72.Text = "บาท"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label73.Location = New System.Drawing.Point(794, 287)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 25)
        Me.Label73.TabIndex = 82
        Me.Label73.Text = "บาท"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label74.Location = New System.Drawing.Point(794, 263)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 25)
        Me.Label74.TabIndex = 81
        Me.Label74.Text = "บาท"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label75.Location = New System.Drawing.Point(794, 239)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 25)
        Me.Label75.TabIndex = 79
        Me.Label75.Text = "บาท"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label76.Location = New System.Drawing.Point(794, 215)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 25)
        Me.Label76.TabIndex = 80
        Me.Label76.Text = "บาท"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOTAL_WIN
        '
        Me.TOTAL_WIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_WIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_WIN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_WIN.ForeColor = System.Drawing.Color.White
        Me.TOTAL_WIN.Location = New System.Drawing.Point(601, 457)
        Me.TOTAL_WIN.Name = "TOTAL_WIN"
        Me.TOTAL_WIN.Size = New System.Drawing.Size(194, 25)
        Me.TOTAL_WIN.TabIndex = 78
        Me.TOTAL_WIN.Text = "0"
        Me.TOTAL_WIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label68.Location = New System.Drawing.Point(338, 457)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(127, 25)
        Me.Label68.TabIndex = 77
        Me.Label68.Text = "ยอดที่ถูกรางวัล"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'balance
        '
        Me.balance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.balance.BackColor = System.Drawing.Color.Green
        Me.balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.balance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.balance.ForeColor = System.Drawing.Color.White
        Me.balance.Location = New System.Drawing.Point(553, 658)
        Me.balance.Name = "balance"
        Me.balance.Size = New System.Drawing.Size(278, 48)
        Me.balance.TabIndex = 76
        Me.balance.Text = "0"
        Me.balance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 19.75!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(830, 658)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(73, 48)
        Me.Label66.TabIndex = 75
        Me.Label66.Text = "บาท"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelสรุป
        '
        Me.Labelสรุป.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelสรุป.BackColor = System.Drawing.SystemColors.Control
        Me.Labelสรุป.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelสรุป.Font = New System.Drawing.Font("Tahoma", 19.75!, System.Drawing.FontStyle.Bold)
        Me.Labelสรุป.Location = New System.Drawing.Point(407, 658)
        Me.Labelสรุป.Name = "Labelสรุป"
        Me.Labelสรุป.Size = New System.Drawing.Size(147, 48)
        Me.Labelสรุป.TabIndex = 74
        Me.Labelสรุป.Text = "สรุปยอดคืน"
        Me.Labelสรุป.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOTAL_2หลัง
        '
        Me.TOTAL_2หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หลัง.Location = New System.Drawing.Point(705, 359)
        Me.TOTAL_2หลัง.Name = "TOTAL_2หลัง"
        Me.TOTAL_2หลัง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หลัง.TabIndex = 72
        Me.TOTAL_2หลัง.Text = "0"
        Me.TOTAL_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3โต๊ด
        '
        Me.TOTAL_3โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3โต๊ด.Location = New System.Drawing.Point(705, 311)
        Me.TOTAL_3โต๊ด.Name = "TOTAL_3โต๊ด"
        Me.TOTAL_3โต๊ด.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3โต๊ด.TabIndex = 73
        Me.TOTAL_3โต๊ด.Text = "0"
        Me.TOTAL_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_2หน้า
        '
        Me.TOTAL_2หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_2หน้า.Location = New System.Drawing.Point(705, 335)
        Me.TOTAL_2หน้า.Name = "TOTAL_2หน้า"
        Me.TOTAL_2หน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_2หน้า.TabIndex = 71
        Me.TOTAL_2หน้า.Text = "0"
        Me.TOTAL_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หลัง
        '
        Me.TOTAL_3หลัง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หลัง.Location = New System.Drawing.Point(705, 287)
        Me.TOTAL_3หลัง.Name = "TOTAL_3หลัง"
        Me.TOTAL_3หลัง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3หลัง.TabIndex = 70
        Me.TOTAL_3หลัง.Text = "0"
        Me.TOTAL_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_3หน้า
        '
        Me.TOTAL_3หน้า.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_3หน้า.Location = New System.Drawing.Point(705, 263)
        Me.TOTAL_3หน้า.Name = "TOTAL_3หน้า"
        Me.TOTAL_3หน้า.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_3หน้า.TabIndex = 69
        Me.TOTAL_3หน้า.Text = "0"
        Me.TOTAL_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4โต๊ด
        '
        Me.TOTAL_4โต๊ด.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4โต๊ด.Location = New System.Drawing.Point(705, 239)
        Me.TOTAL_4โต๊ด.Name = "TOTAL_4โต๊ด"
        Me.TOTAL_4โต๊ด.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_4โต๊ด.TabIndex = 67
        Me.TOTAL_4โต๊ด.Text = "0"
        Me.TOTAL_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOTAL_4ตรง
        '
        Me.TOTAL_4ตรง.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOTAL_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TOTAL_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TOTAL_4ตรง.Location = New System.Drawing.Point(705, 215)
        Me.TOTAL_4ตรง.Name = "TOTAL_4ตรง"
        Me.TOTAL_4ตรง.Size = New System.Drawing.Size(90, 25)
        Me.TOTAL_4ตรง.TabIndex = 68
        Me.TOTAL_4ตรง.Text = "0"
        Me.TOTAL_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label59.Location = New System.Drawing.Point(671, 359)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(35, 25)
        Me.Label59.TabIndex = 65
        Me.Label59.Text = "x"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label60.Location = New System.Drawing.Point(671, 311)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 25)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "x"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label61.Location = New System.Drawing.Point(671, 335)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 25)
        Me.Label61.TabIndex = 64
        Me.Label61.Text = "x"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label62.Location = New System.Drawing.Point(671, 287)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(35, 25)
        Me.Label62.TabIndex = 63
        Me.Label62.Text = "x"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label63.Location = New System.Drawing.Point(671, 263)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 25)
        Me.Label63.TabIndex = 62
        Me.Label63.Text = "x"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label64.Location = New System.Drawing.Point(671, 239)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 25)
        Me.Label64.TabIndex = 60
        Me.Label64.Text = "x"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label65.Location = New System.Drawing.Point(671, 215)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(35, 25)
        Me.Label65.TabIndex = 61
        Me.Label65.Text = "x"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRICE_2หลัง
        '
        Me.PRICE_2หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หลัง.Location = New System.Drawing.Point(601, 359)
        Me.PRICE_2หลัง.Name = "PRICE_2หลัง"
        Me.PRICE_2หลัง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หลัง.TabIndex = 58
        Me.PRICE_2หลัง.Text = "0"
        Me.PRICE_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3โต๊ด
        '
        Me.PRICE_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3โต๊ด.Location = New System.Drawing.Point(601, 311)
        Me.PRICE_3โต๊ด.Name = "PRICE_3โต๊ด"
        Me.PRICE_3โต๊ด.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3โต๊ด.TabIndex = 59
        Me.PRICE_3โต๊ด.Text = "0"
        Me.PRICE_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_2หน้า
        '
        Me.PRICE_2หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_2หน้า.Location = New System.Drawing.Point(601, 335)
        Me.PRICE_2หน้า.Name = "PRICE_2หน้า"
        Me.PRICE_2หน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_2หน้า.TabIndex = 57
        Me.PRICE_2หน้า.Text = "0"
        Me.PRICE_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หลัง
        '
        Me.PRICE_3หลัง.BackColor = System.Drawing.Color.White
        Me.PRICE_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หลัง.Location = New System.Drawing.Point(601, 287)
        Me.PRICE_3หลัง.Name = "PRICE_3หลัง"
        Me.PRICE_3หลัง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3หลัง.TabIndex = 56
        Me.PRICE_3หลัง.Text = "0"
        Me.PRICE_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_3หน้า
        '
        Me.PRICE_3หน้า.BackColor = System.Drawing.Color.White
        Me.PRICE_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_3หน้า.Location = New System.Drawing.Point(601, 263)
        Me.PRICE_3หน้า.Name = "PRICE_3หน้า"
        Me.PRICE_3หน้า.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_3หน้า.TabIndex = 55
        Me.PRICE_3หน้า.Text = "0"
        Me.PRICE_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4โต๊ด
        '
        Me.PRICE_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.PRICE_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4โต๊ด.Location = New System.Drawing.Point(601, 239)
        Me.PRICE_4โต๊ด.Name = "PRICE_4โต๊ด"
        Me.PRICE_4โต๊ด.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_4โต๊ด.TabIndex = 53
        Me.PRICE_4โต๊ด.Text = "0"
        Me.PRICE_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRICE_4ตรง
        '
        Me.PRICE_4ตรง.BackColor = System.Drawing.Color.White
        Me.PRICE_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRICE_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRICE_4ตรง.Location = New System.Drawing.Point(601, 215)
        Me.PRICE_4ตรง.Name = "PRICE_4ตรง"
        Me.PRICE_4ตรง.Size = New System.Drawing.Size(71, 25)
        Me.PRICE_4ตรง.TabIndex = 54
        Me.PRICE_4ตรง.Text = "0"
        Me.PRICE_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(562, 359)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 25)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "ราคา"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(562, 311)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 25)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "ราคา"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(562, 335)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 25)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "ราคา"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(562, 287)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 25)
        Me.Label41.TabIndex = 49
        Me.Label41.Text = "ราคา"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.Location = New System.Drawing.Point(562, 263)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 25)
        Me.Label42.TabIndex = 48
        Me.Label42.Text = "ราคา"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(562, 239)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 25)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "ราคา"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(562, 215)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 25)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "ราคา"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WIN_2หลัง
        '
        Me.WIN_2หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_2หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หลัง.Location = New System.Drawing.Point(464, 359)
        Me.WIN_2หลัง.Name = "WIN_2หลัง"
        Me.WIN_2หลัง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หลัง.TabIndex = 45
        Me.WIN_2หลัง.Text = "0"
        Me.WIN_2หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3โต๊ด
        '
        Me.WIN_3โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_3โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3โต๊ด.Location = New System.Drawing.Point(464, 311)
        Me.WIN_3โต๊ด.Name = "WIN_3โต๊ด"
        Me.WIN_3โต๊ด.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3โต๊ด.TabIndex = 45
        Me.WIN_3โต๊ด.Text = "0"
        Me.WIN_3โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(528, 359)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 25)
        Me.Label36.TabIndex = 44
        Me.Label36.Text = "XBet"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(528, 311)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 25)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "XBet"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.Location = New System.Drawing.Point(338, 359)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 25)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "ยอดคนถูก 2 หลัง"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(338, 311)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 25)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "ยอดคนถูก 3 โต๊ด"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_2หน้า
        '
        Me.WIN_2หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_2หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_2หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_2หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_2หน้า.Location = New System.Drawing.Point(464, 335)
        Me.WIN_2หน้า.Name = "WIN_2หน้า"
        Me.WIN_2หน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_2หน้า.TabIndex = 42
        Me.WIN_2หน้า.Text = "0"
        Me.WIN_2หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_3หลัง
        '
        Me.WIN_3หลัง.BackColor = System.Drawing.Color.White
        Me.WIN_3หลัง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หลัง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3หลัง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หลัง.Location = New System.Drawing.Point(464, 287)
        Me.WIN_3หลัง.Name = "WIN_3หลัง"
        Me.WIN_3หลัง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3หลัง.TabIndex = 42
        Me.WIN_3หลัง.Text = "0"
        Me.WIN_3หลัง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.Location = New System.Drawing.Point(528, 335)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 25)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "XBet"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(528, 287)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 25)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "XBet"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(338, 335)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(127, 25)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "ยอดคนถูก 2 ตัวหน้า"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(338, 287)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 25)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "ยอดคนถูก 3 ตัวหลัง"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_3หน้า
        '
        Me.WIN_3หน้า.BackColor = System.Drawing.Color.White
        Me.WIN_3หน้า.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_3หน้า.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_3หน้า.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_3หน้า.Location = New System.Drawing.Point(464, 263)
        Me.WIN_3หน้า.Name = "WIN_3หน้า"
        Me.WIN_3หน้า.Size = New System.Drawing.Size(65, 25)
        Me.WIN_3หน้า.TabIndex = 39
        Me.WIN_3หน้า.Text = "0"
        Me.WIN_3หน้า.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(528, 263)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 25)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "XBet"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(338, 263)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 25)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "ยอดคนถูก 4 โต๊ด"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WIN_4โต๊ด
        '
        Me.WIN_4โต๊ด.BackColor = System.Drawing.Color.White
        Me.WIN_4โต๊ด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4โต๊ด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_4โต๊ด.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4โต๊ด.Location = New System.Drawing.Point(464, 239)
        Me.WIN_4โต๊ด.Name = "WIN_4โต๊ด"
        Me.WIN_4โต๊ด.Size = New System.Drawing.Size(65, 25)
        Me.WIN_4โต๊ด.TabIndex = 35
        Me.WIN_4โต๊ด.Text = "0"
        Me.WIN_4โต๊ด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WIN_4ตรง
        '
        Me.WIN_4ตรง.BackColor = System.Drawing.Color.White
        Me.WIN_4ตรง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIN_4ตรง.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.WIN_4ตรง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WIN_4ตรง.Location = New System.Drawing.Point(464, 215)
        Me.WIN_4ตรง.Name = "WIN_4ตรง"
        Me.WIN_4ตรง.Size = New System.Drawing.Size(65, 25)
        Me.WIN_4ตรง.TabIndex = 36
        Me.WIN_4ตรง.Text = "0"
        Me.WIN_4ตรง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(528, 239)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 25)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "XBet"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(338, 239)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(127, 25)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "ยอดคนถูก 4 ตัวบน"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(528, 215)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 25)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "XBet"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(338, 215)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 25)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "ยอดคนถูก 4 ตรง"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'เหลือยอดขาย
        '
        Me.เหลือยอดขาย.BackColor = System.Drawing.Color.Green
        Me.เหลือยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.เหลือยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.เหลือยอดขาย.ForeColor = System.Drawing.Color.White
        Me.เหลือยอดขาย.Location = New System.Drawing.Point(601, 184)
        Me.เหลือยอดขาย.Name = "เหลือยอดขาย"
        Me.เหลือยอดขาย.Size = New System.Drawing.Size(194, 25)
        Me.เหลือยอดขาย.TabIndex = 30
        Me.เหลือยอดขาย.Text = "0"
        Me.เหลือยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(794, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 25)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "บาท"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(338, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(264, 25)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "ยอดที่ไม่ถูกรางวัล"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ส่วนลด
        '
        Me.ส่วนลด.BackColor = System.Drawing.Color.White
        Me.ส่วนลด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ส่วนลด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ส่วนลด.ForeColor = System.Drawing.Color.Blue
        Me.ส่วนลด.Location = New System.Drawing.Point(601, 160)
        Me.ส่วนลด.Name = "ส่วนลด"
        Me.ส่วนลด.Size = New System.Drawing.Size(194, 25)
        Me.ส่วนลด.TabIndex = 27
        Me.ส่วนลด.Text = "0"
        Me.ส่วนลด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(794, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 25)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "5%"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(338, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(264, 25)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "รวมยอดคืน"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'รวมยอดขาย
        '
        Me.รวมยอดขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.รวมยอดขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอดขาย.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอดขาย.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.รวมยอดขาย.Location = New System.Drawing.Point(601, 136)
        Me.รวมยอดขาย.Name = "รวมยอดขาย"
        Me.รวมยอดขาย.Size = New System.Drawing.Size(194, 25)
        Me.รวมยอดขาย.TabIndex = 24
        Me.รวมยอดขาย.Text = "0"
        Me.รวมยอดขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(794, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 25)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "บาท"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(338, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(264, 25)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "ราคา"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ราคา
        '
        Me.ราคา.BackColor = System.Drawing.Color.White
        Me.ราคา.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ราคา.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ราคา.ForeColor = System.Drawing.Color.Blue
        Me.ราคา.Location = New System.Drawing.Point(601, 112)
        Me.ราคา.Name = "ราคา"
        Me.ราคา.Size = New System.Drawing.Size(194, 25)
        Me.ราคา.TabIndex = 21
        Me.ราคา.Text = "0"
        Me.ราคา.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'รวมยอด
        '
        Me.รวมยอด.BackColor = System.Drawing.Color.White
        Me.รวมยอด.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.รวมยอด.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.รวมยอด.ForeColor = System.Drawing.Color.Blue
        Me.รวมยอด.Location = New System.Drawing.Point(601, 88)
        Me.รวมยอด.Name = "รวมยอด"
        Me.รวมยอด.Size = New System.Drawing.Size(194, 25)
        Me.รวมยอด.TabIndex = 21
        Me.รวมยอด.Text = "0"
        Me.รวมยอด.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(794, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 25)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "บาท"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(338, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 25)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "พื้นหลัง"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(794, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "XBet"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(338, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 25)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "ส่วนลด"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label1.Text = "ยอดฝากเล่น "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ลำดับ
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ลำดับ.DefaultCellStyle = DataGridViewCellStyle3
        Me.ลำดับ.Frozen = True
        Me.ลำดับ.HeaderText = "เลขที่"
        Me.ลำดับ.Name = "ลำดับ"
        Me.ลำดับ.ReadOnly = True
        Me.ลำดับ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ลำดับ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ลำดับ.Width = 50
        '
        'ยอดซื้อ
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Honeydew
        Me.ยอดซื้อ.DefaultCellStyle = DataGridViewCellStyle4
        Me.ยอดซื้อ.HeaderText = "ยอดซื้อ"
        Me.ยอดซื้อ.Name = "ยอดซื้อ"
        Me.ยอดซื้อ.ReadOnly = True
        Me.ยอดซื้อ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ยอดซื้อ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ยอดซื้อ.Width = 80
        '
        'สองตัวบน
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวบน.DefaultCellStyle = DataGridViewCellStyle5
        Me.สองตัวบน.HeaderText = "2บน"
        Me.สองตัวบน.Name = "สองตัวบน"
        Me.สองตัวบน.ReadOnly = True
        Me.สองตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวบน.Width = 65
        '
        'สามตัวบน
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวบน.DefaultCellStyle = DataGridViewCellStyle6
        Me.สามตัวบน.HeaderText = "3บน"
        Me.สามตัวบน.Name = "สามตัวบน"
        Me.สามตัวบน.ReadOnly = True
        Me.สามตัวบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวบน.Width = 60
        '
        'สองตัวล่าง
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LavenderBlush
        Me.สองตัวล่าง.DefaultCellStyle = DataGridViewCellStyle7
        Me.สองตัวล่าง.HeaderText = "2ล่าง"
        Me.สองตัวล่าง.Name = "สองตัวล่าง"
        Me.สองตัวล่าง.ReadOnly = True
        Me.สองตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สองตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สองตัวล่าง.Width = 60
        '
        'สามตัวล่าง
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LavenderBlush
        Me.สามตัวล่าง.DefaultCellStyle = DataGridViewCellStyle8
        Me.สามตัวล่าง.HeaderText = "3ล่าง"
        Me.สามตัวล่าง.Name = "สามตัวล่าง"
        Me.สามตัวล่าง.ReadOnly = True
        Me.สามตัวล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สามตัวล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สามตัวล่าง.Width = 60
        '
        'tod2
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LavenderBlush
        Me.tod2.DefaultCellStyle = DataGridViewCellStyle9
        Me.tod2.HeaderText = "2โต๊ด"
        Me.tod2.Name = "tod2"
        Me.tod2.ReadOnly = True
        Me.tod2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tod2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tod2.Width = 60
        '
        'โต๊ด
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LavenderBlush
        Me.โต๊ด.DefaultCellStyle = DataGridViewCellStyle10
        Me.โต๊ด.HeaderText = "3โต๊ด"
        Me.โต๊ด.Name = "โต๊ด"
        Me.โต๊ด.ReadOnly = True
        Me.โต๊ด.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.โต๊ด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.โต๊ด.Width = 60
        '
        'วิ่งบน
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งบน.DefaultCellStyle = DataGridViewCellStyle11
        Me.วิ่งบน.HeaderText = "บน"
        Me.วิ่งบน.Name = "วิ่งบน"
        Me.วิ่งบน.ReadOnly = True
        Me.วิ่งบน.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งบน.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งบน.Width = 60
        '
        'วิ่งล่าง
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LavenderBlush
        Me.วิ่งล่าง.DefaultCellStyle = DataGridViewCellStyle12
        Me.วิ่งล่าง.HeaderText = "ล่าง"
        Me.วิ่งล่าง.Name = "วิ่งล่าง"
        Me.วิ่งล่าง.ReadOnly = True
        Me.วิ่งล่าง.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.วิ่งล่าง.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.วิ่งล่าง.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LavenderBlush
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column1.HeaderText = "BET"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LavenderBlush
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column2.HeaderText = "XBet"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 60
        '
        'FrmBalance_Cust_old
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 714)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmBalance_Cust_old"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ยอดฝากเล่น "
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
