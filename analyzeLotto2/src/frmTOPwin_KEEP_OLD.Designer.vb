Partial Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX18 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Total_Buy = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Total_WIN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelN3 = New System.Windows.Forms.Label
        Me.LabelN2 = New System.Windows.Forms.Label
        Me.LabelN1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TTOTALrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTALrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TTOTAL3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DISPERrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPERrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DISPER3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PERrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PERrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PER3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BuyrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BuyrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Buy3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TorunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TorunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LrunDown = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.T2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Up = New DevComponents.DotNetBar.Controls.TextBoxX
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
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.TextBoxX1)
        Me.PanelEx2.Controls.Add(Me.TextBoxX18)
        Me.PanelEx2.Controls.Add(Me.Total_Buy)
        Me.PanelEx2.Controls.Add(Me.Total_WIN)
        Me.PanelEx2.Controls.Add(Me.LabelN3)
        Me.PanelEx2.Controls.Add(Me.LabelN2)
        Me.PanelEx2.Controls.Add(Me.LabelN1)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.TTOTALrunUp)
        Me.PanelEx2.Controls.Add(Me.TTOTAL2Up)
        Me.PanelEx2.Controls.Add(Me.TTOTALrunDown)
        Me.PanelEx2.Controls.Add(Me.TTOTAL3tod)
        Me.PanelEx2.Controls.Add(Me.TTOTAL2tod)
        Me.PanelEx2.Controls.Add(Me.TTOTAL3Down)
        Me.PanelEx2.Controls.Add(Me.TTOTAL2Down)
        Me.PanelEx2.Controls.Add(Me.TTOTAL3Up)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.DISPERrunUp)
        Me.PanelEx2.Controls.Add(Me.DISPER2Up)
        Me.PanelEx2.Controls.Add(Me.DISPERrunDown)
        Me.PanelEx2.Controls.Add(Me.DISPER3tod)
        Me.PanelEx2.Controls.Add(Me.DISPER2tod)
        Me.PanelEx2.Controls.Add(Me.DISPER3Down)
        Me.PanelEx2.Controls.Add(Me.DISPER2Down)
        Me.PanelEx2.Controls.Add(Me.DISPER3Up)
        Me.PanelEx2.Controls.Add(Me.PERrunUp)
        Me.PanelEx2.Controls.Add(Me.PER2Up)
        Me.PanelEx2.Controls.Add(Me.PERrunDown)
        Me.PanelEx2.Controls.Add(Me.PER3tod)
        Me.PanelEx2.Controls.Add(Me.PER2tod)
        Me.PanelEx2.Controls.Add(Me.PER3Down)
        Me.PanelEx2.Controls.Add(Me.PER2Down)
        Me.PanelEx2.Controls.Add(Me.PER3Up)
        Me.PanelEx2.Controls.Add(Me.BuyrunUp)
        Me.PanelEx2.Controls.Add(Me.Buy2Up)
        Me.PanelEx2.Controls.Add(Me.BuyrunDown)
        Me.PanelEx2.Controls.Add(Me.Buy3tod)
        Me.PanelEx2.Controls.Add(Me.Buy2tod)
        Me.PanelEx2.Controls.Add(Me.Buy3Down)
        Me.PanelEx2.Controls.Add(Me.Buy2Down)
        Me.PanelEx2.Controls.Add(Me.Buy3Up)
        Me.PanelEx2.Controls.Add(Me.PanelEx1)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.TorunUp)
        Me.PanelEx2.Controls.Add(Me.PrunUp)
        Me.PanelEx2.Controls.Add(Me.To2Up)
        Me.PanelEx2.Controls.Add(Me.TorunDown)
        Me.PanelEx2.Controls.Add(Me.To3tod)
        Me.PanelEx2.Controls.Add(Me.To2tod)
        Me.PanelEx2.Controls.Add(Me.To3Down)
        Me.PanelEx2.Controls.Add(Me.To2Down)
        Me.PanelEx2.Controls.Add(Me.To3Up)
        Me.PanelEx2.Controls.Add(Me.P2Up)
        Me.PanelEx2.Controls.Add(Me.PrunDown)
        Me.PanelEx2.Controls.Add(Me.P3tod)
        Me.PanelEx2.Controls.Add(Me.P2tod)
        Me.PanelEx2.Controls.Add(Me.P3Down)
        Me.PanelEx2.Controls.Add(Me.P2Down)
        Me.PanelEx2.Controls.Add(Me.P3Up)
        Me.PanelEx2.Controls.Add(Me.LrunDown)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TrunDown)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.T3Down)
        Me.PanelEx2.Controls.Add(Me.T2Down)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.LrunUp)
        Me.PanelEx2.Controls.Add(Me.L3tod)
        Me.PanelEx2.Controls.Add(Me.L2tod)
        Me.PanelEx2.Controls.Add(Me.L3down)
        Me.PanelEx2.Controls.Add(Me.L2down)
        Me.PanelEx2.Controls.Add(Me.L3up)
        Me.PanelEx2.Controls.Add(Me.L2up)
        Me.PanelEx2.Controls.Add(Me.Lno)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1004, 571)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        'TextBoxX1
        Me.TextBoxX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxX1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX1.Location = New System.Drawing.Point(169, 540)
        Me.TextBoxX1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(162, 27)
        Me.TextBoxX1.TabIndex = 122
        Me.TextBoxX1.Text = "โต๊ด"
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBoxX18
        Me.TextBoxX18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX18.Border.Class = "TextBoxBorder"
        Me.TextBoxX18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxX18.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX18.Location = New System.Drawing.Point(5, 540)
        Me.TextBoxX18.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX18.Name = "TextBoxX18"
        Me.TextBoxX18.ReadOnly = True
        Me.TextBoxX18.Size = New System.Drawing.Size(162, 27)
        Me.TextBoxX18.TabIndex = 121
        Me.TextBoxX18.Text = "บน"
        Me.TextBoxX18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Total_Buy
        Me.Total_Buy.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Total_Buy.Border.Class = "TextBoxBorder"
        Me.Total_Buy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Total_Buy.Location = New System.Drawing.Point(876, 428)
        Me.Total_Buy.Margin = New System.Windows.Forms.Padding(4)
        Me.Total_Buy.Name = "Total_Buy"
        Me.Total_Buy.ReadOnly = True
        Me.Total_Buy.Size = New System.Drawing.Size(121, 27)
        Me.Total_Buy.TabIndex = 120
        Me.Total_Buy.Text = "0"
        Me.Total_Buy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Total_WIN
        Me.Total_WIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Total_WIN.Border.Class = "TextBoxBorder"
        Me.Total_WIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Total_WIN.Location = New System.Drawing.Point(876, 318)
        Me.Total_WIN.Margin = New System.Windows.Forms.Padding(4)
        Me.Total_WIN.Name = "Total_WIN"
        Me.Total_WIN.ReadOnly = True
        Me.Total_WIN.Size = New System.Drawing.Size(121, 27)
        Me.Total_WIN.TabIndex = 119
        Me.Total_WIN.Text = "0"
        Me.Total_WIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LabelN3
        Me.LabelN3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelN3.ForeColor = System.Drawing.Color.Green
        Me.LabelN3.Location = New System.Drawing.Point(876, 490)
        Me.LabelN3.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelN3.Name = "LabelN3"
        Me.LabelN3.Size = New System.Drawing.Size(121, 47)
        Me.LabelN3.TabIndex = 118
        Me.LabelN3.Text = "0000"
        Me.LabelN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelN2
        Me.LabelN2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelN2.ForeColor = System.Drawing.Color.Green
        Me.LabelN2.Location = New System.Drawing.Point(402, 490)
        Me.LabelN2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelN2.Name = "LabelN2"
        Me.LabelN2.Size = New System.Drawing.Size(475, 47)
        Me.LabelN2.TabIndex = 117
        Me.LabelN2.Text = "0"
        Me.LabelN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelN1
        Me.LabelN1.BackColor = System.Drawing.Color.Green
        Me.LabelN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelN1.ForeColor = System.Drawing.Color.White
        Me.LabelN1.Location = New System.Drawing.Point(166, 490)
        Me.LabelN1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelN1.Name = "LabelN1"
        Me.LabelN1.Size = New System.Drawing.Size(237, 47)
        Me.LabelN1.TabIndex = 116
        Me.LabelN1.Text = "เลข 3 ตัวหลัก"
        Me.LabelN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 490)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 47)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = "ยอดการขาย"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 459)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 27)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "ยอดรวม"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TTOTALrunUp
        Me.TTOTALrunUp.BackColor = System.Drawing.Color.Green
        Me.TTOTALrunUp.Border.Class = "TextBoxBorder"
        Me.TTOTALrunUp.ForeColor = System.Drawing.Color.White
        Me.TTOTALrunUp.Location = New System.Drawing.Point(762, 459)
        Me.TTOTALrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTALrunUp.Name = "TTOTALrunUp"
        Me.TTOTALrunUp.ReadOnly = True
        Me.TTOTALrunUp.Size = New System.Drawing.Size(115, 27)
        Me.TTOTALrunUp.TabIndex = 113
        Me.TTOTALrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL2Up
        Me.TTOTAL2Up.BackColor = System.Drawing.Color.Green
        Me.TTOTAL2Up.Border.Class = "TextBoxBorder"
        Me.TTOTAL2Up.ForeColor = System.Drawing.Color.White
        Me.TTOTAL2Up.Location = New System.Drawing.Point(48, 459)
        Me.TTOTAL2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL2Up.Name = "TTOTAL2Up"
        Me.TTOTAL2Up.ReadOnly = True
        Me.TTOTAL2Up.Size = New System.Drawing.Size(119, 27)
        Me.TTOTAL2Up.TabIndex = 112
        Me.TTOTAL2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTALrunDown
        Me.TTOTALrunDown.BackColor = System.Drawing.Color.Green
        Me.TTOTALrunDown.Border.Class = "TextBoxBorder"
        Me.TTOTALrunDown.ForeColor = System.Drawing.Color.White
        Me.TTOTALrunDown.Location = New System.Drawing.Point(875, 459)
        Me.TTOTALrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTALrunDown.Name = "TTOTALrunDown"
        Me.TTOTALrunDown.ReadOnly = True
        Me.TTOTALrunDown.Size = New System.Drawing.Size(122, 27)
        Me.TTOTALrunDown.TabIndex = 111
        Me.TTOTALrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL3tod
        Me.TTOTAL3tod.BackColor = System.Drawing.Color.Green
        Me.TTOTAL3tod.Border.Class = "TextBoxBorder"
        Me.TTOTAL3tod.ForeColor = System.Drawing.Color.White
        Me.TTOTAL3tod.Location = New System.Drawing.Point(643, 459)
        Me.TTOTAL3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL3tod.Name = "TTOTAL3tod"
        Me.TTOTAL3tod.ReadOnly = True
        Me.TTOTAL3tod.Size = New System.Drawing.Size(121, 27)
        Me.TTOTAL3tod.TabIndex = 110
        Me.TTOTAL3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL2tod
        Me.TTOTAL2tod.BackColor = System.Drawing.Color.Green
        Me.TTOTAL2tod.Border.Class = "TextBoxBorder"
        Me.TTOTAL2tod.ForeColor = System.Drawing.Color.White
        Me.TTOTAL2tod.Location = New System.Drawing.Point(520, 459)
        Me.TTOTAL2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL2tod.Name = "TTOTAL2tod"
        Me.TTOTAL2tod.ReadOnly = True
        Me.TTOTAL2tod.Size = New System.Drawing.Size(124, 27)
        Me.TTOTAL2tod.TabIndex = 109
        Me.TTOTAL2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL3Down
        Me.TTOTAL3Down.BackColor = System.Drawing.Color.Green
        Me.TTOTAL3Down.Border.Class = "TextBoxBorder"
        Me.TTOTAL3Down.ForeColor = System.Drawing.Color.White
        Me.TTOTAL3Down.Location = New System.Drawing.Point(402, 459)
        Me.TTOTAL3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL3Down.Name = "TTOTAL3Down"
        Me.TTOTAL3Down.ReadOnly = True
        Me.TTOTAL3Down.Size = New System.Drawing.Size(119, 27)
        Me.TTOTAL3Down.TabIndex = 108
        Me.TTOTAL3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL2Down
        Me.TTOTAL2Down.BackColor = System.Drawing.Color.Green
        Me.TTOTAL2Down.Border.Class = "TextBoxBorder"
        Me.TTOTAL2Down.ForeColor = System.Drawing.Color.White
        Me.TTOTAL2Down.Location = New System.Drawing.Point(284, 459)
        Me.TTOTAL2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL2Down.Name = "TTOTAL2Down"
        Me.TTOTAL2Down.ReadOnly = True
        Me.TTOTAL2Down.Size = New System.Drawing.Size(119, 27)
        Me.TTOTAL2Down.TabIndex = 107
        Me.TTOTAL2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TTOTAL3Up
        Me.TTOTAL3Up.BackColor = System.Drawing.Color.Green
        Me.TTOTAL3Up.Border.Class = "TextBoxBorder"
        Me.TTOTAL3Up.ForeColor = System.Drawing.Color.White
        Me.TTOTAL3Up.Location = New System.Drawing.Point(166, 459)
        Me.TTOTAL3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.TTOTAL3Up.Name = "TTOTAL3Up"
        Me.TTOTAL3Up.ReadOnly = True
        Me.TTOTAL3Up.Size = New System.Drawing.Size(119, 27)
        Me.TTOTAL3Up.TabIndex = 106
        Me.TTOTAL3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 240)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 27)
        Me.Label7.TabIndex = 105
        Me.Label7.Text = "ล่างบน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 266)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 27)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "บนบน"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 292)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 27)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "ท้าย"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 350)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 27)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "ส่วน"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 376)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 27)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "รวม"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 402)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 27)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "กลับ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'DISPERrunUp
        Me.DISPERrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPERrunUp.Border.Class = "TextBoxBorder"
        Me.DISPERrunUp.ForeColor = System.Drawing.Color.Black
        Me.DISPERrunUp.Location = New System.Drawing.Point(762, 402)
        Me.DISPERrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPERrunUp.Name = "DISPERrunUp"
        Me.DISPERrunUp.ReadOnly = True
        Me.DISPERrunUp.Size = New System.Drawing.Size(115, 27)
        Me.DISPERrunUp.TabIndex = 99
        Me.DISPERrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER2Up
        Me.DISPER2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER2Up.Border.Class = "TextBoxBorder"
        Me.DISPER2Up.ForeColor = System.Drawing.Color.Black
        Me.DISPER2Up.Location = New System.Drawing.Point(48, 402)
        Me.DISPER2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER2Up.Name = "DISPER2Up"
        Me.DISPER2Up.ReadOnly = True
        Me.DISPER2Up.Size = New System.Drawing.Size(119, 27)
        Me.DISPER2Up.TabIndex = 98
        Me.DISPER2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPERrunDown
        Me.DISPERrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPERrunDown.Border.Class = "TextBoxBorder"
        Me.DISPERrunDown.ForeColor = System.Drawing.Color.Black
        Me.DISPERrunDown.Location = New System.Drawing.Point(875, 402)
        Me.DISPERrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPERrunDown.Name = "DISPERrunDown"
        Me.DISPERrunDown.ReadOnly = True
        Me.DISPERrunDown.Size = New System.Drawing.Size(122, 27)
        Me.DISPERrunDown.TabIndex = 97
        Me.DISPERrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER3tod
        Me.DISPER3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER3tod.Border.Class = "TextBoxBorder"
        Me.DISPER3tod.ForeColor = System.Drawing.Color.Black
        Me.DISPER3tod.Location = New System.Drawing.Point(643, 402)
        Me.DISPER3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER3tod.Name = "DISPER3tod"
        Me.DISPER3tod.ReadOnly = True
        Me.DISPER3tod.Size = New System.Drawing.Size(121, 27)
        Me.DISPER3tod.TabIndex = 96
        Me.DISPER3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER2tod
        Me.DISPER2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER2tod.Border.Class = "TextBoxBorder"
        Me.DISPER2tod.ForeColor = System.Drawing.Color.Black
        Me.DISPER2tod.Location = New System.Drawing.Point(520, 402)
        Me.DISPER2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER2tod.Name = "DISPER2tod"
        Me.DISPER2tod.ReadOnly = True
        Me.DISPER2tod.Size = New System.Drawing.Size(124, 27)
        Me.DISPER2tod.TabIndex = 95
        Me.DISPER2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER3Down
        Me.DISPER3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER3Down.Border.Class = "TextBoxBorder"
        Me.DISPER3Down.ForeColor = System.Drawing.Color.Black
        Me.DISPER3Down.Location = New System.Drawing.Point(402, 402)
        Me.DISPER3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER3Down.Name = "DISPER3Down"
        Me.DISPER3Down.ReadOnly = True
        Me.DISPER3Down.Size = New System.Drawing.Size(119, 27)
        Me.DISPER3Down.TabIndex = 94
        Me.DISPER3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER2Down
        Me.DISPER2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER2Down.Border.Class = "TextBoxBorder"
        Me.DISPER2Down.ForeColor = System.Drawing.Color.Black
        Me.DISPER2Down.Location = New System.Drawing.Point(284, 402)
        Me.DISPER2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER2Down.Name = "DISPER2Down"
        Me.DISPER2Down.ReadOnly = True
        Me.DISPER2Down.Size = New System.Drawing.Size(119, 27)
        Me.DISPER2Down.TabIndex = 93
        Me.DISPER2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DISPER3Up
        Me.DISPER3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.DISPER3Up.Border.Class = "TextBoxBorder"
        Me.DISPER3Up.ForeColor = System.Drawing.Color.Black
        Me.DISPER3Up.Location = New System.Drawing.Point(166, 402)
        Me.DISPER3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.DISPER3Up.Name = "DISPER3Up"
        Me.DISPER3Up.ReadOnly = True
        Me.DISPER3Up.Size = New System.Drawing.Size(119, 27)
        Me.DISPER3Up.TabIndex = 92
        Me.DISPER3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PERrunUp
        Me.PERrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PERrunUp.Border.Class = "TextBoxBorder"
        Me.PERrunUp.ForeColor = System.Drawing.Color.Black
        Me.PERrunUp.Location = New System.Drawing.Point(762, 376)
        Me.PERrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.PERrunUp.Name = "PERrunUp"
        Me.PERrunUp.ReadOnly = True
        Me.PERrunUp.Size = New System.Drawing.Size(115, 27)
        Me.PERrunUp.TabIndex = 90
        Me.PERrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER2Up
        Me.PER2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER2Up.Border.Class = "TextBoxBorder"
        Me.PER2Up.ForeColor = System.Drawing.Color.Black
        Me.PER2Up.Location = New System.Drawing.Point(48, 376)
        Me.PER2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.PER2Up.Name = "PER2Up"
        Me.PER2Up.ReadOnly = True
        Me.PER2Up.Size = New System.Drawing.Size(119, 27)
        Me.PER2Up.TabIndex = 89
        Me.PER2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PERrunDown
        Me.PERrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PERrunDown.Border.Class = "TextBoxBorder"
        Me.PERrunDown.ForeColor = System.Drawing.Color.Black
        Me.PERrunDown.Location = New System.Drawing.Point(875, 376)
        Me.PERrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.PERrunDown.Name = "PERrunDown"
        Me.PERrunDown.ReadOnly = True
        Me.PERrunDown.Size = New System.Drawing.Size(122, 27)
        Me.PERrunDown.TabIndex = 88
        Me.PERrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER3tod
        Me.PER3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER3tod.Border.Class = "TextBoxBorder"
        Me.PER3tod.ForeColor = System.Drawing.Color.Black
        Me.PER3tod.Location = New System.Drawing.Point(643, 376)
        Me.PER3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.PER3tod.Name = "PER3tod"
        Me.PER3tod.ReadOnly = True
        Me.PER3tod.Size = New System.Drawing.Size(121, 27)
        Me.PER3tod.TabIndex = 87
        Me.PER3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER2tod
        Me.PER2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER2tod.Border.Class = "TextBoxBorder"
        Me.PER2tod.ForeColor = System.Drawing.Color.Black
        Me.PER2tod.Location = New System.Drawing.Point(520, 376)
        Me.PER2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.PER2tod.Name = "PER2tod"
        Me.PER2tod.ReadOnly = True
        Me.PER2tod.Size = New System.Drawing.Size(124, 27)
        Me.PER2tod.TabIndex = 86
        Me.PER2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER3Down
        Me.PER3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER3Down.Border.Class = "TextBoxBorder"
        Me.PER3Down.ForeColor = System.Drawing.Color.Black
        Me.PER3Down.Location = New System.Drawing.Point(402, 376)
        Me.PER3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.PER3Down.Name = "PER3Down"
        Me.PER3Down.ReadOnly = True
        Me.PER3Down.Size = New System.Drawing.Size(119, 27)
        Me.PER3Down.TabIndex = 85
        Me.PER3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER2Down
        Me.PER2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER2Down.Border.Class = "TextBoxBorder"
        Me.PER2Down.ForeColor = System.Drawing.Color.Black
        Me.PER2Down.Location = New System.Drawing.Point(284, 376)
        Me.PER2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.PER2Down.Name = "PER2Down"
        Me.PER2Down.ReadOnly = True
        Me.PER2Down.Size = New System.Drawing.Size(119, 27)
        Me.PER2Down.TabIndex = 84
        Me.PER2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PER3Up
        Me.PER3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PER3Up.Border.Class = "TextBoxBorder"
        Me.PER3Up.ForeColor = System.Drawing.Color.Black
        Me.PER3Up.Location = New System.Drawing.Point(166, 376)
        Me.PER3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.PER3Up.Name = "PER3Up"
        Me.PER3Up.ReadOnly = True
        Me.PER3Up.Size = New System.Drawing.Size(119, 27)
        Me.PER3Up.TabIndex = 83
        Me.PER3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'BuyrunUp
        Me.BuyrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BuyrunUp.Border.Class = "TextBoxBorder"
        Me.BuyrunUp.ForeColor = System.Drawing.Color.Black
        Me.BuyrunUp.Location = New System.Drawing.Point(762, 350)
        Me.BuyrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.BuyrunUp.Name = "BuyrunUp"
        Me.BuyrunUp.ReadOnly = True
        Me.BuyrunUp.Size = New System.Drawing.Size(115, 27)
        Me.BuyrunUp.TabIndex = 81
        Me.BuyrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy2Up
        Me.Buy2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy2Up.Border.Class = "TextBoxBorder"
        Me.Buy2Up.ForeColor = System.Drawing.Color.Black
        Me.Buy2Up.Location = New System.Drawing.Point(48, 350)
        Me.Buy2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy2Up.Name = "Buy2Up"
        Me.Buy2Up.ReadOnly = True
        Me.Buy2Up.Size = New System.Drawing.Size(119, 27)
        Me.Buy2Up.TabIndex = 80
        Me.Buy2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'BuyrunDown
        Me.BuyrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BuyrunDown.Border.Class = "TextBoxBorder"
        Me.BuyrunDown.ForeColor = System.Drawing.Color.Black
        Me.BuyrunDown.Location = New System.Drawing.Point(875, 350)
        Me.BuyrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.BuyrunDown.Name = "BuyrunDown"
        Me.BuyrunDown.ReadOnly = True
        Me.BuyrunDown.Size = New System.Drawing.Size(122, 27)
        Me.BuyrunDown.TabIndex = 79
        Me.BuyrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy3tod
        Me.Buy3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy3tod.Border.Class = "TextBoxBorder"
        Me.Buy3tod.ForeColor = System.Drawing.Color.Black
        Me.Buy3tod.Location = New System.Drawing.Point(643, 350)
        Me.Buy3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy3tod.Name = "Buy3tod"
        Me.Buy3tod.ReadOnly = True
        Me.Buy3tod.Size = New System.Drawing.Size(121, 27)
        Me.Buy3tod.TabIndex = 78
        Me.Buy3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy2tod
        Me.Buy2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy2tod.Border.Class = "TextBoxBorder"
        Me.Buy2tod.ForeColor = System.Drawing.Color.Black
        Me.Buy2tod.Location = New System.Drawing.Point(520, 350)
        Me.Buy2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy2tod.Name = "Buy2tod"
        Me.Buy2tod.ReadOnly = True
        Me.Buy2tod.Size = New System.Drawing.Size(124, 27)
        Me.Buy2tod.TabIndex = 77
        Me.Buy2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy3Down
        Me.Buy3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy3Down.Border.Class = "TextBoxBorder"
        Me.Buy3Down.ForeColor = System.Drawing.Color.Black
        Me.Buy3Down.Location = New System.Drawing.Point(402, 350)
        Me.Buy3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy3Down.Name = "Buy3Down"
        Me.Buy3Down.ReadOnly = True
        Me.Buy3Down.Size = New System.Drawing.Size(119, 27)
        Me.Buy3Down.TabIndex = 76
        Me.Buy3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy2Down
        Me.Buy2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy2Down.Border.Class = "TextBoxBorder"
        Me.Buy2Down.ForeColor = System.Drawing.Color.Black
        Me.Buy2Down.Location = New System.Drawing.Point(284, 350)
        Me.Buy2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy2Down.Name = "Buy2Down"
        Me.Buy2Down.ReadOnly = True
        Me.Buy2Down.Size = New System.Drawing.Size(119, 27)
        Me.Buy2Down.TabIndex = 75
        Me.Buy2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Buy3Up
        Me.Buy3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buy3Up.Border.Class = "TextBoxBorder"
        Me.Buy3Up.ForeColor = System.Drawing.Color.Black
        Me.Buy3Up.Location = New System.Drawing.Point(166, 350)
        Me.Buy3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Buy3Up.Name = "Buy3Up"
        Me.Buy3Up.ReadOnly = True
        Me.Buy3Up.Size = New System.Drawing.Size(119, 27)
        Me.Buy3Up.TabIndex = 74
        Me.Buy3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Location = New System.Drawing.Point(261, 136)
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
        'TrunUp
        Me.TrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TrunUp.Border.Class = "TextBoxBorder"
        Me.TrunUp.ForeColor = System.Drawing.Color.Black
        Me.TrunUp.Location = New System.Drawing.Point(762, 240)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(115, 27)
        Me.TrunUp.TabIndex = 23
        Me.TrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TorunUp
        Me.TorunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.TorunUp.Border.Class = "TextBoxBorder"
        Me.TorunUp.ForeColor = System.Drawing.Color.Black
        Me.TorunUp.Location = New System.Drawing.Point(762, 292)
        Me.TorunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TorunUp.Name = "TorunUp"
        Me.TorunUp.ReadOnly = True
        Me.TorunUp.Size = New System.Drawing.Size(115, 27)
        Me.TorunUp.TabIndex = 72
        Me.TorunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PrunUp
        Me.PrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PrunUp.Border.Class = "TextBoxBorder"
        Me.PrunUp.ForeColor = System.Drawing.Color.Black
        Me.PrunUp.Location = New System.Drawing.Point(762, 266)
        Me.PrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.PrunUp.Name = "PrunUp"
        Me.PrunUp.ReadOnly = True
        Me.PrunUp.Size = New System.Drawing.Size(115, 27)
        Me.PrunUp.TabIndex = 71
        Me.PrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To2Up
        Me.To2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To2Up.Border.Class = "TextBoxBorder"
        Me.To2Up.ForeColor = System.Drawing.Color.Black
        Me.To2Up.Location = New System.Drawing.Point(48, 292)
        Me.To2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.To2Up.Name = "To2Up"
        Me.To2Up.ReadOnly = True
        Me.To2Up.Size = New System.Drawing.Size(119, 27)
        Me.To2Up.TabIndex = 70
        Me.To2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TorunDown
        Me.TorunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.TorunDown.Border.Class = "TextBoxBorder"
        Me.TorunDown.ForeColor = System.Drawing.Color.Black
        Me.TorunDown.Location = New System.Drawing.Point(875, 292)
        Me.TorunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TorunDown.Name = "TorunDown"
        Me.TorunDown.ReadOnly = True
        Me.TorunDown.Size = New System.Drawing.Size(122, 27)
        Me.TorunDown.TabIndex = 68
        Me.TorunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To3tod
        Me.To3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To3tod.Border.Class = "TextBoxBorder"
        Me.To3tod.ForeColor = System.Drawing.Color.Black
        Me.To3tod.Location = New System.Drawing.Point(643, 292)
        Me.To3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.To3tod.Name = "To3tod"
        Me.To3tod.ReadOnly = True
        Me.To3tod.Size = New System.Drawing.Size(121, 27)
        Me.To3tod.TabIndex = 66
        Me.To3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To2tod
        Me.To2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To2tod.Border.Class = "TextBoxBorder"
        Me.To2tod.ForeColor = System.Drawing.Color.Black
        Me.To2tod.Location = New System.Drawing.Point(520, 292)
        Me.To2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.To2tod.Name = "To2tod"
        Me.To2tod.ReadOnly = True
        Me.To2tod.Size = New System.Drawing.Size(124, 27)
        Me.To2tod.TabIndex = 64
        Me.To2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To3Down
        Me.To3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To3Down.Border.Class = "TextBoxBorder"
        Me.To3Down.ForeColor = System.Drawing.Color.Black
        Me.To3Down.Location = New System.Drawing.Point(402, 292)
        Me.To3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.To3Down.Name = "To3Down"
        Me.To3Down.ReadOnly = True
        Me.To3Down.Size = New System.Drawing.Size(119, 27)
        Me.To3Down.TabIndex = 63
        Me.To3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To2Down
        Me.To2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To2Down.Border.Class = "TextBoxBorder"
        Me.To2Down.ForeColor = System.Drawing.Color.Black
        Me.To2Down.Location = New System.Drawing.Point(284, 292)
        Me.To2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.To2Down.Name = "To2Down"
        Me.To2Down.ReadOnly = True
        Me.To2Down.Size = New System.Drawing.Size(119, 27)
        Me.To2Down.TabIndex = 61
        Me.To2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'To3Up
        Me.To3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.To3Up.Border.Class = "TextBoxBorder"
        Me.To3Up.ForeColor = System.Drawing.Color.Black
        Me.To3Up.Location = New System.Drawing.Point(166, 292)
        Me.To3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.To3Up.Name = "To3Up"
        Me.To3Up.ReadOnly = True
        Me.To3Up.Size = New System.Drawing.Size(119, 27)
        Me.To3Up.TabIndex = 58
        Me.To3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P2Up
        Me.P2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P2Up.Border.Class = "TextBoxBorder"
        Me.P2Up.ForeColor = System.Drawing.Color.Black
        Me.P2Up.Location = New System.Drawing.Point(48, 266)
        Me.P2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.P2Up.Name = "P2Up"
        Me.P2Up.ReadOnly = True
        Me.P2Up.Size = New System.Drawing.Size(119, 27)
        Me.P2Up.TabIndex = 54
        Me.P2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'PrunDown
        Me.PrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PrunDown.Border.Class = "TextBoxBorder"
        Me.PrunDown.ForeColor = System.Drawing.Color.Black
        Me.PrunDown.Location = New System.Drawing.Point(875, 266)
        Me.PrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.PrunDown.Name = "PrunDown"
        Me.PrunDown.ReadOnly = True
        Me.PrunDown.Size = New System.Drawing.Size(122, 27)
        Me.PrunDown.TabIndex = 52
        Me.PrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P3tod
        Me.P3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P3tod.Border.Class = "TextBoxBorder"
        Me.P3tod.ForeColor = System.Drawing.Color.Black
        Me.P3tod.Location = New System.Drawing.Point(643, 266)
        Me.P3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.P3tod.Name = "P3tod"
        Me.P3tod.ReadOnly = True
        Me.P3tod.Size = New System.Drawing.Size(121, 27)
        Me.P3tod.TabIndex = 50
        Me.P3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P2tod
        Me.P2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P2tod.Border.Class = "TextBoxBorder"
        Me.P2tod.ForeColor = System.Drawing.Color.Black
        Me.P2tod.Location = New System.Drawing.Point(520, 266)
        Me.P2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.P2tod.Name = "P2tod"
        Me.P2tod.ReadOnly = True
        Me.P2tod.Size = New System.Drawing.Size(124, 27)
        Me.P2tod.TabIndex = 48
        Me.P2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P3Down
        Me.P3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P3Down.Border.Class = "TextBoxBorder"
        Me.P3Down.ForeColor = System.Drawing.Color.Black
        Me.P3Down.Location = New System.Drawing.Point(402, 266)
        Me.P3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.P3Down.Name = "P3Down"
        Me.P3Down.ReadOnly = True
        Me.P3Down.Size = New System.Drawing.Size(119, 27)
        Me.P3Down.TabIndex = 47
        Me.P3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P2Down
        Me.P2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P2Down.Border.Class = "TextBoxBorder"
        Me.P2Down.ForeColor = System.Drawing.Color.Black
        Me.P2Down.Location = New System.Drawing.Point(284, 266)
        Me.P2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.P2Down.Name = "P2Down"
        Me.P2Down.ReadOnly = True
        Me.P2Down.Size = New System.Drawing.Size(119, 27)
        Me.P2Down.TabIndex = 45
        Me.P2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'P3Up
        Me.P3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.P3Up.Border.Class = "TextBoxBorder"
        Me.P3Up.ForeColor = System.Drawing.Color.Black
        Me.P3Up.Location = New System.Drawing.Point(166, 266)
        Me.P3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.P3Up.Name = "P3Up"
        Me.P3Up.ReadOnly = True
        Me.P3Up.Size = New System.Drawing.Size(119, 27)
        Me.P3Up.TabIndex = 42
        Me.P3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LrunDown
        Me.LrunDown.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunDown.BackColor = System.Drawing.Color.Black
        Me.LrunDown.Border.Class = "ListViewBorder"
        Me.LrunDown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17})
        Me.LrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunDown.Location = New System.Drawing.Point(875, 28)
        Me.LrunDown.MultiSelect = False
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Scrollable = False
        Me.LrunDown.Size = New System.Drawing.Size(122, 212)
        Me.LrunDown.TabIndex = 20
        Me.LrunDown.TileSize = New System.Drawing.Size(189, 26)
        Me.LrunDown.UseCompatibleStateImageBehavior = False
        Me.LrunDown.View = System.Windows.Forms.View.Details
        'ColumnHeader16
        Me.ColumnHeader16.Text = "เลข"
        Me.ColumnHeader16.Width = 58
        'ColumnHeader17
        Me.ColumnHeader17.Text = ""
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 55
        'T2Up
        Me.T2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T2Up.Border.Class = "TextBoxBorder"
        Me.T2Up.ForeColor = System.Drawing.Color.Black
        Me.T2Up.Location = New System.Drawing.Point(48, 240)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(119, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TrunDown
        Me.TrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.ForeColor = System.Drawing.Color.Black
        Me.TrunDown.Location = New System.Drawing.Point(875, 240)
        Me.TrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.ReadOnly = True
        Me.TrunDown.Size = New System.Drawing.Size(122, 27)
        Me.TrunDown.TabIndex = 30
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'T3tod
        Me.T3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T3tod.Border.Class = "TextBoxBorder"
        Me.T3tod.ForeColor = System.Drawing.Color.Black
        Me.T3tod.Location = New System.Drawing.Point(643, 240)
        Me.T3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod.Name = "T3tod"
        Me.T3tod.ReadOnly = True
        Me.T3tod.Size = New System.Drawing.Size(121, 27)
        Me.T3tod.TabIndex = 29
        Me.T3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'T2tod
        Me.T2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T2tod.Border.Class = "TextBoxBorder"
        Me.T2tod.ForeColor = System.Drawing.Color.Black
        Me.T2tod.Location = New System.Drawing.Point(520, 240)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(124, 27)
        Me.T2tod.TabIndex = 28
        Me.T2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'T3Down
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.ForeColor = System.Drawing.Color.Black
        Me.T3Down.Location = New System.Drawing.Point(402, 240)
        Me.T3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.ReadOnly = True
        Me.T3Down.Size = New System.Drawing.Size(119, 27)
        Me.T3Down.TabIndex = 27
        Me.T3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'T2Down
        Me.T2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T2Down.Border.Class = "TextBoxBorder"
        Me.T2Down.ForeColor = System.Drawing.Color.Black
        Me.T2Down.Location = New System.Drawing.Point(284, 240)
        Me.T2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Down.Name = "T2Down"
        Me.T2Down.ReadOnly = True
        Me.T2Down.Size = New System.Drawing.Size(119, 27)
        Me.T2Down.TabIndex = 26
        Me.T2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'T3Up
        Me.T3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.T3Up.Border.Class = "TextBoxBorder"
        Me.T3Up.ForeColor = System.Drawing.Color.Black
        Me.T3Up.Location = New System.Drawing.Point(166, 240)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(119, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LrunUp
        Me.LrunUp.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunUp.BackColor = System.Drawing.Color.Black
        Me.LrunUp.Border.Class = "ListViewBorder"
        Me.LrunUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LrunUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunUp.Location = New System.Drawing.Point(762, 28)
        Me.LrunUp.MultiSelect = False
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Scrollable = False
        Me.LrunUp.Size = New System.Drawing.Size(135, 212)
        Me.LrunUp.TabIndex = 19
        Me.LrunUp.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunUp.UseCompatibleStateImageBehavior = False
        Me.LrunUp.View = System.Windows.Forms.View.Details
        'ColumnHeader14
        Me.ColumnHeader14.Text = "หน่วย"
        Me.ColumnHeader14.Width = 54
        'ColumnHeader15
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 55
        'L3tod
        Me.L3tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3tod.BackColor = System.Drawing.Color.Black
        Me.L3tod.Border.Class = "ListViewBorder"
        Me.L3tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.L3tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3tod.Location = New System.Drawing.Point(643, 28)
        Me.L3tod.MultiSelect = False
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(172, 212)
        Me.L3tod.TabIndex = 18
        Me.L3tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L3tod.UseCompatibleStateImageBehavior = False
        Me.L3tod.View = System.Windows.Forms.View.Details
        'ColumnHeader10
        Me.ColumnHeader10.Text = "หลักหลัก"
        'ColumnHeader11
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 55
        'L2tod
        Me.L2tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2tod.BackColor = System.Drawing.Color.Black
        Me.L2tod.Border.Class = "ListViewBorder"
        Me.L2tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.L2tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2tod.Location = New System.Drawing.Point(520, 28)
        Me.L2tod.MultiSelect = False
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(172, 212)
        Me.L2tod.TabIndex = 17
        Me.L2tod.TileSize = New System.Drawing.Size(190, 26)
        Me.L2tod.UseCompatibleStateImageBehavior = False
        Me.L2tod.View = System.Windows.Forms.View.Details
        'ColumnHeader12
        Me.ColumnHeader12.Text = "สิบหลัก"
        Me.ColumnHeader12.Width = 63
        'ColumnHeader13
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 55
        'L3down
        Me.L3down.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3down.BackColor = System.Drawing.Color.Black
        Me.L3down.Border.Class = "ListViewBorder"
        Me.L3down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.L3down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3down.Location = New System.Drawing.Point(402, 28)
        Me.L3down.MultiSelect = False
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(168, 212)
        Me.L3down.TabIndex = 16
        Me.L3down.TileSize = New System.Drawing.Size(190, 26)
        Me.L3down.UseCompatibleStateImageBehavior = False
        Me.L3down.View = System.Windows.Forms.View.Details
        'ColumnHeader6
        Me.ColumnHeader6.Text = "ร้อยหลัก"
        'ColumnHeader7
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 55
        'L2down
        Me.L2down.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2down.BackColor = System.Drawing.Color.Black
        Me.L2down.Border.Class = "ListViewBorder"
        Me.L2down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L2down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2down.Location = New System.Drawing.Point(284, 28)
        Me.L2down.MultiSelect = False
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(169, 212)
        Me.L2down.TabIndex = 15
        Me.L2down.TileSize = New System.Drawing.Size(190, 26)
        Me.L2down.UseCompatibleStateImageBehavior = False
        Me.L2down.View = System.Windows.Forms.View.Details
        'ColumnHeader8
        Me.ColumnHeader8.Text = "สิบหลัก"
        'ColumnHeader9
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 55
        'L3up
        Me.L3up.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3up.BackColor = System.Drawing.Color.Black
        Me.L3up.Border.Class = "ListViewBorder"
        Me.L3up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L3up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3up.Location = New System.Drawing.Point(166, 28)
        Me.L3up.MultiSelect = False
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(159, 212)
        Me.L3up.TabIndex = 14
        Me.L3up.TileSize = New System.Drawing.Size(190, 26)
        Me.L3up.UseCompatibleStateImageBehavior = False
        Me.L3up.View = System.Windows.Forms.View.Details
        'ColumnHeader4
        Me.ColumnHeader4.Text = "ร้อย"
        'ColumnHeader5
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 55
        'L2up
        Me.L2up.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L2up.BackColor = System.Drawing.Color.Black
        Me.L2up.Border.Class = "ListViewBorder"
        Me.L2up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.L2up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2up.Location = New System.Drawing.Point(48, 28)
        Me.L2up.MultiSelect = False
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(166, 212)
        Me.L2up.TabIndex = 12
        Me.L2up.TileSize = New System.Drawing.Size(190, 26)
        Me.L2up.UseCompatibleStateImageBehavior = False
        Me.L2up.View = System.Windows.Forms.View.Details
        'ColumnHeader2
        Me.ColumnHeader2.Text = "สิบ"
        'ColumnHeader3
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 55
        'Lno
        Me.Lno.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lno.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.Lno.BackColor = System.Drawing.Color.Black
        Me.Lno.Border.Class = "ListViewBorder"
        Me.Lno.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lno.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lno.Location = New System.Drawing.Point(5, 28)
        Me.Lno.MultiSelect = False
        Me.Lno.Name = "Lno"
        Me.Lno.Size = New System.Drawing.Size(71, 212)
        Me.Lno.TabIndex = 13
        Me.Lno.TileSize = New System.Drawing.Size(190, 26)
        Me.Lno.UseCompatibleStateImageBehavior = False
        Me.Lno.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "เลข"
        Me.ColumnHeader1.Width = 40
        'Label1
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(961, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ประมวลไลท์ โพสไลท์ ขวาบนโค้ง"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'FrmTOPwin_KEEP_OLD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 571)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmTOPwin_KEEP_OLD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คอมพิวเตอร์บอกเลขเด็ด"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
