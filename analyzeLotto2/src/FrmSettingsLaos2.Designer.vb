<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettingsLaos2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettingsLaos2))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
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
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.PRICE_3_TOD_F = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_KAB_F = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRICE_2_KAB_B = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Leelawadee UI Semilight", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(368, 50)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Text = "ตั้งค่าราคา - Laos 2D "
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_B)
        Me.PanelEx2.Controls.Add(Me.PRICE_2_KAB_F)
        Me.PanelEx2.Controls.Add(Me.PRICE_3_TOD_F)
        Me.PanelEx2.Controls.Add(Me.LabelX14)
        Me.PanelEx2.Controls.Add(Me.LabelX13)
        Me.PanelEx2.Controls.Add(Me.LabelX12)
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
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 50)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(368, 556)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(255, 509)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(100, 36)
        Me.ButtonX2.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX2.TabIndex = 8
        Me.ButtonX2.Text = "ยกเลิก"
        '
        'PRICE_2_BACK
        '
        '
        '
        '
        Me.PRICE_2_BACK.Border.Class = "TextBoxBorder"
        Me.PRICE_2_BACK.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_BACK.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_BACK.Location = New System.Drawing.Point(176, 337)
        Me.PRICE_2_BACK.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_BACK.MaxLength = 10
        Me.PRICE_2_BACK.Name = "PRICE_2_BACK"
        Me.PRICE_2_BACK.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_2_BACK.TabIndex = 7
        Me.PRICE_2_BACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Location = New System.Drawing.Point(26, 335)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(141, 33)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "เลขหลัง (3 ตัวตรง)"
        '
        'PRICE_2_FRONT
        '
        '
        '
        '
        Me.PRICE_2_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_2_FRONT.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_FRONT.Location = New System.Drawing.Point(176, 299)
        Me.PRICE_2_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_FRONT.MaxLength = 10
        Me.PRICE_2_FRONT.Name = "PRICE_2_FRONT"
        Me.PRICE_2_FRONT.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_2_FRONT.TabIndex = 5
        Me.PRICE_2_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(26, 297)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(141, 33)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "เลขหน้า (3 ตัวตรง)"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(13, 509)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(234, 36)
        Me.ButtonX1.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "บันทึก"
        '
        'PRICE_3_TOD
        '
        '
        '
        '
        Me.PRICE_3_TOD.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD.Location = New System.Drawing.Point(176, 261)
        Me.PRICE_3_TOD.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD.MaxLength = 10
        Me.PRICE_3_TOD.Name = "PRICE_3_TOD"
        Me.PRICE_3_TOD.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_3_TOD.TabIndex = 2
        Me.PRICE_3_TOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_3_BACK
        '
        '
        '
        '
        Me.PRICE_3_BACK.Border.Class = "TextBoxBorder"
        Me.PRICE_3_BACK.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_BACK.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_BACK.Location = New System.Drawing.Point(176, 224)
        Me.PRICE_3_BACK.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_BACK.MaxLength = 10
        Me.PRICE_3_BACK.Name = "PRICE_3_BACK"
        Me.PRICE_3_BACK.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_3_BACK.TabIndex = 2
        Me.PRICE_3_BACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_3_FRONT
        '
        '
        '
        '
        Me.PRICE_3_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_3_FRONT.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_FRONT.Location = New System.Drawing.Point(176, 187)
        Me.PRICE_3_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_FRONT.MaxLength = 10
        Me.PRICE_3_FRONT.Name = "PRICE_3_FRONT"
        Me.PRICE_3_FRONT.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_3_FRONT.TabIndex = 2
        Me.PRICE_3_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_4_TOD
        '
        '
        '
        '
        Me.PRICE_4_TOD.Border.Class = "TextBoxBorder"
        Me.PRICE_4_TOD.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_TOD.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_TOD.Location = New System.Drawing.Point(176, 151)
        Me.PRICE_4_TOD.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_TOD.MaxLength = 10
        Me.PRICE_4_TOD.Name = "PRICE_4_TOD"
        Me.PRICE_4_TOD.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_4_TOD.TabIndex = 2
        Me.PRICE_4_TOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PER
        '
        '
        '
        '
        Me.PER.Border.Class = "TextBoxBorder"
        Me.PER.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PER.ForeColor = System.Drawing.Color.Navy
        Me.PER.Location = New System.Drawing.Point(176, 76)
        Me.PER.Margin = New System.Windows.Forms.Padding(4)
        Me.PER.MaxLength = 10
        Me.PER.Name = "PER"
        Me.PER.Size = New System.Drawing.Size(179, 30)
        Me.PER.TabIndex = 2
        Me.PER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_4_FRONT
        '
        '
        '
        '
        Me.PRICE_4_FRONT.Border.Class = "TextBoxBorder"
        Me.PRICE_4_FRONT.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_4_FRONT.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_4_FRONT.Location = New System.Drawing.Point(176, 114)
        Me.PRICE_4_FRONT.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_4_FRONT.MaxLength = 10
        Me.PRICE_4_FRONT.Name = "PRICE_4_FRONT"
        Me.PRICE_4_FRONT.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_4_FRONT.TabIndex = 2
        Me.PRICE_4_FRONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE
        '
        '
        '
        '
        Me.PRICE.Border.Class = "TextBoxBorder"
        Me.PRICE.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE.ForeColor = System.Drawing.Color.Navy
        Me.PRICE.Location = New System.Drawing.Point(176, 40)
        Me.PRICE.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE.MaxLength = 10
        Me.PRICE.Name = "PRICE"
        Me.PRICE.Size = New System.Drawing.Size(179, 30)
        Me.PRICE.TabIndex = 2
        Me.PRICE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Location = New System.Drawing.Point(26, 259)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(141, 33)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "เลขท้าย (3 ตัวโต๊ด)"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Location = New System.Drawing.Point(26, 223)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(141, 33)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "คอม 3 ตัวบน"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Location = New System.Drawing.Point(26, 186)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(141, 33)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "คอม 2 ตัวล่าง"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Location = New System.Drawing.Point(26, 75)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(141, 33)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "ส่วนลด (%)"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Location = New System.Drawing.Point(26, 150)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(141, 33)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "คอมเลขท้าย"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Location = New System.Drawing.Point(26, 113)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(141, 33)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "คอมเลขหน้า"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(26, 37)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(141, 33)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "ราคาแทงต่อตัว"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = CType(4, DevComponents.DotNetBar.Validator.eHighlightColor)
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.Location = New System.Drawing.Point(26, 452)
        Me.LabelX14.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(141, 33)
        Me.LabelX14.TabIndex = 28
        Me.LabelX14.Text = "เลขคอมบน (กลับ)"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Location = New System.Drawing.Point(26, 414)
        Me.LabelX13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(141, 33)
        Me.LabelX13.TabIndex = 27
        Me.LabelX13.Text = "เลขคอมล่าง (ตรง)"
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Location = New System.Drawing.Point(26, 376)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(141, 33)
        Me.LabelX12.TabIndex = 26
        Me.LabelX12.Text = "เลขโต๊ด (ท้าย 2 ตัวโต๊ด)"
        '
        'PRICE_3_TOD_F
        '
        '
        '
        '
        Me.PRICE_3_TOD_F.Border.Class = "TextBoxBorder"
        Me.PRICE_3_TOD_F.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_3_TOD_F.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_3_TOD_F.Location = New System.Drawing.Point(176, 375)
        Me.PRICE_3_TOD_F.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_3_TOD_F.MaxLength = 10
        Me.PRICE_3_TOD_F.Name = "PRICE_3_TOD_F"
        Me.PRICE_3_TOD_F.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_3_TOD_F.TabIndex = 29
        Me.PRICE_3_TOD_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_2_KAB_F
        '
        '
        '
        '
        Me.PRICE_2_KAB_F.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_F.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_F.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_F.Location = New System.Drawing.Point(176, 413)
        Me.PRICE_2_KAB_F.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_F.MaxLength = 10
        Me.PRICE_2_KAB_F.Name = "PRICE_2_KAB_F"
        Me.PRICE_2_KAB_F.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_2_KAB_F.TabIndex = 30
        Me.PRICE_2_KAB_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRICE_2_KAB_B
        '
        '
        '
        '
        Me.PRICE_2_KAB_B.Border.Class = "TextBoxBorder"
        Me.PRICE_2_KAB_B.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE_2_KAB_B.ForeColor = System.Drawing.Color.Navy
        Me.PRICE_2_KAB_B.Location = New System.Drawing.Point(176, 452)
        Me.PRICE_2_KAB_B.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE_2_KAB_B.MaxLength = 10
        Me.PRICE_2_KAB_B.Name = "PRICE_2_KAB_B"
        Me.PRICE_2_KAB_B.Size = New System.Drawing.Size(179, 30)
        Me.PRICE_2_KAB_B.TabIndex = 31
        Me.PRICE_2_KAB_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FrmSettingsLaos2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 606)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Leelawadee UI Semilight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettingsLaos2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าราคา Laos 2D"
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
    Friend WithEvents PRICE_2_KAB_B As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_2_KAB_F As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRICE_3_TOD_F As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
End Class
