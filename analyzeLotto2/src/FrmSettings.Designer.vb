<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings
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
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.A_OK = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tothername = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tother_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tother = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Ttod2_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TrunDown_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TrunUP_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Ttod_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T3Down_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T2DOwn_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.Ttod2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TrunDown = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.TrunUP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.Ttod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.T3Down = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.T2DOwn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.T3UP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.T2UP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.T3UP_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T2UP_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.T4tod_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T4tod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.T5tod_PER = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.T5tod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.ItemPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(376, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Navy
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "การตั้งค่าการแสดง และการใช้งานโปรแกรม"
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.A_OK)
        Me.PanelEx2.Controls.Add(Me.PanelEx6)
        Me.PanelEx2.Controls.Add(Me.PanelEx5)
        Me.PanelEx2.Location = New System.Drawing.Point(0, 3)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(376, 494)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'A_OK
        '
        Me.A_OK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.A_OK.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.A_OK.FocusCuesEnabled = False
        Me.A_OK.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.A_OK.Image = My.Resources.Resources._001_06__2_
        Me.A_OK.Location = New System.Drawing.Point(8, 432)
        Me.A_OK.Name = "A_OK"
        Me.A_OK.Size = New System.Drawing.Size(360, 52)
        Me.A_OK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.A_OK.TabIndex = 4
        Me.A_OK.Text = "ตกลง"
        '
        'PanelEx6
        '
        Me.PanelEx6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx6.Controls.Add(Me.T5tod_PER)
        Me.PanelEx6.Controls.Add(Me.T5tod)
        Me.PanelEx6.Controls.Add(Me.LabelX3)
        Me.PanelEx6.Controls.Add(Me.T4tod_PER)
        Me.PanelEx6.Controls.Add(Me.T4tod)
        Me.PanelEx6.Controls.Add(Me.LabelX2)
        Me.PanelEx6.Controls.Add(Me.Label1)
        Me.PanelEx6.Controls.Add(Me.Tothername)
        Me.PanelEx6.Controls.Add(Me.Tother_PER)
        Me.PanelEx6.Controls.Add(Me.Tother)
        Me.PanelEx6.Controls.Add(Me.Ttod2_PER)
        Me.PanelEx6.Controls.Add(Me.TrunDown_PER)
        Me.PanelEx6.Controls.Add(Me.TrunUP_PER)
        Me.PanelEx6.Controls.Add(Me.Ttod_PER)
        Me.PanelEx6.Controls.Add(Me.T3Down_PER)
        Me.PanelEx6.Controls.Add(Me.T2DOwn_PER)
        Me.PanelEx6.Controls.Add(Me.LabelX18)
        Me.PanelEx6.Controls.Add(Me.LabelX37)
        Me.PanelEx6.Controls.Add(Me.Ttod2)
        Me.PanelEx6.Controls.Add(Me.LabelX1)
        Me.PanelEx6.Controls.Add(Me.TrunDown)
        Me.PanelEx6.Controls.Add(Me.LabelX22)
        Me.PanelEx6.Controls.Add(Me.TrunUP)
        Me.PanelEx6.Controls.Add(Me.LabelX23)
        Me.PanelEx6.Controls.Add(Me.Ttod)
        Me.PanelEx6.Controls.Add(Me.LabelX24)
        Me.PanelEx6.Controls.Add(Me.T3Down)
        Me.PanelEx6.Controls.Add(Me.LabelX25)
        Me.PanelEx6.Controls.Add(Me.T2DOwn)
        Me.PanelEx6.Controls.Add(Me.LabelX26)
        Me.PanelEx6.Controls.Add(Me.T3UP)
        Me.PanelEx6.Controls.Add(Me.LabelX27)
        Me.PanelEx6.Controls.Add(Me.T2UP)
        Me.PanelEx6.Controls.Add(Me.LabelX28)
        Me.PanelEx6.Controls.Add(Me.T3UP_PER)
        Me.PanelEx6.Controls.Add(Me.T2UP_PER)
        Me.PanelEx6.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx6.Location = New System.Drawing.Point(8, 39)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(360, 386)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 305)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(271, 14)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "สถิติ จะย้อนหลังจากงวดสุดท้ายในระบบ  กี่งวดหลัง  เช่น 20"
        '
        'Tothername
        '
        Me.Tothername.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Tothername.Border.Class = "TextBoxBorder"
        Me.Tothername.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tothername.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tothername, True)
        Me.Tothername.Location = New System.Drawing.Point(12, 269)
        Me.Tothername.MaxLength = 15
        Me.Tothername.Name = "Tothername"
        Me.Tothername.Size = New System.Drawing.Size(104, 27)
        Me.Tothername.TabIndex = 43
        '
        'Tother_PER
        '
        Me.Tother_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Tother_PER.Border.Class = "TextBoxBorder"
        Me.Tother_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tother_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tother_PER, True)
        Me.Tother_PER.Location = New System.Drawing.Point(122, 269)
        Me.Tother_PER.Name = "Tother_PER"
        Me.Tother_PER.Size = New System.Drawing.Size(100, 27)
        Me.Tother_PER.TabIndex = 42
        '
        'Tother
        '
        Me.Tother.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Tother.Border.Class = "TextBoxBorder"
        Me.Tother.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tother.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Tother, True)
        Me.Tother.Location = New System.Drawing.Point(225, 269)
        Me.Tother.Name = "Tother"
        Me.Tother.Size = New System.Drawing.Size(117, 27)
        Me.Tother.TabIndex = 41
        '
        'Ttod2_PER
        '
        Me.Ttod2_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Ttod2_PER.Border.Class = "TextBoxBorder"
        Me.Ttod2_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod2_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod2_PER, True)
        Me.Ttod2_PER.Location = New System.Drawing.Point(122, 239)
        Me.Ttod2_PER.Name = "Ttod2_PER"
        Me.Ttod2_PER.Size = New System.Drawing.Size(100, 27)
        Me.Ttod2_PER.TabIndex = 40
        '
        'TrunDown_PER
        '
        Me.TrunDown_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TrunDown_PER.Border.Class = "TextBoxBorder"
        Me.TrunDown_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown_PER, True)
        Me.TrunDown_PER.Location = New System.Drawing.Point(122, 210)
        Me.TrunDown_PER.Name = "TrunDown_PER"
        Me.TrunDown_PER.Size = New System.Drawing.Size(100, 27)
        Me.TrunDown_PER.TabIndex = 39
        '
        'TrunUP_PER
        '
        Me.TrunUP_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TrunUP_PER.Border.Class = "TextBoxBorder"
        Me.TrunUP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP_PER, True)
        Me.TrunUP_PER.Location = New System.Drawing.Point(122, 181)
        Me.TrunUP_PER.Name = "TrunUP_PER"
        Me.TrunUP_PER.Size = New System.Drawing.Size(100, 27)
        Me.TrunUP_PER.TabIndex = 38
        '
        'Ttod_PER
        '
        Me.Ttod_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Ttod_PER.Border.Class = "TextBoxBorder"
        Me.Ttod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod_PER, True)
        Me.Ttod_PER.Location = New System.Drawing.Point(122, 152)
        Me.Ttod_PER.Name = "Ttod_PER"
        Me.Ttod_PER.Size = New System.Drawing.Size(100, 27)
        Me.Ttod_PER.TabIndex = 37
        '
        'T3Down_PER
        '
        Me.T3Down_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T3Down_PER.Border.Class = "TextBoxBorder"
        Me.T3Down_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down_PER, True)
        Me.T3Down_PER.Location = New System.Drawing.Point(122, 123)
        Me.T3Down_PER.Name = "T3Down_PER"
        Me.T3Down_PER.Size = New System.Drawing.Size(100, 27)
        Me.T3Down_PER.TabIndex = 36
        '
        'T2DOwn_PER
        '
        Me.T2DOwn_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T2DOwn_PER.Border.Class = "TextBoxBorder"
        Me.T2DOwn_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn_PER, True)
        Me.T2DOwn_PER.Location = New System.Drawing.Point(122, 94)
        Me.T2DOwn_PER.Name = "T2DOwn_PER"
        Me.T2DOwn_PER.Size = New System.Drawing.Size(100, 27)
        Me.T2DOwn_PER.TabIndex = 35
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.Class = ""
        Me.LabelX18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(223, 4)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(119, 29)
        Me.LabelX18.TabIndex = 34
        Me.LabelX18.Text = "เปอร์เซ็น"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX37
        '
        Me.LabelX37.BackgroundStyle.Class = ""
        Me.LabelX37.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX37.Location = New System.Drawing.Point(122, 4)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(100, 29)
        Me.LabelX37.TabIndex = 33
        Me.LabelX37.Text = "ค่าที่กำหนด"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Ttod2
        '
        Me.Ttod2.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Ttod2.Border.Class = "TextBoxBorder"
        Me.Ttod2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod2, True)
        Me.Ttod2.Location = New System.Drawing.Point(225, 239)
        Me.Ttod2.Name = "Ttod2"
        Me.Ttod2.Size = New System.Drawing.Size(117, 27)
        Me.Ttod2.TabIndex = 8
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 239)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(104, 29)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "เลข 2 ตัว ท้าย"
        '
        'TrunDown
        '
        Me.TrunDown.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TrunDown.Border.Class = "TextBoxBorder"
        Me.TrunDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown, True)
        Me.TrunDown.Location = New System.Drawing.Point(225, 210)
        Me.TrunDown.Name = "TrunDown"
        Me.TrunDown.Size = New System.Drawing.Size(117, 27)
        Me.TrunDown.TabIndex = 8
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.Class = ""
        Me.LabelX22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(12, 208)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(104, 37)
        Me.LabelX22.TabIndex = 0
        Me.LabelX22.Text = "ถูกลาง"
        '
        'TrunUP
        '
        Me.TrunUP.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.TrunUP.Border.Class = "TextBoxBorder"
        Me.TrunUP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP, True)
        Me.TrunUP.Location = New System.Drawing.Point(225, 181)
        Me.TrunUP.Name = "TrunUP"
        Me.TrunUP.Size = New System.Drawing.Size(117, 27)
        Me.TrunUP.TabIndex = 7
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.Class = ""
        Me.LabelX23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(12, 179)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(104, 37)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "ถูกบน"
        '
        'Ttod
        '
        Me.Ttod.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.Ttod.Border.Class = "TextBoxBorder"
        Me.Ttod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.Ttod, True)
        Me.Ttod.Location = New System.Drawing.Point(225, 152)
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(117, 27)
        Me.Ttod.TabIndex = 6
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.Class = ""
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(12, 150)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(104, 37)
        Me.LabelX24.TabIndex = 0
        Me.LabelX24.Text = "โต๊ด"
        '
        'T3Down
        '
        Me.T3Down.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T3Down.Border.Class = "TextBoxBorder"
        Me.T3Down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down, True)
        Me.T3Down.Location = New System.Drawing.Point(225, 123)
        Me.T3Down.Name = "T3Down"
        Me.T3Down.Size = New System.Drawing.Size(117, 27)
        Me.T3Down.TabIndex = 5
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.Class = ""
        Me.LabelX25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(12, 120)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(104, 37)
        Me.LabelX25.TabIndex = 0
        Me.LabelX25.Text = "บน 3 ตัว"
        '
        'T2DOwn
        '
        Me.T2DOwn.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T2DOwn.Border.Class = "TextBoxBorder"
        Me.T2DOwn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn, True)
        Me.T2DOwn.Location = New System.Drawing.Point(225, 94)
        Me.T2DOwn.Name = "T2DOwn"
        Me.T2DOwn.Size = New System.Drawing.Size(117, 27)
        Me.T2DOwn.TabIndex = 4
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.Class = ""
        Me.LabelX26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX26.Location = New System.Drawing.Point(12, 90)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(104, 37)
        Me.LabelX26.TabIndex = 0
        Me.LabelX26.Text = "ล่าง 3 ตัว"
        '
        'T3UP
        '
        Me.T3UP.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T3UP.Border.Class = "TextBoxBorder"
        Me.T3UP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP, True)
        Me.T3UP.Location = New System.Drawing.Point(225, 65)
        Me.T3UP.Name = "T3UP"
        Me.T3UP.Size = New System.Drawing.Size(117, 27)
        Me.T3UP.TabIndex = 3
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.Class = ""
        Me.LabelX27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX27.Location = New System.Drawing.Point(12, 62)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(104, 37)
        Me.LabelX27.TabIndex = 0
        Me.LabelX27.Text = "บน 3 ตัวตรง"
        '
        'T2UP
        '
        Me.T2UP.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T2UP.Border.Class = "TextBoxBorder"
        Me.T2UP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP, True)
        Me.T2UP.Location = New System.Drawing.Point(225, 36)
        Me.T2UP.Name = "T2UP"
        Me.T2UP.Size = New System.Drawing.Size(117, 27)
        Me.T2UP.TabIndex = 2
        '
        'LabelX28
        '
        Me.LabelX28.BackgroundStyle.Class = ""
        Me.LabelX28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(12, 32)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(104, 37)
        Me.LabelX28.TabIndex = 0
        Me.LabelX28.Text = "ล่าง 2 ตัว"
        '
        'T3UP_PER
        '
        Me.T3UP_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T3UP_PER.Border.Class = "TextBoxBorder"
        Me.T3UP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP_PER, True)
        Me.T3UP_PER.Location = New System.Drawing.Point(122, 65)
        Me.T3UP_PER.Name = "T3UP_PER"
        Me.T3UP_PER.Size = New System.Drawing.Size(100, 27)
        Me.T3UP_PER.TabIndex = 1
        '
        'T2UP_PER
        '
        Me.T2UP_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T2UP_PER.Border.Class = "TextBoxBorder"
        Me.T2UP_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP_PER, True)
        Me.T2UP_PER.Location = New System.Drawing.Point(122, 36)
        Me.T2UP_PER.Name = "T2UP_PER"
        Me.T2UP_PER.Size = New System.Drawing.Size(100, 27)
        Me.T2UP_PER.TabIndex = 0
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(8, 8)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(360, 32)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 1
        Me.PanelEx5.Text = "การกำหนดการแสดงผลเมนูคำนวณ"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Green
        '
        'ItemPanel1
        '
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ItemPanel1.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ItemPanel1.BackgroundStyle.Class = "ItemContainer"
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Controls.Add(Me.PanelEx2)
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem1})
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 35)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.ResizeItemsToFit = False
        Me.ItemPanel1.Size = New System.Drawing.Size(376, 497)
        Me.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Colorful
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
        Me.Timer1.Interval = 300
        '
        'T4tod_PER
        '
        Me.T4tod_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T4tod_PER.Border.Class = "TextBoxBorder"
        Me.T4tod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4tod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T4tod_PER, True)
        Me.T4tod_PER.Location = New System.Drawing.Point(122, 322)
        Me.T4tod_PER.Name = "T4tod_PER"
        Me.T4tod_PER.Size = New System.Drawing.Size(100, 27)
        Me.T4tod_PER.TabIndex = 47
        '
        'T4tod
        '
        Me.T4tod.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T4tod.Border.Class = "TextBoxBorder"
        Me.T4tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T4tod, True)
        Me.T4tod.Location = New System.Drawing.Point(225, 322)
        Me.T4tod.Name = "T4tod"
        Me.T4tod.Size = New System.Drawing.Size(117, 27)
        Me.T4tod.TabIndex = 46
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 322)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(104, 29)
        Me.LabelX2.TabIndex = 45
        Me.LabelX2.Text = "4 ตัว โต๊ด"
        '
        'T5tod_PER
        '
        Me.T5tod_PER.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T5tod_PER.Border.Class = "TextBoxBorder"
        Me.T5tod_PER.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5tod_PER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T5tod_PER, True)
        Me.T5tod_PER.Location = New System.Drawing.Point(122, 352)
        Me.T5tod_PER.Name = "T5tod_PER"
        Me.T5tod_PER.Size = New System.Drawing.Size(100, 27)
        Me.T5tod_PER.TabIndex = 50
        '
        'T5tod
        '
        Me.T5tod.BackColor = System.Drawing.Color.LavenderBlush
        '
        '
        '
        Me.T5tod.Border.Class = "TextBoxBorder"
        Me.T5tod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5tod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T5tod, True)
        Me.T5tod.Location = New System.Drawing.Point(225, 352)
        Me.T5tod.Name = "T5tod"
        Me.T5tod.Size = New System.Drawing.Size(117, 27)
        Me.T5tod.TabIndex = 49
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 352)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(104, 29)
        Me.LabelX3.TabIndex = 48
        Me.LabelX3.Text = "5 ตัว โต๊ด"
        '
        'FrmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 532)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "การตั้งค่าการแสดง และการใช้งานโปรแกรม"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.ItemPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrunUP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ttod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T2DOwn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3UP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T2UP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3UP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Ttod2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ttod2_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Ttod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tothername As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tother_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tother As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents A_OK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents T5tod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T5tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T4tod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T4tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
End Class
