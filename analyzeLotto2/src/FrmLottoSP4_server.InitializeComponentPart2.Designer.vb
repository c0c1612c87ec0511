Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_server))
        'ตงคาหวกระดาษToolStripMenuItem
        '
        Me.ตงคาหวกระดาษToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392412)
        Me.ตงคาหวกระดาษToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ตงคาหวกระดาษToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392474)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(135484)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(364, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = Global.analyze_Lotto2.My.Resources.Resources.save_copy
        Me.ToolStripMenuItem3.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392538)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem3.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392578)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = Global.analyze_Lotto2.My.Resources.Resources.textfield_add
        Me.ToolStripMenuItem4.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392642)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem4.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392682)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = Global.analyze_Lotto2.My.Resources.Resources.textfield_add
        Me.ToolStripMenuItem6.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402682)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem6.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427296)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = Global.analyze_Lotto2.My.Resources.Resources.textfield_add
        Me.ToolStripMenuItem5.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392744)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem5.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(392784)
        '
        'สรปกำไรขาดทนToolStripMenuItem
        '
        Me.สรปกำไรขาดทนToolStripMenuItem.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427376)), System.Drawing.Image)
        Me.สรปกำไรขาดทนToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427450)
        Me.สรปกำไรขาดทนToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.สรปกำไรขาดทนToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427512)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(134718)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(364, 6)
        '
        'HhkhkhkToolStripMenuItem
        '
        Me.HhkhkhkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.กราฟ2ตวบนToolStripMenuItem, Me.กราฟ3ตวบนToolStripMenuItem, Me.กราฟ2ตวลางToolStripMenuItem, Me.กราฟ3ตวลางToolStripMenuItem, Me.กราฟ2ตวโตดToolStripMenuItem, Me.กราฟ3ตวโตดToolStripMenuItem, Me.กราฝวงบนToolStripMenuItem, Me.กราฟวงลางToolStripMenuItem})
        Me.HhkhkhkToolStripMenuItem.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427548)), System.Drawing.Image)
        Me.HhkhkhkToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427612)
        Me.HhkhkhkToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.HhkhkhkToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427664)
        '
        'กราฟ2ตวบนToolStripMenuItem
        '
        Me.กราฟ2ตวบนToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427712)
        Me.กราฟ2ตวบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวบนToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427768)
        '
        'กราฟ3ตวบนToolStripMenuItem
        '
        Me.กราฟ3ตวบนToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427796)
        Me.กราฟ3ตวบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวบนToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427852)
        '
        'กราฟ2ตวลางToolStripMenuItem
        '
        Me.กราฟ2ตวลางToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427880)
        Me.กราฟ2ตวลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวลางToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427938)
        '
        'กราฟ3ตวลางToolStripMenuItem
        '
        Me.กราฟ3ตวลางToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427970)
        Me.กราฟ3ตวลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวลางToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428028)
        '
        'กราฟ2ตวโตดToolStripMenuItem
        '
        Me.กราฟ2ตวโตดToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428060)
        Me.กราฟ2ตวโตดToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวโตดToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428118)
        '
        'กราฟ3ตวโตดToolStripMenuItem
        '
        Me.กราฟ3ตวโตดToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428150)
        Me.กราฟ3ตวโตดToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวโตดToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428208)
        '
        'กราฝวงบนToolStripMenuItem
        '
        Me.กราฝวงบนToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428240)
        Me.กราฝวงบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฝวงบนToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428294)
        '
        'กราฟวงลางToolStripMenuItem
        '
        Me.กราฟวงลางToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428320)
        Me.กราฟวงลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟวงลางToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428376)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428406)), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428460)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(152, 23)
        Me.ToolStripMenuItem16.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428502)
        '
        'เครองทใชงานอยToolStripMenuItem
        '
        Me.เครองทใชงานอยToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.เครองทใชงานอยToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428544)
        Me.เครองทใชงานอยToolStripMenuItem.Size = New System.Drawing.Size(134, 23)
        Me.เครองทใชงานอยToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398378)
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(24, 195)
        Me.PanelEx1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(100860)
        Me.PanelEx1.Size = New System.Drawing.Size(369, 135)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 67
        Me.PanelEx1.Visible = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(130, 56)
        Me.Button12.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398596)
        Me.Button12.Size = New System.Drawing.Size(63, 27)
        Me.Button12.TabIndex = 5
        Me.Button12.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398616)
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button13.Location = New System.Drawing.Point(130, 82)
        Me.Button13.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398658)
        Me.Button13.Size = New System.Drawing.Size(63, 27)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398678)
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(193, 84)
        Me.Label28.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(316958)
        Me.Label28.Size = New System.Drawing.Size(173, 25)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398692)
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Orange
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.Location = New System.Drawing.Point(130, 186)
        Me.Button15.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(423164)
        Me.Button15.Size = New System.Drawing.Size(63, 27)
        Me.Button15.TabIndex = 5
        Me.Button15.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428608)
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(193, 188)
        Me.Label30.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(423198)
        Me.Label30.Size = New System.Drawing.Size(173, 25)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(403890)
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(0, 29)
        Me.Panel2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180882)
        Me.Panel2.Size = New System.Drawing.Size(677, 686)
        Me.Panel2.TabIndex = 68
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelEx1)
        Me.Panel4.Controls.Add(Me.PanelEx2)
        Me.Panel4.Controls.Add(Me.DG)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(260, 0)
        Me.Panel4.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(181060)
        Me.Panel4.Size = New System.Drawing.Size(417, 686)
        Me.Panel4.TabIndex = 1
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label42)
        Me.PanelEx2.Controls.Add(Me.Label43)
        Me.PanelEx2.Controls.Add(Me.Label_PRICE_ALL)
        Me.PanelEx2.Controls.Add(Me.Label44)
        Me.PanelEx2.Controls.Add(Me.Label_PRICE)
        Me.PanelEx2.Controls.Add(Me.Label_COM_NAME)
        Me.PanelEx2.Controls.Add(Me.Label45)
        Me.PanelEx2.Controls.Add(Me.Label_PAGE)
        Me.PanelEx2.Controls.Add(Me.Label_NAME)
        Me.PanelEx2.Controls.Add(Me.Label47)
        Me.PanelEx2.Location = New System.Drawing.Point(0, 1)
        Me.PanelEx2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(107064)
        Me.PanelEx2.Size = New System.Drawing.Size(414, 57)
        '
        '
        '
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 107
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label42.Location = New System.Drawing.Point(2, 30)
        Me.Label42.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(406232)
        Me.Label42.Size = New System.Drawing.Size(60, 19)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(399324)
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label43.Location = New System.Drawing.Point(240, 7)
        Me.Label43.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(404508)
        Me.Label43.Size = New System.Drawing.Size(95, 20)
        Me.Label43.TabIndex = 10
        Me.Label43.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428622)
        '
        'Label_PRICE_ALL
        '
        Me.Label_PRICE_ALL.BackColor = System.Drawing.Color.Black
        Me.Label_PRICE_ALL.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_PRICE_ALL.ForeColor = System.Drawing.Color.Lime
        Me.Label_PRICE_ALL.Location = New System.Drawing.Point(324, 7)
        Me.Label_PRICE_ALL.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428648)
        Me.Label_PRICE_ALL.Size = New System.Drawing.Size(90, 20)
        Me.Label_PRICE_ALL.TabIndex = 11
        Me.Label_PRICE_ALL.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374)
        Me.Label_PRICE_ALL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label44.Location = New System.Drawing.Point(251, 30)
        Me.Label44.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(404446)
        Me.Label44.Size = New System.Drawing.Size(84, 19)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428682)
        '
        'Label_PRICE
        '
        Me.Label_PRICE.BackColor = System.Drawing.Color.Black
        Me.Label_PRICE.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_PRICE.ForeColor = System.Drawing.Color.Yellow
        Me.Label_PRICE.Location = New System.Drawing.Point(324, 30)
        Me.Label_PRICE.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428706)
        Me.Label_PRICE.Size = New System.Drawing.Size(90, 19)
        Me.Label_PRICE.TabIndex = 9
        Me.Label_PRICE.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374)
        Me.Label_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_COM_NAME
        '
        Me.Label_COM_NAME.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_COM_NAME.ForeColor = System.Drawing.Color.Red
        Me.Label_COM_NAME.Location = New System.Drawing.Point(154, 31)
        Me.Label_COM_NAME.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428732)
        Me.Label_COM_NAME.Size = New System.Drawing.Size(125, 19)
        Me.Label_COM_NAME.TabIndex = 7
        Me.Label_COM_NAME.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(99244)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label45.Location = New System.Drawing.Point(95, 30)
        Me.Label45.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(404238)
        Me.Label45.Size = New System.Drawing.Size(60, 19)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428764)
        '
        'Label_PAGE
        '
        Me.Label_PAGE.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_PAGE.ForeColor = System.Drawing.Color.Red
        Me.Label_PAGE.Location = New System.Drawing.Point(57, 30)
        Me.Label_PAGE.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428786)
        Me.Label_PAGE.Size = New System.Drawing.Size(39, 19)
        Me.Label_PAGE.TabIndex = 5
        Me.Label_PAGE.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374)
        Me.Label_PAGE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_NAME
        '
        Me.Label_NAME.AutoSize = True
        Me.Label_NAME.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_NAME.ForeColor = System.Drawing.Color.Green
        Me.Label_NAME.Location = New System.Drawing.Point(50, 7)
        Me.Label_NAME.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428810)
        Me.Label_NAME.Size = New System.Drawing.Size(16, 19)
        Me.Label_NAME.TabIndex = 3
        Me.Label_NAME.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(99244)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label47.Location = New System.Drawing.Point(2, 7)
        Me.Label47.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428834)
        Me.Label47.Size = New System.Drawing.Size(40, 19)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(337858)
        '
        'DG
        '
        Me.DG.AllowAddNew = True
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Free
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BackColor = System.Drawing.Color.White
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Light3D
        Me.DG.CellButtonImage = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398722)), System.Drawing.Image)
        Me.DG.ColumnInfo = resources.GetString(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398762))
        Me.DG.EditOptions = CType(64, C1.Win.C1FlexGrid.EditFlags)
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.Location = New System.Drawing.Point(0, 59)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398792)
        Me.DG.Rows.Count = 6
        Me.DG.Rows.DefaultSize = 26
        Me.DG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.DG.Size = New System.Drawing.Size(414, 623)
        Me.DG.StyleInfo = resources.GetString(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(398800))
        Me.DG.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ButtonX3)
        Me.Panel3.Controls.Add(Me.ButtonX2)
        Me.Panel3.Controls.Add(Me.ListView2)
        Me.Panel3.Controls.Add(Me.ListView1)
        Me.Panel3.Controls.Add(Me.LabelX2)
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Controls.Add(Me.TextBoxX2)
        Me.Panel3.Controls.Add(Me.TextBoxX1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180986)
        Me.Panel3.Size = New System.Drawing.Size(260, 686)
        Me.Panel3.TabIndex = 0
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(126010)), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(2, 620)
        Me.ButtonX3.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2040)
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(146, 32)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem10})
        Me.ButtonX3.TabIndex = 5
        Me.ButtonX3.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(400368)
        '
        'ButtonItem9
        '
        Me.ButtonItem9.GlobalItem = False
        Me.ButtonItem9.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180226)
        Me.ButtonItem9.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(400402)
        '
        'ButtonItem10
        '
        Me.ButtonItem10.GlobalItem = False
        Me.ButtonItem10.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180280)
        Me.ButtonItem10.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(400470)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(120794)), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(2, 653)
        Me.ButtonX2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1960)
        Me.ButtonX2.Size = New System.Drawing.Size(253, 30)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8})
        Me.ButtonX2.TabIndex = 3
        Me.ButtonX2.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427664)
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(106668)
        Me.ButtonItem1.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427768)
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(106764)
        Me.ButtonItem2.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427852)
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(125176)
        Me.ButtonItem3.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(427938)
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(125428)
        Me.ButtonItem4.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428028)
        '
        'ButtonItem5
        '
        Me.ButtonItem5.GlobalItem = False
        Me.ButtonItem5.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(124876)
        Me.ButtonItem5.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428118)
        '
        'ButtonItem6
        '
        Me.ButtonItem6.GlobalItem = False
        Me.ButtonItem6.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(171448)
        Me.ButtonItem6.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428208)
        '
        'ButtonItem7
        '
        Me.ButtonItem7.GlobalItem = False
        Me.ButtonItem7.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(173686)
        Me.ButtonItem7.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428294)
        '
        'ButtonItem8
        '
        Me.ButtonItem8.GlobalItem = False
        Me.ButtonItem8.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180170)
        Me.ButtonItem8.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428376)
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.MistyRose
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView2.ForeColor = System.Drawing.Color.Black
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(149, 2)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(333396)
        Me.ListView2.Size = New System.Drawing.Size(106, 650)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(400718)
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(312434)
        Me.ColumnHeader4.Width = 66
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพยอดของแผนทเลอกToolStripMenuItem})
        Me.ContextMenuStrip1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(134422)
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(210, 26)
        '
        'พมพยอดของแผนทเลอกToolStripMenuItem
        '
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพสลป80mmToolStripMenuItem, Me.พมพA4ToolStripMenuItem})
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.print
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401352)
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401424)
        '
        'พมพสลป80mmToolStripMenuItem
        '
        Me.พมพสลป80mmToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401474)
        Me.พมพสลป80mmToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.พมพสลป80mmToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401532)
        '
        'พมพA4ToolStripMenuItem
        '
        Me.พมพA4ToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401566)
        Me.พมพA4ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.พมพA4ToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401614)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.MistyRose
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(3, 2)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(100692)
        Me.ListView1.Size = New System.Drawing.Size(147, 617)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(3736)
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(3748)
        Me.ColumnHeader2.Width = 95
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพยอดของรหสทเลอกToolStripMenuItem, Me.แสดงยอดรายแผนToolStripMenuItem, Me.คนหาตวเลของรหสToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItem17})
        Me.ContextMenuStrip2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401974)
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(297, 98)
        '
        'พมพยอดของรหสทเลอกToolStripMenuItem
        '
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพสลป80mmToolStripMenuItem1, Me.พมพA4ToolStripMenuItem1})
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.print
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402132)
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.Size = New System.Drawing.Size(296, 22)
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402204)
        '
        'พมพสลป80mmToolStripMenuItem1
        '
        Me.พมพสลป80mmToolStripMenuItem1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402254)
        Me.พมพสลป80mmToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.พมพสลป80mmToolStripMenuItem1.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401532)
        '
        'พมพA4ToolStripMenuItem1
        '
        Me.พมพA4ToolStripMenuItem1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402314)
        Me.พมพA4ToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.พมพA4ToolStripMenuItem1.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(401614)
        '
        'แสดงยอดรายแผนToolStripMenuItem
        '
        Me.แสดงยอดรายแผนToolStripMenuItem.Image = CType(resources.GetObject(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402468)), System.Drawing.Image)
        Me.แสดงยอดรายแผนToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402544)
        Me.แสดงยอดรายแผนToolStripMenuItem.Size = New System.Drawing.Size(296, 22)
        Me.แสดงยอดรายแผนToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402608)
        '
        'คนหาตวเลของรหสToolStripMenuItem
        '
        Me.คนหาตวเลของรหสToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.search1
        Me.คนหาตวเลของรหสToolStripMenuItem.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402364)
        Me.คนหาตวเลของรหสToolStripMenuItem.Size = New System.Drawing.Size(296, 22)
        Me.คนหาตวเลของรหสToolStripMenuItem.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402430)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402640)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(293, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Enabled = False
        Me.ToolStripMenuItem17.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem17.Image = Global.analyze_Lotto2.My.Resources.Resources.gem_remove
        Me.ToolStripMenuItem17.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428852)
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(296, 22)
        Me.ToolStripMenuItem17.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402722)
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(150, 2)
        Me.LabelX2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(107220)
        Me.LabelX2.Size = New System.Drawing.Size(105, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118326)
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(4, 2)
        Me.LabelX1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1642)
        Me.LabelX1.Size = New System.Drawing.Size(146, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118472)
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX2.Border.Class = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(121888)
        Me.TextBoxX2.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxX2.Location = New System.Drawing.Point(149, 25)
        Me.TextBoxX2.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(121918)
        Me.TextBoxX2.Size = New System.Drawing.Size(106, 33)
        Me.TextBoxX2.TabIndex = 0
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX1
        '
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        '
        '
        Me.TextBoxX1.Border.Class = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(121888)
        Me.TextBoxX1.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxX1.Location = New System.Drawing.Point(3, 25)
        Me.TextBoxX1.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(121964)
        Me.TextBoxX1.Size = New System.Drawing.Size(147, 33)
        Me.TextBoxX1.TabIndex = 0
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button16.Location = New System.Drawing.Point(208, 241)
        Me.Button16.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(423318)
        Me.Button16.Size = New System.Drawing.Size(38, 27)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(402900)
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(246, 242)
        Me.Label31.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(423338)
        Me.Label31.Size = New System.Drawing.Size(77, 23)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428894)
        Me.Label31.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Location = New System.Drawing.Point(883, 30)
        Me.Panel5.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(352844)
        Me.Panel5.Size = New System.Drawing.Size(168, 57)
        Me.Panel5.TabIndex = 69
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Lime
        Me.Label33.Location = New System.Drawing.Point(32, 29)
        Me.Label33.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(403550)
        Me.Label33.Size = New System.Drawing.Size(95, 16)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428916)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(370536), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Lime
        Me.Label29.Location = New System.Drawing.Point(30, 0)
        Me.Label29.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(403440)
        Me.Label29.Size = New System.Drawing.Size(89, 31)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(414908)
        '
        'TimerAuto
        '
        Me.TimerAuto.Interval = 60000
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Yellow
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.Font = New System.Drawing.Font(Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button14.Location = New System.Drawing.Point(130, 4)
        Me.Button14.Name = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(403482)
        Me.Button14.Size = New System.Drawing.Size(63, 27)
        Me.Button14.TabIndex = 71
        Me.Button14.Text = Global.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(428956)
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    End Sub

End Class
