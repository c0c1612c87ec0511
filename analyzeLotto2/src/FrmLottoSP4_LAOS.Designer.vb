Partial Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_LAOS))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LTOTAL = New System.Windows.Forms.Label
        Me.L_live = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ชวยเหลอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เรมแรกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เครองทใชงานอยToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.com_use = New System.Windows.Forms.ToolStripMenuItem
        Me.คลกเพอเปลยนเครองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COM01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.PanelCOM = New DevComponents.DotNetBar.PanelEx
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label48 = New System.Windows.Forms.Label
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.PanelSp = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PanelAudio = New System.Windows.Forms.Panel
        Me.Label_status = New System.Windows.Forms.Label
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.Label37 = New System.Windows.Forms.Label
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.เปลยนเลขแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ทำToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ลางขอมลแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ยายไปบคคลอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.เปลยนชอเบอรโทรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.LTOTAL_p = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.LTOTAL_c = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.LTOTAL_c4 = New System.Windows.Forms.Label
        Me.LTOTAL_p4 = New System.Windows.Forms.Label
        Me.LTOTAL4 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LTOTAL_c2 = New System.Windows.Forms.Label
        Me.LTOTAL_p2 = New System.Windows.Forms.Label
        Me.LTOTAL2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.LTOTAL_c3 = New System.Windows.Forms.Label
        Me.LTOTAL_p3 = New System.Windows.Forms.Label
        Me.LTOTAL3 = New System.Windows.Forms.Label
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LPAGE_PRICE = New System.Windows.Forms.Label
        Me.LCUST_PRICE = New System.Windows.Forms.Label
        Me.LTOTAL_PRICE = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Ltime = New DevComponents.DotNetBar.PanelEx
        Me.Button23 = New System.Windows.Forms.Button
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Backup = New System.Windows.Forms.Timer(Me.components)
        Me.Label39 = New System.Windows.Forms.Label
        Me.Timer_RunKey = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerConnection = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCkhReg = New System.Windows.Forms.Timer(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFind = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CHK_SERVER = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRow = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGoTORows = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPlaySoundArray = New System.Windows.Forms.Timer(Me.components)
        Me.Timerโปรแกรมหลุด = New System.Windows.Forms.Timer(Me.components)
        Me.Label13 = New System.Windows.Forms.Label
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonSet1Only = New DevComponents.DotNetBar.ButtonX
        Me.ButtonRows = New DevComponents.DotNetBar.ButtonX
        Me.ButtonSound = New DevComponents.DotNetBar.ButtonX
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCOM.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelSp.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 721)
        Me.Label1.Name = CompStr.GetCompString(1744)
        Me.Label1.Size = New System.Drawing.Size(55, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = CompStr.GetCompString(1744)
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 434)
        Me.Label2.Name = CompStr.GetCompString(98774)
        Me.Label2.Size = New System.Drawing.Size(100, 50)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = CompStr.GetCompString(523170)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(2, 531)
        Me.Label15.Name = CompStr.GetCompString(316082)
        Me.Label15.Size = New System.Drawing.Size(100, 25)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = CompStr.GetCompString(390080)
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LTOTAL
        '
        Me.LTOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL.ForeColor = System.Drawing.Color.White
        Me.LTOTAL.Location = New System.Drawing.Point(198, 531)
        Me.LTOTAL.Name = CompStr.GetCompString(389770)
        Me.LTOTAL.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL.TabIndex = 3
        Me.LTOTAL.Text = CompStr.GetCompString(118374)
        Me.LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_live
        '
        Me.L_live.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.L_live.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_live.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.L_live.ForeColor = System.Drawing.Color.Red
        Me.L_live.Location = New System.Drawing.Point(2, 400)
        Me.L_live.Name = CompStr.GetCompString(436876)
        Me.L_live.Size = New System.Drawing.Size(254, 28)
        Me.L_live.TabIndex = 2
        Me.L_live.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Location = New System.Drawing.Point(28, 61)
        Me.Button1.Name = CompStr.GetCompString(98870)
        Me.Button1.Size = New System.Drawing.Size(38, 27)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = CompStr.GetCompString(386814)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(70, 66)
        Me.Label16.Name = CompStr.GetCompString(319496)
        Me.Label16.Size = New System.Drawing.Size(168, 18)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = CompStr.GetCompString(525594)
        '
        'Button19
        '
        Me.Button19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button19.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button19.Location = New System.Drawing.Point(28, 92)
        Me.Button19.Name = CompStr.GetCompString(390034)
        Me.Button19.Size = New System.Drawing.Size(38, 27)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = CompStr.GetCompString(389858)
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.Location = New System.Drawing.Point(70, 95)
        Me.Label34.Name = CompStr.GetCompString(390062)
        Me.Label34.Size = New System.Drawing.Size(59, 18)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = CompStr.GetCompString(522146)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ชวยเหลอToolStripMenuItem, Me.เครองทใชงานอยToolStripMenuItem1, Me.com_use, Me.คลกเพอเปลยนเครองToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = CompStr.GetCompString(390104)
        Me.MenuStrip1.Size = New System.Drawing.Size(1186, 27)
        Me.MenuStrip1.TabIndex = 66
        Me.MenuStrip1.Text = CompStr.GetCompString(390104)
        '
        'ชวยเหลอToolStripMenuItem
        '
        Me.ชวยเหลอToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เรมแรกToolStripMenuItem, Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem})
        Me.ชวยเหลอToolStripMenuItem.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ชวยเหลอToolStripMenuItem.Name = CompStr.GetCompString(392862)
        Me.ชวยเหลอToolStripMenuItem.Size = New System.Drawing.Size(97, 23)
        Me.ชวยเหลอToolStripMenuItem.Text = CompStr.GetCompString(392914)
        Me.ชวยเหลอToolStripMenuItem.Visible = False
        '
        'เรมแรกToolStripMenuItem
        '
        Me.เรมแรกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem, Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem})
        Me.เรมแรกToolStripMenuItem.Name = CompStr.GetCompString(392940)
        Me.เรมแรกToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.เรมแรกToolStripMenuItem.Text = CompStr.GetCompString(392990)
        '
        'ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem
        '
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem.Name = CompStr.GetCompString(393010)
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem.Size = New System.Drawing.Size(774, 24)
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem.Text = CompStr.GetCompString(393148)
        '
        'กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem
        '
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem.Name = CompStr.GetCompString(393300)
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem.Size = New System.Drawing.Size(774, 24)
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem.Text = CompStr.GetCompString(393482)
        '
        'ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem
        '
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.BackColor = System.Drawing.Color.Yellow
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem})
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.Name = CompStr.GetCompString(394722)
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.Text = CompStr.GetCompString(525648)
        '
        'พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem
        '
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Name = CompStr.GetCompString(394876)
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Size = New System.Drawing.Size(593, 24)
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Text = CompStr.GetCompString(525728)
        '
        'พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem
        '
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.Name = CompStr.GetCompString(395102)
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.Size = New System.Drawing.Size(593, 24)
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.Text = CompStr.GetCompString(525814)
        '
        'เครองทใชงานอยToolStripMenuItem1
        '
        Me.เครองทใชงานอยToolStripMenuItem1.ForeColor = System.Drawing.Color.Blue
        Me.เครองทใชงานอยToolStripMenuItem1.Name = CompStr.GetCompString(398246)
        Me.เครองทใชงานอยToolStripMenuItem1.Size = New System.Drawing.Size(145, 23)
        Me.เครองทใชงานอยToolStripMenuItem1.Text = CompStr.GetCompString(398312)
        '
        'com_use
        '
        Me.com_use.AutoSize = False
        Me.com_use.BackColor = System.Drawing.Color.Yellow
        Me.com_use.Checked = True
        Me.com_use.CheckState = System.Windows.Forms.CheckState.Checked
        Me.com_use.ForeColor = System.Drawing.Color.Blue
        Me.com_use.Name = CompStr.GetCompString(398360)
        Me.com_use.Size = New System.Drawing.Size(134, 23)
        Me.com_use.Text = CompStr.GetCompString(398378)
        '
        'คลกเพอเปลยนเครองToolStripMenuItem
        '
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Enabled = False
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Name = CompStr.GetCompString(398422)
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Size = New System.Drawing.Size(172, 23)
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Text = CompStr.GetCompString(398492)
        '
        'COM01ToolStripMenuItem
        '
        Me.COM01ToolStripMenuItem.ForeColor = System.Drawing.Color.ForestGreen
        Me.COM01ToolStripMenuItem.Name = CompStr.GetCompString(398548)
        Me.COM01ToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.COM01ToolStripMenuItem.Text = CompStr.GetCompString(181106)
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(20, 275)
        Me.PanelEx1.Name = CompStr.GetCompString(100860)
        Me.PanelEx1.Size = New System.Drawing.Size(480, 135)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 67
        Me.PanelEx1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(0, 29)
        Me.Panel2.Name = CompStr.GetCompString(180882)
        Me.Panel2.Size = New System.Drawing.Size(788, 687)
        Me.Panel2.TabIndex = 68
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelEx1)
        Me.Panel4.Controls.Add(Me.DG)
        Me.Panel4.Controls.Add(Me.PanelCOM)
        Me.Panel4.Controls.Add(Me.PanelEx4)
        Me.Panel4.Controls.Add(Me.PanelSp)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(260, 0)
        Me.Panel4.Name = CompStr.GetCompString(181060)
        Me.Panel4.Size = New System.Drawing.Size(528, 687)
        Me.Panel4.TabIndex = 1
        '
        'DG
        '
        Me.DG.AllowAddNew = True
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Free
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Light3D
        Me.DG.CellButtonImage = CType(resources.GetObject(CompStr.GetCompString(398722)), System.Drawing.Image)
        Me.DG.ColumnInfo = resources.GetString(CompStr.GetCompString(398762))
        Me.DG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG.EditOptions = CType(64, C1.Win.C1FlexGrid.EditFlags)
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.Location = New System.Drawing.Point(0, 82)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = CompStr.GetCompString(398792)
        Me.DG.Rows.Count = 6
        Me.DG.Rows.DefaultSize = 26
        Me.DG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.DG.Size = New System.Drawing.Size(528, 568)
        Me.DG.StyleInfo = resources.GetString(CompStr.GetCompString(398800))
        Me.DG.TabIndex = 0
        '
        'PanelCOM
        '
        Me.PanelCOM.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelCOM.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelCOM.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelCOM.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCOM.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelCOM.Location = New System.Drawing.Point(0, 0)
        Me.PanelCOM.Name = CompStr.GetCompString(399442)
        Me.PanelCOM.Size = New System.Drawing.Size(528, 82)
        Me.PanelCOM.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelCOM.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelCOM.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelCOM.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelCOM.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelCOM.Style.GradientAngle = 90
        Me.PanelCOM.TabIndex = 73
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label48)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 3)
        Me.FlowLayoutPanel1.Name = CompStr.GetCompString(316922)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(520, 75)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label48.Location = New System.Drawing.Point(3, 3)
        Me.Label48.Margin = New System.Windows.Forms.Padding(3)
        Me.Label48.Name = CompStr.GetCompString(399462)
        Me.Label48.Size = New System.Drawing.Size(130, 28)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = CompStr.GetCompString(399480)
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = CompStr.GetCompString(128462)
        Me.PanelEx4.Size = New System.Drawing.Size(528, 652)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 68
        Me.PanelEx4.Text = CompStr.GetCompString(399762)
        Me.PanelEx4.Visible = False
        '
        'PanelSp
        '
        Me.PanelSp.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelSp.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelSp.Controls.Add(Me.ButtonX4)
        Me.PanelSp.Controls.Add(Me.ButtonX3)
        Me.PanelSp.Controls.Add(Me.ButtonX2)
        Me.PanelSp.Controls.Add(Me.LabelX13)
        Me.PanelSp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSp.Location = New System.Drawing.Point(0, 650)
        Me.PanelSp.Name = CompStr.GetCompString(399830)
        Me.PanelSp.Size = New System.Drawing.Size(528, 37)
        Me.PanelSp.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelSp.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelSp.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelSp.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelSp.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelSp.Style.GradientAngle = 90
        Me.PanelSp.TabIndex = 74
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(266, 8)
        Me.ButtonX4.Name = CompStr.GetCompString(106880)
        Me.ButtonX4.Size = New System.Drawing.Size(108, 23)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 72
        Me.ButtonX4.Text = CompStr.GetCompString(525962)
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject(CompStr.GetCompString(126010)), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(380, 3)
        Me.ButtonX3.Name = CompStr.GetCompString(2040)
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX3.Size = New System.Drawing.Size(146, 32)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem10})
        Me.ButtonX3.TabIndex = 71
        Me.ButtonX3.Text = CompStr.GetCompString(400368)
        '
        'ButtonItem9
        '
        Me.ButtonItem9.GlobalItem = False
        Me.ButtonItem9.Name = CompStr.GetCompString(180226)
        Me.ButtonItem9.Text = CompStr.GetCompString(525998)
        '
        'ButtonItem10
        '
        Me.ButtonItem10.GlobalItem = False
        Me.ButtonItem10.Name = CompStr.GetCompString(180280)
        Me.ButtonItem10.Text = CompStr.GetCompString(526064)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(94, 8)
        Me.ButtonX2.Name = CompStr.GetCompString(1960)
        Me.ButtonX2.Size = New System.Drawing.Size(166, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 70
        Me.ButtonX2.Text = CompStr.GetCompString(526144)
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Location = New System.Drawing.Point(3, 10)
        Me.LabelX13.Name = CompStr.GetCompString(128768)
        Me.LabelX13.Size = New System.Drawing.Size(111, 23)
        Me.LabelX13.TabIndex = 69
        Me.LabelX13.Text = CompStr.GetCompString(400090)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PanelAudio)
        Me.Panel3.Controls.Add(Me.Label_status)
        Me.Panel3.Controls.Add(Me.TextBoxX2)
        Me.Panel3.Controls.Add(Me.TextBoxX1)
        Me.Panel3.Controls.Add(Me.LabelX10)
        Me.Panel3.Controls.Add(Me.LabelX11)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.ListView2)
        Me.Panel3.Controls.Add(Me.ListView1)
        Me.Panel3.Controls.Add(Me.LabelX2)
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Controls.Add(Me.ButtonX5)
        Me.Panel3.Controls.Add(Me.ButtonX1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = CompStr.GetCompString(180986)
        Me.Panel3.Size = New System.Drawing.Size(260, 687)
        Me.Panel3.TabIndex = 0
        '
        'PanelAudio
        '
        Me.PanelAudio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelAudio.Location = New System.Drawing.Point(3, 642)
        Me.PanelAudio.Name = CompStr.GetCompString(116394)
        Me.PanelAudio.Size = New System.Drawing.Size(252, 45)
        Me.PanelAudio.TabIndex = 92
        Me.PanelAudio.Visible = False
        '
        'Label_status
        '
        Me.Label_status.BackColor = System.Drawing.Color.Blue
        Me.Label_status.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_status.ForeColor = System.Drawing.Color.White
        Me.Label_status.Location = New System.Drawing.Point(3, 2)
        Me.Label_status.Name = CompStr.GetCompString(119594)
        Me.Label_status.Size = New System.Drawing.Size(252, 27)
        Me.Label_status.TabIndex = 88
        Me.Label_status.Text = CompStr.GetCompString(400214)
        Me.Label_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxX2
        '
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX2.Border.Class = CompStr.GetCompString(121888)
        Me.TextBoxX2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextBoxX2, True)
        Me.TextBoxX2.Location = New System.Drawing.Point(149, 49)
        Me.TextBoxX2.MaxLength = 5
        Me.TextBoxX2.Name = CompStr.GetCompString(121918)
        Me.TextBoxX2.Size = New System.Drawing.Size(106, 33)
        Me.TextBoxX2.TabIndex = 0
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX2.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'TextBoxX1
        '
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX1.Border.Class = CompStr.GetCompString(121888)
        Me.TextBoxX1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.TextBoxX1, True)
        Me.TextBoxX1.Location = New System.Drawing.Point(3, 49)
        Me.TextBoxX1.MaxLength = 20
        Me.TextBoxX1.Name = CompStr.GetCompString(121964)
        Me.TextBoxX1.Size = New System.Drawing.Size(147, 33)
        Me.TextBoxX1.TabIndex = 0
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX1.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxX1.WatermarkFont = New System.Drawing.Font(CompStr.GetCompString(1116), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelX10.Location = New System.Drawing.Point(4, 82)
        Me.LabelX10.Name = CompStr.GetCompString(129152)
        Me.LabelX10.Size = New System.Drawing.Size(145, 23)
        Me.LabelX10.TabIndex = 5
        Me.LabelX10.Text = CompStr.GetCompString(400266)
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX11.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderBottomColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.LabelX11.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(150, 82)
        Me.LabelX11.Name = CompStr.GetCompString(129008)
        Me.LabelX11.Size = New System.Drawing.Size(105, 23)
        Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.LabelX11.TabIndex = 6
        Me.LabelX11.Text = CompStr.GetCompString(400328)
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(7, 651)
        Me.Label37.Name = CompStr.GetCompString(400552)
        Me.Label37.Size = New System.Drawing.Size(208, 32)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = CompStr.GetCompString(400570)
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.Honeydew
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView2.ForeColor = System.Drawing.Color.Black
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(149, 104)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = CompStr.GetCompString(333396)
        Me.ListView2.Size = New System.Drawing.Size(106, 538)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = CompStr.GetCompString(400718)
        Me.ColumnHeader3.Width = 37
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = CompStr.GetCompString(312434)
        Me.ColumnHeader4.Width = 100
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เปลยนเลขแผนToolStripMenuItem, Me.ทำToolStripMenuItem, Me.ลางขอมลแผนToolStripMenuItem, Me.ToolStripSeparator2, Me.ยายไปบคคลอนToolStripMenuItem})
        Me.ContextMenuStrip1.Name = CompStr.GetCompString(134422)
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(188, 98)
        '
        'เปลยนเลขแผนToolStripMenuItem
        '
        Me.เปลยนเลขแผนToolStripMenuItem.Image = CType(resources.GetObject(CompStr.GetCompString(400730)), System.Drawing.Image)
        Me.เปลยนเลขแผนToolStripMenuItem.Name = CompStr.GetCompString(400802)
        Me.เปลยนเลขแผนToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.เปลยนเลขแผนToolStripMenuItem.Text = CompStr.GetCompString(400862)
        '
        'ทำToolStripMenuItem
        '
        Me.ทำToolStripMenuItem.Image = My.Resources.Resources.save_copy
        Me.ทำToolStripMenuItem.Name = CompStr.GetCompString(400894)
        Me.ทำToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ทำToolStripMenuItem.Text = CompStr.GetCompString(400936)
        '
        'ลางขอมลแผนToolStripMenuItem
        '
        Me.ลางขอมลแผนToolStripMenuItem.Image = CType(resources.GetObject(CompStr.GetCompString(401634)), System.Drawing.Image)
        Me.ลางขอมลแผนToolStripMenuItem.Name = CompStr.GetCompString(401704)
        Me.ลางขอมลแผนToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ลางขอมลแผนToolStripMenuItem.Text = CompStr.GetCompString(401762)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = CompStr.GetCompString(134718)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(184, 6)
        '
        'ยายไปบคคลอนToolStripMenuItem
        '
        Me.ยายไปบคคลอนToolStripMenuItem.Image = CType(resources.GetObject(CompStr.GetCompString(401794)), System.Drawing.Image)
        Me.ยายไปบคคลอนToolStripMenuItem.Name = CompStr.GetCompString(401866)
        Me.ยายไปบคคลอนToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ยายไปบคคลอนToolStripMenuItem.Text = CompStr.GetCompString(401926)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.Honeydew
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(3, 104)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = CompStr.GetCompString(100692)
        Me.ListView1.Size = New System.Drawing.Size(147, 538)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = CompStr.GetCompString(3736)
        Me.ColumnHeader1.Width = 45
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = CompStr.GetCompString(3748)
        Me.ColumnHeader2.Width = 80
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เปลยนชอเบอรโทรToolStripMenuItem})
        Me.ContextMenuStrip2.Name = CompStr.GetCompString(401974)
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(181, 26)
        '
        'เปลยนชอเบอรโทรToolStripMenuItem
        '
        Me.เปลยนชอเบอรโทรToolStripMenuItem.Name = CompStr.GetCompString(402012)
        Me.เปลยนชอเบอรโทรToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.เปลยนชอเบอรโทรToolStripMenuItem.Text = CompStr.GetCompString(423274)
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(150, 26)
        Me.LabelX2.Name = CompStr.GetCompString(107220)
        Me.LabelX2.Size = New System.Drawing.Size(105, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = CompStr.GetCompString(402806)
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(4, 26)
        Me.LabelX1.Name = CompStr.GetCompString(1642)
        Me.LabelX1.Size = New System.Drawing.Size(145, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = CompStr.GetCompString(402842)
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Location = New System.Drawing.Point(149, 609)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX5.Name = CompStr.GetCompString(107590)
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX5.Size = New System.Drawing.Size(106, 37)
        Me.ButtonX5.TabIndex = 89
        Me.ButtonX5.Text = CompStr.GetCompString(400150)
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject(CompStr.GetCompString(107640)), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(3, 609)
        Me.ButtonX1.Name = CompStr.GetCompString(1820)
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX1.Size = New System.Drawing.Size(147, 37)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem3})
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = CompStr.GetCompString(400368)
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = CompStr.GetCompString(106668)
        Me.ButtonItem1.Text = CompStr.GetCompString(400402)
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = CompStr.GetCompString(125176)
        Me.ButtonItem3.Text = CompStr.GetCompString(400470)
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button16.Location = New System.Drawing.Point(28, 364)
        Me.Button16.Name = CompStr.GetCompString(423318)
        Me.Button16.Size = New System.Drawing.Size(38, 27)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = CompStr.GetCompString(402900)
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!)
        Me.Label31.Location = New System.Drawing.Point(70, 369)
        Me.Label31.Name = CompStr.GetCompString(423338)
        Me.Label31.Size = New System.Drawing.Size(168, 18)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = CompStr.GetCompString(423356)
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.LightCoral
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(2, 483)
        Me.Label32.Name = CompStr.GetCompString(402946)
        Me.Label32.Size = New System.Drawing.Size(100, 25)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = CompStr.GetCompString(159718)
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LTOTAL_p
        '
        Me.LTOTAL_p.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p.Location = New System.Drawing.Point(198, 483)
        Me.LTOTAL_p.Name = CompStr.GetCompString(403162)
        Me.LTOTAL_p.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p.TabIndex = 3
        Me.LTOTAL_p.Text = CompStr.GetCompString(523118)
        Me.LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.LightCoral
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(2, 507)
        Me.Label46.Name = CompStr.GetCompString(403182)
        Me.Label46.Size = New System.Drawing.Size(100, 25)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = CompStr.GetCompString(403200)
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c.Location = New System.Drawing.Point(198, 507)
        Me.LTOTAL_c.Name = CompStr.GetCompString(403420)
        Me.LTOTAL_c.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c.TabIndex = 3
        Me.LTOTAL_c.Text = CompStr.GetCompString(118374)
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer2
        '
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.LTOTAL_c4)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_p4)
        Me.PanelEx2.Controls.Add(Me.LTOTAL4)
        Me.PanelEx2.Controls.Add(Me.Label21)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_c)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_p)
        Me.PanelEx2.Controls.Add(Me.LTOTAL)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_c2)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_p2)
        Me.PanelEx2.Controls.Add(Me.LTOTAL2)
        Me.PanelEx2.Controls.Add(Me.Label14)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_c3)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_p3)
        Me.PanelEx2.Controls.Add(Me.LTOTAL3)
        Me.PanelEx2.Controls.Add(Me.ButtonX9)
        Me.PanelEx2.Controls.Add(Me.Label43)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Button22)
        Me.PanelEx2.Controls.Add(Me.Button10)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Button9)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.LPAGE_PRICE)
        Me.PanelEx2.Controls.Add(Me.LCUST_PRICE)
        Me.PanelEx2.Controls.Add(Me.LTOTAL_PRICE)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Button8)
        Me.PanelEx2.Controls.Add(Me.Button7)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Button6)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Button5)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Button4)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Button3)
        Me.PanelEx2.Controls.Add(Me.Label44)
        Me.PanelEx2.Controls.Add(Me.CheckBox2)
        Me.PanelEx2.Controls.Add(Me.Label46)
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Controls.Add(Me.Label32)
        Me.PanelEx2.Controls.Add(Me.Button21)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.Ltime)
        Me.PanelEx2.Controls.Add(Me.Label34)
        Me.PanelEx2.Controls.Add(Me.L_live)
        Me.PanelEx2.Controls.Add(Me.Button16)
        Me.PanelEx2.Controls.Add(Me.Button19)
        Me.PanelEx2.Controls.Add(Me.Button23)
        Me.PanelEx2.Controls.Add(Me.Button1)
        Me.PanelEx2.Controls.Add(Me.Label31)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Location = New System.Drawing.Point(792, 30)
        Me.PanelEx2.Name = CompStr.GetCompString(107064)
        Me.PanelEx2.Size = New System.Drawing.Size(392, 715)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 76
        '
        'LTOTAL_c4
        '
        Me.LTOTAL_c4.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c4.Location = New System.Drawing.Point(246, 507)
        Me.LTOTAL_c4.Name = CompStr.GetCompString(523074)
        Me.LTOTAL_c4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL_c4.TabIndex = 122
        Me.LTOTAL_c4.Text = CompStr.GetCompString(118374)
        Me.LTOTAL_c4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p4
        '
        Me.LTOTAL_p4.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p4.Location = New System.Drawing.Point(246, 483)
        Me.LTOTAL_p4.Name = CompStr.GetCompString(523096)
        Me.LTOTAL_p4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL_p4.TabIndex = 121
        Me.LTOTAL_p4.Text = CompStr.GetCompString(523118)
        Me.LTOTAL_p4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL4
        '
        Me.LTOTAL4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL4.Location = New System.Drawing.Point(246, 531)
        Me.LTOTAL4.Name = CompStr.GetCompString(523132)
        Me.LTOTAL4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL4.TabIndex = 120
        Me.LTOTAL4.Text = CompStr.GetCompString(118374)
        Me.LTOTAL4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(245, 434)
        Me.Label21.Name = CompStr.GetCompString(317390)
        Me.Label21.Size = New System.Drawing.Size(56, 50)
        Me.Label21.TabIndex = 123
        Me.Label21.Text = CompStr.GetCompString(523150)
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Green
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(149, 434)
        Me.Label20.Name = CompStr.GetCompString(317988)
        Me.Label20.Size = New System.Drawing.Size(49, 50)
        Me.Label20.TabIndex = 119
        Me.Label20.Text = CompStr.GetCompString(523226)
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTOTAL_c2
        '
        Me.LTOTAL_c2.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c2.Location = New System.Drawing.Point(150, 507)
        Me.LTOTAL_c2.Name = CompStr.GetCompString(523258)
        Me.LTOTAL_c2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c2.TabIndex = 118
        Me.LTOTAL_c2.Text = CompStr.GetCompString(118374)
        Me.LTOTAL_c2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p2
        '
        Me.LTOTAL_p2.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p2.Location = New System.Drawing.Point(150, 483)
        Me.LTOTAL_p2.Name = CompStr.GetCompString(523280)
        Me.LTOTAL_p2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p2.TabIndex = 116
        Me.LTOTAL_p2.Text = CompStr.GetCompString(523118)
        Me.LTOTAL_p2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL2
        '
        Me.LTOTAL2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL2.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL2.Location = New System.Drawing.Point(150, 531)
        Me.LTOTAL2.Name = CompStr.GetCompString(523302)
        Me.LTOTAL2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL2.TabIndex = 117
        Me.LTOTAL2.Text = CompStr.GetCompString(118374)
        Me.LTOTAL2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(101, 434)
        Me.Label14.Name = CompStr.GetCompString(320092)
        Me.Label14.Size = New System.Drawing.Size(49, 50)
        Me.Label14.TabIndex = 115
        Me.Label14.Text = CompStr.GetCompString(523320)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTOTAL_c3
        '
        Me.LTOTAL_c3.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c3.Location = New System.Drawing.Point(102, 507)
        Me.LTOTAL_c3.Name = CompStr.GetCompString(523352)
        Me.LTOTAL_c3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c3.TabIndex = 114
        Me.LTOTAL_c3.Text = CompStr.GetCompString(118374)
        Me.LTOTAL_c3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p3
        '
        Me.LTOTAL_p3.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p3.Location = New System.Drawing.Point(102, 483)
        Me.LTOTAL_p3.Name = CompStr.GetCompString(523374)
        Me.LTOTAL_p3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p3.TabIndex = 112
        Me.LTOTAL_p3.Text = CompStr.GetCompString(523118)
        Me.LTOTAL_p3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL3
        '
        Me.LTOTAL3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL3.Location = New System.Drawing.Point(102, 531)
        Me.LTOTAL3.Name = CompStr.GetCompString(523396)
        Me.LTOTAL3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL3.TabIndex = 113
        Me.LTOTAL3.Text = CompStr.GetCompString(118374)
        Me.LTOTAL3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Image = CType(resources.GetObject(CompStr.GetCompString(107482)), System.Drawing.Image)
        Me.ButtonX9.Location = New System.Drawing.Point(329, 49)
        Me.ButtonX9.Name = CompStr.GetCompString(107514)
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10, 0, 10, 0)
        Me.ButtonX9.Size = New System.Drawing.Size(63, 28)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 98
        Me.ButtonX9.Text = CompStr.GetCompString(399528)
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(254, 156)
        Me.Label43.Name = CompStr.GetCompString(404508)
        Me.Label43.Size = New System.Drawing.Size(66, 18)
        Me.Label43.TabIndex = 91
        Me.Label43.Text = CompStr.GetCompString(404526)
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(70, 331)
        Me.Label12.Name = CompStr.GetCompString(320542)
        Me.Label12.Size = New System.Drawing.Size(127, 18)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = CompStr.GetCompString(389994)
        '
        'Button22
        '
        Me.Button22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button22.Location = New System.Drawing.Point(187, 152)
        Me.Button22.Name = CompStr.GetCompString(404546)
        Me.Button22.Size = New System.Drawing.Size(63, 27)
        Me.Button22.TabIndex = 90
        Me.Button22.Text = CompStr.GetCompString(404566)
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button10.Location = New System.Drawing.Point(29, 327)
        Me.Button10.Name = CompStr.GetCompString(389932)
        Me.Button10.Size = New System.Drawing.Size(38, 27)
        Me.Button10.TabIndex = 110
        Me.Button10.Text = CompStr.GetCompString(389952)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(254, 118)
        Me.Label11.Name = CompStr.GetCompString(316372)
        Me.Label11.Size = New System.Drawing.Size(135, 18)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = CompStr.GetCompString(404464)
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button9.Image = CType(resources.GetObject(CompStr.GetCompString(526200)), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(187, 111)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = CompStr.GetCompString(389906)
        Me.Button9.Size = New System.Drawing.Size(63, 32)
        Me.Button9.TabIndex = 108
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button9, CompStr.GetCompString(404368))
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(300, 434)
        Me.Label10.Name = CompStr.GetCompString(316142)
        Me.Label10.Size = New System.Drawing.Size(89, 50)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = CompStr.GetCompString(384936)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gold
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(197, 434)
        Me.Label9.Name = CompStr.GetCompString(320280)
        Me.Label9.Size = New System.Drawing.Size(49, 50)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = CompStr.GetCompString(523414)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPAGE_PRICE
        '
        Me.LPAGE_PRICE.BackColor = System.Drawing.Color.SeaGreen
        Me.LPAGE_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPAGE_PRICE.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LPAGE_PRICE.ForeColor = System.Drawing.Color.White
        Me.LPAGE_PRICE.Location = New System.Drawing.Point(300, 483)
        Me.LPAGE_PRICE.Name = CompStr.GetCompString(523448)
        Me.LPAGE_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LPAGE_PRICE.TabIndex = 105
        Me.LPAGE_PRICE.Text = CompStr.GetCompString(523474)
        Me.LPAGE_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCUST_PRICE
        '
        Me.LCUST_PRICE.BackColor = System.Drawing.Color.SeaGreen
        Me.LCUST_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCUST_PRICE.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LCUST_PRICE.ForeColor = System.Drawing.Color.White
        Me.LCUST_PRICE.Location = New System.Drawing.Point(300, 507)
        Me.LCUST_PRICE.Name = CompStr.GetCompString(523502)
        Me.LCUST_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LCUST_PRICE.TabIndex = 104
        Me.LCUST_PRICE.Text = CompStr.GetCompString(118374)
        Me.LCUST_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_PRICE
        '
        Me.LTOTAL_PRICE.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.LTOTAL_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_PRICE.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_PRICE.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_PRICE.Location = New System.Drawing.Point(300, 531)
        Me.LTOTAL_PRICE.Name = CompStr.GetCompString(523528)
        Me.LTOTAL_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LTOTAL_PRICE.TabIndex = 103
        Me.LTOTAL_PRICE.Text = CompStr.GetCompString(118374)
        Me.LTOTAL_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(70, 297)
        Me.Label8.Name = CompStr.GetCompString(103428)
        Me.Label8.Size = New System.Drawing.Size(62, 18)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = CompStr.GetCompString(137204)
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button8.Location = New System.Drawing.Point(28, 294)
        Me.Button8.Name = CompStr.GetCompString(151660)
        Me.Button8.Size = New System.Drawing.Size(38, 27)
        Me.Button8.TabIndex = 100
        Me.Button8.Text = CompStr.GetCompString(389924)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button7.Location = New System.Drawing.Point(28, 259)
        Me.Button7.Name = CompStr.GetCompString(151738)
        Me.Button7.Size = New System.Drawing.Size(38, 27)
        Me.Button7.TabIndex = 99
        Me.Button7.Text = CompStr.GetCompString(389898)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(70, 263)
        Me.Label7.Name = CompStr.GetCompString(103362)
        Me.Label7.Size = New System.Drawing.Size(63, 18)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = CompStr.GetCompString(522272)
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(70, 227)
        Me.Label6.Name = CompStr.GetCompString(103346)
        Me.Label6.Size = New System.Drawing.Size(93, 18)
        Me.Label6.TabIndex = 98
        Me.Label6.Text = CompStr.GetCompString(522240)
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button6.Location = New System.Drawing.Point(28, 224)
        Me.Button6.Name = CompStr.GetCompString(138406)
        Me.Button6.Size = New System.Drawing.Size(38, 27)
        Me.Button6.TabIndex = 97
        Me.Button6.Text = CompStr.GetCompString(389890)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(70, 194)
        Me.Label5.Name = CompStr.GetCompString(103318)
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.TabIndex = 96
        Me.Label5.Text = CompStr.GetCompString(522210)
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button5.Location = New System.Drawing.Point(28, 191)
        Me.Button5.Name = CompStr.GetCompString(110720)
        Me.Button5.Size = New System.Drawing.Size(38, 27)
        Me.Button5.TabIndex = 95
        Me.Button5.Text = CompStr.GetCompString(389882)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(70, 161)
        Me.Label4.Name = CompStr.GetCompString(103284)
        Me.Label4.Size = New System.Drawing.Size(63, 18)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = CompStr.GetCompString(522188)
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button4.Location = New System.Drawing.Point(28, 158)
        Me.Button4.Name = CompStr.GetCompString(110602)
        Me.Button4.Size = New System.Drawing.Size(38, 27)
        Me.Button4.TabIndex = 93
        Me.Button4.Text = CompStr.GetCompString(389874)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 128)
        Me.Label3.Name = CompStr.GetCompString(98910)
        Me.Label3.Size = New System.Drawing.Size(63, 18)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = CompStr.GetCompString(522166)
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button3.Location = New System.Drawing.Point(28, 125)
        Me.Button3.Name = CompStr.GetCompString(110568)
        Me.Button3.Size = New System.Drawing.Size(38, 27)
        Me.Button3.TabIndex = 91
        Me.Button3.Text = CompStr.GetCompString(389866)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(255, 652)
        Me.Label44.Name = CompStr.GetCompString(404446)
        Me.Label44.Size = New System.Drawing.Size(135, 18)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = CompStr.GetCompString(404464)
        Me.Label44.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(8, 39)
        Me.CheckBox2.Name = CompStr.GetCompString(332786)
        Me.CheckBox2.Size = New System.Drawing.Size(301, 20)
        Me.CheckBox2.TabIndex = 85
        Me.CheckBox2.Text = CompStr.GetCompString(404580)
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button21.Image = CType(resources.GetObject(CompStr.GetCompString(404054)), System.Drawing.Image)
        Me.Button21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button21.Location = New System.Drawing.Point(262, 399)
        Me.Button21.Name = CompStr.GetCompString(404086)
        Me.Button21.Size = New System.Drawing.Size(128, 30)
        Me.Button21.TabIndex = 84
        Me.Button21.Text = CompStr.GetCompString(404106)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = CompStr.GetCompString(113254)
        Me.PanelEx3.Size = New System.Drawing.Size(172, 37)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 77
        Me.PanelEx3.Text = CompStr.GetCompString(423538)
        '
        'Ltime
        '
        Me.Ltime.CanvasColor = System.Drawing.SystemColors.Control
        Me.Ltime.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Ltime.Font = New System.Drawing.Font(CompStr.GetCompString(370536), 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltime.Location = New System.Drawing.Point(171, 0)
        Me.Ltime.Name = CompStr.GetCompString(404758)
        Me.Ltime.Size = New System.Drawing.Size(198, 37)
        Me.Ltime.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Ltime.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ltime.Style.BackColor2.Color = System.Drawing.Color.Gray
        Me.Ltime.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Ltime.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Ltime.Style.ForeColor.Color = System.Drawing.Color.Yellow
        Me.Ltime.Style.GradientAngle = 250
        Me.Ltime.TabIndex = 76
        Me.Ltime.Text = CompStr.GetCompString(103444)
        '
        'Button23
        '
        Me.Button23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button23.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button23.Image = CType(resources.GetObject(CompStr.GetCompString(404772)), System.Drawing.Image)
        Me.Button23.Location = New System.Drawing.Point(119, 564)
        Me.Button23.Margin = New System.Windows.Forms.Padding(0)
        Me.Button23.Name = CompStr.GetCompString(404804)
        Me.Button23.Size = New System.Drawing.Size(63, 41)
        Me.Button23.TabIndex = 5
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button23, CompStr.GetCompString(404368))
        Me.Button23.UseVisualStyleBackColor = True
        Me.Button23.Visible = False
        '
        'TimerShowSum
        '
        Me.TimerShowSum.Interval = 50
        '
        'Timer_Backup
        '
        Me.Timer_Backup.Interval = 1000
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(881, 2)
        Me.Label39.Name = CompStr.GetCompString(405128)
        Me.Label39.Size = New System.Drawing.Size(302, 23)
        Me.Label39.TabIndex = 85
        Me.Label39.Text = CompStr.GetCompString(405146)
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer_RunKey
        '
        Me.Timer_RunKey.Interval = 10
        '
        'TimerConnection
        '
        Me.TimerConnection.Interval = 800
        '
        'TimerCkhReg
        '
        Me.TimerCkhReg.Interval = 5000
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Green
        '
        'Timer4
        '
        Me.Timer4.Interval = 300
        '
        'TimerFind
        '
        '
        'Timer5
        '
        Me.Timer5.Interval = 500
        '
        'Timer_CHK_SERVER
        '
        Me.Timer_CHK_SERVER.Interval = 5000
        '
        'TimerRow
        '
        Me.TimerRow.Interval = 1000
        '
        'TimerGoTORows
        '
        Me.TimerGoTORows.Interval = 200
        '
        'TimerPlaySoundArray
        '
        Me.TimerPlaySoundArray.Interval = 200
        '
        'Timerโปรแกรมหลุด
        '
        Me.Timerโปรแกรมหลุด.Interval = 5000
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(419, 724)
        Me.Label13.Name = CompStr.GetCompString(316414)
        Me.Label13.Size = New System.Drawing.Size(301, 16)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = CompStr.GetCompString(526230)
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Image = CType(resources.GetObject(CompStr.GetCompString(316654)), System.Drawing.Image)
        Me.ButtonX10.Location = New System.Drawing.Point(1122, 0)
        Me.ButtonX10.Name = CompStr.GetCompString(106186)
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10, 0, 10, 0)
        Me.ButtonX10.Size = New System.Drawing.Size(63, 28)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 99
        Me.ButtonX10.Text = CompStr.GetCompString(406850)
        Me.ButtonX10.Visible = False
        '
        'ButtonSet1Only
        '
        Me.ButtonSet1Only.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSet1Only.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSet1Only.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonSet1Only.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSet1Only.FocusCuesEnabled = False
        Me.ButtonSet1Only.Image = My.Resources.Resources.gem_okay
        Me.ButtonSet1Only.Location = New System.Drawing.Point(185, 718)
        Me.ButtonSet1Only.Name = CompStr.GetCompString(526338)
        Me.ButtonSet1Only.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonSet1Only.Size = New System.Drawing.Size(228, 25)
        Me.ButtonSet1Only.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonSet1Only.TabIndex = 97
        Me.ButtonSet1Only.Text = CompStr.GetCompString(526370)
        Me.ButtonSet1Only.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonSet1Only.Tooltip = CompStr.GetCompString(526370)
        '
        'ButtonRows
        '
        Me.ButtonRows.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRows.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonRows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRows.FocusCuesEnabled = False
        Me.ButtonRows.Image = My.Resources.Resources.gem_okay
        Me.ButtonRows.Location = New System.Drawing.Point(82, 718)
        Me.ButtonRows.Name = CompStr.GetCompString(406862)
        Me.ButtonRows.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonRows.Size = New System.Drawing.Size(99, 25)
        Me.ButtonRows.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonRows.TabIndex = 96
        Me.ButtonRows.Text = CompStr.GetCompString(406886)
        Me.ButtonRows.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonRows.Tooltip = CompStr.GetCompString(406910)
        '
        'ButtonSound
        '
        Me.ButtonSound.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSound.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonSound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSound.FocusCuesEnabled = False
        Me.ButtonSound.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonSound.Image = My.Resources.Resources.sound_low
        Me.ButtonSound.Location = New System.Drawing.Point(2, 718)
        Me.ButtonSound.Name = CompStr.GetCompString(407360)
        Me.ButtonSound.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonSound.Size = New System.Drawing.Size(76, 25)
        Me.ButtonSound.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonSound.TabIndex = 95
        Me.ButtonSound.Text = CompStr.GetCompString(407386)
        Me.ButtonSound.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ButtonSound.Tooltip = CompStr.GetCompString(407408)
        '
        'FrmLottoSP4_LAOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1186, 746)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ButtonX10)
        Me.Controls.Add(Me.ButtonSet1Only)
        Me.Controls.Add(Me.ButtonRows)
        Me.Controls.Add(Me.ButtonSound)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(CompStr.GetCompString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject(CompStr.GetCompString(107698)), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = CompStr.GetCompString(526438)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CompStr.GetCompString(526474)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCOM.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelSp.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
