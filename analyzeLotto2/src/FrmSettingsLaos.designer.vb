<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettingsLaos
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettingsLaos))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PRICE_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_BACK_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_FRONT_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_3_TOD_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_3_BACK_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_3_FRONT_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_4_TOD_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_4_FRONT_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PER_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PRICE_2_BACK = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.PRICE_2_FRONT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.PRICE_3_TOD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_3_BACK = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_3_FRONT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_4_TOD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_4_FRONT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.PRICE_3_TOD_F = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.PRICE_2_KAB_F = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.PRICE_2_KAB_B = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.PRICE_3_TOD_F_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_KAB_F_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_KAB_B_SEND = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(368, 50)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Text = "จัดอัตราการจ่าย"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_B_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_F_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_TOD_F_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_B)
        Me.PanelEx2.Controls.Add(Me.LabelX14)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_F)
        Me.PanelEx2.Controls.Add(Me.LabelX13)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_TOD_F)
        Me.PanelEx2.Controls.Add(Me.LabelX12)
        Me.PanelEx2.Controls.Add(Me.PRICE_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_BACK_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_FRONT_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_TOD_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_BACK_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_FRONT_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_4_TOD_SEND)
        Me.PanelEx2.Controls.Add(Me.PRICE_4_FRONT_SEND)
        Me.PanelEx2.Controls.Add(Me.PER_SEND)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_BACK)
        Me.PanelEx2.Controls.Add(Me.LabelX9)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_FRONT)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_TOD)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_BACK)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_FRONT)
        Me.PanelEx2.Controls.Add(Me.PRICE_4_TOD)
        Me.PanelEx2.Controls.Add(Me.PER)
        Me.PanelEx2.Controls.Add(Me.PRICE_4_FRONT)
        Me.PanelEx2.Controls.Add(Me.PRICE)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX8)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.LabelX10)
        Me.PanelEx2.Controls.Add(Me.LabelX11)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 50)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(368, 550)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ContainerBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'PRICE_SEND
        '
        '
        '
        '
        Me.PRICE_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_SEND.Location = New System.Drawing.Point(268, 40)
        Me.PRICE_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_SEND.MaxLength = 10
        Me.PRICE_SEND.Name = "PRICE_SEND"
        Me.PRICE_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_SEND.TabIndex = 18
        Me.PRICE_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_2_BACK_SEND
        '
        '
        '
        '
        Me.PRICE_2_BACK_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_2_BACK_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_BACK_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_BACK_SEND.Location = New System.Drawing.Point(268, 337)
        Me.PRICE_2_BACK_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_BACK_SEND.MaxLength = 10
        Me.PRICE_2_BACK_SEND.Name = "PRICE_2_BACK_SEND"
        Me.PRICE_2_BACK_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_BACK_SEND.TabIndex = 17
        Me.PRICE_2_BACK_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_2_FRONT_SEND
        '
        '
        '
        '
        Me.PRICE_2_FRONT_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_2_FRONT_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_FRONT_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_FRONT_SEND.Location = New System.Drawing.Point(268, 299)
        Me.PRICE_2_FRONT_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_FRONT_SEND.MaxLength = 10
        Me.PRICE_2_FRONT_SEND.Name = "PRICE_2_FRONT_SEND"
        Me.PRICE_2_FRONT_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_FRONT_SEND.TabIndex = 16
        Me.PRICE_2_FRONT_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_3_TOD_SEND
        '
        '
        '
        '
        Me.PRICE_3_TOD_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD_SEND.Location = New System.Drawing.Point(268, 261)
        Me.PRICE_3_TOD_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD_SEND.MaxLength = 10
        Me.PRICE_3_TOD_SEND.Name = "PRICE_3_TOD_SEND"
        Me.PRICE_3_TOD_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_TOD_SEND.TabIndex = 15
        Me.PRICE_3_TOD_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_3_BACK_SEND
        '
        '
        '
        '
        Me.PRICE_3_BACK_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_3_BACK_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_BACK_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_BACK_SEND.Location = New System.Drawing.Point(268, 224)
        Me.PRICE_3_BACK_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_BACK_SEND.MaxLength = 10
        Me.PRICE_3_BACK_SEND.Name = "PRICE_3_BACK_SEND"
        Me.PRICE_3_BACK_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_BACK_SEND.TabIndex = 14
        Me.PRICE_3_BACK_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_3_FRONT_SEND
        '
        '
        '
        '
        Me.PRICE_3_FRONT_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_3_FRONT_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_FRONT_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_FRONT_SEND.Location = New System.Drawing.Point(268, 187)
        Me.PRICE_3_FRONT_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_FRONT_SEND.MaxLength = 10
        Me.PRICE_3_FRONT_SEND.Name = "PRICE_3_FRONT_SEND"
        Me.PRICE_3_FRONT_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_FRONT_SEND.TabIndex = 12
        Me.PRICE_3_FRONT_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_4_TOD_SEND
        '
        '
        '
        '
        Me.PRICE_4_TOD_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_4_TOD_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_TOD_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_TOD_SEND.Location = New System.Drawing.Point(268, 151)
        Me.PRICE_4_TOD_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_TOD_SEND.MaxLength = 10
        Me.PRICE_4_TOD_SEND.Name = "PRICE_4_TOD_SEND"
        Me.PRICE_4_TOD_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_4_TOD_SEND.TabIndex = 13
        Me.PRICE_4_TOD_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_4_FRONT_SEND
        '
        '
        '
        '
        Me.PRICE_4_FRONT_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_4_FRONT_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_FRONT_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_FRONT_SEND.Location = New System.Drawing.Point(268, 114)
        Me.PRICE_4_FRONT_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_FRONT_SEND.MaxLength = 10
        Me.PRICE_4_FRONT_SEND.Name = "PRICE_4_FRONT_SEND"
        Me.PRICE_4_FRONT_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_4_FRONT_SEND.TabIndex = 11
        Me.PRICE_4_FRONT_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PER_SEND
        '
        '
        '
        '
        Me.PER_SEND.Border.Class = "TextBoxBorder"
        Me.PER_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PER_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PER_SEND.Location = New System.Drawing.Point(268, 76)
        Me.PER_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PER_SEND.MaxLength = 10
        Me.PER_SEND.Name = "PER_SEND"
        Me.PER_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PER_SEND.TabIndex = 10
        Me.PER_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(268, 507)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(87, 36)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 8
        Me.ButtonX2.Text = "ยกเลิก"
        '
        'PRICE_2_BACK
        '
        '
        '
        '
        Me.PRICE_2_BACK.Border.Class = "TextBoxBorder"
        Me.PRICE_2_BACK.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_BACK.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_BACK.Location = New System.Drawing.Point(176, 337)
        Me.PRICE_2_BACK.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_BACK.MaxLength = 10
        Me.PRICE_2_BACK.Name = "PRICE_2_BACK"
        Me.PRICE_2_BACK.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_BACK.TabIndex = 7
        Me.PRICE_2_BACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Location = New System.Drawing.Point(26, 335)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(141, 33)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "2 ตัวโต๊ด (หลัง)"
        '
        'PRICE_2_FRONT
        '
        '
        '
        '
        Me.PRICE_2_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_2_FRONT.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_FRONT.Location = New System.Drawing.Point(176, 299)
        Me.PRICE_2_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_FRONT.MaxLength = 10
        Me.PRICE_2_FRONT.Name = "PRICE_2_FRONT"
        Me.PRICE_2_FRONT.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_FRONT.TabIndex = 5
        Me.PRICE_2_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(26, 297)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(141, 33)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "2 ตัวโต๊ด (หน้า)"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(26, 507)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(234, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "บันทึกล่าง"
        '
        'PRICE_3_TOD
        '
        '
        '
        '
        Me.PRICE_3_TOD.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD.Location = New System.Drawing.Point(176, 261)
        Me.PRICE_3_TOD.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD.MaxLength = 10
        Me.PRICE_3_TOD.Name = "PRICE_3_TOD"
        Me.PRICE_3_TOD.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_TOD.TabIndex = 2
        Me.PRICE_3_TOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_3_BACK
        '
        '
        '
        '
        Me.PRICE_3_BACK.Border.Class = "TextBoxBorder"
        Me.PRICE_3_BACK.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_BACK.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_BACK.Location = New System.Drawing.Point(176, 224)
        Me.PRICE_3_BACK.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_BACK.MaxLength = 10
        Me.PRICE_3_BACK.Name = "PRICE_3_BACK"
        Me.PRICE_3_BACK.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_BACK.TabIndex = 2
        Me.PRICE_3_BACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_3_FRONT
        '
        '
        '
        '
        Me.PRICE_3_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_3_FRONT.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_FRONT.Location = New System.Drawing.Point(176, 187)
        Me.PRICE_3_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_FRONT.MaxLength = 10
        Me.PRICE_3_FRONT.Name = "PRICE_3_FRONT"
        Me.PRICE_3_FRONT.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_FRONT.TabIndex = 2
        Me.PRICE_3_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_4_TOD
        '
        '
        '
        '
        Me.PRICE_4_TOD.Border.Class = "TextBoxBorder"
        Me.PRICE_4_TOD.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_TOD.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_TOD.Location = New System.Drawing.Point(176, 151)
        Me.PRICE_4_TOD.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_TOD.MaxLength = 10
        Me.PRICE_4_TOD.Name = "PRICE_4_TOD"
        Me.PRICE_4_TOD.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_4_TOD.TabIndex = 2
        Me.PRICE_4_TOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PER
        '
        '
        '
        '
        Me.PER.Border.Class = "TextBoxBorder"
        Me.PER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PER.ForeColor = System.Drawing.Color.Navy
        Me.PER.Location = New System.Drawing.Point(176, 76)
        Me.PER.Margin = New System.Windows.Forms.Padding(4)
        Me.PER.MaxLength = 10
        Me.PER.Name = "PER"
        Me.PER.Size = New System.Drawing.Size(84, 30)
        Me.PER.TabIndex = 2
        Me.PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_4_FRONT
        '
        '
        '
        '
        Me.PRICE_4_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_4_FRONT.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_FRONT.Location = New System.Drawing.Point(176, 114)
        Me.PRICE_4_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_FRONT.MaxLength = 10
        Me.PRICE_4_FRONT.Name = "PRICE_4_FRONT"
        Me.PRICE_4_FRONT.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_4_FRONT.TabIndex = 2
        Me.PRICE_4_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE
        '
        '
        '
        '
        Me.PRICE.Border.Class = "TextBoxBorder"
        Me.PRICE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE.ForeColor = System.Drawing.Color.Navy
        Me.PRICE.Location = New System.Drawing.Point(176, 40)
        Me.PRICE.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE.MaxLength = 10
        Me.PRICE.Name = "PRICE"
        Me.PRICE.Size = New System.Drawing.Size(84, 30)
        Me.PRICE.TabIndex = 2
        Me.PRICE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Location = New System.Drawing.Point(26, 259)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(141, 33)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "3 ตัวโต๊ด"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Location = New System.Drawing.Point(26, 223)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(141, 33)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "3 ตัวบน (หลัง)"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Location = New System.Drawing.Point(26, 186)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(141, 33)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "3 ตัวบน (หน้า)"
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Location = New System.Drawing.Point(26, 75)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(141, 33)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "ส่วนลดล่าง %"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Location = New System.Drawing.Point(26, 150)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(141, 33)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "4 ตัวโต๊ด"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Location = New System.Drawing.Point(26, 113)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(141, 33)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "4 ตัวบน (หน้า)"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(26, 37)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(141, 33)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "ส่วนลดบน %"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Location = New System.Drawing.Point(171, 13)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(94, 486)
        Me.LabelX10.TabIndex = 19
        Me.LabelX10.Text = "<div align=""center""><font size=""+1"" color=""#408040""><b>บน</b></font></div>"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX10.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Location = New System.Drawing.Point(264, 13)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(94, 486)
        Me.LabelX11.TabIndex = 20
        Me.LabelX11.Text = "<div align=""center""><font size=""+1"" color=""#C00000""><b>ล่าง</b></font></div>"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX11.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Blue
        '
        'PRICE_3_TOD_F
        '
        '
        '
        '
        Me.PRICE_3_TOD_F.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD_F.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD_F.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD_F.Location = New System.Drawing.Point(176, 375)
        Me.PRICE_3_TOD_F.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD_F.MaxLength = 10
        Me.PRICE_3_TOD_F.Name = "PRICE_3_TOD_F"
        Me.PRICE_3_TOD_F.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_TOD_F.TabIndex = 22
        Me.PRICE_3_TOD_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Location = New System.Drawing.Point(26, 373)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(141, 33)
        Me.LabelX12.TabIndex = 21
        Me.LabelX12.Text = "3 ตัวโต๊ดหน้า"
        '
        'PRICE_2_KAB_F
        '
        '
        '
        '
        Me.PRICE_2_KAB_F.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_F.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_F.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_F.Location = New System.Drawing.Point(176, 413)
        Me.PRICE_2_KAB_F.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_F.MaxLength = 10
        Me.PRICE_2_KAB_F.Name = "PRICE_2_KAB_F"
        Me.PRICE_2_KAB_F.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_KAB_F.TabIndex = 24
        Me.PRICE_2_KAB_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Location = New System.Drawing.Point(26, 411)
        Me.LabelX13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(141, 33)
        Me.LabelX13.TabIndex = 23
        Me.LabelX13.Text = "2 ตัวชนหน้า"
        '
        'PRICE_2_KAB_B
        '
        '
        '
        '
        Me.PRICE_2_KAB_B.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_B.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_B.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_B.Location = New System.Drawing.Point(176, 451)
        Me.PRICE_2_KAB_B.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_B.MaxLength = 10
        Me.PRICE_2_KAB_B.Name = "PRICE_2_KAB_B"
        Me.PRICE_2_KAB_B.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_KAB_B.TabIndex = 26
        Me.PRICE_2_KAB_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.Location = New System.Drawing.Point(26, 449)
        Me.LabelX14.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(141, 33)
        Me.LabelX14.TabIndex = 25
        Me.LabelX14.Text = "2 ตัวชนหลัง"
        '
        'PRICE_3_TOD_F_SEND
        '
        '
        '
        '
        Me.PRICE_3_TOD_F_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD_F_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD_F_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD_F_SEND.Location = New System.Drawing.Point(268, 375)
        Me.PRICE_3_TOD_F_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD_F_SEND.MaxLength = 10
        Me.PRICE_3_TOD_F_SEND.Name = "PRICE_3_TOD_F_SEND"
        Me.PRICE_3_TOD_F_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_3_TOD_F_SEND.TabIndex = 27
        Me.PRICE_3_TOD_F_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_2_KAB_F_SEND
        '
        '
        '
        '
        Me.PRICE_2_KAB_F_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_F_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_F_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_F_SEND.Location = New System.Drawing.Point(268, 413)
        Me.PRICE_2_KAB_F_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_F_SEND.MaxLength = 10
        Me.PRICE_2_KAB_F_SEND.Name = "PRICE_2_KAB_F_SEND"
        Me.PRICE_2_KAB_F_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_KAB_F_SEND.TabIndex = 28
        Me.PRICE_2_KAB_F_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PRICE_2_KAB_B_SEND
        '
        '
        '
        '
        Me.PRICE_2_KAB_B_SEND.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_B_SEND.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_B_SEND.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_B_SEND.Location = New System.Drawing.Point(268, 451)
        Me.PRICE_2_KAB_B_SEND.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_B_SEND.MaxLength = 10
        Me.PRICE_2_KAB_B_SEND.Name = "PRICE_2_KAB_B_SEND"
        Me.PRICE_2_KAB_B_SEND.Size = New System.Drawing.Size(84, 30)
        Me.PRICE_2_KAB_B_SEND.TabIndex = 29
        Me.PRICE_2_KAB_B_SEND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmSettingsLaos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 600)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettingsLaos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "จัดอัตราการจ่าย"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PRICE_3_TOD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_BACK As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_FRONT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_4_TOD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_4_FRONT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE_2_BACK As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE_2_FRONT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PER_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_2_BACK_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_2_FRONT_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_TOD_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_BACK_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_FRONT_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_4_TOD_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_4_FRONT_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE_2_KAB_B_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_2_KAB_F_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_TOD_F_SEND As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_2_KAB_B As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE_2_KAB_F As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE_3_TOD_F As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
End Class
