Imports StringProtection

Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Label37.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label37.Location = New System.Drawing.Point(193, 110)
        Label37.Name = ProtectedStrings.Lookup(400552)
        Label37.Size = New System.Drawing.Size(173, 25)
        Label37.TabIndex = 74
        Label37.Text = ProtectedStrings.Lookup(13606)
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Button17.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Button17.Location = New System.Drawing.Point(130, 108)
        Button17.Name = ProtectedStrings.Lookup(403516)
        Button17.Size = New System.Drawing.Size(63, 27)
        Button17.TabIndex = 73
        Button17.Text = ProtectedStrings.Lookup(403536)
        Button17.UseVisualStyleBackColor = True
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label38.Location = New System.Drawing.Point(1, 242)
        Label38.Name = ProtectedStrings.Lookup(404686)
        Label38.Size = New System.Drawing.Size(209, 23)
        Label38.TabIndex = 75
        Label38.Text = ProtectedStrings.Lookup(428986)
        ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox1.DropDownWidth = 300
        ComboBox1.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        ComboBox1.FormattingEnabled = True
        ComboBox1.Location = New System.Drawing.Point(5, 269)
        ComboBox1.Name = ProtectedStrings.Lookup(126052)
        ComboBox1.Size = New System.Drawing.Size(56, 31)
        ComboBox1.TabIndex = 76
        Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Button18.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Button18.Location = New System.Drawing.Point(62, 268)
        Button18.Name = ProtectedStrings.Lookup(403742)
        Button18.Size = New System.Drawing.Size(53, 33)
        Button18.TabIndex = 77
        Button18.Text = ProtectedStrings.Lookup(429042)
        Button18.UseVisualStyleBackColor = True
        Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Button20.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Button20.Location = New System.Drawing.Point(115, 268)
        Button20.Name = ProtectedStrings.Lookup(404738)
        Button20.Size = New System.Drawing.Size(39, 33)
        Button20.TabIndex = 78
        Button20.Text = ProtectedStrings.Lookup(106900)
        Button20.UseVisualStyleBackColor = True
        Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Label39.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label39.Location = New System.Drawing.Point(193, 162)
        Label39.Name = ProtectedStrings.Lookup(405128)
        Label39.Size = New System.Drawing.Size(173, 25)
        Label39.TabIndex = 80
        Label39.Text = ProtectedStrings.Lookup(429056)
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Button21.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Button21.Location = New System.Drawing.Point(130, 160)
        Button21.Name = ProtectedStrings.Lookup(404086)
        Button21.Size = New System.Drawing.Size(63, 27)
        Button21.TabIndex = 79
        Button21.Text = ProtectedStrings.Lookup(403762)
        Button21.UseVisualStyleBackColor = False
        CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CheckBox1.AutoSize = True
        CheckBox1.Checked = True
        CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox1.Location = New System.Drawing.Point(485, 721)
        CheckBox1.Name = ProtectedStrings.Lookup(119296)
        CheckBox1.Size = New System.Drawing.Size(192, 20)
        CheckBox1.TabIndex = 81
        CheckBox1.Text = ProtectedStrings.Lookup(429100)
        CheckBox1.UseVisualStyleBackColor = True
        TimerShowSum.Interval = 50
        Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Label41.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label41.Location = New System.Drawing.Point(193, 136)
        Label41.Name = ProtectedStrings.Lookup(403872)
        Label41.Size = New System.Drawing.Size(173, 25)
        Label41.TabIndex = 87
        Label41.Text = ProtectedStrings.Lookup(429166)
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Button22.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Button22.Location = New System.Drawing.Point(130, 134)
        Button22.Name = ProtectedStrings.Lookup(404546)
        Button22.Size = New System.Drawing.Size(63, 27)
        Button22.TabIndex = 86
        Button22.Text = ProtectedStrings.Lookup(429204)
        Button22.UseVisualStyleBackColor = True
        Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Label27.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label27.Location = New System.Drawing.Point(193, 58)
        Label27.Name = ProtectedStrings.Lookup(361574)
        Label27.Size = New System.Drawing.Size(173, 25)
        Label27.TabIndex = 6
        Label27.Text = ProtectedStrings.Lookup(429218)
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Label26.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label26.Location = New System.Drawing.Point(193, 32)
        Label26.Name = ProtectedStrings.Lookup(320800)
        Label26.Size = New System.Drawing.Size(173, 25)
        Label26.TabIndex = 6
        Label26.Text = ProtectedStrings.Lookup(347324)
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Label36.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label36.Location = New System.Drawing.Point(193, 6)
        Label36.Name = ProtectedStrings.Lookup(403680)
        Label36.Size = New System.Drawing.Size(173, 25)
        Label36.TabIndex = 72
        Label36.Text = ProtectedStrings.Lookup(12452)
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PanelEx3.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 18.25!)
        PanelEx3.Location = New System.Drawing.Point(70, 399)
        PanelEx3.Name = ProtectedStrings.Lookup(113254)
        PanelEx3.Size = New System.Drawing.Size(565, 112)
        PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        PanelEx3.Style.GradientAngle = 90
        PanelEx3.TabIndex = 108
        PanelEx3.Text = ProtectedStrings.Lookup(429250)
        PanelEx3.Visible = False
        Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel6.CanvasColor = System.Drawing.SystemColors.Control
        Panel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Panel6.Controls.Add(LTOTAL_c)
        Panel6.Controls.Add(LrunUp_c)
        Panel6.Controls.Add(L3tod_c)
        Panel6.Controls.Add(LrunDown_c)
        Panel6.Controls.Add(Label2)
        Panel6.Controls.Add(Label14)
        Panel6.Controls.Add(LTOTAL)
        Panel6.Controls.Add(LTOTAL_p)
        Panel6.Controls.Add(LrunDown_p)
        Panel6.Controls.Add(LrunDown)
        Panel6.Controls.Add(Label46)
        Panel6.Controls.Add(Label10)
        Panel6.Controls.Add(L2up_c)
        Panel6.Controls.Add(L3tod_p)
        Panel6.Controls.Add(L3up_c)
        Panel6.Controls.Add(L3tod)
        Panel6.Controls.Add(L2down_c)
        Panel6.Controls.Add(Label8)
        Panel6.Controls.Add(L3down_c)
        Panel6.Controls.Add(LrunUp_p)
        Panel6.Controls.Add(L2tod_c)
        Panel6.Controls.Add(LrunUp)
        Panel6.Controls.Add(Label9)
        Panel6.Controls.Add(L2tod_p)
        Panel6.Controls.Add(L2tod)
        Panel6.Controls.Add(Label7)
        Panel6.Controls.Add(L3down_p)
        Panel6.Controls.Add(L3down)
        Panel6.Controls.Add(Label15)
        Panel6.Controls.Add(Label6)
        Panel6.Controls.Add(Label32)
        Panel6.Controls.Add(L2down_p)
        Panel6.Controls.Add(Label3)
        Panel6.Controls.Add(L2down)
        Panel6.Controls.Add(L2up)
        Panel6.Controls.Add(Label5)
        Panel6.Controls.Add(L2up_p)
        Panel6.Controls.Add(L3up_p)
        Panel6.Controls.Add(Label4)
        Panel6.Controls.Add(L3up)
        Panel6.Controls.Add(LT3_c)
        Panel6.Controls.Add(LTrun_c)
        Panel6.Controls.Add(LT2_c)
        Panel6.Controls.Add(LT3_p)
        Panel6.Controls.Add(LT3)
        Panel6.Controls.Add(Label13)
        Panel6.Controls.Add(LT2_p)
        Panel6.Controls.Add(LT2)
        Panel6.Controls.Add(Label12)
        Panel6.Controls.Add(LTrun_p)
        Panel6.Controls.Add(LTOTAL_c23)
        Panel6.Controls.Add(LTrun)
        Panel6.Controls.Add(LTOTAL_p23)
        Panel6.Controls.Add(Label11)
        Panel6.Controls.Add(LTOTAL23)
        Panel6.Controls.Add(Label40)
        Panel6.Controls.Add(L4tod_c)
        Panel6.Controls.Add(L5tod_c)
        Panel6.Controls.Add(L5tod_p)
        Panel6.Controls.Add(L5tod)
        Panel6.Controls.Add(Label52)
        Panel6.Controls.Add(L4tod_p)
        Panel6.Controls.Add(L4tod)
        Panel6.Controls.Add(Label55)
        Panel6.Location = New System.Drawing.Point(678, 391)
        Panel6.Name = ProtectedStrings.Lookup(352986)
        Panel6.Size = New System.Drawing.Size(373, 354)
        Panel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Panel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Panel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Panel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Panel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Panel6.Style.GradientAngle = 90
        Panel6.TabIndex = 110
        LTOTAL_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        LTOTAL_c.BackColor = System.Drawing.Color.Green
        LTOTAL_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LTOTAL_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LTOTAL_c.ForeColor = System.Drawing.Color.White
        LTOTAL_c.Location = New System.Drawing.Point(146, 327)
        LTOTAL_c.Name = ProtectedStrings.Lookup(403420)
        LTOTAL_c.Size = New System.Drawing.Size(102, 25)
        LTOTAL_c.TabIndex = 3
        LTOTAL_c.Text = ProtectedStrings.Lookup(118374)
        LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunUp_c.BackColor = System.Drawing.Color.LightSkyBlue
        LrunUp_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunUp_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunUp_c.ForeColor = System.Drawing.Color.Black
        LrunUp_c.Location = New System.Drawing.Point(146, 179)
        LrunUp_c.Name = ProtectedStrings.Lookup(403312)
        LrunUp_c.Size = New System.Drawing.Size(102, 25)
        LrunUp_c.TabIndex = 3
        LrunUp_c.Text = ProtectedStrings.Lookup(118374)
        LrunUp_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L3tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3tod_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3tod_c.ForeColor = System.Drawing.Color.Black
        L3tod_c.Location = New System.Drawing.Point(146, 154)
        L3tod_c.Name = ProtectedStrings.Lookup(403332)
        L3tod_c.Size = New System.Drawing.Size(102, 25)
        L3tod_c.TabIndex = 3
        L3tod_c.Text = ProtectedStrings.Lookup(118374)
        L3tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunDown_c.BackColor = System.Drawing.Color.LightSkyBlue
        LrunDown_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunDown_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunDown_c.ForeColor = System.Drawing.Color.Black
        LrunDown_c.Location = New System.Drawing.Point(146, 204)
        LrunDown_c.Name = ProtectedStrings.Lookup(403350)
        LrunDown_c.Size = New System.Drawing.Size(102, 25)
        LrunDown_c.TabIndex = 3
        LrunDown_c.Text = ProtectedStrings.Lookup(118374)
        LrunDown_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label2.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Location = New System.Drawing.Point(2, 4)
        Label2.Name = ProtectedStrings.Lookup(98774)
        Label2.Size = New System.Drawing.Size(60, 25)
        Label2.TabIndex = 2
        Label2.Text = ProtectedStrings.Lookup(376540)
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label14.BackColor = System.Drawing.Color.PaleGreen
        Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label14.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(2, 327)
        Label14.Name = ProtectedStrings.Lookup(320092)
        Label14.Size = New System.Drawing.Size(60, 25)
        Label14.TabIndex = 3
        Label14.Text = ProtectedStrings.Lookup(8122)
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LTOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        LTOTAL.BackColor = System.Drawing.Color.Green
        LTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LTOTAL.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LTOTAL.ForeColor = System.Drawing.Color.White
        LTOTAL.Location = New System.Drawing.Point(241, 327)
        LTOTAL.Name = ProtectedStrings.Lookup(389770)
        LTOTAL.Size = New System.Drawing.Size(129, 25)
        LTOTAL.TabIndex = 3
        LTOTAL.Text = ProtectedStrings.Lookup(118374)
        LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LTOTAL_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        LTOTAL_p.BackColor = System.Drawing.Color.Green
        LTOTAL_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LTOTAL_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LTOTAL_p.ForeColor = System.Drawing.Color.White
        LTOTAL_p.Location = New System.Drawing.Point(62, 327)
        LTOTAL_p.Name = ProtectedStrings.Lookup(403162)
        LTOTAL_p.Size = New System.Drawing.Size(85, 25)
        LTOTAL_p.TabIndex = 3
        LTOTAL_p.Text = ProtectedStrings.Lookup(118374)
        LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunDown_p.BackColor = System.Drawing.Color.LightSkyBlue
        LrunDown_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunDown_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunDown_p.ForeColor = System.Drawing.Color.Black
        LrunDown_p.Location = New System.Drawing.Point(62, 204)
        LrunDown_p.Name = ProtectedStrings.Lookup(403092)
        LrunDown_p.Size = New System.Drawing.Size(85, 25)
        LrunDown_p.TabIndex = 3
        LrunDown_p.Text = ProtectedStrings.Lookup(118374)
        LrunDown_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunDown.BackColor = System.Drawing.Color.LightSkyBlue
        LrunDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunDown.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunDown.ForeColor = System.Drawing.Color.Black
        LrunDown.Location = New System.Drawing.Point(241, 204)
        LrunDown.Name = ProtectedStrings.Lookup(374018)
        LrunDown.Size = New System.Drawing.Size(129, 25)
        LrunDown.TabIndex = 3
        LrunDown.Text = ProtectedStrings.Lookup(118374)
        LrunDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label46.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label46.ForeColor = System.Drawing.Color.White
        Label46.Location = New System.Drawing.Point(146, 4)
        Label46.Name = ProtectedStrings.Lookup(403182)
        Label46.Size = New System.Drawing.Size(102, 25)
        Label46.TabIndex = 2
        Label46.Text = ProtectedStrings.Lookup(403200)
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label10.BackColor = System.Drawing.Color.CornflowerBlue
        Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label10.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label10.ForeColor = System.Drawing.Color.White
        Label10.Location = New System.Drawing.Point(2, 204)
        Label10.Name = ProtectedStrings.Lookup(316142)
        Label10.Size = New System.Drawing.Size(60, 25)
        Label10.TabIndex = 3
        Label10.Text = ProtectedStrings.Lookup(4460)
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L2up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2up_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2up_c.ForeColor = System.Drawing.Color.Black
        L2up_c.Location = New System.Drawing.Point(146, 29)
        L2up_c.Name = ProtectedStrings.Lookup(403222)
        L2up_c.Size = New System.Drawing.Size(102, 25)
        L2up_c.TabIndex = 3
        L2up_c.Text = ProtectedStrings.Lookup(118374)
        L2up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L3tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3tod_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3tod_p.ForeColor = System.Drawing.Color.Black
        L3tod_p.Location = New System.Drawing.Point(62, 154)
        L3tod_p.Name = ProtectedStrings.Lookup(403074)
        L3tod_p.Size = New System.Drawing.Size(85, 25)
        L3tod_p.TabIndex = 3
        L3tod_p.Text = ProtectedStrings.Lookup(118374)
        L3tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L3up_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3up_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3up_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3up_c.ForeColor = System.Drawing.Color.Black
        L3up_c.Location = New System.Drawing.Point(146, 54)
        L3up_c.Name = ProtectedStrings.Lookup(403238)
        L3up_c.Size = New System.Drawing.Size(102, 25)
        L3up_c.TabIndex = 3
        L3up_c.Text = ProtectedStrings.Lookup(118374)
        L3up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L3tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3tod.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3tod.ForeColor = System.Drawing.Color.Black
        L3tod.Location = New System.Drawing.Point(241, 154)
        L3tod.Name = ProtectedStrings.Lookup(374054)
        L3tod.Size = New System.Drawing.Size(129, 25)
        L3tod.TabIndex = 3
        L3tod.Text = ProtectedStrings.Lookup(118374)
        L3tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L2down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2down_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2down_c.ForeColor = System.Drawing.Color.Black
        L2down_c.Location = New System.Drawing.Point(146, 79)
        L2down_c.Name = ProtectedStrings.Lookup(403254)
        L2down_c.Size = New System.Drawing.Size(102, 25)
        L2down_c.TabIndex = 3
        L2down_c.Text = ProtectedStrings.Lookup(118374)
        L2down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label8.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label8.ForeColor = System.Drawing.Color.White
        Label8.Location = New System.Drawing.Point(2, 154)
        Label8.Name = ProtectedStrings.Lookup(103428)
        Label8.Size = New System.Drawing.Size(60, 25)
        Label8.TabIndex = 3
        Label8.Text = ProtectedStrings.Lookup(153124)
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L3down_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3down_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3down_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3down_c.ForeColor = System.Drawing.Color.Black
        L3down_c.Location = New System.Drawing.Point(146, 104)
        L3down_c.Name = ProtectedStrings.Lookup(403274)
        L3down_c.Size = New System.Drawing.Size(102, 25)
        L3down_c.TabIndex = 3
        L3down_c.Text = ProtectedStrings.Lookup(118374)
        L3down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunUp_p.BackColor = System.Drawing.Color.LightSkyBlue
        LrunUp_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunUp_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunUp_p.ForeColor = System.Drawing.Color.Black
        LrunUp_p.Location = New System.Drawing.Point(62, 179)
        LrunUp_p.Name = ProtectedStrings.Lookup(403054)
        LrunUp_p.Size = New System.Drawing.Size(85, 25)
        LrunUp_p.TabIndex = 3
        LrunUp_p.Text = ProtectedStrings.Lookup(118374)
        LrunUp_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L2tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2tod_c.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2tod_c.ForeColor = System.Drawing.Color.Black
        L2tod_c.Location = New System.Drawing.Point(146, 129)
        L2tod_c.Name = ProtectedStrings.Lookup(403294)
        L2tod_c.Size = New System.Drawing.Size(102, 25)
        L2tod_c.TabIndex = 3
        L2tod_c.Text = ProtectedStrings.Lookup(118374)
        L2tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LrunUp.BackColor = System.Drawing.Color.LightSkyBlue
        LrunUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LrunUp.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        LrunUp.ForeColor = System.Drawing.Color.Black
        LrunUp.Location = New System.Drawing.Point(241, 179)
        LrunUp.Name = ProtectedStrings.Lookup(374038)
        LrunUp.Size = New System.Drawing.Size(129, 25)
        LrunUp.TabIndex = 3
        LrunUp.Text = ProtectedStrings.Lookup(118374)
        LrunUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label9.BackColor = System.Drawing.Color.CornflowerBlue
        Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label9.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label9.ForeColor = System.Drawing.Color.White
        Label9.Location = New System.Drawing.Point(2, 179)
        Label9.Name = ProtectedStrings.Lookup(320280)
        Label9.Size = New System.Drawing.Size(60, 25)
        Label9.TabIndex = 3
        Label9.Text = ProtectedStrings.Lookup(4418)
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L2tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2tod_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2tod_p.ForeColor = System.Drawing.Color.Black
        L2tod_p.Location = New System.Drawing.Point(62, 129)
        L2tod_p.Name = ProtectedStrings.Lookup(403036)
        L2tod_p.Size = New System.Drawing.Size(85, 25)
        L2tod_p.TabIndex = 3
        L2tod_p.Text = ProtectedStrings.Lookup(118374)
        L2tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L2tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2tod.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2tod.ForeColor = System.Drawing.Color.Black
        L2tod.Location = New System.Drawing.Point(241, 129)
        L2tod.Name = ProtectedStrings.Lookup(374068)
        L2tod.Size = New System.Drawing.Size(129, 25)
        L2tod.TabIndex = 3
        L2tod.Text = ProtectedStrings.Lookup(118374)
        L2tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label7.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label7.ForeColor = System.Drawing.Color.White
        Label7.Location = New System.Drawing.Point(2, 129)
        Label7.Name = ProtectedStrings.Lookup(103362)
        Label7.Size = New System.Drawing.Size(60, 25)
        Label7.TabIndex = 3
        Label7.Text = ProtectedStrings.Lookup(153096)
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L3down_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3down_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3down_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3down_p.ForeColor = System.Drawing.Color.Black
        L3down_p.Location = New System.Drawing.Point(62, 104)
        L3down_p.Name = ProtectedStrings.Lookup(403016)
        L3down_p.Size = New System.Drawing.Size(85, 25)
        L3down_p.TabIndex = 3
        L3down_p.Text = ProtectedStrings.Lookup(118374)
        L3down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L3down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L3down.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L3down.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L3down.ForeColor = System.Drawing.Color.Black
        L3down.Location = New System.Drawing.Point(241, 104)
        L3down.Name = ProtectedStrings.Lookup(374082)
        L3down.Size = New System.Drawing.Size(129, 25)
        L3down.TabIndex = 3
        L3down.Text = ProtectedStrings.Lookup(118374)
        L3down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label15.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label15.ForeColor = System.Drawing.Color.White
        Label15.Location = New System.Drawing.Point(241, 4)
        Label15.Name = ProtectedStrings.Lookup(316082)
        Label15.Size = New System.Drawing.Size(129, 25)
        Label15.TabIndex = 2
        Label15.Text = ProtectedStrings.Lookup(5332)
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label6.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label6.ForeColor = System.Drawing.Color.White
        Label6.Location = New System.Drawing.Point(2, 104)
        Label6.Name = ProtectedStrings.Lookup(103346)
        Label6.Size = New System.Drawing.Size(60, 25)
        Label6.TabIndex = 3
        Label6.Text = ProtectedStrings.Lookup(159464)
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label32.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label32.ForeColor = System.Drawing.Color.White
        Label32.Location = New System.Drawing.Point(62, 4)
        Label32.Name = ProtectedStrings.Lookup(402946)
        Label32.Size = New System.Drawing.Size(85, 25)
        Label32.TabIndex = 2
        Label32.Text = ProtectedStrings.Lookup(159718)
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L2down_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2down_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2down_p.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2down_p.ForeColor = System.Drawing.Color.Black
        L2down_p.Location = New System.Drawing.Point(62, 79)
        L2down_p.Name = ProtectedStrings.Lookup(402996)
        L2down_p.Size = New System.Drawing.Size(85, 25)
        L2down_p.TabIndex = 3
        L2down_p.Text = ProtectedStrings.Lookup(118374)
        L2down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label3.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Location = New System.Drawing.Point(2, 29)
        Label3.Name = ProtectedStrings.Lookup(98910)
        Label3.Size = New System.Drawing.Size(60, 25)
        Label3.TabIndex = 3
        Label3.Text = ProtectedStrings.Lookup(159378)
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        L2down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2down.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2down.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2down.ForeColor = System.Drawing.Color.Black
        L2down.Location = New System.Drawing.Point(241, 79)
        L2down.Name = ProtectedStrings.Lookup(374098)
        L2down.Size = New System.Drawing.Size(129, 25)
        L2down.TabIndex = 3
        L2down.Text = ProtectedStrings.Lookup(118374)
        L2down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        L2up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        L2up.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        L2up.Font = New System.Drawing.Font(ProtectedStrings.Lookup(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        L2up.ForeColor = System.Drawing.Color.Black
        L2up.Location = New System.Drawing.Point(241, 29)
        L2up.Name = ProtectedStrings.Lookup(374126)
        L2up.Size = New System.Drawing.Size(129, 25)
        L2up.TabIndex = 3

    End Sub

End Class
