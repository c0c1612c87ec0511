Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_server))
        Me.L2up.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L2up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(2, 79)
        Me.Label5.Name = Chr(11) + Chr(12) + Chr(13) + Chr(14) + Chr(7) + Chr(8) + Chr(9) + Chr(7)
        Me.Label5.Size = New System.Drawing.Size(60, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "С.ЛБ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L2up_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2up_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2up_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L2up_p.ForeColor = System.Drawing.Color.Black
        Me.L2up_p.Location = New System.Drawing.Point(62, 29)
        Me.L2up_p.Name = Chr(16) + Chr(3) + Chr(14) + Chr(3) + Chr(4) + Chr(17) + Chr(12) + Chr(7) + Chr(7) + Chr(4) + Chr(8) + Chr(7) + Chr(13)
        Me.L2up_p.Size = New System.Drawing.Size(85, 25)
        Me.L2up_p.TabIndex = 3
        Me.L2up_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L2up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L3up_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up_p.ForeColor = System.Drawing.Color.Black
        Me.L3up_p.Location = New System.Drawing.Point(62, 54)
        Me.L3up_p.Name = Chr(16) + Chr(3) + Chr(14) + Chr(3) + Chr(4) + Chr(17) + Chr(12) + Chr(7) + Chr(7) + Chr(4) + Chr(8) + Chr(7) + Chr(29)
        Me.L3up_p.Size = New System.Drawing.Size(85, 25)
        Me.L3up_p.TabIndex = 3
        Me.L3up_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L3up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(2, 54)
        Me.Label4.Name = Chr(11) + Chr(12) + Chr(13) + Chr(14) + Chr(7) + Chr(8) + Chr(9) + Chr(34)
        Me.Label4.Size = New System.Drawing.Size(60, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ТДШ.ЛБ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L3up.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3up.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3up.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L3up.ForeColor = System.Drawing.Color.Black
        Me.L3up.Location = New System.Drawing.Point(241, 54)
        Me.L3up.Name = Chr(11) + Chr(15) + Chr(3) + Chr(14) + Chr(3) + Chr(4) + Chr(17)
        Me.L3up.Size = New System.Drawing.Size(129, 25)
        Me.L3up.TabIndex = 3
        Me.L3up.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L3up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT3_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3_c.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3_c.ForeColor = System.Drawing.Color.Black
        Me.LT3_c.Location = New System.Drawing.Point(146, 277)
        Me.LT3_c.Name = Chr(11) + Chr(14) + Chr(17) + Chr(8) + Chr(8) + Chr(14) + Chr(16) + Chr(4) + Chr(15) + Chr(15)
        Me.LT3_c.Size = New System.Drawing.Size(102, 25)
        Me.LT3_c.TabIndex = 3
        Me.LT3_c.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT3_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTrun_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTrun_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun_c.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun_c.ForeColor = System.Drawing.Color.White
        Me.LTrun_c.Location = New System.Drawing.Point(146, 227)
        Me.LTrun_c.Name = Chr(21) + Chr(20) + Chr(17) + Chr(15) + Chr(3) + Chr(14) + Chr(6)
        Me.LTrun_c.Size = New System.Drawing.Size(102, 25)
        Me.LTrun_c.TabIndex = 3
        Me.LTrun_c.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTrun_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT2_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT2_c.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2_c.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2_c.ForeColor = System.Drawing.Color.Black
        Me.LT2_c.Location = New System.Drawing.Point(146, 252)
        Me.LT2_c.Name = Chr(11) + Chr(14) + Chr(17) + Chr(8) + Chr(8) + Chr(14) + Chr(16) + Chr(4) + Chr(15) + Chr(14)
        Me.LT2_c.Size = New System.Drawing.Size(102, 25)
        Me.LT2_c.TabIndex = 3
        Me.LT2_c.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT2_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT3_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3_p.ForeColor = System.Drawing.Color.Black
        Me.LT3_p.Location = New System.Drawing.Point(62, 277)
        Me.LT3_p.Name = Chr(23) + Chr(14) + Chr(17) + Chr(8) + Chr(8) + Chr(14) + Chr(16) + Chr(4) + Chr(4)
        Me.LT3_p.Size = New System.Drawing.Size(85, 25)
        Me.LT3_p.TabIndex = 3
        Me.LT3_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT3_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT3.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT3.ForeColor = System.Drawing.Color.Black
        Me.LT3.Location = New System.Drawing.Point(241, 277)
        Me.LT3.Name = Chr(11) + Chr(14) + Chr(3) + Chr(4) + Chr(17)
        Me.LT3.Size = New System.Drawing.Size(129, 25)
        Me.LT3.TabIndex = 3
        Me.LT3.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(2, 277)
        Me.Label13.Name = Chr(25) + Chr(20) + Chr(18) + Chr(18) + Chr(10)
        Me.Label13.Size = New System.Drawing.Size(60, 25)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "3.3.БИ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LT2_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT2_p.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2_p.ForeColor = System.Drawing.Color.Black
        Me.LT2_p.Location = New System.Drawing.Point(62, 252)
        Me.LT2_p.Name = Chr(11) + Chr(14) + Chr(17) + Chr(8) + Chr(8) + Chr(14) + Chr(16) + Chr(4) + Chr(4)
        Me.LT2_p.Size = New System.Drawing.Size(85, 25)
        Me.LT2_p.TabIndex = 3
        Me.LT2_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT2_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LT2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LT2.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LT2.ForeColor = System.Drawing.Color.Black
        Me.LT2.Location = New System.Drawing.Point(241, 252)
        Me.LT2.Name = Chr(11) + Chr(14) + Chr(17) + Chr(8) + Chr(8) + Chr(14) + Chr(16) + Chr(4) + Chr(37)
        Me.LT2.Size = New System.Drawing.Size(129, 25)
        Me.LT2.TabIndex = 3
        Me.LT2.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(2, 252)
        Me.Label12.Name = Chr(50) + Chr(7) + Chr(10) + Chr(18) + Chr(5)
        Me.Label12.Size = New System.Drawing.Size(60, 25)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "3.3.3.БЛБ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LTrun_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTrun_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun_p.ForeColor = System.Drawing.Color.White
        Me.LTrun_p.Location = New System.Drawing.Point(62, 227)
        Me.LTrun_p.Name = Chr(26) + Chr(20) + Chr(17) + Chr(15) + Chr(15) + Chr(18)
        Me.LTrun_p.Size = New System.Drawing.Size(85, 25)
        Me.LTrun_p.TabIndex = 3
        Me.LTrun_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTrun_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL_c23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL_c23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c23.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c23.Location = New System.Drawing.Point(146, 302)
        Me.LTOTAL_c23.Name = Chr(27) + Chr(26) + Chr(22) + Chr(3) + Chr(18) + Chr(15) + Chr(7) + Chr(14) + Chr(18) + Chr(6) + Chr(11)
        Me.LTOTAL_c23.Size = New System.Drawing.Size(102, 25)
        Me.LTOTAL_c23.TabIndex = 80
        Me.LTOTAL_c23.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTOTAL_c23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTrun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTrun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTrun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTrun.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTrun.ForeColor = System.Drawing.Color.White
        Me.LTrun.Location = New System.Drawing.Point(241, 227)
        Me.LTrun.Name = Chr(21) + Chr(20) + Chr(17) + Chr(4) + Chr(4) + Chr(18)
        Me.LTrun.Size = New System.Drawing.Size(129, 25)
        Me.LTrun.TabIndex = 3
        Me.LTrun.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTrun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTOTAL_p23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_p23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL_p23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p23.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p23.Location = New System.Drawing.Point(62, 302)
        Me.LTOTAL_p23.Name = Chr(27) + Chr(26) + Chr(22) + Chr(3) + Chr(18) + Chr(15) + Chr(34) + Chr(4) + Chr(18) + Chr(24)
        Me.LTOTAL_p23.Size = New System.Drawing.Size(85, 25)
        Me.LTOTAL_p23.TabIndex = 81
        Me.LTOTAL_p23.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTOTAL_p23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(2, 227)
        Me.Label11.Name = Chr(11) + Chr(12) + Chr(13) + Chr(14) + Chr(3) + Chr(6) + Chr(1)
        Me.Label11.Size = New System.Drawing.Size(60, 25)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "ТДШ.БЛБ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LTOTAL23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LTOTAL23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL23.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL23.ForeColor = System.Drawing.Color.White
        Me.LTOTAL23.Location = New System.Drawing.Point(241, 302)
        Me.LTOTAL23.Name = Chr(27) + Chr(26) + Chr(22) + Chr(3) + Chr(18) + Chr(15) + Chr(16) + Chr(7) + Chr(18) + Chr(4)
        Me.LTOTAL23.Size = New System.Drawing.Size(129, 25)
        Me.LTOTAL23.TabIndex = 78
        Me.LTOTAL23.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.LTOTAL23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(2, 302)
        Me.Label40.Name = Chr(11) + Chr(7) + Chr(10) + Chr(18) + Chr(17) + Chr(15) + Chr(34)
        Me.Label40.Size = New System.Drawing.Size(60, 25)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "3.ТИР.ЛБ"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L4tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L4tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L4tod_c.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L4tod_c.ForeColor = System.Drawing.Color.Black
        Me.L4tod_c.Location = New System.Drawing.Point(146, 228)
        Me.L4tod_c.Name = Chr(11) + Chr(15) + Chr(28) + Chr(20) + Chr(5) + Chr(18) + Chr(17)
        Me.L4tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L4tod_c.TabIndex = 96
        Me.L4tod_c.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L4tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L5tod_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L5tod_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L5tod_c.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L5tod_c.ForeColor = System.Drawing.Color.Black
        Me.L5tod_c.Location = New System.Drawing.Point(146, 253)
        Me.L5tod_c.Name = Chr(11) + Chr(15) + Chr(28) + Chr(21) + Chr(5) + Chr(18) + Chr(17)
        Me.L5tod_c.Size = New System.Drawing.Size(102, 25)
        Me.L5tod_c.TabIndex = 95
        Me.L5tod_c.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L5tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L5tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L5tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L5tod_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L5tod_p.ForeColor = System.Drawing.Color.Black
        Me.L5tod_p.Location = New System.Drawing.Point(62, 253)
        Me.L5tod_p.Name = Chr(23) + Chr(15) + Chr(28) + Chr(21) + Chr(5) + Chr(18) + Chr(17)
        Me.L5tod_p.Size = New System.Drawing.Size(85, 25)
        Me.L5tod_p.TabIndex = 98
        Me.L5tod_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L5tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L5tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L5tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L5tod.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L5tod.ForeColor = System.Drawing.Color.Black
        Me.L5tod.Location = New System.Drawing.Point(241, 253)
        Me.L5tod.Name = Chr(11) + Chr(15) + Chr(28) + Chr(21) + Chr(5) + Chr(18) + Chr(33)
        Me.L5tod.Size = New System.Drawing.Size(129, 25)
        Me.L5tod.TabIndex = 97
        Me.L5tod.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L5tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(2, 253)
        Me.Label52.Name = Chr(16) + Chr(15) + Chr(28) + Chr(21) + Chr(5) + Chr(3) + Chr(13)
        Me.Label52.Size = New System.Drawing.Size(60, 25)
        Me.Label52.TabIndex = 92
        Me.Label52.Text = "5.ТОД.ЛБ"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L4tod_p.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L4tod_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L4tod_p.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L4tod_p.ForeColor = System.Drawing.Color.Black
        Me.L4tod_p.Location = New System.Drawing.Point(62, 228)
        Me.L4tod_p.Name = Chr(23) + Chr(15) + Chr(28) + Chr(20) + Chr(5) + Chr(18) + Chr(17)
        Me.L4tod_p.Size = New System.Drawing.Size(85, 25)
        Me.L4tod_p.TabIndex = 91
        Me.L4tod_p.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L4tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L4tod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L4tod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L4tod.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L4tod.ForeColor = System.Drawing.Color.Black
        Me.L4tod.Location = New System.Drawing.Point(241, 228)
        Me.L4tod.Name = Chr(11) + Chr(15) + Chr(28) + Chr(20) + Chr(5) + Chr(18) + Chr(41)
        Me.L4tod.Size = New System.Drawing.Size(129, 25)
        Me.L4tod.TabIndex = 94
        Me.L4tod.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.L4tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(2, 228)
        Me.Label55.Name = Chr(16) + Chr(15) + Chr(28) + Chr(20) + Chr(5) + Chr(3) + Chr(13)
        Me.Label55.Size = New System.Drawing.Size(60, 25)
        Me.Label55.TabIndex = 93
        Me.Label55.Text = "4.ТОД.ЛБ"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TimerAutoconvert.Interval = 500
        Me.TimerMax.Enabled = True
        Me.TimerMax.Interval = 200
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Checked = True
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX12.FocusCuesEnabled = False
        Me.ButtonX12.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX12.Image = CType(resources.GetObject(Chr(16) + Chr(9) + Chr(10) + Chr(1) + Chr(0) + Chr(11) + Chr(7) + Chr(20) + Chr(8) + Chr(46)), System.Drawing.Image)
        Me.ButtonX12.ImageTextSpacing = 3
        Me.ButtonX12.Location = New System.Drawing.Point(131, 215)
        Me.ButtonX12.Name = Chr(25) + Chr(10) + Chr(4) + Chr(4) + Chr(24) + Chr(23) + Chr(25)
        Me.ButtonX12.Size = New System.Drawing.Size(235, 25)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem35, Me.ButtonItem40})
        Me.ButtonX12.TabIndex = 109
        Me.ButtonX12.Text = "Copy Result"
        Me.ButtonX12.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonItem35.GlobalItem = False
        Me.ButtonItem35.Image = CType(resources.GetObject(Chr(23) + Chr(22) + Chr(17) + Chr(0) + Chr(12) + Chr(6) + Chr(11) + Chr(9)), System.Drawing.Image)
        Me.ButtonItem35.Name = Chr(20) + Chr(3) + Chr(12) + Chr(25) + Chr(25) + Chr(11) + Chr(18) + Chr(20)
        Me.ButtonItem35.Text = "Copy"
        Me.ButtonItem40.ForeColor = System.Drawing.Color.Red
        Me.ButtonItem40.GlobalItem = False
        Me.ButtonItem40.Image = CType(resources.GetObject(Chr(16) + Chr(7) + Chr(27) + Chr(9) + Chr(10) + Chr(11) + Chr(18) + Chr(0)), System.Drawing.Image)
        Me.ButtonItem40.Name = Chr(16) + Chr(7) + Chr(27) + Chr(9) + Chr(10) + Chr(11) + Chr(18) + Chr(40)
        Me.ButtonItem40.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem36})
        Me.ButtonItem40.Text = "Send To SMS"
        Me.ButtonItem36.Name = Chr(20) + Chr(3) + Chr(12) + Chr(30) + Chr(30) + Chr(11) + Chr(18) + Chr(20)
        Me.ButtonItem36.Text = "A:SMS:0800000000"
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject(Chr(11) + Chr(13) + Chr(13) + Chr(4) + Chr(16) + Chr(1) + Chr(11) + Chr(18) + Chr(0) + Chr(4)), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(2, 714)
        Me.ButtonX1.Name = Chr(8) + Chr(5) + Chr(13) + Chr(20)
        Me.ButtonX1.Size = New System.Drawing.Size(100, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX1.TabIndex = 70
        Me.ButtonX1.Text = "Print"
        Me.PanelEx5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx5.Controls.Add(Me.PictureBox1)
        Me.PanelEx5.Controls.Add(Me.Labelonline)
        Me.PanelEx5.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(978, 1)
        Me.PanelEx5.Name = Chr(27) + Chr(28) + Chr(26) + Chr(13) + Chr(46) + Chr(17) + Chr(7)
        Me.PanelEx5.Size = New System.Drawing.Size(73, 28)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 111
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.analyze_Lotto2.My.Resources.Resources.User_group2
        Me.PictureBox1.Location = New System.Drawing.Point(7, 2)
        Me.PictureBox1.Name = Chr(11) + Chr(13) + Chr(15) + Chr(15) + Chr(18) + Chr(13) + Chr(6) + Chr(10)
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = Chr(3) + Chr(11) + Chr(14) + Chr(25) + Chr(5) + Chr(22)
        Me.ToolTip1.SetToolTip(Me.PictureBox1, Chr(3) + Chr(11) + Chr(14) + Chr(25) + Chr(5) + Chr(22))
        Me.Labelonline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelonline.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Labelonline.ForeColor = System.Drawing.Color.Brown
        Me.Labelonline.Location = New System.Drawing.Point(26, -1)
        Me.Labelonline.Name = Chr(11) + Chr(13) + Chr(15) + Chr(15) + Chr(18) + Chr(39) + Chr(46) + Chr(19) + Chr(4)
        Me.Labelonline.Size = New System.Drawing.Size(50, 28)
        Me.Labelonline.TabIndex = 1
        Me.Labelonline.Tag = Chr(3) + Chr(11) + Chr(14) + Chr(25) + Chr(5) + Chr(22)
        Me.Labelonline.Text = Chr(3) + Chr(6) + Chr(7) + Chr(48).ToString
        Me.Labelonline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Labelonline, Chr(3) + Chr(11) + Chr(14) + Chr(25) + Chr(5) + Chr(22))
        Me.Timeronline.Interval = 32500
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(192, 722)
        Me.Label34.Name = Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17) + Chr(18) + Chr(3) + Chr(13) + Chr(14) + Chr(4) + Chr(6) + Chr(13) + Chr(4)
        Me.Label34.Size = New System.Drawing.Size(277, 16)
        Me.Label34.TabIndex = 112
        Me.Label34.Text = "สมชาย ใจดี,สมหญิง ใจงาม, สมศักดิ์ ดีงาม, สมปอง สุขใจ"
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label48.Location = New System.Drawing.Point(41, 216)
        Me.Label48.Name = Chr(28) + Chr(23) + Chr(4) + Chr(34) + Chr(22) + Chr(22) + Chr(17)
        Me.Label48.Size = New System.Drawing.Size(90, 19)
        Me.Label48.TabIndex = 113
        Me.Label48.Text = "งวดแบบใหม่"
        Me.PanelEx4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.AutoScroll = True
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx4.Controls.Add(Me.Button3)
        Me.PanelEx4.Controls.Add(Me.Label31)
        Me.PanelEx4.Controls.Add(Me.Label48)
        Me.PanelEx4.Controls.Add(Me.Button4)
        Me.PanelEx4.Controls.Add(Me.Button5)
        Me.PanelEx4.Controls.Add(Me.Button6)
        Me.PanelEx4.Controls.Add(Me.Button7)
        Me.PanelEx4.Controls.Add(Me.Button8)
        Me.PanelEx4.Controls.Add(Me.Label38)
        Me.PanelEx4.Controls.Add(Me.Button9)
        Me.PanelEx4.Controls.Add(Me.Button20)
        Me.PanelEx4.Controls.Add(Me.Button10)
        Me.PanelEx4.Controls.Add(Me.Button18)
        Me.PanelEx4.Controls.Add(Me.Button19)
        Me.PanelEx4.Controls.Add(Me.ComboBox1)
        Me.PanelEx4.Controls.Add(Me.Button16)
        Me.PanelEx4.Controls.Add(Me.ButtonX12)
        Me.PanelEx4.Controls.Add(Me.Button11)
        Me.PanelEx4.Controls.Add(Me.Label41)
        Me.PanelEx4.Controls.Add(Me.Button12)
        Me.PanelEx4.Controls.Add(Me.Button22)
        Me.PanelEx4.Controls.Add(Me.Label18)
        Me.PanelEx4.Controls.Add(Me.Label39)
        Me.PanelEx4.Controls.Add(Me.Button13)
        Me.PanelEx4.Controls.Add(Me.Button21)
        Me.PanelEx4.Controls.Add(Me.Button15)
        Me.PanelEx4.Controls.Add(Me.Label37)
        Me.PanelEx4.Controls.Add(Me.Label26)
        Me.PanelEx4.Controls.Add(Me.Button17)
        Me.PanelEx4.Controls.Add(Me.Label27)
        Me.PanelEx4.Controls.Add(Me.Label36)
        Me.PanelEx4.Controls.Add(Me.Label28)
        Me.PanelEx4.Controls.Add(Me.Button14)
        Me.PanelEx4.Controls.Add(Me.Label30)
        Me.PanelEx4.Controls.Add(Me.Label17)
        Me.PanelEx4.Controls.Add(Me.Label19)
        Me.PanelEx4.Controls.Add(Me.Button2)
        Me.PanelEx4.Controls.Add(Me.Label20)
        Me.PanelEx4.Controls.Add(Me.Label25)
        Me.PanelEx4.Controls.Add(Me.Label21)
        Me.PanelEx4.Controls.Add(Me.Label24)
        Me.PanelEx4.Controls.Add(Me.Label22)
        Me.PanelEx4.Controls.Add(Me.Label23)
        Me.PanelEx4.Location = New System.Drawing.Point(678, 88)
        Me.PanelEx4.Name = Chr(20) + Chr(17) + Chr(13) + Chr(15) + Chr(25) + Chr(16) + Chr(20)
        Me.PanelEx4.Size = New System.Drawing.Size(373, 302)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 114
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1053, 746)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(Chr(13) + Chr(14) + Chr(15) + Chr(16) + Chr(17), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = Chr(20) + Chr(3) + Chr(12) + Chr(30) + Chr(30) + Chr(11) + Chr(18) + Chr(20)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
