Partial Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.TorunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TorunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.To3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX30 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX31 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX32 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX33 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX34 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX35 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX36 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX37 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX38 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PrunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.P3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX12 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX15 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX16 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX17 = New DevComponents.DotNetBar.Controls.TextBoxX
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
        Me.TextBoxX28 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX22 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TRUN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX21 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX19 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX18 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunDown = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2tod = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2Down = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep3Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KeepRunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Keep2Up = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LrunUp = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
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
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.TorunUp)
        Me.PanelEx2.Controls.Add(Me.PrunUp)
        Me.PanelEx2.Controls.Add(Me.To2Up)
        Me.PanelEx2.Controls.Add(Me.TorunDown)
        Me.PanelEx2.Controls.Add(Me.To3tod)
        Me.PanelEx2.Controls.Add(Me.To2tod)
        Me.PanelEx2.Controls.Add(Me.To3Down)
        Me.PanelEx2.Controls.Add(Me.To2Down)
        Me.PanelEx2.Controls.Add(Me.To3Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX30)
        Me.PanelEx2.Controls.Add(Me.TextBoxX31)
        Me.PanelEx2.Controls.Add(Me.TextBoxX32)
        Me.PanelEx2.Controls.Add(Me.TextBoxX33)
        Me.PanelEx2.Controls.Add(Me.TextBoxX34)
        Me.PanelEx2.Controls.Add(Me.TextBoxX35)
        Me.PanelEx2.Controls.Add(Me.TextBoxX36)
        Me.PanelEx2.Controls.Add(Me.TextBoxX37)
        Me.PanelEx2.Controls.Add(Me.TextBoxX38)
        Me.PanelEx2.Controls.Add(Me.P2Up)
        Me.PanelEx2.Controls.Add(Me.PrunDown)
        Me.PanelEx2.Controls.Add(Me.P3tod)
        Me.PanelEx2.Controls.Add(Me.P2tod)
        Me.PanelEx2.Controls.Add(Me.P3Down)
        Me.PanelEx2.Controls.Add(Me.P2Down)
        Me.PanelEx2.Controls.Add(Me.P3Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX8)
        Me.PanelEx2.Controls.Add(Me.TextBoxX10)
        Me.PanelEx2.Controls.Add(Me.TextBoxX11)
        Me.PanelEx2.Controls.Add(Me.TextBoxX12)
        Me.PanelEx2.Controls.Add(Me.TextBoxX13)
        Me.PanelEx2.Controls.Add(Me.TextBoxX14)
        Me.PanelEx2.Controls.Add(Me.TextBoxX15)
        Me.PanelEx2.Controls.Add(Me.TextBoxX16)
        Me.PanelEx2.Controls.Add(Me.TextBoxX17)
        Me.PanelEx2.Controls.Add(Me.LrunDown)
        Me.PanelEx2.Controls.Add(Me.T2Up)
        Me.PanelEx2.Controls.Add(Me.TrunDown)
        Me.PanelEx2.Controls.Add(Me.T3tod)
        Me.PanelEx2.Controls.Add(Me.T2tod)
        Me.PanelEx2.Controls.Add(Me.T3Down)
        Me.PanelEx2.Controls.Add(Me.T2Down)
        Me.PanelEx2.Controls.Add(Me.T3Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX28)
        Me.PanelEx2.Controls.Add(Me.TextBoxX22)
        Me.PanelEx2.Controls.Add(Me.TRUN)
        Me.PanelEx2.Controls.Add(Me.TextBoxX21)
        Me.PanelEx2.Controls.Add(Me.T1)
        Me.PanelEx2.Controls.Add(Me.TextBoxX19)
        Me.PanelEx2.Controls.Add(Me.TextBoxX18)
        Me.PanelEx2.Controls.Add(Me.KeepRunDown)
        Me.PanelEx2.Controls.Add(Me.Keep3tod)
        Me.PanelEx2.Controls.Add(Me.Keep2tod)
        Me.PanelEx2.Controls.Add(Me.Keep3Down)
        Me.PanelEx2.Controls.Add(Me.Keep2Down)
        Me.PanelEx2.Controls.Add(Me.Keep3Up)
        Me.PanelEx2.Controls.Add(Me.KeepRunUp)
        Me.PanelEx2.Controls.Add(Me.TrunUp)
        Me.PanelEx2.Controls.Add(Me.Keep2Up)
        Me.PanelEx2.Controls.Add(Me.TextBoxX9)
        Me.PanelEx2.Controls.Add(Me.LrunUp)
        Me.PanelEx2.Controls.Add(Me.PanelEx1)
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
        Me.PanelEx2.Size = New System.Drawing.Size(985, 671)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'TorunUp
        '
        Me.TorunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TorunUp.Border.Class = "TextBoxBorder"
        Me.TorunUp.ForeColor = System.Drawing.Color.Black
        Me.TorunUp.Location = New System.Drawing.Point(847, 341)
        Me.TorunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TorunUp.Name = "TorunUp"
        Me.TorunUp.ReadOnly = True
        Me.TorunUp.Size = New System.Drawing.Size(135, 27)
        Me.TorunUp.TabIndex = 72
        Me.TorunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrunUp
        '
        Me.PrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.PrunUp.Border.Class = "TextBoxBorder"
        Me.PrunUp.ForeColor = System.Drawing.Color.Black
        Me.PrunUp.Location = New System.Drawing.Point(847, 314)
        Me.PrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.PrunUp.Name = "PrunUp"
        Me.PrunUp.ReadOnly = True
        Me.PrunUp.Size = New System.Drawing.Size(135, 27)
        Me.PrunUp.TabIndex = 71
        Me.PrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To2Up
        '
        Me.To2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To2Up.Border.Class = "TextBoxBorder"
        Me.To2Up.ForeColor = System.Drawing.Color.Black
        Me.To2Up.Location = New System.Drawing.Point(48, 615)
        Me.To2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.To2Up.Name = "To2Up"
        Me.To2Up.ReadOnly = True
        Me.To2Up.Size = New System.Drawing.Size(134, 27)
        Me.To2Up.TabIndex = 70
        Me.To2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TorunDown
        '
        Me.TorunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TorunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TorunDown.Border.Class = "TextBoxBorder"
        Me.TorunDown.ForeColor = System.Drawing.Color.Black
        Me.TorunDown.Location = New System.Drawing.Point(847, 615)
        Me.TorunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TorunDown.Name = "TorunDown"
        Me.TorunDown.ReadOnly = True
        Me.TorunDown.Size = New System.Drawing.Size(135, 27)
        Me.TorunDown.TabIndex = 68
        Me.TorunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To3tod
        '
        Me.To3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To3tod.Border.Class = "TextBoxBorder"
        Me.To3tod.ForeColor = System.Drawing.Color.Black
        Me.To3tod.Location = New System.Drawing.Point(713, 615)
        Me.To3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.To3tod.Name = "To3tod"
        Me.To3tod.ReadOnly = True
        Me.To3tod.Size = New System.Drawing.Size(136, 27)
        Me.To3tod.TabIndex = 66
        Me.To3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To2tod
        '
        Me.To2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To2tod.Border.Class = "TextBoxBorder"
        Me.To2tod.ForeColor = System.Drawing.Color.Black
        Me.To2tod.Location = New System.Drawing.Point(580, 615)
        Me.To2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.To2tod.Name = "To2tod"
        Me.To2tod.ReadOnly = True
        Me.To2tod.Size = New System.Drawing.Size(134, 27)
        Me.To2tod.TabIndex = 64
        Me.To2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To3Down
        '
        Me.To3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To3Down.Border.Class = "TextBoxBorder"
        Me.To3Down.ForeColor = System.Drawing.Color.Black
        Me.To3Down.Location = New System.Drawing.Point(447, 615)
        Me.To3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.To3Down.Name = "To3Down"
        Me.To3Down.ReadOnly = True
        Me.To3Down.Size = New System.Drawing.Size(134, 27)
        Me.To3Down.TabIndex = 63
        Me.To3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To2Down
        '
        Me.To2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To2Down.Border.Class = "TextBoxBorder"
        Me.To2Down.ForeColor = System.Drawing.Color.Black
        Me.To2Down.Location = New System.Drawing.Point(314, 615)
        Me.To2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.To2Down.Name = "To2Down"
        Me.To2Down.ReadOnly = True
        Me.To2Down.Size = New System.Drawing.Size(134, 27)
        Me.To2Down.TabIndex = 61
        Me.To2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'To3Up
        '
        Me.To3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.To3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.To3Up.Border.Class = "TextBoxBorder"
        Me.To3Up.ForeColor = System.Drawing.Color.Black
        Me.To3Up.Location = New System.Drawing.Point(181, 615)
        Me.To3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.To3Up.Name = "To3Up"
        Me.To3Up.ReadOnly = True
        Me.To3Up.Size = New System.Drawing.Size(134, 27)
        Me.To3Up.TabIndex = 58
        Me.To3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX30
        '
        Me.TextBoxX30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX30.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX30.Border.Class = "TextBoxBorder"
        Me.TextBoxX30.Location = New System.Drawing.Point(5, 615)
        Me.TextBoxX30.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX30.Name = "TextBoxX30"
        Me.TextBoxX30.ReadOnly = True
        Me.TextBoxX30.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX30.TabIndex = 56
        Me.TextBoxX30.Text = "ล่าง"
        Me.TextBoxX30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX31
        '
        Me.TextBoxX31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX31.Border.Class = "TextBoxBorder"
        Me.TextBoxX31.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX31.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX31.Location = New System.Drawing.Point(847, 615)
        Me.TextBoxX31.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX31.Name = "TextBoxX31"
        Me.TextBoxX31.Size = New System.Drawing.Size(135, 27)
        Me.TextBoxX31.TabIndex = 69
        Me.TextBoxX31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX32
        '
        Me.TextBoxX32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX32.Border.Class = "TextBoxBorder"
        Me.TextBoxX32.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX32.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX32.Location = New System.Drawing.Point(713, 615)
        Me.TextBoxX32.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX32.Name = "TextBoxX32"
        Me.TextBoxX32.Size = New System.Drawing.Size(136, 27)
        Me.TextBoxX32.TabIndex = 67
        Me.TextBoxX32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX33
        '
        Me.TextBoxX33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX33.Border.Class = "TextBoxBorder"
        Me.TextBoxX33.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX33.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX33.Location = New System.Drawing.Point(580, 615)
        Me.TextBoxX33.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX33.Name = "TextBoxX33"
        Me.TextBoxX33.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX33.TabIndex = 65
        Me.TextBoxX33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX34
        '
        Me.TextBoxX34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX34.Border.Class = "TextBoxBorder"
        Me.TextBoxX34.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX34.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX34.Location = New System.Drawing.Point(447, 615)
        Me.TextBoxX34.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX34.Name = "TextBoxX34"
        Me.TextBoxX34.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX34.TabIndex = 62
        Me.TextBoxX34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX35
        '
        Me.TextBoxX35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX35.Border.Class = "TextBoxBorder"
        Me.TextBoxX35.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX35.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX35.Location = New System.Drawing.Point(314, 615)
        Me.TextBoxX35.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX35.Name = "TextBoxX35"
        Me.TextBoxX35.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX35.TabIndex = 60
        Me.TextBoxX35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX36
        '
        Me.TextBoxX36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX36.Border.Class = "TextBoxBorder"
        Me.TextBoxX36.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX36.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX36.Location = New System.Drawing.Point(181, 615)
        Me.TextBoxX36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX36.Name = "TextBoxX36"
        Me.TextBoxX36.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX36.TabIndex = 59
        Me.TextBoxX36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX37
        '
        Me.TextBoxX37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX37.Border.Class = "TextBoxBorder"
        Me.TextBoxX37.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX37.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX37.Location = New System.Drawing.Point(48, 615)
        Me.TextBoxX37.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX37.Name = "TextBoxX37"
        Me.TextBoxX37.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX37.TabIndex = 57
        Me.TextBoxX37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX38
        '
        Me.TextBoxX38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX38.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX38.Border.Class = "TextBoxBorder"
        Me.TextBoxX38.Location = New System.Drawing.Point(5, 615)
        Me.TextBoxX38.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX38.Name = "TextBoxX38"
        Me.TextBoxX38.ReadOnly = True
        Me.TextBoxX38.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX38.TabIndex = 55
        Me.TextBoxX38.Text = "โต๊ด"
        Me.TextBoxX38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P2Up
        '
        Me.P2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P2Up.Border.Class = "TextBoxBorder"
        Me.P2Up.ForeColor = System.Drawing.Color.Black
        Me.P2Up.Location = New System.Drawing.Point(48, 588)
        Me.P2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.P2Up.Name = "P2Up"
        Me.P2Up.ReadOnly = True
        Me.P2Up.Size = New System.Drawing.Size(134, 27)
        Me.P2Up.TabIndex = 54
        Me.P2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrunDown
        '
        Me.PrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.PrunDown.Border.Class = "TextBoxBorder"
        Me.PrunDown.ForeColor = System.Drawing.Color.Black
        Me.PrunDown.Location = New System.Drawing.Point(847, 588)
        Me.PrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.PrunDown.Name = "PrunDown"
        Me.PrunDown.ReadOnly = True
        Me.PrunDown.Size = New System.Drawing.Size(135, 27)
        Me.PrunDown.TabIndex = 52
        Me.PrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P3tod
        '
        Me.P3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P3tod.Border.Class = "TextBoxBorder"
        Me.P3tod.ForeColor = System.Drawing.Color.Black
        Me.P3tod.Location = New System.Drawing.Point(713, 588)
        Me.P3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.P3tod.Name = "P3tod"
        Me.P3tod.ReadOnly = True
        Me.P3tod.Size = New System.Drawing.Size(136, 27)
        Me.P3tod.TabIndex = 50
        Me.P3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P2tod
        '
        Me.P2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P2tod.Border.Class = "TextBoxBorder"
        Me.P2tod.ForeColor = System.Drawing.Color.Black
        Me.P2tod.Location = New System.Drawing.Point(580, 588)
        Me.P2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.P2tod.Name = "P2tod"
        Me.P2tod.ReadOnly = True
        Me.P2tod.Size = New System.Drawing.Size(134, 27)
        Me.P2tod.TabIndex = 48
        Me.P2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P3Down
        '
        Me.P3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P3Down.Border.Class = "TextBoxBorder"
        Me.P3Down.ForeColor = System.Drawing.Color.Black
        Me.P3Down.Location = New System.Drawing.Point(447, 588)
        Me.P3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.P3Down.Name = "P3Down"
        Me.P3Down.ReadOnly = True
        Me.P3Down.Size = New System.Drawing.Size(134, 27)
        Me.P3Down.TabIndex = 47
        Me.P3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P2Down
        '
        Me.P2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P2Down.Border.Class = "TextBoxBorder"
        Me.P2Down.ForeColor = System.Drawing.Color.Black
        Me.P2Down.Location = New System.Drawing.Point(314, 588)
        Me.P2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.P2Down.Name = "P2Down"
        Me.P2Down.ReadOnly = True
        Me.P2Down.Size = New System.Drawing.Size(134, 27)
        Me.P2Down.TabIndex = 45
        Me.P2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P3Up
        '
        Me.P3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.P3Up.Border.Class = "TextBoxBorder"
        Me.P3Up.ForeColor = System.Drawing.Color.Black
        Me.P3Up.Location = New System.Drawing.Point(181, 588)
        Me.P3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.P3Up.Name = "P3Up"
        Me.P3Up.ReadOnly = True
        Me.P3Up.Size = New System.Drawing.Size(134, 27)
        Me.P3Up.TabIndex = 42
        Me.P3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX8.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Location = New System.Drawing.Point(5, 588)
        Me.TextBoxX8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX8.TabIndex = 40
        Me.TextBoxX8.Text = "โต๊ด"
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX10
        '
        Me.TextBoxX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX10.Location = New System.Drawing.Point(847, 588)
        Me.TextBoxX10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.Size = New System.Drawing.Size(135, 27)
        Me.TextBoxX10.TabIndex = 53
        Me.TextBoxX10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX11
        '
        Me.TextBoxX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX11.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX11.Location = New System.Drawing.Point(713, 588)
        Me.TextBoxX11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.Size = New System.Drawing.Size(136, 27)
        Me.TextBoxX11.TabIndex = 51
        Me.TextBoxX11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX12
        '
        Me.TextBoxX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX12.Border.Class = "TextBoxBorder"
        Me.TextBoxX12.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX12.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX12.Location = New System.Drawing.Point(580, 588)
        Me.TextBoxX12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX12.Name = "TextBoxX12"
        Me.TextBoxX12.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX12.TabIndex = 49
        Me.TextBoxX12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX13
        '
        Me.TextBoxX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX13.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX13.Location = New System.Drawing.Point(447, 588)
        Me.TextBoxX13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX13.TabIndex = 46
        Me.TextBoxX13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX14
        '
        Me.TextBoxX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX14.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX14.Location = New System.Drawing.Point(314, 588)
        Me.TextBoxX14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX14.TabIndex = 44
        Me.TextBoxX14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX15
        '
        Me.TextBoxX15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX15.Border.Class = "TextBoxBorder"
        Me.TextBoxX15.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX15.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX15.Location = New System.Drawing.Point(181, 588)
        Me.TextBoxX15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX15.Name = "TextBoxX15"
        Me.TextBoxX15.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX15.TabIndex = 43
        Me.TextBoxX15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX16
        '
        Me.TextBoxX16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX16.Border.Class = "TextBoxBorder"
        Me.TextBoxX16.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX16.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX16.Location = New System.Drawing.Point(48, 588)
        Me.TextBoxX16.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX16.Name = "TextBoxX16"
        Me.TextBoxX16.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX16.TabIndex = 41
        Me.TextBoxX16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX17
        '
        Me.TextBoxX17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX17.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX17.Border.Class = "TextBoxBorder"
        Me.TextBoxX17.Location = New System.Drawing.Point(5, 588)
        Me.TextBoxX17.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX17.Name = "TextBoxX17"
        Me.TextBoxX17.ReadOnly = True
        Me.TextBoxX17.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX17.TabIndex = 39
        Me.TextBoxX17.Text = "โต๊ด"
        Me.TextBoxX17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LrunDown
        '
        Me.LrunDown.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LrunDown.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.LrunDown.Border.Class = "ListViewBorder"
        Me.LrunDown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17})
        Me.LrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunDown.FullRowSelect = True
        Me.LrunDown.Location = New System.Drawing.Point(847, 368)
        Me.LrunDown.MultiSelect = False
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Scrollable = False
        Me.LrunDown.Size = New System.Drawing.Size(135, 194)
        Me.LrunDown.TabIndex = 20
        Me.LrunDown.TileSize = New System.Drawing.Size(189, 26)
        Me.LrunDown.UseCompatibleStateImageBehavior = False
        Me.LrunDown.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "ล่าง"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = ""
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 70
        '
        'T2Up
        '
        Me.T2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2Up.Border.Class = "TextBoxBorder"
        Me.T2Up.ForeColor = System.Drawing.Color.Black
        Me.T2Up.Location = New System.Drawing.Point(48, 561)
        Me.T2Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Up.Name = "T2Up"
        Me.T2Up.ReadOnly = True
        Me.T2Up.Size = New System.Drawing.Size(134, 27)
        Me.T2Up.TabIndex = 38
        Me.T2Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunDown
        '
        Me.TrunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.ForeColor = System.Drawing.Color.Black
        Me.TrunDown.Location = New System.Drawing.Point(847, 561)
        Me.TrunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.ReadOnly = True
        Me.TrunDown.Size = New System.Drawing.Size(135, 27)
        Me.TrunDown.TabIndex = 30
        Me.TrunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3tod
        '
        Me.T3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3tod.Border.Class = "TextBoxBorder"
        Me.T3tod.ForeColor = System.Drawing.Color.Black
        Me.T3tod.Location = New System.Drawing.Point(713, 561)
        Me.T3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod.Name = "T3tod"
        Me.T3tod.ReadOnly = True
        Me.T3tod.Size = New System.Drawing.Size(136, 27)
        Me.T3tod.TabIndex = 29
        Me.T3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2tod
        '
        Me.T2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2tod.Border.Class = "TextBoxBorder"
        Me.T2tod.ForeColor = System.Drawing.Color.Black
        Me.T2tod.Location = New System.Drawing.Point(580, 561)
        Me.T2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod.Name = "T2tod"
        Me.T2tod.ReadOnly = True
        Me.T2tod.Size = New System.Drawing.Size(134, 27)
        Me.T2tod.TabIndex = 28
        Me.T2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Down
        '
        Me.T3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.ForeColor = System.Drawing.Color.Black
        Me.T3Down.Location = New System.Drawing.Point(447, 561)
        Me.T3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.ReadOnly = True
        Me.T3Down.Size = New System.Drawing.Size(134, 27)
        Me.T3Down.TabIndex = 27
        Me.T3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2Down
        '
        Me.T2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T2Down.Border.Class = "TextBoxBorder"
        Me.T2Down.ForeColor = System.Drawing.Color.Black
        Me.T2Down.Location = New System.Drawing.Point(314, 561)
        Me.T2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.T2Down.Name = "T2Down"
        Me.T2Down.ReadOnly = True
        Me.T2Down.Size = New System.Drawing.Size(134, 27)
        Me.T2Down.TabIndex = 26
        Me.T2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3Up
        '
        Me.T3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.T3Up.Border.Class = "TextBoxBorder"
        Me.T3Up.ForeColor = System.Drawing.Color.Black
        Me.T3Up.Location = New System.Drawing.Point(181, 561)
        Me.T3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Up.Name = "T3Up"
        Me.T3Up.ReadOnly = True
        Me.T3Up.Size = New System.Drawing.Size(134, 27)
        Me.T3Up.TabIndex = 25
        Me.T3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX28
        '
        Me.TextBoxX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX28.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX28.Border.Class = "TextBoxBorder"
        Me.TextBoxX28.Location = New System.Drawing.Point(5, 561)
        Me.TextBoxX28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX28.Name = "TextBoxX28"
        Me.TextBoxX28.ReadOnly = True
        Me.TextBoxX28.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX28.TabIndex = 21
        Me.TextBoxX28.Text = "2บน"
        Me.TextBoxX28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX22
        '
        Me.TextBoxX22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX22.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.TextBoxX22.Border.Class = "TextBoxBorder"
        Me.TextBoxX22.Location = New System.Drawing.Point(778, 642)
        Me.TextBoxX22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX22.Name = "TextBoxX22"
        Me.TextBoxX22.ReadOnly = True
        Me.TextBoxX22.Size = New System.Drawing.Size(70, 27)
        Me.TextBoxX22.TabIndex = 37
        Me.TextBoxX22.Text = "วิ่ง"
        Me.TextBoxX22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TRUN
        '
        Me.TRUN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TRUN.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TRUN.Border.Class = "TextBoxBorder"
        Me.TRUN.ForeColor = System.Drawing.Color.Black
        Me.TRUN.Location = New System.Drawing.Point(847, 642)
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
        '
        '
        '
        Me.TextBoxX21.Border.Class = "TextBoxBorder"
        Me.TextBoxX21.Location = New System.Drawing.Point(580, 642)
        Me.TextBoxX21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX21.Name = "TextBoxX21"
        Me.TextBoxX21.ReadOnly = True
        Me.TextBoxX21.Size = New System.Drawing.Size(76, 27)
        Me.TextBoxX21.TabIndex = 35
        Me.TextBoxX21.Text = "บน"
        Me.TextBoxX21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T1
        '
        Me.T1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.T1.Border.Class = "TextBoxBorder"
        Me.T1.ForeColor = System.Drawing.Color.Black
        Me.T1.Location = New System.Drawing.Point(655, 642)
        Me.T1.Margin = New System.Windows.Forms.Padding(4)
        Me.T1.Name = "T1"
        Me.T1.ReadOnly = True
        Me.T1.Size = New System.Drawing.Size(125, 27)
        Me.T1.TabIndex = 34
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX19
        '
        Me.TextBoxX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX19.Border.Class = "TextBoxBorder"
        Me.TextBoxX19.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX19.Location = New System.Drawing.Point(181, 642)
        Me.TextBoxX19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX19.Name = "TextBoxX19"
        Me.TextBoxX19.ReadOnly = True
        Me.TextBoxX19.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX19.TabIndex = 33
        Me.TextBoxX19.Text = "3ตัว"
        Me.TextBoxX19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxX18
        '
        Me.TextBoxX18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX18.Border.Class = "TextBoxBorder"
        Me.TextBoxX18.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX18.Location = New System.Drawing.Point(48, 642)
        Me.TextBoxX18.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX18.Name = "TextBoxX18"
        Me.TextBoxX18.ReadOnly = True
        Me.TextBoxX18.Size = New System.Drawing.Size(134, 27)
        Me.TextBoxX18.TabIndex = 32
        Me.TextBoxX18.Text = "2ตัว"
        Me.TextBoxX18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeepRunDown
        '
        Me.KeepRunDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeepRunDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.KeepRunDown.Border.Class = "TextBoxBorder"
        Me.KeepRunDown.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KeepRunDown.ForeColor = System.Drawing.Color.Black
        Me.KeepRunDown.Location = New System.Drawing.Point(847, 561)
        Me.KeepRunDown.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunDown.Name = "KeepRunDown"
        Me.KeepRunDown.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunDown.TabIndex = 30
        Me.KeepRunDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3tod
        '
        Me.Keep3tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep3tod.Border.Class = "TextBoxBorder"
        Me.Keep3tod.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep3tod.ForeColor = System.Drawing.Color.Black
        Me.Keep3tod.Location = New System.Drawing.Point(713, 561)
        Me.Keep3tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3tod.Name = "Keep3tod"
        Me.Keep3tod.Size = New System.Drawing.Size(136, 27)
        Me.Keep3tod.TabIndex = 29
        Me.Keep3tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2tod
        '
        Me.Keep2tod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep2tod.Border.Class = "TextBoxBorder"
        Me.Keep2tod.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep2tod.ForeColor = System.Drawing.Color.Black
        Me.Keep2tod.Location = New System.Drawing.Point(580, 561)
        Me.Keep2tod.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2tod.Name = "Keep2tod"
        Me.Keep2tod.Size = New System.Drawing.Size(134, 27)
        Me.Keep2tod.TabIndex = 28
        Me.Keep2tod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3Down
        '
        Me.Keep3Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep3Down.Border.Class = "TextBoxBorder"
        Me.Keep3Down.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep3Down.ForeColor = System.Drawing.Color.Black
        Me.Keep3Down.Location = New System.Drawing.Point(447, 561)
        Me.Keep3Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Down.Name = "Keep3Down"
        Me.Keep3Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Down.TabIndex = 27
        Me.Keep3Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2Down
        '
        Me.Keep2Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep2Down.Border.Class = "TextBoxBorder"
        Me.Keep2Down.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep2Down.ForeColor = System.Drawing.Color.Black
        Me.Keep2Down.Location = New System.Drawing.Point(314, 561)
        Me.Keep2Down.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep2Down.Name = "Keep2Down"
        Me.Keep2Down.Size = New System.Drawing.Size(134, 27)
        Me.Keep2Down.TabIndex = 26
        Me.Keep2Down.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep3Up
        '
        Me.Keep3Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep3Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep3Up.Border.Class = "TextBoxBorder"
        Me.Keep3Up.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep3Up.ForeColor = System.Drawing.Color.Black
        Me.Keep3Up.Location = New System.Drawing.Point(181, 561)
        Me.Keep3Up.Margin = New System.Windows.Forms.Padding(4)
        Me.Keep3Up.Name = "Keep3Up"
        Me.Keep3Up.Size = New System.Drawing.Size(134, 27)
        Me.Keep3Up.TabIndex = 25
        Me.Keep3Up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KeepRunUp
        '
        Me.KeepRunUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeepRunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.KeepRunUp.Border.Class = "TextBoxBorder"
        Me.KeepRunUp.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KeepRunUp.ForeColor = System.Drawing.Color.Black
        Me.KeepRunUp.Location = New System.Drawing.Point(847, 329)
        Me.KeepRunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.KeepRunUp.Name = "KeepRunUp"
        Me.KeepRunUp.Size = New System.Drawing.Size(135, 27)
        Me.KeepRunUp.TabIndex = 24
        Me.KeepRunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrunUp
        '
        Me.TrunUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TrunUp.Border.Class = "TextBoxBorder"
        Me.TrunUp.ForeColor = System.Drawing.Color.Black
        Me.TrunUp.Location = New System.Drawing.Point(847, 287)
        Me.TrunUp.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUp.Name = "TrunUp"
        Me.TrunUp.ReadOnly = True
        Me.TrunUp.Size = New System.Drawing.Size(135, 27)
        Me.TrunUp.TabIndex = 23
        Me.TrunUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Keep2Up
        '
        Me.Keep2Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Keep2Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.Keep2Up.Border.Class = "TextBoxBorder"
        Me.Keep2Up.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Keep2Up.ForeColor = System.Drawing.Color.Black
        Me.Keep2Up.Location = New System.Drawing.Point(48, 561)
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
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(5, 561)
        Me.TextBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(45, 27)
        Me.TextBoxX9.TabIndex = 21
        Me.TextBoxX9.Text = "โต๊ด"
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LrunUp
        '
        Me.LrunUp.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LrunUp.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.LrunUp.Border.Class = "ListViewBorder"
        Me.LrunUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LrunUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LrunUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LrunUp.FullRowSelect = True
        Me.LrunUp.Location = New System.Drawing.Point(847, 28)
        Me.LrunUp.MultiSelect = False
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Scrollable = False
        Me.LrunUp.Size = New System.Drawing.Size(135, 260)
        Me.LrunUp.TabIndex = 19
        Me.LrunUp.TileSize = New System.Drawing.Size(190, 26)
        Me.LrunUp.UseCompatibleStateImageBehavior = False
        Me.LrunUp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "บน"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 70
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Location = New System.Drawing.Point(212, 254)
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
        'L3tod
        '
        Me.L3tod.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.L3tod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3tod.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.L3tod.Border.Class = "ListViewBorder"
        Me.L3tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.L3tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3tod.FullRowSelect = True
        Me.L3tod.Location = New System.Drawing.Point(713, 28)
        Me.L3tod.MultiSelect = False
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(172, 534)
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
        '
        '
        '
        Me.L2tod.Border.Class = "ListViewBorder"
        Me.L2tod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.L2tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2tod.FullRowSelect = True
        Me.L2tod.Location = New System.Drawing.Point(580, 28)
        Me.L2tod.MultiSelect = False
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(172, 534)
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
        '
        '
        '
        Me.L3down.Border.Class = "ListViewBorder"
        Me.L3down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.L3down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3down.FullRowSelect = True
        Me.L3down.Location = New System.Drawing.Point(447, 28)
        Me.L3down.MultiSelect = False
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(168, 534)
        Me.L3down.TabIndex = 16
        Me.L3down.TileSize = New System.Drawing.Size(190, 26)
        Me.L3down.UseCompatibleStateImageBehavior = False
        Me.L3down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "3ตัวล่าง"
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
        '
        '
        '
        Me.L2down.Border.Class = "ListViewBorder"
        Me.L2down.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L2down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2down.FullRowSelect = True
        Me.L2down.Location = New System.Drawing.Point(314, 28)
        Me.L2down.MultiSelect = False
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(169, 534)
        Me.L2down.TabIndex = 15
        Me.L2down.TileSize = New System.Drawing.Size(190, 26)
        Me.L2down.UseCompatibleStateImageBehavior = False
        Me.L2down.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "2ตัวล่าง"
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
        '
        '
        '
        Me.L3up.Border.Class = "ListViewBorder"
        Me.L3up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.L3up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L3up.FullRowSelect = True
        Me.L3up.Location = New System.Drawing.Point(181, 28)
        Me.L3up.MultiSelect = False
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(159, 534)
        Me.L3up.TabIndex = 14
        Me.L3up.TileSize = New System.Drawing.Size(190, 26)
        Me.L3up.UseCompatibleStateImageBehavior = False
        Me.L3up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "3ตัวบน"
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
        '
        '
        '
        Me.L2up.Border.Class = "ListViewBorder"
        Me.L2up.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.L2up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2up.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.L2up.FullRowSelect = True
        Me.L2up.Location = New System.Drawing.Point(48, 28)
        Me.L2up.MultiSelect = False
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(166, 534)
        Me.L2up.TabIndex = 12
        Me.L2up.TileSize = New System.Drawing.Size(190, 26)
        Me.L2up.UseCompatibleStateImageBehavior = False
        Me.L2up.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "2ตัวบน"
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
        '
        '
        '
        Me.Lno.Border.Class = "ListViewBorder"
        Me.Lno.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lno.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lno.FullRowSelect = True
        Me.Lno.Location = New System.Drawing.Point(5, 28)
        Me.Lno.MultiSelect = False
        Me.Lno.Name = "Lno"
        Me.Lno.Size = New System.Drawing.Size(71, 534)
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
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(961, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ตัวเลขถูกรางวัลล่าสุด"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'FrmTOPwin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 671)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "FrmTOPwin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตัวเลขถูกรางวัลล่าสุด"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
