Partial Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettings2))
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.U_RUNDOWN = New DevComponents.DotNetBar.ButtonX
        Me.U_RUNUP = New DevComponents.DotNetBar.ButtonX
        Me.U_3TOD = New DevComponents.DotNetBar.ButtonX
        Me.U_2TOD = New DevComponents.DotNetBar.ButtonX
        Me.U_3DOWN = New DevComponents.DotNetBar.ButtonX
        Me.U_2DOWN = New DevComponents.DotNetBar.ButtonX
        Me.U_3UP = New DevComponents.DotNetBar.ButtonX
        Me.U_2UP = New DevComponents.DotNetBar.ButtonX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.C_RUNDOWN = New DevComponents.DotNetBar.ButtonX
        Me.C_RUNUP = New DevComponents.DotNetBar.ButtonX
        Me.C_3TOD = New DevComponents.DotNetBar.ButtonX
        Me.C_2TOD = New DevComponents.DotNetBar.ButtonX
        Me.C_3DOWN = New DevComponents.DotNetBar.ButtonX
        Me.C_2DOWN = New DevComponents.DotNetBar.ButtonX
        Me.C_3UP = New DevComponents.DotNetBar.ButtonX
        Me.C_2UP = New DevComponents.DotNetBar.ButtonX
        Me.TrunDownMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUPMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3todMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2todMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3DownMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwnMax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UPmax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UPmax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.B_RUNDOWN = New DevComponents.DotNetBar.ButtonX
        Me.B_RUNUP = New DevComponents.DotNetBar.ButtonX
        Me.B_3TOD = New DevComponents.DotNetBar.ButtonX
        Me.B_2TOD = New DevComponents.DotNetBar.ButtonX
        Me.B_3DOWN = New DevComponents.DotNetBar.ButtonX
        Me.B_2DOWN = New DevComponents.DotNetBar.ButtonX
        Me.B_3UP = New DevComponents.DotNetBar.ButtonX
        Me.B_2UP = New DevComponents.DotNetBar.ButtonX
        Me.TrunDown6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.T3tod5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunDown3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3tod2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TrunUP1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2tod1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3Down1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2DOwn1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T3UP1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T2UP1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.AutoScroll = True
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.T2UP4)
        Me.PanelEx6.Controls.Add(Me.T2UPmax)
        Me.PanelEx6.Controls.Add(Me.LabelX16)
        Me.PanelEx6.Controls.Add(Me.CheckBox1)
        Me.PanelEx6.Controls.Add(Me.U_RUNDOWN)
        Me.PanelEx6.Controls.Add(Me.U_RUNUP)
        Me.PanelEx6.Controls.Add(Me.U_3TOD)
        Me.PanelEx6.Controls.Add(Me.U_2TOD)
        Me.PanelEx6.Controls.Add(Me.U_3DOWN)
        Me.PanelEx6.Controls.Add(Me.U_2DOWN)
        Me.PanelEx6.Controls.Add(Me.U_3UP)
        Me.PanelEx6.Controls.Add(Me.U_2UP)
        Me.PanelEx6.Controls.Add(Me.LabelX17)
        Me.PanelEx6.Controls.Add(Me.LabelX14)
        Me.PanelEx6.Controls.Add(Me.LabelX12)
        Me.PanelEx6.Controls.Add(Me.ButtonX1)
        Me.PanelEx6.Controls.Add(Me.C_RUNDOWN)
        Me.PanelEx6.Controls.Add(Me.C_RUNUP)
        Me.PanelEx6.Controls.Add(Me.C_3TOD)
        Me.PanelEx6.Controls.Add(Me.C_2TOD)
        Me.PanelEx6.Controls.Add(Me.C_3DOWN)
        Me.PanelEx6.Controls.Add(Me.C_2DOWN)
        Me.PanelEx6.Controls.Add(Me.C_3UP)
        Me.PanelEx6.Controls.Add(Me.C_2UP)
        Me.PanelEx6.Controls.Add(Me.TrunDownMax)
        Me.PanelEx6.Controls.Add(Me.TrunUPMax)
        Me.PanelEx6.Controls.Add(Me.T3todMax)
        Me.PanelEx6.Controls.Add(Me.T2todMax)
        Me.PanelEx6.Controls.Add(Me.T3DownMax)
        Me.PanelEx6.Controls.Add(Me.T2DOwnMax)
        Me.PanelEx6.Controls.Add(Me.T3UPmax)
        Me.PanelEx6.Controls.Add(Me.B_RUNDOWN)
        Me.PanelEx6.Controls.Add(Me.B_RUNUP)
        Me.PanelEx6.Controls.Add(Me.B_3TOD)
        Me.PanelEx6.Controls.Add(Me.B_2TOD)
        Me.PanelEx6.Controls.Add(Me.B_3DOWN)
        Me.PanelEx6.Controls.Add(Me.B_2DOWN)
        Me.PanelEx6.Controls.Add(Me.B_3UP)
        Me.PanelEx6.Controls.Add(Me.B_2UP)
        Me.PanelEx6.Controls.Add(Me.TrunDown6)
        Me.PanelEx6.Controls.Add(Me.TrunDown2)
        Me.PanelEx6.Controls.Add(Me.TrunDown5)
        Me.PanelEx6.Controls.Add(Me.TrunDown1)
        Me.PanelEx6.Controls.Add(Me.LabelX9)
        Me.PanelEx6.Controls.Add(Me.T3tod5)
        Me.PanelEx6.Controls.Add(Me.T3tod1)
        Me.PanelEx6.Controls.Add(Me.TrunDown4)
        Me.PanelEx6.Controls.Add(Me.TrunDown3)
        Me.PanelEx6.Controls.Add(Me.TrunUP4)
        Me.PanelEx6.Controls.Add(Me.TrunUP3)
        Me.PanelEx6.Controls.Add(Me.T3tod4)
        Me.PanelEx6.Controls.Add(Me.T3tod3)
        Me.PanelEx6.Controls.Add(Me.T2tod4)
        Me.PanelEx6.Controls.Add(Me.T2tod3)
        Me.PanelEx6.Controls.Add(Me.T3Down4)
        Me.PanelEx6.Controls.Add(Me.T3Down3)
        Me.PanelEx6.Controls.Add(Me.T2DOwn4)
        Me.PanelEx6.Controls.Add(Me.T2DOwn3)
        Me.PanelEx6.Controls.Add(Me.T3UP4)
        Me.PanelEx6.Controls.Add(Me.T3UP3)
        Me.PanelEx6.Controls.Add(Me.T2UP3)
        Me.PanelEx6.Controls.Add(Me.TrunUP6)
        Me.PanelEx6.Controls.Add(Me.TrunUP2)
        Me.PanelEx6.Controls.Add(Me.T3tod6)
        Me.PanelEx6.Controls.Add(Me.T3tod2)
        Me.PanelEx6.Controls.Add(Me.T2tod6)
        Me.PanelEx6.Controls.Add(Me.T2tod2)
        Me.PanelEx6.Controls.Add(Me.T3Down6)
        Me.PanelEx6.Controls.Add(Me.T3Down2)
        Me.PanelEx6.Controls.Add(Me.T2DOwn6)
        Me.PanelEx6.Controls.Add(Me.T2DOwn2)
        Me.PanelEx6.Controls.Add(Me.T3UP6)
        Me.PanelEx6.Controls.Add(Me.T3UP2)
        Me.PanelEx6.Controls.Add(Me.T2UP6)
        Me.PanelEx6.Controls.Add(Me.T2UP2)
        Me.PanelEx6.Controls.Add(Me.TrunUP5)
        Me.PanelEx6.Controls.Add(Me.TrunUP1)
        Me.PanelEx6.Controls.Add(Me.T2tod5)
        Me.PanelEx6.Controls.Add(Me.T2tod1)
        Me.PanelEx6.Controls.Add(Me.T3Down5)
        Me.PanelEx6.Controls.Add(Me.T3Down1)
        Me.PanelEx6.Controls.Add(Me.T2DOwn5)
        Me.PanelEx6.Controls.Add(Me.T2DOwn1)
        Me.PanelEx6.Controls.Add(Me.T3UP5)
        Me.PanelEx6.Controls.Add(Me.T3UP1)
        Me.PanelEx6.Controls.Add(Me.T2UP5)
        Me.PanelEx6.Controls.Add(Me.T2UP1)
        Me.PanelEx6.Controls.Add(Me.LabelX5)
        Me.PanelEx6.Controls.Add(Me.LabelX8)
        Me.PanelEx6.Controls.Add(Me.LabelX7)
        Me.PanelEx6.Controls.Add(Me.LabelX3)
        Me.PanelEx6.Controls.Add(Me.LabelX2)
        Me.PanelEx6.Controls.Add(Me.LabelX6)
        Me.PanelEx6.Controls.Add(Me.LabelX10)
        Me.PanelEx6.Controls.Add(Me.LabelX11)
        Me.PanelEx6.Controls.Add(Me.LabelX4)
        Me.PanelEx6.Controls.Add(Me.LabelX22)
        Me.PanelEx6.Controls.Add(Me.LabelX23)
        Me.PanelEx6.Controls.Add(Me.LabelX1)
        Me.PanelEx6.Controls.Add(Me.LabelX24)
        Me.PanelEx6.Controls.Add(Me.LabelX25)
        Me.PanelEx6.Controls.Add(Me.LabelX26)
        Me.PanelEx6.Controls.Add(Me.LabelX27)
        Me.PanelEx6.Controls.Add(Me.LabelX28)
        Me.PanelEx6.Controls.Add(Me.LabelX13)
        Me.PanelEx6.Controls.Add(Me.LabelX15)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx6.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1054, 424)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(711, 312)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(228, 20)
        Me.CheckBox1.TabIndex = 73
        Me.CheckBox1.Text = "กำหนดชุดจ่ายเท่ากันทุกชุด"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'U_RUNDOWN
        '
        Me.U_RUNDOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_RUNDOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_RUNDOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RUNDOWN.FocusCuesEnabled = False
        Me.U_RUNDOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_RUNDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_RUNDOWN.Location = New System.Drawing.Point(709, 280)
        Me.U_RUNDOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_RUNDOWN.Name = "U_RUNDOWN"
        Me.U_RUNDOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_RUNDOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_RUNDOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_RUNDOWN.TabIndex = 71
        Me.U_RUNDOWN.Text = "กลับ"
        '
        'U_RUNUP
        '
        Me.U_RUNUP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_RUNUP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_RUNUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RUNUP.FocusCuesEnabled = False
        Me.U_RUNUP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_RUNUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_RUNUP.Location = New System.Drawing.Point(709, 245)
        Me.U_RUNUP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_RUNUP.Name = "U_RUNUP"
        Me.U_RUNUP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_RUNUP.Size = New System.Drawing.Size(93, 27)
        Me.U_RUNUP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_RUNUP.TabIndex = 70
        Me.U_RUNUP.Text = "กลับ"
        '
        'U_3TOD
        '
        Me.U_3TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_3TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3TOD.FocusCuesEnabled = False
        Me.U_3TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3TOD.Location = New System.Drawing.Point(709, 210)
        Me.U_3TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3TOD.Name = "U_3TOD"
        Me.U_3TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3TOD.Size = New System.Drawing.Size(93, 27)
        Me.U_3TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_3TOD.TabIndex = 69
        Me.U_3TOD.Text = "กลับ"
        '
        'U_2TOD
        '
        Me.U_2TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_2TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2TOD.FocusCuesEnabled = False
        Me.U_2TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2TOD.Location = New System.Drawing.Point(709, 176)
        Me.U_2TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2TOD.Name = "U_2TOD"
        Me.U_2TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2TOD.Size = New System.Drawing.Size(93, 27)
        Me.U_2TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_2TOD.TabIndex = 68
        Me.U_2TOD.Text = "กลับ"
        '
        'U_3DOWN
        '
        Me.U_3DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_3DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3DOWN.FocusCuesEnabled = False
        Me.U_3DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3DOWN.Location = New System.Drawing.Point(709, 141)
        Me.U_3DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3DOWN.Name = "U_3DOWN"
        Me.U_3DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3DOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_3DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_3DOWN.TabIndex = 67
        Me.U_3DOWN.Text = "กลับ"
        '
        'U_2DOWN
        '
        Me.U_2DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_2DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2DOWN.FocusCuesEnabled = False
        Me.U_2DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2DOWN.Location = New System.Drawing.Point(709, 106)
        Me.U_2DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2DOWN.Name = "U_2DOWN"
        Me.U_2DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2DOWN.Size = New System.Drawing.Size(93, 27)
        Me.U_2DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_2DOWN.TabIndex = 66
        Me.U_2DOWN.Text = "กลับ"
        '
        'U_3UP
        '
        Me.U_3UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_3UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_3UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_3UP.FocusCuesEnabled = False
        Me.U_3UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_3UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_3UP.Location = New System.Drawing.Point(709, 71)
        Me.U_3UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_3UP.Name = "U_3UP"
        Me.U_3UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_3UP.Size = New System.Drawing.Size(93, 27)
        Me.U_3UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_3UP.TabIndex = 65
        Me.U_3UP.Text = "กลับ"
        '
        'U_2UP
        '
        Me.U_2UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.U_2UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.U_2UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_2UP.FocusCuesEnabled = False
        Me.U_2UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.U_2UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.U_2UP.Location = New System.Drawing.Point(709, 37)
        Me.U_2UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.U_2UP.Name = "U_2UP"
        Me.U_2UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.U_2UP.Size = New System.Drawing.Size(93, 27)
        Me.U_2UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.U_2UP.TabIndex = 64
        Me.U_2UP.Text = "ยูบีท 2 ตัว"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.Class = ""
        Me.LabelX17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(708, 1)
        Me.LabelX17.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(91, 39)
        Me.LabelX17.TabIndex = 72
        Me.LabelX17.Text = "ยูบีท" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(คร่อม หน้า-หลัง)"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX14.Location = New System.Drawing.Point(11, 386)
        Me.LabelX14.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(822, 25)
        Me.LabelX14.TabIndex = 62
        Me.LabelX14.Text = "ตัวเลข สูงสุด ที่ ส่งได้"
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX12.Location = New System.Drawing.Point(10, 359)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(822, 25)
        Me.LabelX12.TabIndex = 60
        Me.LabelX12.Text = "ตัวเลข ใช้ส่งจริง (ให้ ใส่เต็ม ตัวเลข) ไม่ใช่เศษ"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(897, 356)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(141, 45)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 13
        Me.ButtonX1.Text = "ตกลง (F-10)"
        '
        'C_RUNDOWN
        '
        Me.C_RUNDOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_RUNDOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_RUNDOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_RUNDOWN.FocusCuesEnabled = False
        Me.C_RUNDOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_RUNDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_RUNDOWN.Location = New System.Drawing.Point(610, 280)
        Me.C_RUNDOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_RUNDOWN.Name = "C_RUNDOWN"
        Me.C_RUNDOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_RUNDOWN.Size = New System.Drawing.Size(93, 27)
        Me.C_RUNDOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_RUNDOWN.TabIndex = 59
        Me.C_RUNDOWN.Text = "กลับ"
        '
        'C_RUNUP
        '
        Me.C_RUNUP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_RUNUP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_RUNUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_RUNUP.FocusCuesEnabled = False
        Me.C_RUNUP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_RUNUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_RUNUP.Location = New System.Drawing.Point(610, 245)
        Me.C_RUNUP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_RUNUP.Name = "C_RUNUP"
        Me.C_RUNUP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_RUNUP.Size = New System.Drawing.Size(93, 27)
        Me.C_RUNUP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_RUNUP.TabIndex = 58
        Me.C_RUNUP.Text = "กลับ"
        '
        'C_3TOD
        '
        Me.C_3TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_3TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_3TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_3TOD.FocusCuesEnabled = False
        Me.C_3TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_3TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_3TOD.Location = New System.Drawing.Point(610, 210)
        Me.C_3TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_3TOD.Name = "C_3TOD"
        Me.C_3TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_3TOD.Size = New System.Drawing.Size(93, 27)
        Me.C_3TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_3TOD.TabIndex = 57
        Me.C_3TOD.Text = "กลับ"
        '
        'C_2TOD
        '
        Me.C_2TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_2TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_2TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_2TOD.FocusCuesEnabled = False
        Me.C_2TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_2TOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_2TOD.Location = New System.Drawing.Point(610, 176)
        Me.C_2TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_2TOD.Name = "C_2TOD"
        Me.C_2TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_2TOD.Size = New System.Drawing.Size(93, 27)
        Me.C_2TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_2TOD.TabIndex = 56
        Me.C_2TOD.Text = "กลับ"
        '
        'C_3DOWN
        '
        Me.C_3DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_3DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_3DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_3DOWN.FocusCuesEnabled = False
        Me.C_3DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_3DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_3DOWN.Location = New System.Drawing.Point(610, 141)
        Me.C_3DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_3DOWN.Name = "C_3DOWN"
        Me.C_3DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_3DOWN.Size = New System.Drawing.Size(93, 27)
        Me.C_3DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_3DOWN.TabIndex = 55
        Me.C_3DOWN.Text = "กลับ"
        '
        'C_2DOWN
        '
        Me.C_2DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_2DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_2DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_2DOWN.FocusCuesEnabled = False
        Me.C_2DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_2DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_2DOWN.Location = New System.Drawing.Point(610, 106)
        Me.C_2DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_2DOWN.Name = "C_2DOWN"
        Me.C_2DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_2DOWN.Size = New System.Drawing.Size(93, 27)
        Me.C_2DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_2DOWN.TabIndex = 54
        Me.C_2DOWN.Text = "กลับ"
        '
        'C_3UP
        '
        Me.C_3UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_3UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_3UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_3UP.FocusCuesEnabled = False
        Me.C_3UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_3UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_3UP.Location = New System.Drawing.Point(610, 71)
        Me.C_3UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_3UP.Name = "C_3UP"
        Me.C_3UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_3UP.Size = New System.Drawing.Size(93, 27)
        Me.C_3UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_3UP.TabIndex = 53
        Me.C_3UP.Text = "กลับ"
        '
        'C_2UP
        '
        Me.C_2UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.C_2UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.C_2UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_2UP.FocusCuesEnabled = False
        Me.C_2UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.C_2UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_2UP.Location = New System.Drawing.Point(610, 37)
        Me.C_2UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C_2UP.Name = "C_2UP"
        Me.C_2UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.C_2UP.Size = New System.Drawing.Size(93, 27)
        Me.C_2UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.C_2UP.TabIndex = 52
        Me.C_2UP.Text = "เติม 2 ตัว"
        '
        'TrunDownMax
        '
        Me.TrunDownMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TrunDownMax.Border.Class = "TextBoxBorder"
        Me.TrunDownMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDownMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDownMax, True)
        Me.TrunDownMax.Location = New System.Drawing.Point(911, 281)
        Me.TrunDownMax.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDownMax.MaxLength = 10
        Me.TrunDownMax.Name = "TrunDownMax"
        Me.TrunDownMax.Size = New System.Drawing.Size(133, 27)
        Me.TrunDownMax.TabIndex = 51
        Me.TrunDownMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUPMax
        '
        Me.TrunUPMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TrunUPMax.Border.Class = "TextBoxBorder"
        Me.TrunUPMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUPMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUPMax, True)
        Me.TrunUPMax.Location = New System.Drawing.Point(911, 246)
        Me.TrunUPMax.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUPMax.MaxLength = 10
        Me.TrunUPMax.Name = "TrunUPMax"
        Me.TrunUPMax.Size = New System.Drawing.Size(133, 27)
        Me.TrunUPMax.TabIndex = 50
        Me.TrunUPMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3todMax
        '
        Me.T3todMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T3todMax.Border.Class = "TextBoxBorder"
        Me.T3todMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3todMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T3todMax.Location = New System.Drawing.Point(911, 211)
        Me.T3todMax.Margin = New System.Windows.Forms.Padding(4)
        Me.T3todMax.MaxLength = 10
        Me.T3todMax.Name = "T3todMax"
        Me.T3todMax.Size = New System.Drawing.Size(133, 27)
        Me.T3todMax.TabIndex = 49
        Me.T3todMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2todMax
        '
        Me.T2todMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T2todMax.Border.Class = "TextBoxBorder"
        Me.T2todMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2todMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2todMax, True)
        Me.T2todMax.Location = New System.Drawing.Point(911, 177)
        Me.T2todMax.Margin = New System.Windows.Forms.Padding(4)
        Me.T2todMax.MaxLength = 10
        Me.T2todMax.Name = "T2todMax"
        Me.T2todMax.Size = New System.Drawing.Size(133, 27)
        Me.T2todMax.TabIndex = 48
        Me.T2todMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3DownMax
        '
        Me.T3DownMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T3DownMax.Border.Class = "TextBoxBorder"
        Me.T3DownMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3DownMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3DownMax, True)
        Me.T3DownMax.Location = New System.Drawing.Point(911, 142)
        Me.T3DownMax.Margin = New System.Windows.Forms.Padding(4)
        Me.T3DownMax.MaxLength = 10
        Me.T3DownMax.Name = "T3DownMax"
        Me.T3DownMax.Size = New System.Drawing.Size(133, 27)
        Me.T3DownMax.TabIndex = 47
        Me.T3DownMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwnMax
        '
        Me.T2DOwnMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T2DOwnMax.Border.Class = "TextBoxBorder"
        Me.T2DOwnMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwnMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwnMax, True)
        Me.T2DOwnMax.Location = New System.Drawing.Point(911, 107)
        Me.T2DOwnMax.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwnMax.MaxLength = 10
        Me.T2DOwnMax.Name = "T2DOwnMax"
        Me.T2DOwnMax.Size = New System.Drawing.Size(133, 27)
        Me.T2DOwnMax.TabIndex = 46
        Me.T2DOwnMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UPmax
        '
        Me.T3UPmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T3UPmax.Border.Class = "TextBoxBorder"
        Me.T3UPmax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UPmax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UPmax, True)
        Me.T3UPmax.Location = New System.Drawing.Point(911, 72)
        Me.T3UPmax.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UPmax.MaxLength = 10
        Me.T3UPmax.Name = "T3UPmax"
        Me.T3UPmax.Size = New System.Drawing.Size(133, 27)
        Me.T3UPmax.TabIndex = 45
        Me.T3UPmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UPmax
        '
        Me.T2UPmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.T2UPmax.Border.Class = "TextBoxBorder"
        Me.T2UPmax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UPmax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UPmax, True)
        Me.T2UPmax.Location = New System.Drawing.Point(911, 38)
        Me.T2UPmax.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UPmax.MaxLength = 10
        Me.T2UPmax.Name = "T2UPmax"
        Me.T2UPmax.Size = New System.Drawing.Size(133, 27)
        Me.T2UPmax.TabIndex = 44
        Me.T2UPmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_RUNDOWN
        '
        Me.B_RUNDOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_RUNDOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_RUNDOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_RUNDOWN.FocusCuesEnabled = False
        Me.B_RUNDOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_RUNDOWN.Location = New System.Drawing.Point(491, 281)
        Me.B_RUNDOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_RUNDOWN.Name = "B_RUNDOWN"
        Me.B_RUNDOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_RUNDOWN.Size = New System.Drawing.Size(113, 27)
        Me.B_RUNDOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_RUNDOWN.TabIndex = 40
        Me.B_RUNDOWN.Text = "ลอง ได้ เลย"
        '
        'B_RUNUP
        '
        Me.B_RUNUP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_RUNUP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_RUNUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_RUNUP.FocusCuesEnabled = False
        Me.B_RUNUP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_RUNUP.Location = New System.Drawing.Point(491, 246)
        Me.B_RUNUP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_RUNUP.Name = "B_RUNUP"
        Me.B_RUNUP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_RUNUP.Size = New System.Drawing.Size(113, 27)
        Me.B_RUNUP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_RUNUP.TabIndex = 39
        Me.B_RUNUP.Text = "ลอง ได้ เลย"
        '
        'B_3TOD
        '
        Me.B_3TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_3TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_3TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_3TOD.FocusCuesEnabled = False
        Me.B_3TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_3TOD.Location = New System.Drawing.Point(491, 211)
        Me.B_3TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_3TOD.Name = "B_3TOD"
        Me.B_3TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_3TOD.Size = New System.Drawing.Size(113, 27)
        Me.B_3TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_3TOD.TabIndex = 38
        Me.B_3TOD.Text = "ลอง ได้ เลย"
        '
        'B_2TOD
        '
        Me.B_2TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_2TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_2TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_2TOD.FocusCuesEnabled = False
        Me.B_2TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_2TOD.Location = New System.Drawing.Point(491, 176)
        Me.B_2TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_2TOD.Name = "B_2TOD"
        Me.B_2TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_2TOD.Size = New System.Drawing.Size(113, 27)
        Me.B_2TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_2TOD.TabIndex = 37
        Me.B_2TOD.Text = "ลอง ได้ เลย"
        '
        'B_3DOWN
        '
        Me.B_3DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_3DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_3DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_3DOWN.FocusCuesEnabled = False
        Me.B_3DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_3DOWN.Location = New System.Drawing.Point(491, 141)
        Me.B_3DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_3DOWN.Name = "B_3DOWN"
        Me.B_3DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_3DOWN.Size = New System.Drawing.Size(113, 27)
        Me.B_3DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_3DOWN.TabIndex = 36
        Me.B_3DOWN.Text = "ลอง ได้ เลย"
        '
        'B_2DOWN
        '
        Me.B_2DOWN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_2DOWN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_2DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_2DOWN.FocusCuesEnabled = False
        Me.B_2DOWN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_2DOWN.Location = New System.Drawing.Point(491, 106)
        Me.B_2DOWN.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_2DOWN.Name = "B_2DOWN"
        Me.B_2DOWN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_2DOWN.Size = New System.Drawing.Size(113, 27)
        Me.B_2DOWN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_2DOWN.TabIndex = 35
        Me.B_2DOWN.Text = "ลอง ได้ เลย"
        '
        'B_3UP
        '
        Me.B_3UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_3UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_3UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_3UP.FocusCuesEnabled = False
        Me.B_3UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_3UP.Location = New System.Drawing.Point(491, 71)
        Me.B_3UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_3UP.Name = "B_3UP"
        Me.B_3UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_3UP.Size = New System.Drawing.Size(113, 27)
        Me.B_3UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_3UP.TabIndex = 34
        Me.B_3UP.Text = "ลอง ได้ เลย"
        '
        'B_2UP
        '
        Me.B_2UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_2UP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.B_2UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_2UP.FocusCuesEnabled = False
        Me.B_2UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_2UP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_2UP.Location = New System.Drawing.Point(491, 37)
        Me.B_2UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_2UP.Name = "B_2UP"
        Me.B_2UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_2UP.Size = New System.Drawing.Size(113, 27)
        Me.B_2UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.B_2UP.TabIndex = 33
        Me.B_2UP.Text = "เติม 2 ตัว"
        '
        'TrunDown6
        '
        Me.TrunDown6.BackColor = System.Drawing.Color.Honeydew
        Me.TrunDown6.Border.Class = "TextBoxBorder"
        Me.TrunDown6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown6.ForeColor = System.Drawing.Color.Black
        Me.TrunDown6.Location = New System.Drawing.Point(299, 281)
        Me.TrunDown6.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown6.MaxLength = 5
        Me.TrunDown6.Name = "TrunDown6"
        Me.TrunDown6.Size = New System.Drawing.Size(75, 27)
        Me.TrunDown6.TabIndex = 29
        Me.TrunDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown2
        '
        Me.TrunDown2.BackColor = System.Drawing.Color.LavenderBlush
        Me.TrunDown2.Border.Class = "TextBoxBorder"
        Me.TrunDown2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown2, True)
        Me.TrunDown2.Location = New System.Drawing.Point(145, 281)
        Me.TrunDown2.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown2.MaxLength = 5
        Me.TrunDown2.Name = "TrunDown2"
        Me.TrunDown2.Size = New System.Drawing.Size(75, 27)
        Me.TrunDown2.TabIndex = 29
        Me.TrunDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown5
        '
        Me.TrunDown5.BackColor = System.Drawing.Color.Honeydew
        Me.TrunDown5.Border.Class = "TextBoxBorder"
        Me.TrunDown5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown5.ForeColor = System.Drawing.Color.Black
        Me.TrunDown5.Location = New System.Drawing.Point(225, 281)
        Me.TrunDown5.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown5.MaxLength = 7
        Me.TrunDown5.Name = "TrunDown5"
        Me.TrunDown5.Size = New System.Drawing.Size(75, 27)
        Me.TrunDown5.TabIndex = 28
        Me.TrunDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown1
        '
        Me.TrunDown1.BackColor = System.Drawing.Color.LavenderBlush
        Me.TrunDown1.Border.Class = "TextBoxBorder"
        Me.TrunDown1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown1, True)
        Me.TrunDown1.Location = New System.Drawing.Point(71, 281)
        Me.TrunDown1.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown1.MaxLength = 7
        Me.TrunDown1.Name = "TrunDown1"
        Me.TrunDown1.Size = New System.Drawing.Size(75, 27)
        Me.TrunDown1.TabIndex = 28
        Me.TrunDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX9.Location = New System.Drawing.Point(226, 313)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(147, 26)
        Me.LabelX9.TabIndex = 32
        Me.LabelX9.Text = "ลงตัว หรือ ไม่ ลงตัว"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'T3tod5
        '
        Me.T3tod5.BackColor = System.Drawing.Color.Honeydew
        Me.T3tod5.Border.Class = "TextBoxBorder"
        Me.T3tod5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod5.ForeColor = System.Drawing.Color.Black
        Me.T3tod5.Location = New System.Drawing.Point(225, 211)
        Me.T3tod5.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod5.MaxLength = 7
        Me.T3tod5.Name = "T3tod5"
        Me.T3tod5.Size = New System.Drawing.Size(75, 27)
        Me.T3tod5.TabIndex = 20
        Me.T3tod5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3tod1
        '
        Me.T3tod1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3tod1.Border.Class = "TextBoxBorder"
        Me.T3tod1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod1.ForeColor = System.Drawing.Color.Black
        Me.T3tod1.Location = New System.Drawing.Point(71, 211)
        Me.T3tod1.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod1.MaxLength = 7
        Me.T3tod1.Name = "T3tod1"
        Me.T3tod1.Size = New System.Drawing.Size(75, 27)
        Me.T3tod1.TabIndex = 20
        Me.T3tod1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown4
        '
        Me.TrunDown4.BackColor = System.Drawing.Color.White
        Me.TrunDown4.Border.Class = "TextBoxBorder"
        Me.TrunDown4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown4.ForeColor = System.Drawing.Color.Black
        Me.TrunDown4.Location = New System.Drawing.Point(808, 280)
        Me.TrunDown4.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown4.MaxLength = 7
        Me.TrunDown4.Name = "TrunDown4"
        Me.TrunDown4.Size = New System.Drawing.Size(96, 27)
        Me.TrunDown4.TabIndex = 31
        Me.TrunDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunDown3
        '
        Me.TrunDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TrunDown3.Border.Class = "TextBoxBorder"
        Me.TrunDown3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.TrunDown3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunDown3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunDown3, True)
        Me.TrunDown3.Location = New System.Drawing.Point(381, 281)
        Me.TrunDown3.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunDown3.MaxLength = 10
        Me.TrunDown3.Name = "TrunDown3"
        Me.TrunDown3.Size = New System.Drawing.Size(111, 27)
        Me.TrunDown3.TabIndex = 30
        Me.TrunDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP4
        '
        Me.TrunUP4.BackColor = System.Drawing.Color.White
        Me.TrunUP4.Border.Class = "TextBoxBorder"
        Me.TrunUP4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP4.ForeColor = System.Drawing.Color.Black
        Me.TrunUP4.Location = New System.Drawing.Point(808, 245)
        Me.TrunUP4.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP4.MaxLength = 7
        Me.TrunUP4.Name = "TrunUP4"
        Me.TrunUP4.Size = New System.Drawing.Size(96, 27)
        Me.TrunUP4.TabIndex = 27
        Me.TrunUP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP3
        '
        Me.TrunUP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TrunUP3.Border.Class = "TextBoxBorder"
        Me.TrunUP3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.TrunUP3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP3, True)
        Me.TrunUP3.Location = New System.Drawing.Point(381, 246)
        Me.TrunUP3.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP3.MaxLength = 10
        Me.TrunUP3.Name = "TrunUP3"
        Me.TrunUP3.Size = New System.Drawing.Size(111, 27)
        Me.TrunUP3.TabIndex = 26
        Me.TrunUP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3tod4
        '
        Me.T3tod4.BackColor = System.Drawing.Color.White
        Me.T3tod4.Border.Class = "TextBoxBorder"
        Me.T3tod4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod4.ForeColor = System.Drawing.Color.Black
        Me.T3tod4.Location = New System.Drawing.Point(808, 210)
        Me.T3tod4.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod4.MaxLength = 7
        Me.T3tod4.Name = "T3tod4"
        Me.T3tod4.Size = New System.Drawing.Size(96, 27)
        Me.T3tod4.TabIndex = 23
        Me.T3tod4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3tod3
        '
        Me.T3tod3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T3tod3.Border.Class = "TextBoxBorder"
        Me.T3tod3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T3tod3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T3tod3.Location = New System.Drawing.Point(381, 211)
        Me.T3tod3.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod3.MaxLength = 10
        Me.T3tod3.Name = "T3tod3"
        Me.T3tod3.Size = New System.Drawing.Size(111, 27)
        Me.T3tod3.TabIndex = 22
        Me.T3tod3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod4
        '
        Me.T2tod4.BackColor = System.Drawing.Color.White
        Me.T2tod4.Border.Class = "TextBoxBorder"
        Me.T2tod4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod4.ForeColor = System.Drawing.Color.Black
        Me.T2tod4.Location = New System.Drawing.Point(808, 176)
        Me.T2tod4.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod4.MaxLength = 7
        Me.T2tod4.Name = "T2tod4"
        Me.T2tod4.Size = New System.Drawing.Size(96, 27)
        Me.T2tod4.TabIndex = 19
        Me.T2tod4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod3
        '
        Me.T2tod3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T2tod3.Border.Class = "TextBoxBorder"
        Me.T2tod3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T2tod3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2tod3, True)
        Me.T2tod3.Location = New System.Drawing.Point(381, 176)
        Me.T2tod3.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod3.MaxLength = 10
        Me.T2tod3.Name = "T2tod3"
        Me.T2tod3.Size = New System.Drawing.Size(111, 27)
        Me.T2tod3.TabIndex = 18
        Me.T2tod3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down4
        '
        Me.T3Down4.BackColor = System.Drawing.Color.White
        Me.T3Down4.Border.Class = "TextBoxBorder"
        Me.T3Down4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down4.ForeColor = System.Drawing.Color.Black
        Me.T3Down4.Location = New System.Drawing.Point(808, 141)
        Me.T3Down4.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down4.MaxLength = 7
        Me.T3Down4.Name = "T3Down4"
        Me.T3Down4.Size = New System.Drawing.Size(96, 27)
        Me.T3Down4.TabIndex = 15
        Me.T3Down4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down3
        '
        Me.T3Down3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T3Down3.Border.Class = "TextBoxBorder"
        Me.T3Down3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T3Down3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down3, True)
        Me.T3Down3.Location = New System.Drawing.Point(381, 141)
        Me.T3Down3.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down3.MaxLength = 10
        Me.T3Down3.Name = "T3Down3"
        Me.T3Down3.Size = New System.Drawing.Size(111, 27)
        Me.T3Down3.TabIndex = 14
        Me.T3Down3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn4
        '
        Me.T2DOwn4.BackColor = System.Drawing.Color.White
        Me.T2DOwn4.Border.Class = "TextBoxBorder"
        Me.T2DOwn4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn4.ForeColor = System.Drawing.Color.Black
        Me.T2DOwn4.Location = New System.Drawing.Point(808, 106)
        Me.T2DOwn4.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn4.MaxLength = 7
        Me.T2DOwn4.Name = "T2DOwn4"
        Me.T2DOwn4.Size = New System.Drawing.Size(96, 27)
        Me.T2DOwn4.TabIndex = 11
        Me.T2DOwn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn3
        '
        Me.T2DOwn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T2DOwn3.Border.Class = "TextBoxBorder"
        Me.T2DOwn3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T2DOwn3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn3, True)
        Me.T2DOwn3.Location = New System.Drawing.Point(381, 106)
        Me.T2DOwn3.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn3.MaxLength = 10
        Me.T2DOwn3.Name = "T2DOwn3"
        Me.T2DOwn3.Size = New System.Drawing.Size(111, 27)
        Me.T2DOwn3.TabIndex = 10
        Me.T2DOwn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP4
        '
        Me.T3UP4.BackColor = System.Drawing.Color.White
        Me.T3UP4.Border.Class = "TextBoxBorder"
        Me.T3UP4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP4.ForeColor = System.Drawing.Color.Black
        Me.T3UP4.Location = New System.Drawing.Point(808, 71)
        Me.T3UP4.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP4.MaxLength = 7
        Me.T3UP4.Name = "T3UP4"
        Me.T3UP4.Size = New System.Drawing.Size(96, 27)
        Me.T3UP4.TabIndex = 7
        Me.T3UP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP3
        '
        Me.T3UP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T3UP3.Border.Class = "TextBoxBorder"
        Me.T3UP3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T3UP3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP3, True)
        Me.T3UP3.Location = New System.Drawing.Point(381, 71)
        Me.T3UP3.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP3.MaxLength = 10
        Me.T3UP3.Name = "T3UP3"
        Me.T3UP3.Size = New System.Drawing.Size(111, 27)
        Me.T3UP3.TabIndex = 6
        Me.T3UP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP4
        '
        Me.T2UP4.BackColor = System.Drawing.Color.White
        Me.T2UP4.Border.Class = "TextBoxBorder"
        Me.T2UP4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP4.ForeColor = System.Drawing.Color.Black
        Me.T2UP4.Location = New System.Drawing.Point(808, 37)
        Me.T2UP4.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP4.MaxLength = 7
        Me.T2UP4.Name = "T2UP4"
        Me.T2UP4.Size = New System.Drawing.Size(96, 27)
        Me.T2UP4.TabIndex = 3
        Me.T2UP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP3
        '
        Me.T2UP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.T2UP3.Border.Class = "TextBoxBorder"
        Me.T2UP3.FocusHighlightColor = System.Drawing.Color.Yellow
        Me.T2UP3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP3, True)
        Me.T2UP3.Location = New System.Drawing.Point(381, 37)
        Me.T2UP3.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP3.MaxLength = 10
        Me.T2UP3.Name = "T2UP3"
        Me.T2UP3.Size = New System.Drawing.Size(111, 27)
        Me.T2UP3.TabIndex = 2
        Me.T2UP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP6
        '
        Me.TrunUP6.BackColor = System.Drawing.Color.Honeydew
        Me.TrunUP6.Border.Class = "TextBoxBorder"
        Me.TrunUP6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP6.ForeColor = System.Drawing.Color.Black
        Me.TrunUP6.Location = New System.Drawing.Point(299, 246)
        Me.TrunUP6.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP6.MaxLength = 5
        Me.TrunUP6.Name = "TrunUP6"
        Me.TrunUP6.Size = New System.Drawing.Size(75, 27)
        Me.TrunUP6.TabIndex = 25
        Me.TrunUP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP2
        '
        Me.TrunUP2.BackColor = System.Drawing.Color.LavenderBlush
        Me.TrunUP2.Border.Class = "TextBoxBorder"
        Me.TrunUP2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP2, True)
        Me.TrunUP2.Location = New System.Drawing.Point(145, 246)
        Me.TrunUP2.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP2.MaxLength = 5
        Me.TrunUP2.Name = "TrunUP2"
        Me.TrunUP2.Size = New System.Drawing.Size(75, 27)
        Me.TrunUP2.TabIndex = 25
        Me.TrunUP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3tod6
        '
        Me.T3tod6.BackColor = System.Drawing.Color.Honeydew
        Me.T3tod6.Border.Class = "TextBoxBorder"
        Me.T3tod6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod6.ForeColor = System.Drawing.Color.Black
        Me.T3tod6.Location = New System.Drawing.Point(299, 211)
        Me.T3tod6.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod6.MaxLength = 5
        Me.T3tod6.Name = "T3tod6"
        Me.T3tod6.Size = New System.Drawing.Size(75, 27)
        Me.T3tod6.TabIndex = 21
        Me.T3tod6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3tod2
        '
        Me.T3tod2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3tod2.Border.Class = "TextBoxBorder"
        Me.T3tod2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3tod2.ForeColor = System.Drawing.Color.Black
        Me.T3tod2.Location = New System.Drawing.Point(145, 211)
        Me.T3tod2.Margin = New System.Windows.Forms.Padding(4)
        Me.T3tod2.MaxLength = 5
        Me.T3tod2.Name = "T3tod2"
        Me.T3tod2.Size = New System.Drawing.Size(75, 27)
        Me.T3tod2.TabIndex = 21
        Me.T3tod2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod6
        '
        Me.T2tod6.BackColor = System.Drawing.Color.Honeydew
        Me.T2tod6.Border.Class = "TextBoxBorder"
        Me.T2tod6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod6.ForeColor = System.Drawing.Color.Black
        Me.T2tod6.Location = New System.Drawing.Point(299, 176)
        Me.T2tod6.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod6.MaxLength = 5
        Me.T2tod6.Name = "T2tod6"
        Me.T2tod6.Size = New System.Drawing.Size(75, 27)
        Me.T2tod6.TabIndex = 17
        Me.T2tod6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod2
        '
        Me.T2tod2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2tod2.Border.Class = "TextBoxBorder"
        Me.T2tod2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2tod2, True)
        Me.T2tod2.Location = New System.Drawing.Point(145, 176)
        Me.T2tod2.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod2.MaxLength = 5
        Me.T2tod2.Name = "T2tod2"
        Me.T2tod2.Size = New System.Drawing.Size(75, 27)
        Me.T2tod2.TabIndex = 17
        Me.T2tod2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down6
        '
        Me.T3Down6.BackColor = System.Drawing.Color.Honeydew
        Me.T3Down6.Border.Class = "TextBoxBorder"
        Me.T3Down6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down6.ForeColor = System.Drawing.Color.Black
        Me.T3Down6.Location = New System.Drawing.Point(299, 141)
        Me.T3Down6.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down6.MaxLength = 5
        Me.T3Down6.Name = "T3Down6"
        Me.T3Down6.Size = New System.Drawing.Size(75, 27)
        Me.T3Down6.TabIndex = 13
        Me.T3Down6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down2
        '
        Me.T3Down2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3Down2.Border.Class = "TextBoxBorder"
        Me.T3Down2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down2, True)
        Me.T3Down2.Location = New System.Drawing.Point(145, 141)
        Me.T3Down2.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down2.MaxLength = 5
        Me.T3Down2.Name = "T3Down2"
        Me.T3Down2.Size = New System.Drawing.Size(75, 27)
        Me.T3Down2.TabIndex = 13
        Me.T3Down2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn6
        '
        Me.T2DOwn6.BackColor = System.Drawing.Color.Honeydew
        Me.T2DOwn6.Border.Class = "TextBoxBorder"
        Me.T2DOwn6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn6.ForeColor = System.Drawing.Color.Black
        Me.T2DOwn6.Location = New System.Drawing.Point(299, 106)
        Me.T2DOwn6.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn6.MaxLength = 5
        Me.T2DOwn6.Name = "T2DOwn6"
        Me.T2DOwn6.Size = New System.Drawing.Size(75, 27)
        Me.T2DOwn6.TabIndex = 9
        Me.T2DOwn6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn2
        '
        Me.T2DOwn2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2DOwn2.Border.Class = "TextBoxBorder"
        Me.T2DOwn2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn2, True)
        Me.T2DOwn2.Location = New System.Drawing.Point(145, 106)
        Me.T2DOwn2.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn2.MaxLength = 5
        Me.T2DOwn2.Name = "T2DOwn2"
        Me.T2DOwn2.Size = New System.Drawing.Size(75, 27)
        Me.T2DOwn2.TabIndex = 9
        Me.T2DOwn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP6
        '
        Me.T3UP6.BackColor = System.Drawing.Color.Honeydew
        Me.T3UP6.Border.Class = "TextBoxBorder"
        Me.T3UP6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP6.ForeColor = System.Drawing.Color.Black
        Me.T3UP6.Location = New System.Drawing.Point(299, 71)
        Me.T3UP6.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP6.MaxLength = 5
        Me.T3UP6.Name = "T3UP6"
        Me.T3UP6.Size = New System.Drawing.Size(75, 27)
        Me.T3UP6.TabIndex = 5
        Me.T3UP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP2
        '
        Me.T3UP2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3UP2.Border.Class = "TextBoxBorder"
        Me.T3UP2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP2, True)
        Me.T3UP2.Location = New System.Drawing.Point(145, 71)
        Me.T3UP2.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP2.MaxLength = 5
        Me.T3UP2.Name = "T3UP2"
        Me.T3UP2.Size = New System.Drawing.Size(75, 27)
        Me.T3UP2.TabIndex = 5
        Me.T3UP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP6
        '
        Me.T2UP6.BackColor = System.Drawing.Color.Honeydew
        Me.T2UP6.Border.Class = "TextBoxBorder"
        Me.T2UP6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP6.ForeColor = System.Drawing.Color.Black
        Me.T2UP6.Location = New System.Drawing.Point(299, 36)
        Me.T2UP6.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP6.MaxLength = 5
        Me.T2UP6.Name = "T2UP6"
        Me.T2UP6.Size = New System.Drawing.Size(75, 27)
        Me.T2UP6.TabIndex = 1
        Me.T2UP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP2
        '
        Me.T2UP2.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2UP2.Border.Class = "TextBoxBorder"
        Me.T2UP2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP2, True)
        Me.T2UP2.Location = New System.Drawing.Point(145, 36)
        Me.T2UP2.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP2.MaxLength = 5
        Me.T2UP2.Name = "T2UP2"
        Me.T2UP2.Size = New System.Drawing.Size(75, 27)
        Me.T2UP2.TabIndex = 1
        Me.T2UP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP5
        '
        Me.TrunUP5.BackColor = System.Drawing.Color.Honeydew
        Me.TrunUP5.Border.Class = "TextBoxBorder"
        Me.TrunUP5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP5.ForeColor = System.Drawing.Color.Black
        Me.TrunUP5.Location = New System.Drawing.Point(225, 246)
        Me.TrunUP5.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP5.MaxLength = 7
        Me.TrunUP5.Name = "TrunUP5"
        Me.TrunUP5.Size = New System.Drawing.Size(75, 27)
        Me.TrunUP5.TabIndex = 24
        Me.TrunUP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrunUP1
        '
        Me.TrunUP1.BackColor = System.Drawing.Color.LavenderBlush
        Me.TrunUP1.Border.Class = "TextBoxBorder"
        Me.TrunUP1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrunUP1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.TrunUP1, True)
        Me.TrunUP1.Location = New System.Drawing.Point(71, 246)
        Me.TrunUP1.Margin = New System.Windows.Forms.Padding(4)
        Me.TrunUP1.MaxLength = 7
        Me.TrunUP1.Name = "TrunUP1"
        Me.TrunUP1.Size = New System.Drawing.Size(75, 27)
        Me.TrunUP1.TabIndex = 24
        Me.TrunUP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod5
        '
        Me.T2tod5.BackColor = System.Drawing.Color.Honeydew
        Me.T2tod5.Border.Class = "TextBoxBorder"
        Me.T2tod5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod5.ForeColor = System.Drawing.Color.Black
        Me.T2tod5.Location = New System.Drawing.Point(225, 176)
        Me.T2tod5.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod5.MaxLength = 7
        Me.T2tod5.Name = "T2tod5"
        Me.T2tod5.Size = New System.Drawing.Size(75, 27)
        Me.T2tod5.TabIndex = 16
        Me.T2tod5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2tod1
        '
        Me.T2tod1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2tod1.Border.Class = "TextBoxBorder"
        Me.T2tod1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2tod1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2tod1, True)
        Me.T2tod1.Location = New System.Drawing.Point(71, 176)
        Me.T2tod1.Margin = New System.Windows.Forms.Padding(4)
        Me.T2tod1.MaxLength = 7
        Me.T2tod1.Name = "T2tod1"
        Me.T2tod1.Size = New System.Drawing.Size(75, 27)
        Me.T2tod1.TabIndex = 16
        Me.T2tod1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down5
        '
        Me.T3Down5.BackColor = System.Drawing.Color.Honeydew
        Me.T3Down5.Border.Class = "TextBoxBorder"
        Me.T3Down5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down5.ForeColor = System.Drawing.Color.Black
        Me.T3Down5.Location = New System.Drawing.Point(225, 141)
        Me.T3Down5.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down5.MaxLength = 7
        Me.T3Down5.Name = "T3Down5"
        Me.T3Down5.Size = New System.Drawing.Size(75, 27)
        Me.T3Down5.TabIndex = 12
        Me.T3Down5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3Down1
        '
        Me.T3Down1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3Down1.Border.Class = "TextBoxBorder"
        Me.T3Down1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3Down1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T3Down1, True)
        Me.T3Down1.Location = New System.Drawing.Point(71, 141)
        Me.T3Down1.Margin = New System.Windows.Forms.Padding(4)
        Me.T3Down1.MaxLength = 7
        Me.T3Down1.Name = "T3Down1"
        Me.T3Down1.Size = New System.Drawing.Size(75, 27)
        Me.T3Down1.TabIndex = 12
        Me.T3Down1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn5
        '
        Me.T2DOwn5.BackColor = System.Drawing.Color.Honeydew
        Me.T2DOwn5.Border.Class = "TextBoxBorder"
        Me.T2DOwn5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn5.ForeColor = System.Drawing.Color.Black
        Me.T2DOwn5.Location = New System.Drawing.Point(225, 106)
        Me.T2DOwn5.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn5.MaxLength = 7
        Me.T2DOwn5.Name = "T2DOwn5"
        Me.T2DOwn5.Size = New System.Drawing.Size(75, 27)
        Me.T2DOwn5.TabIndex = 8
        Me.T2DOwn5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2DOwn1
        '
        Me.T2DOwn1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2DOwn1.Border.Class = "TextBoxBorder"
        Me.T2DOwn1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2DOwn1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2DOwn1, True)
        Me.T2DOwn1.Location = New System.Drawing.Point(71, 106)
        Me.T2DOwn1.Margin = New System.Windows.Forms.Padding(4)
        Me.T2DOwn1.MaxLength = 7
        Me.T2DOwn1.Name = "T2DOwn1"
        Me.T2DOwn1.Size = New System.Drawing.Size(75, 27)
        Me.T2DOwn1.TabIndex = 8
        Me.T2DOwn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP5
        '
        Me.T3UP5.BackColor = System.Drawing.Color.Honeydew
        Me.T3UP5.Border.Class = "TextBoxBorder"
        Me.T3UP5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP5.ForeColor = System.Drawing.Color.Black
        Me.T3UP5.Location = New System.Drawing.Point(225, 71)
        Me.T3UP5.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP5.MaxLength = 7
        Me.T3UP5.Name = "T3UP5"
        Me.T3UP5.Size = New System.Drawing.Size(75, 27)
        Me.T3UP5.TabIndex = 4
        Me.T3UP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3UP1
        '
        Me.T3UP1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T3UP1.Border.Class = "TextBoxBorder"
        Me.T3UP1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3UP1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T3UP1, True)
        Me.T3UP1.Location = New System.Drawing.Point(71, 71)
        Me.T3UP1.Margin = New System.Windows.Forms.Padding(4)
        Me.T3UP1.MaxLength = 7
        Me.T3UP1.Name = "T3UP1"
        Me.T3UP1.Size = New System.Drawing.Size(75, 27)
        Me.T3UP1.TabIndex = 4
        Me.T3UP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP5
        '
        Me.T2UP5.BackColor = System.Drawing.Color.Honeydew
        Me.T2UP5.Border.Class = "TextBoxBorder"
        Me.T2UP5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP5.ForeColor = System.Drawing.Color.Black
        Me.T2UP5.Location = New System.Drawing.Point(225, 36)
        Me.T2UP5.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP5.MaxLength = 7
        Me.T2UP5.Name = "T2UP5"
        Me.T2UP5.Size = New System.Drawing.Size(75, 27)
        Me.T2UP5.TabIndex = 0
        Me.T2UP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2UP1
        '
        Me.T2UP1.BackColor = System.Drawing.Color.LavenderBlush
        Me.T2UP1.Border.Class = "TextBoxBorder"
        Me.T2UP1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2UP1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.T2UP1, True)
        Me.T2UP1.Location = New System.Drawing.Point(71, 36)
        Me.T2UP1.Margin = New System.Windows.Forms.Padding(4)
        Me.T2UP1.MaxLength = 7
        Me.T2UP1.Name = "T2UP1"
        Me.T2UP1.Size = New System.Drawing.Size(75, 27)
        Me.T2UP1.TabIndex = 0
        Me.T2UP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(809, 1)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 39)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "พิเศษ"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(294, 0)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(86, 39)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "7-10 หน้า"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(225, 0)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 39)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "1- 6 หน้า"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(141, 0)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(84, 39)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "7-10 หลัง"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(71, 0)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 39)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "1-6 หลัง"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX6.Location = New System.Drawing.Point(72, 314)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(147, 25)
        Me.LabelX6.TabIndex = 32
        Me.LabelX6.Text = "จะกลับเลข หรือ ไม่ กลับ"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX10.Location = New System.Drawing.Point(72, 37)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(147, 277)
        Me.LabelX10.TabIndex = 41
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(225, 37)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(147, 276)
        Me.LabelX11.TabIndex = 42
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.Class = ""
        Me.LabelX16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelX16.Location = New System.Drawing.Point(897, 0)
        Me.LabelX16.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(156, 41)
        Me.LabelX16.TabIndex = 43
        Me.LabelX16.Text = "ถ้าติ๊กกำหนด ชุดจ่าย เท่ากันทุกชุด เเล้ว จากยอดเดียว จะ คำนาณในอัตราเดียวกัน"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(381, -1)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(111, 39)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "บน"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.Class = ""
        Me.LabelX22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(11, 275)
        Me.LabelX22.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(77, 39)
        Me.LabelX22.TabIndex = 0
        Me.LabelX22.Text = "5 ตัว"
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.Class = ""
        Me.LabelX23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(11, 239)
        Me.LabelX23.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(77, 39)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "4 ตัว"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 204)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(77, 39)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "โต๊ด"
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.Class = ""
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(11, 169)
        Me.LabelX24.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(77, 39)
        Me.LabelX24.TabIndex = 0
        Me.LabelX24.Text = "3 ตัว"
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.Class = ""
        Me.LabelX25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(11, 134)
        Me.LabelX25.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(77, 39)
        Me.LabelX25.TabIndex = 0
        Me.LabelX25.Text = "กลับ"
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.Class = ""
        Me.LabelX26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX26.Location = New System.Drawing.Point(11, 100)
        Me.LabelX26.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(77, 39)
        Me.LabelX26.TabIndex = 0
        Me.LabelX26.Text = "10 บน"
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.Class = ""
        Me.LabelX27.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX27.Location = New System.Drawing.Point(11, 64)
        Me.LabelX27.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(77, 39)
        Me.LabelX27.TabIndex = 0
        Me.LabelX27.Text = "10 หน้า"
        '
        'LabelX28
        '
        Me.LabelX28.BackgroundStyle.Class = ""
        Me.LabelX28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(11, 28)
        Me.LabelX28.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(77, 39)
        Me.LabelX28.TabIndex = 0
        Me.LabelX28.Text = "2 ตัว"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(486, 0)
        Me.LabelX13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(130, 39)
        Me.LabelX13.TabIndex = 61
        Me.LabelX13.Text = "ชุดธรรมดา"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.Class = ""
        Me.LabelX15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(611, 1)
        Me.LabelX15.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(94, 39)
        Me.LabelX15.TabIndex = 63
        Me.LabelX15.Text = "ยูบีท"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1054, 39)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 0
        Me.PanelEx5.Text = "-----"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'FrmSettings2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 463)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.PanelEx5)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "มือ"
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
