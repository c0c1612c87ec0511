Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents L2up As System.Windows.Forms.Label
    Friend WithEvents L3up As System.Windows.Forms.Label
    Friend WithEvents L2down As System.Windows.Forms.Label
    Friend WithEvents L3down As System.Windows.Forms.Label
    Friend WithEvents L2tod As System.Windows.Forms.Label
    Friend WithEvents LrunUp As System.Windows.Forms.Label
    Friend WithEvents L3tod As System.Windows.Forms.Label
    Friend WithEvents LrunDown As System.Windows.Forms.Label
    Friend WithEvents LTrun As System.Windows.Forms.Label
    Friend WithEvents LT2 As System.Windows.Forms.Label
    Friend WithEvents LT3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL As System.Windows.Forms.Label
    Friend WithEvents Timerเวลา As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timerเลขปิด = New Timer(Me.components)
        Me.Timerโปรแกรมหลุด = New Timer(Me.components)
        Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เรมแรกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ALT_F9 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Ltime = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.LTOTAL_c23 = New System.Windows.Forms.Label
        Me.LTOTAL_p23 = New System.Windows.Forms.Label
        Me.LTOTAL23 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.com_use = New System.Windows.Forms.ToolStripMenuItem
        Me.เครองทใชงานอยToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.COM01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.คลกเพอเปลยนเครองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ลางขอมลแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.เปลยนชอเบอรโทรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.Label39 = New System.Windows.Forms.Label
        Me.เปลยนเลขแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Timer_RunKey = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Panel_กรอกอย่างง่าย = New DevComponents.DotNetBar.PanelEx
        Me.Ttod = New System.Windows.Forms.TextBox
        Me.Tdown = New System.Windows.Forms.TextBox
        Me.Tup = New System.Windows.Forms.TextBox
        Me.Tnum = New System.Windows.Forms.TextBox
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.Buttonซ่อน = New DevComponents.DotNetBar.ButtonX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.Buttonอย่างง่าย = New DevComponents.DotNetBar.ButtonX
        Me.CheckBoxกลับ = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.CheckBoxMoney = New System.Windows.Forms.CheckBox
        Me.TimerCkhReg = New System.Windows.Forms.Timer(Me.components)
        Me.Check2Tod = New System.Windows.Forms.CheckBox
        Me.Check3Down = New System.Windows.Forms.CheckBox
        Me.Check2Down = New System.Windows.Forms.CheckBox
        Me.Check2UP = New System.Windows.Forms.CheckBox
        Me.CheckBox3Tod = New System.Windows.Forms.CheckBox
        Me.Check3UP = New System.Windows.Forms.CheckBox
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter(Me.components)
        Me.Timerขยายหน้าจอ = New System.Windows.Forms.Timer(Me.components)
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.TimerFind = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ยายไปบคคลอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_CHK_SERVER = New System.Windows.Forms.Timer(Me.components)
        Me.Label_status = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.TimerRow = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGoTORows = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPlaySoundArray = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ทำToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label45 = New System.Windows.Forms.Label
        Me.Button24 = New System.Windows.Forms.Button
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.PanelSp = New DevComponents.DotNetBar.PanelEx
        Me.CheckBoxCal = New System.Windows.Forms.CheckBox
        Me.TimerISError = New System.Windows.Forms.Timer(Me.components)
        Me.PanelServer = New DevComponents.DotNetBar.PanelEx
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.Labelshowkey = New System.Windows.Forms.Label
        Me.ButtonShowkey = New System.Windows.Forms.Button
        Me.CheckBoxMoney2 = New System.Windows.Forms.CheckBox
        Me.L1 = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.PanelCOM = New DevComponents.DotNetBar.PanelEx
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.ButtonMMain = New DevComponents.DotNetBar.ButtonX
        Me.ButtonCust = New DevComponents.DotNetBar.ButtonX
        Me.Label48 = New System.Windows.Forms.Label
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.PanelSHowError = New DevComponents.DotNetBar.PanelEx
        Me.TimerError = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonKAB = New DevComponents.DotNetBar.ButtonX
        Me.ButtonSound = New DevComponents.DotNetBar.ButtonX
        Me.ButtonRows = New DevComponents.DotNetBar.ButtonX
        Me.ButtonRefreshCust = New DevComponents.DotNetBar.ButtonX
        Me.Panelart = New DevComponents.DotNetBar.PanelEx
        Me.TimerArt = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.พมพยอดของแผนทเลอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.พมพสลป80mmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพA4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพยอดของรหสทเลอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพสลป80mmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพA4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.แสดงยอดรายแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Labelonline = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.Timeronline = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.LabelselectNo = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.LabelselectPage = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelselectNanr = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.ButtonPrintSlip = New DevComponents.DotNetBar.ButtonX
        Me.ButtonPrintA4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonPosition = New DevComponents.DotNetBar.ButtonX
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.Labelshowun = New System.Windows.Forms.Label
        Me.ButtonShowUn = New System.Windows.Forms.Button
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.Label41 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.L2 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.คนหาตวเลของรหสToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.L4tod_c = New System.Windows.Forms.Label
        Me.L5tod_c = New System.Windows.Forms.Label
        Me.L5tod_p = New System.Windows.Forms.Label
        Me.L5tod = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.L4tod_p = New System.Windows.Forms.Label
        Me.L4tod = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.PanelAudio = New System.Windows.Forms.Panel
        Me.labelStatus = New System.Windows.Forms.Label
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.PanelSHowError2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonF11 = New System.Windows.Forms.Button
        Me.LabelF11 = New System.Windows.Forms.Label
        Me.Label_msg_45T = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.L2up = New System.Windows.Forms.Label
        Me.L3up = New System.Windows.Forms.Label
        Me.L2down = New System.Windows.Forms.Label
        Me.L3down = New System.Windows.Forms.Label
        Me.L2tod = New System.Windows.Forms.Label
        Me.LrunUp = New System.Windows.Forms.Label
        Me.L3tod = New System.Windows.Forms.Label
        Me.LrunDown = New System.Windows.Forms.Label
        Me.LTrun = New System.Windows.Forms.Label
        Me.LT2 = New System.Windows.Forms.Label
        Me.LT3 = New System.Windows.Forms.Label
        Me.LTOTAL = New System.Windows.Forms.Label
        Me.Timerเวลา = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonF10 = New System.Windows.Forms.Button
        Me.LabelF10 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.L2up_p = New System.Windows.Forms.Label
        Me.L3up_p = New System.Windows.Forms.Label
        Me.L2down_p = New System.Windows.Forms.Label
        Me.L3down_p = New System.Windows.Forms.Label
        Me.L2tod_p = New System.Windows.Forms.Label
        Me.LrunUp_p = New System.Windows.Forms.Label
        Me.L3tod_p = New System.Windows.Forms.Label
        Me.LrunDown_p = New System.Windows.Forms.Label
        Me.LTrun_p = New System.Windows.Forms.Label
        Me.LT2_p = New System.Windows.Forms.Label
        Me.LT3_p = New System.Windows.Forms.Label
        Me.LTOTAL_p = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.L2up_c = New System.Windows.Forms.Label
        Me.L3up_c = New System.Windows.Forms.Label
        Me.L2down_c = New System.Windows.Forms.Label
        Me.L3down_c = New System.Windows.Forms.Label
        Me.L2tod_c = New System.Windows.Forms.Label
        Me.LrunUp_c = New System.Windows.Forms.Label
        Me.L3tod_c = New System.Windows.Forms.Label
        Me.LrunDown_c = New System.Windows.Forms.Label
        Me.LTrun_c = New System.Windows.Forms.Label
        Me.LT2_c = New System.Windows.Forms.Label
        Me.LT3_c = New System.Windows.Forms.Label
        Me.LTOTAL_c = New System.Windows.Forms.Label
        Me.Timerโพกัสแผ่น = New System.Windows.Forms.Timer(Me.components)
        Me.ชวยเหลอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เทคนคการกรอกจวเลขToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.เมนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดรวมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.F1 = New System.Windows.Forms.ToolStripMenuItem
        Me.F2 = New System.Windows.Forms.ToolStripMenuItem
        Me.F3 = New System.Windows.Forms.ToolStripMenuItem
        Me.F4 = New System.Windows.Forms.ToolStripMenuItem
        Me.F5 = New System.Windows.Forms.ToolStripMenuItem
        Me.F6 = New System.Windows.Forms.ToolStripMenuItem
        Me.F7 = New System.Windows.Forms.ToolStripMenuItem
        Me.F8 = New System.Windows.Forms.ToolStripMenuItem
        Me.F9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดสงออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF4 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF5 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF6 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF7 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF8 = New System.Windows.Forms.ToolStripMenuItem
        Me.SF9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดรวมอนดบสงสดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดรวมสงออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตงคาหวกระดาษToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.L2s = New System.Windows.Forms.Label
        Me.LBk = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'The menu items sit in ContextMenuStrip1, which the grid opens on a right click.
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาทToolStripMenuItem, Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาทToolStripMenuItem, Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาทToolStripMenuItem, Me.เรมแรกToolStripMenuItem, Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem, Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem, Me.ToolStripMenuItem1, Me.ALT_F1, Me.ALT_F2, Me.ALT_F3, Me.ALT_F4, Me.ALT_F5, Me.ALT_F6, Me.ALT_F7, Me.ALT_F8, Me.ALT_F9, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.com_use, Me.เครองทใชงานอยToolStripMenuItem1, Me.COM01ToolStripMenuItem, Me.คลกเพอเปลยนเครองToolStripMenuItem, Me.ลางขอมลแผนToolStripMenuItem, Me.เปลยนชอเบอรโทรToolStripMenuItem, Me.เปลยนเลขแผนToolStripMenuItem, Me.ToolStripSeparator2, Me.ยายไปบคคลอนToolStripMenuItem, Me.ทำToolStripMenuItem, Me.เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem, Me.ToolStripSeparator3, Me.พมพยอดของแผนทเลอกToolStripMenuItem, Me.ToolStripSeparator4, Me.พมพสลป80mmToolStripMenuItem, Me.พมพA4ToolStripMenuItem, Me.พมพยอดของรหสทเลอกToolStripMenuItem, Me.พมพสลป80mmToolStripMenuItem1, Me.พมพA4ToolStripMenuItem1, Me.ToolStripMenuItem6, Me.ToolStripSeparator5, Me.แสดงยอดรายแผนToolStripMenuItem, Me.คนหาตวเลของรหสToolStripMenuItem, Me.ชวยเหลอToolStripMenuItem, Me.เทคนคการกรอกจวเลขToolStripMenuItem, Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem, Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem, Me.กรอกToolStripMenuItem, Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem, Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem, Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem, Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem, Me.เมนToolStripMenuItem, Me.ยอดรวมToolStripMenuItem, Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.F6, Me.F7, Me.F8, Me.F9, Me.ยอดสงออกToolStripMenuItem, Me.SF1, Me.SF2, Me.SF3, Me.SF4, Me.SF5, Me.SF6, Me.SF7, Me.SF8, Me.SF9, Me.ยอดรวมอนดบสงสดToolStripMenuItem, Me.ยอดรวมสงออกToolStripMenuItem, Me.ตงคาหวกระดาษToolStripMenuItem})
        Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาท"
        Me.พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาทToolStripMenuItem.Text = "พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาท"
        Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาทToolStripMenuItem.Text = "พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาท"
        Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาทToolStripMenuItem.Text = "พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาท"
        Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาทToolStripMenuItem.Text = "พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาท"
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาท"
        Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาท"
        Me.พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาทToolStripMenuItem.Text = "พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาท"
        Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาทToolStripMenuItem.Text = "พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาท"
        Me.เรมแรกToolStripMenuItem.Text = "เรมแรก"
        Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem.Text = "กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานได"
        Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem.Text = "ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชได"
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        Me.ALT_F1.Text = "ALT_F1"
        Me.ALT_F2.Text = "ALT_F2"
        Me.ALT_F3.Text = "ALT_F3"
        Me.ALT_F4.Text = "ALT_F4"
        Me.ALT_F5.Text = "ALT_F5"
        Me.ALT_F6.Text = "ALT_F6"
        Me.ALT_F7.Text = "ALT_F7"
        Me.ALT_F8.Text = "ALT_F8"
        Me.ALT_F9.Text = "ALT_F9"
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        Me.ToolStripMenuItem3.Text = "ToolStripMenuItem3"
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        Me.ToolStripMenuItem5.Text = "ToolStripMenuItem5"
        Me.com_use.Text = "com_use"
        Me.เครองทใชงานอยToolStripMenuItem1.Text = "เครองทใชงานอย"
        Me.COM01ToolStripMenuItem.Text = "COM01"
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Text = "คลกเพอเปลยนเครอง"
        Me.ลางขอมลแผนToolStripMenuItem.Text = "ลางขอมลแผน"
        Me.เปลยนชอเบอรโทรToolStripMenuItem.Text = "เปลยนชอเบอรโทร"
        Me.เปลยนเลขแผนToolStripMenuItem.Text = "เปลยนเลขแผน"
        Me.ยายไปบคคลอนToolStripMenuItem.Text = "ยายไปบคคลอน"
        Me.ทำToolStripMenuItem.Text = "ทำ"
        Me.เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem.Text = "เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาท"
        Me.พมพยอดของแผนทเลอกToolStripMenuItem.Text = "พมพยอดของแผนทเลอก"
        Me.พมพสลป80mmToolStripMenuItem.Text = "พมพสลป80mm"
        Me.พมพA4ToolStripMenuItem.Text = "พมพA4"
        Me.พมพยอดของรหสทเลอกToolStripMenuItem.Text = "พมพยอดของรหสทเลอก"
        Me.พมพสลป80mmToolStripMenuItem1.Text = "พมพสลป80mm"
        Me.พมพA4ToolStripMenuItem1.Text = "พมพA4"
        Me.ToolStripMenuItem6.Text = "ToolStripMenuItem6"
        Me.แสดงยอดรายแผนToolStripMenuItem.Text = "แสดงยอดรายแผน"
        Me.คนหาตวเลของรหสToolStripMenuItem.Text = "คนหาตวเลของรหส"
        Me.ชวยเหลอToolStripMenuItem.Text = "ชวยเหลอ"
        Me.เทคนคการกรอกจวเลขToolStripMenuItem.Text = "เทคนคการกรอกจวเลข"
        Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem.Text = "กรอกจะไดตวเลขดงน00112233445566778899"
        Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem.Text = "กรอก9จะไดตวเลขดงน09192939495969798999"
        Me.กรอกToolStripMenuItem.Text = "กรอก"
        Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem.Text = "กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505"
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.Text = "ตวอยางการกรอกบนแถบสเหลอง"
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100จะได25บน100บาท"
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาท"
        Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem.Text = "ตวอยางการกรอกลางแถบสเขยว"
        Me.เมนToolStripMenuItem.Text = "เมน"
        Me.ยอดรวมToolStripMenuItem.Text = "ยอดรวม"
        Me.F1.Text = "F1"
        Me.F2.Text = "F2"
        Me.F3.Text = "F3"
        Me.F4.Text = "F4"
        Me.F5.Text = "F5"
        Me.F6.Text = "F6"
        Me.F7.Text = "F7"
        Me.F8.Text = "F8"
        Me.F9.Text = "F9"
        Me.ยอดสงออกToolStripMenuItem.Text = "ยอดสงออก"
        Me.SF1.Text = "SF1"
        Me.SF2.Text = "SF2"
        Me.SF3.Text = "SF3"
        Me.SF4.Text = "SF4"
        Me.SF5.Text = "SF5"
        Me.SF6.Text = "SF6"
        Me.SF7.Text = "SF7"
        Me.SF8.Text = "SF8"
        Me.SF9.Text = "SF9"
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Text = "ยอดรวมอนดบสงสด"
        Me.ยอดรวมสงออกToolStripMenuItem.Text = "ยอดรวมสงออก"
        Me.ตงคาหวกระดาษToolStripMenuItem.Text = "ตงคาหวกระดาษ"
        '
        'The column headers, shared out over the list views in order.
        '
        Me.L1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader5})
        Me.L1.View = System.Windows.Forms.View.Details
        Me.L1.FullRowSelect = True
        Me.L2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.L2.View = System.Windows.Forms.View.Details
        Me.L2.FullRowSelect = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.FullRowSelect = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.FullRowSelect = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(650, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 26)
        Me.Label29.TabIndex = 0
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(754, 28)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 26)
        Me.Button14.TabIndex = 1
        Me.Button14.Text = "Button14"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(858, 28)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 26)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "Button17"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(962, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 26)
        Me.Label33.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(1066, 28)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 26)
        Me.Label35.TabIndex = 4
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(650, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 26)
        Me.Label36.TabIndex = 5
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(754, 58)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 26)
        Me.Button18.TabIndex = 6
        Me.Button18.Text = "Button18"
        '
        'PanelEx2
        '
        Me.PanelEx2.Location = New System.Drawing.Point(858, 58)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx2.TabIndex = 7
        '
        'Ltime
        '
        Me.Ltime.Location = New System.Drawing.Point(962, 58)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(100, 26)
        Me.Ltime.TabIndex = 8
        '
        'PanelEx3
        '
        Me.PanelEx3.Location = New System.Drawing.Point(1066, 58)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx3.TabIndex = 9
        '
        'LTOTAL_c23
        '
        Me.LTOTAL_c23.Location = New System.Drawing.Point(650, 88)
        Me.LTOTAL_c23.Name = "LTOTAL_c23"
        Me.LTOTAL_c23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_c23.TabIndex = 10
        Me.LTOTAL_c23.Text = "0"
        Me.LTOTAL_c23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p23
        '
        Me.LTOTAL_p23.Location = New System.Drawing.Point(754, 88)
        Me.LTOTAL_p23.Name = "LTOTAL_p23"
        Me.LTOTAL_p23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_p23.TabIndex = 11
        Me.LTOTAL_p23.Text = "0"
        Me.LTOTAL_p23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL23
        '
        Me.LTOTAL23.Location = New System.Drawing.Point(858, 88)
        Me.LTOTAL23.Name = "LTOTAL23"
        Me.LTOTAL23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL23.TabIndex = 12
        Me.LTOTAL23.Text = "0"
        Me.LTOTAL23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(962, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 26)
        Me.Label40.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(1066, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 26)
        Me.Label37.TabIndex = 14
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(650, 118)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 26)
        Me.Label38.TabIndex = 15
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(754, 118)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 26)
        Me.Button20.TabIndex = 16
        Me.Button20.Text = "Button20"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(858, 118)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 26)
        Me.Button21.TabIndex = 17
        Me.Button21.Text = "Button21"
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(962, 118)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX1.TabIndex = 18
        Me.ButtonX1.Text = "ButtonX1"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(1066, 118)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 26)
        Me.Label39.TabIndex = 19
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(650, 148)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 26)
        Me.CheckBox2.TabIndex = 20
        Me.CheckBox2.Text = "CheckBox2"
        '
        'PanelEx4
        '
        Me.PanelEx4.Location = New System.Drawing.Point(754, 148)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx4.TabIndex = 21
        '
        'Panel_กรอกอย่างง่าย
        '
        Me.Panel_กรอกอย่างง่าย.Location = New System.Drawing.Point(858, 148)
        Me.Panel_กรอกอย่างง่าย.Name = "Panel_กรอกอย่างง่าย"
        Me.Panel_กรอกอย่างง่าย.Size = New System.Drawing.Size(100, 26)
        Me.Panel_กรอกอย่างง่าย.TabIndex = 22
        '
        'Ttod
        '
        Me.Ttod.Location = New System.Drawing.Point(962, 148)
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(100, 26)
        Me.Ttod.TabIndex = 23
        '
        'Tdown
        '
        Me.Tdown.Location = New System.Drawing.Point(1066, 148)
        Me.Tdown.Name = "Tdown"
        Me.Tdown.Size = New System.Drawing.Size(100, 26)
        Me.Tdown.TabIndex = 24
        '
        'Tup
        '
        Me.Tup.Location = New System.Drawing.Point(650, 178)
        Me.Tup.Name = "Tup"
        Me.Tup.Size = New System.Drawing.Size(100, 26)
        Me.Tup.TabIndex = 25
        '
        'Tnum
        '
        Me.Tnum.Location = New System.Drawing.Point(754, 178)
        Me.Tnum.Name = "Tnum"
        Me.Tnum.Size = New System.Drawing.Size(100, 26)
        Me.Tnum.TabIndex = 26
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(858, 178)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(100, 26)
        Me.LabelX7.TabIndex = 27
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(962, 178)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(100, 26)
        Me.LabelX6.TabIndex = 28
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(1066, 178)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(100, 26)
        Me.LabelX5.TabIndex = 29
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(650, 208)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(100, 26)
        Me.LabelX4.TabIndex = 30
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(754, 208)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(100, 26)
        Me.LabelX3.TabIndex = 31
        '
        'Buttonซ่อน
        '
        Me.Buttonซ่อน.Location = New System.Drawing.Point(858, 208)
        Me.Buttonซ่อน.Name = "Buttonซ่อน"
        Me.Buttonซ่อน.Size = New System.Drawing.Size(100, 26)
        Me.Buttonซ่อน.TabIndex = 32
        Me.Buttonซ่อน.Text = "Buttonซ่อน"
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(962, 208)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(100, 26)
        Me.LabelX8.TabIndex = 33
        '
        'Buttonอย่างง่าย
        '
        Me.Buttonอย่างง่าย.Location = New System.Drawing.Point(1066, 208)
        Me.Buttonอย่างง่าย.Name = "Buttonอย่างง่าย"
        Me.Buttonอย่างง่าย.Size = New System.Drawing.Size(100, 26)
        Me.Buttonอย่างง่าย.TabIndex = 34
        Me.Buttonอย่างง่าย.Text = "Buttonอย่างง่าย"
        '
        'CheckBoxกลับ
        '
        Me.CheckBoxกลับ.Location = New System.Drawing.Point(650, 238)
        Me.CheckBoxกลับ.Name = "CheckBoxกลับ"
        Me.CheckBoxกลับ.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxกลับ.TabIndex = 35
        Me.CheckBoxกลับ.Text = "CheckBoxกลับ"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(754, 238)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 26)
        Me.Label42.TabIndex = 36
        '
        'CheckBoxMoney
        '
        Me.CheckBoxMoney.Location = New System.Drawing.Point(858, 238)
        Me.CheckBoxMoney.Name = "CheckBoxMoney"
        Me.CheckBoxMoney.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxMoney.TabIndex = 37
        Me.CheckBoxMoney.Text = "CheckBoxMoney"
        '
        'Check2Tod
        '
        Me.Check2Tod.Location = New System.Drawing.Point(962, 238)
        Me.Check2Tod.Name = "Check2Tod"
        Me.Check2Tod.Size = New System.Drawing.Size(100, 26)
        Me.Check2Tod.TabIndex = 38
        Me.Check2Tod.Text = "Check2Tod"
        '
        'Check3Down
        '
        Me.Check3Down.Location = New System.Drawing.Point(1066, 238)
        Me.Check3Down.Name = "Check3Down"
        Me.Check3Down.Size = New System.Drawing.Size(100, 26)
        Me.Check3Down.TabIndex = 39
        Me.Check3Down.Text = "Check3Down"
        '
        'Check2Down
        '
        Me.Check2Down.Location = New System.Drawing.Point(650, 268)
        Me.Check2Down.Name = "Check2Down"
        Me.Check2Down.Size = New System.Drawing.Size(100, 26)
        Me.Check2Down.TabIndex = 40
        Me.Check2Down.Text = "Check2Down"
        '
        'Check2UP
        '
        Me.Check2UP.Location = New System.Drawing.Point(754, 268)
        Me.Check2UP.Name = "Check2UP"
        Me.Check2UP.Size = New System.Drawing.Size(100, 26)
        Me.Check2UP.TabIndex = 41
        Me.Check2UP.Text = "Check2UP"
        '
        'CheckBox3Tod
        '
        Me.CheckBox3Tod.Location = New System.Drawing.Point(858, 268)
        Me.CheckBox3Tod.Name = "CheckBox3Tod"
        Me.CheckBox3Tod.Size = New System.Drawing.Size(100, 26)
        Me.CheckBox3Tod.TabIndex = 42
        Me.CheckBox3Tod.Text = "CheckBox3Tod"
        '
        'Check3UP
        '
        Me.Check3UP.Location = New System.Drawing.Point(962, 268)
        Me.Check3UP.Name = "Check3UP"
        Me.Check3UP.Size = New System.Drawing.Size(100, 26)
        Me.Check3UP.TabIndex = 43
        Me.Check3UP.Text = "Check3UP"
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(1066, 268)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(100, 26)
        Me.LabelX9.TabIndex = 44
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(650, 298)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(100, 26)
        Me.LabelX10.TabIndex = 45
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(754, 298)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(100, 26)
        Me.LabelX11.TabIndex = 46
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(858, 298)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX4.TabIndex = 47
        Me.ButtonX4.Text = "ButtonX4"
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(962, 298)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(100, 26)
        Me.LabelX12.TabIndex = 48
        '
        'Label_status
        '
        Me.Label_status.Location = New System.Drawing.Point(1066, 298)
        Me.Label_status.Name = "Label_status"
        Me.Label_status.Size = New System.Drawing.Size(100, 26)
        Me.Label_status.TabIndex = 49
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(650, 328)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 26)
        Me.Label43.TabIndex = 50
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(754, 328)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(100, 26)
        Me.Button22.TabIndex = 51
        Me.Button22.Text = "Button22"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(858, 328)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(100, 26)
        Me.Button23.TabIndex = 52
        Me.Button23.Text = "Button23"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(962, 328)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 26)
        Me.Label44.TabIndex = 53
        '
        'ButtonX5
        '
        Me.ButtonX5.Location = New System.Drawing.Point(1066, 328)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX5.TabIndex = 54
        Me.ButtonX5.Text = "ButtonX5"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(650, 358)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 26)
        Me.Label45.TabIndex = 55
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(754, 358)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(100, 26)
        Me.Button24.TabIndex = 56
        Me.Button24.Text = "Button24"
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(858, 358)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX2.TabIndex = 57
        Me.ButtonX2.Text = "ButtonX2"
        '
        'LabelX13
        '
        Me.LabelX13.Location = New System.Drawing.Point(962, 358)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(100, 26)
        Me.LabelX13.TabIndex = 58
        '
        'PanelSp
        '
        Me.PanelSp.Location = New System.Drawing.Point(1066, 358)
        Me.PanelSp.Name = "PanelSp"
        Me.PanelSp.Size = New System.Drawing.Size(100, 26)
        Me.PanelSp.TabIndex = 59
        '
        'CheckBoxCal
        '
        Me.CheckBoxCal.Location = New System.Drawing.Point(650, 388)
        Me.CheckBoxCal.Name = "CheckBoxCal"
        Me.CheckBoxCal.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxCal.TabIndex = 60
        Me.CheckBoxCal.Text = "CheckBoxCal"
        '
        'PanelServer
        '
        Me.PanelServer.Location = New System.Drawing.Point(754, 388)
        Me.PanelServer.Name = "PanelServer"
        Me.PanelServer.Size = New System.Drawing.Size(100, 26)
        Me.PanelServer.TabIndex = 61
        '
        'LabelX14
        '
        Me.LabelX14.Location = New System.Drawing.Point(858, 388)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(100, 26)
        Me.LabelX14.TabIndex = 62
        '
        'ButtonX6
        '
        Me.ButtonX6.Location = New System.Drawing.Point(962, 388)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX6.TabIndex = 63
        Me.ButtonX6.Text = "ButtonX6"
        '
        'Labelshowkey
        '
        Me.Labelshowkey.Location = New System.Drawing.Point(1066, 388)
        Me.Labelshowkey.Name = "Labelshowkey"
        Me.Labelshowkey.Size = New System.Drawing.Size(100, 26)
        Me.Labelshowkey.TabIndex = 64
        '
        'ButtonShowkey
        '
        Me.ButtonShowkey.Location = New System.Drawing.Point(650, 418)
        Me.ButtonShowkey.Name = "ButtonShowkey"
        Me.ButtonShowkey.Size = New System.Drawing.Size(100, 26)
        Me.ButtonShowkey.TabIndex = 65
        Me.ButtonShowkey.Text = "ButtonShowkey"
        '
        'CheckBoxMoney2
        '
        Me.CheckBoxMoney2.Location = New System.Drawing.Point(754, 418)
        Me.CheckBoxMoney2.Name = "CheckBoxMoney2"
        Me.CheckBoxMoney2.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxMoney2.TabIndex = 66
        Me.CheckBoxMoney2.Text = "CheckBoxMoney2"
        '
        'L1
        '
        Me.L1.Location = New System.Drawing.Point(858, 418)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(200, 120)
        Me.L1.TabIndex = 67
        '
        'PanelCOM
        '
        Me.PanelCOM.Location = New System.Drawing.Point(1062, 418)
        Me.PanelCOM.Name = "PanelCOM"
        Me.PanelCOM.Size = New System.Drawing.Size(100, 26)
        Me.PanelCOM.TabIndex = 68
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(650, 542)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(100, 26)
        Me.FlowLayoutPanel1.TabIndex = 69
        '
        'ButtonMMain
        '
        Me.ButtonMMain.Location = New System.Drawing.Point(754, 542)
        Me.ButtonMMain.Name = "ButtonMMain"
        Me.ButtonMMain.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMMain.TabIndex = 70
        Me.ButtonMMain.Text = "ButtonMMain"
        '
        'ButtonCust
        '
        Me.ButtonCust.Location = New System.Drawing.Point(858, 542)
        Me.ButtonCust.Name = "ButtonCust"
        Me.ButtonCust.Size = New System.Drawing.Size(100, 26)
        Me.ButtonCust.TabIndex = 71
        Me.ButtonCust.Text = "ButtonCust"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(962, 542)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 26)
        Me.Label48.TabIndex = 72
        '
        'ButtonX7
        '
        Me.ButtonX7.Location = New System.Drawing.Point(1066, 542)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX7.TabIndex = 73
        Me.ButtonX7.Text = "ButtonX7"
        '
        'ButtonX8
        '
        Me.ButtonX8.Location = New System.Drawing.Point(650, 572)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX8.TabIndex = 74
        Me.ButtonX8.Text = "ButtonX8"
        '
        'PanelSHowError
        '
        Me.PanelSHowError.Location = New System.Drawing.Point(754, 572)
        Me.PanelSHowError.Name = "PanelSHowError"
        Me.PanelSHowError.Size = New System.Drawing.Size(100, 26)
        Me.PanelSHowError.TabIndex = 75
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(858, 572)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 26)
        Me.Panel1.TabIndex = 76
        '
        'ButtonKAB
        '
        Me.ButtonKAB.Location = New System.Drawing.Point(962, 572)
        Me.ButtonKAB.Name = "ButtonKAB"
        Me.ButtonKAB.Size = New System.Drawing.Size(100, 26)
        Me.ButtonKAB.TabIndex = 77
        Me.ButtonKAB.Text = "ButtonKAB"
        '
        'ButtonSound
        '
        Me.ButtonSound.Location = New System.Drawing.Point(1066, 572)
        Me.ButtonSound.Name = "ButtonSound"
        Me.ButtonSound.Size = New System.Drawing.Size(100, 26)
        Me.ButtonSound.TabIndex = 78
        Me.ButtonSound.Text = "ButtonSound"
        '
        'ButtonRows
        '
        Me.ButtonRows.Location = New System.Drawing.Point(650, 602)
        Me.ButtonRows.Name = "ButtonRows"
        Me.ButtonRows.Size = New System.Drawing.Size(100, 26)
        Me.ButtonRows.TabIndex = 79
        Me.ButtonRows.Text = "ButtonRows"
        '
        'ButtonRefreshCust
        '
        Me.ButtonRefreshCust.Location = New System.Drawing.Point(754, 602)
        Me.ButtonRefreshCust.Name = "ButtonRefreshCust"
        Me.ButtonRefreshCust.Size = New System.Drawing.Size(100, 26)
        Me.ButtonRefreshCust.TabIndex = 80
        Me.ButtonRefreshCust.Text = "ButtonRefreshCust"
        '
        'Panelart
        '
        Me.Panelart.Location = New System.Drawing.Point(858, 602)
        Me.Panelart.Name = "Panelart"
        Me.Panelart.Size = New System.Drawing.Size(100, 26)
        Me.Panelart.TabIndex = 81
        '
        'ButtonX9
        '
        Me.ButtonX9.Location = New System.Drawing.Point(962, 602)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX9.TabIndex = 82
        Me.ButtonX9.Text = "ButtonX9"
        '
        'ButtonX10
        '
        Me.ButtonX10.Location = New System.Drawing.Point(1066, 602)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX10.TabIndex = 83
        Me.ButtonX10.Text = "ButtonX10"
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(650, 632)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX3.TabIndex = 84
        Me.ButtonX3.Text = "ButtonX3"
        '
        'Labelonline
        '
        Me.Labelonline.Location = New System.Drawing.Point(754, 632)
        Me.Labelonline.Name = "Labelonline"
        Me.Labelonline.Size = New System.Drawing.Size(100, 26)
        Me.Labelonline.TabIndex = 85
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(858, 632)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 26)
        Me.PictureBox1.TabIndex = 86
        '
        'PanelEx5
        '
        Me.PanelEx5.Location = New System.Drawing.Point(962, 632)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx5.TabIndex = 87
        '
        'PanelEx6
        '
        Me.PanelEx6.Location = New System.Drawing.Point(1066, 632)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx6.TabIndex = 88
        '
        'LabelselectNo
        '
        Me.LabelselectNo.Location = New System.Drawing.Point(650, 662)
        Me.LabelselectNo.Name = "LabelselectNo"
        Me.LabelselectNo.Size = New System.Drawing.Size(100, 26)
        Me.LabelselectNo.TabIndex = 89
        '
        'LabelX15
        '
        Me.LabelX15.Location = New System.Drawing.Point(754, 662)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(100, 26)
        Me.LabelX15.TabIndex = 90
        '
        'LabelselectPage
        '
        Me.LabelselectPage.Location = New System.Drawing.Point(858, 662)
        Me.LabelselectPage.Name = "LabelselectPage"
        Me.LabelselectPage.Size = New System.Drawing.Size(100, 26)
        Me.LabelselectPage.TabIndex = 91
        '
        'LabelX19
        '
        Me.LabelX19.Location = New System.Drawing.Point(962, 662)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(100, 26)
        Me.LabelX19.TabIndex = 92
        '
        'LabelselectNanr
        '
        Me.LabelselectNanr.Location = New System.Drawing.Point(1066, 662)
        Me.LabelselectNanr.Name = "LabelselectNanr"
        Me.LabelselectNanr.Size = New System.Drawing.Size(100, 26)
        Me.LabelselectNanr.TabIndex = 93
        '
        'LabelX17
        '
        Me.LabelX17.Location = New System.Drawing.Point(650, 692)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(100, 26)
        Me.LabelX17.TabIndex = 94
        '
        'ButtonPrintSlip
        '
        Me.ButtonPrintSlip.Location = New System.Drawing.Point(754, 692)
        Me.ButtonPrintSlip.Name = "ButtonPrintSlip"
        Me.ButtonPrintSlip.Size = New System.Drawing.Size(100, 26)
        Me.ButtonPrintSlip.TabIndex = 95
        Me.ButtonPrintSlip.Text = "ButtonPrintSlip"
        '
        'ButtonPrintA4
        '
        Me.ButtonPrintA4.Location = New System.Drawing.Point(858, 692)
        Me.ButtonPrintA4.Name = "ButtonPrintA4"
        Me.ButtonPrintA4.Size = New System.Drawing.Size(100, 26)
        Me.ButtonPrintA4.TabIndex = 96
        Me.ButtonPrintA4.Text = "ButtonPrintA4"
        '
        'ButtonPosition
        '
        Me.ButtonPosition.Location = New System.Drawing.Point(962, 692)
        Me.ButtonPosition.Name = "ButtonPosition"
        Me.ButtonPosition.Size = New System.Drawing.Size(100, 26)
        Me.ButtonPosition.TabIndex = 97
        Me.ButtonPosition.Text = "ButtonPosition"
        '
        'DG
        '
        Me.DG.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.DG.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DG.Location = New System.Drawing.Point(0, 28)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(640, 560)
        Me.DG.TabIndex = 98
        '
        'PanelEx7
        '
        Me.PanelEx7.Location = New System.Drawing.Point(1066, 692)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx7.TabIndex = 99
        '
        'ButtonX11
        '
        Me.ButtonX11.Location = New System.Drawing.Point(650, 722)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX11.TabIndex = 100
        Me.ButtonX11.Text = "ButtonX11"
        '
        'Labelshowun
        '
        Me.Labelshowun.Location = New System.Drawing.Point(754, 722)
        Me.Labelshowun.Name = "Labelshowun"
        Me.Labelshowun.Size = New System.Drawing.Size(100, 26)
        Me.Labelshowun.TabIndex = 101
        '
        'ButtonShowUn
        '
        Me.ButtonShowUn.Location = New System.Drawing.Point(858, 722)
        Me.ButtonShowUn.Name = "ButtonShowUn"
        Me.ButtonShowUn.Size = New System.Drawing.Size(100, 26)
        Me.ButtonShowUn.TabIndex = 102
        Me.ButtonShowUn.Text = "ButtonShowUn"
        '
        'LabelX16
        '
        Me.LabelX16.Location = New System.Drawing.Point(962, 722)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(100, 26)
        Me.LabelX16.TabIndex = 103
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(1066, 722)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 26)
        Me.Label41.TabIndex = 104
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(650, 752)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(100, 26)
        Me.Button25.TabIndex = 105
        Me.Button25.Text = "Button25"
        '
        'ButtonX12
        '
        Me.ButtonX12.Location = New System.Drawing.Point(754, 752)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX12.TabIndex = 106
        Me.ButtonX12.Text = "ButtonX12"
        '
        'ButtonX13
        '
        Me.ButtonX13.Location = New System.Drawing.Point(858, 752)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX13.TabIndex = 107
        Me.ButtonX13.Text = "ButtonX13"
        '
        'L2
        '
        Me.L2.Location = New System.Drawing.Point(962, 752)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(200, 120)
        Me.L2.TabIndex = 108
        '
        'L4tod_c
        '
        Me.L4tod_c.Location = New System.Drawing.Point(650, 876)
        Me.L4tod_c.Name = "L4tod_c"
        Me.L4tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L4tod_c.TabIndex = 109
        Me.L4tod_c.Text = "0"
        Me.L4tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L5tod_c
        '
        Me.L5tod_c.Location = New System.Drawing.Point(754, 876)
        Me.L5tod_c.Name = "L5tod_c"
        Me.L5tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L5tod_c.TabIndex = 110
        Me.L5tod_c.Text = "0"
        Me.L5tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L5tod_p
        '
        Me.L5tod_p.Location = New System.Drawing.Point(858, 876)
        Me.L5tod_p.Name = "L5tod_p"
        Me.L5tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L5tod_p.TabIndex = 111
        Me.L5tod_p.Text = "0"
        Me.L5tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L5tod
        '
        Me.L5tod.Location = New System.Drawing.Point(962, 876)
        Me.L5tod.Name = "L5tod"
        Me.L5tod.Size = New System.Drawing.Size(100, 26)
        Me.L5tod.TabIndex = 112
        Me.L5tod.Text = "0"
        Me.L5tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(1066, 876)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 26)
        Me.Label52.TabIndex = 113
        '
        'L4tod_p
        '
        Me.L4tod_p.Location = New System.Drawing.Point(650, 906)
        Me.L4tod_p.Name = "L4tod_p"
        Me.L4tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L4tod_p.TabIndex = 114
        Me.L4tod_p.Text = "0"
        Me.L4tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L4tod
        '
        Me.L4tod.Location = New System.Drawing.Point(754, 906)
        Me.L4tod.Name = "L4tod"
        Me.L4tod.Size = New System.Drawing.Size(100, 26)
        Me.L4tod.TabIndex = 115
        Me.L4tod.Text = "0"
        Me.L4tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(858, 906)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 26)
        Me.Label55.TabIndex = 116
        '
        'PanelAudio
        '
        Me.PanelAudio.Location = New System.Drawing.Point(962, 906)
        Me.PanelAudio.Name = "PanelAudio"
        Me.PanelAudio.Size = New System.Drawing.Size(100, 26)
        Me.PanelAudio.TabIndex = 117
        '
        'labelStatus
        '
        Me.labelStatus.Location = New System.Drawing.Point(1066, 906)
        Me.labelStatus.Name = "labelStatus"
        Me.labelStatus.Size = New System.Drawing.Size(100, 26)
        Me.labelStatus.TabIndex = 118
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Location = New System.Drawing.Point(650, 936)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(100, 26)
        Me.ProgressBarX1.TabIndex = 119
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(754, 936)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(100, 26)
        Me.FlowLayoutPanel2.TabIndex = 120
        '
        'PanelSHowError2
        '
        Me.PanelSHowError2.Location = New System.Drawing.Point(858, 936)
        Me.PanelSHowError2.Name = "PanelSHowError2"
        Me.PanelSHowError2.Size = New System.Drawing.Size(100, 26)
        Me.PanelSHowError2.TabIndex = 121
        '
        'ButtonF11
        '
        Me.ButtonF11.Location = New System.Drawing.Point(962, 936)
        Me.ButtonF11.Name = "ButtonF11"
        Me.ButtonF11.Size = New System.Drawing.Size(100, 26)
        Me.ButtonF11.TabIndex = 122
        Me.ButtonF11.Text = "ButtonF11"
        '
        'LabelF11
        '
        Me.LabelF11.Location = New System.Drawing.Point(1066, 936)
        Me.LabelF11.Name = "LabelF11"
        Me.LabelF11.Size = New System.Drawing.Size(100, 26)
        Me.LabelF11.TabIndex = 123
        '
        'Label_msg_45T
        '
        Me.Label_msg_45T.Location = New System.Drawing.Point(650, 966)
        Me.Label_msg_45T.Name = "Label_msg_45T"
        Me.Label_msg_45T.Size = New System.Drawing.Size(100, 26)
        Me.Label_msg_45T.TabIndex = 124
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(754, 966)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 26)
        Me.Label1.TabIndex = 125
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(858, 966)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 26)
        Me.Label2.TabIndex = 126
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(962, 966)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 26)
        Me.Label3.TabIndex = 127
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(1066, 966)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 26)
        Me.Label4.TabIndex = 128
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(650, 996)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 26)
        Me.Label5.TabIndex = 129
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(754, 996)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 26)
        Me.Label6.TabIndex = 130
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(858, 996)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 26)
        Me.Label7.TabIndex = 131
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(962, 996)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 26)
        Me.Label8.TabIndex = 132
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(1066, 996)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 26)
        Me.Label9.TabIndex = 133
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(650, 1026)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 26)
        Me.Label10.TabIndex = 134
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(754, 1026)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 26)
        Me.Label11.TabIndex = 135
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(858, 1026)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 26)
        Me.Label12.TabIndex = 136
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(962, 1026)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 26)
        Me.Label13.TabIndex = 137
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(1066, 1026)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 26)
        Me.Label14.TabIndex = 138
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(650, 1056)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 26)
        Me.Label15.TabIndex = 139
        '
        'L2up
        '
        Me.L2up.Location = New System.Drawing.Point(754, 1056)
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(100, 26)
        Me.L2up.TabIndex = 140
        Me.L2up.Text = "0"
        Me.L2up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up
        '
        Me.L3up.Location = New System.Drawing.Point(858, 1056)
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(100, 26)
        Me.L3up.TabIndex = 141
        Me.L3up.Text = "0"
        Me.L3up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down
        '
        Me.L2down.Location = New System.Drawing.Point(962, 1056)
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(100, 26)
        Me.L2down.TabIndex = 142
        Me.L2down.Text = "0"
        Me.L2down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down
        '
        Me.L3down.Location = New System.Drawing.Point(1066, 1056)
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(100, 26)
        Me.L3down.TabIndex = 143
        Me.L3down.Text = "0"
        Me.L3down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod
        '
        Me.L2tod.Location = New System.Drawing.Point(650, 1086)
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(100, 26)
        Me.L2tod.TabIndex = 144
        Me.L2tod.Text = "0"
        Me.L2tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp
        '
        Me.LrunUp.Location = New System.Drawing.Point(754, 1086)
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp.TabIndex = 145
        Me.LrunUp.Text = "0"
        Me.LrunUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod
        '
        Me.L3tod.Location = New System.Drawing.Point(858, 1086)
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(100, 26)
        Me.L3tod.TabIndex = 146
        Me.L3tod.Text = "0"
        Me.L3tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown
        '
        Me.LrunDown.Location = New System.Drawing.Point(962, 1086)
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown.TabIndex = 147
        Me.LrunDown.Text = "0"
        Me.LrunDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun
        '
        Me.LTrun.Location = New System.Drawing.Point(1066, 1086)
        Me.LTrun.Name = "LTrun"
        Me.LTrun.Size = New System.Drawing.Size(100, 26)
        Me.LTrun.TabIndex = 148
        Me.LTrun.Text = "0"
        Me.LTrun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2
        '
        Me.LT2.Location = New System.Drawing.Point(650, 1116)
        Me.LT2.Name = "LT2"
        Me.LT2.Size = New System.Drawing.Size(100, 26)
        Me.LT2.TabIndex = 149
        Me.LT2.Text = "0"
        Me.LT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3
        '
        Me.LT3.Location = New System.Drawing.Point(754, 1116)
        Me.LT3.Name = "LT3"
        Me.LT3.Size = New System.Drawing.Size(100, 26)
        Me.LT3.TabIndex = 150
        Me.LT3.Text = "0"
        Me.LT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL
        '
        Me.LTOTAL.Location = New System.Drawing.Point(858, 1116)
        Me.LTOTAL.Name = "LTOTAL"
        Me.LTOTAL.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL.TabIndex = 151
        Me.LTOTAL.Text = "0"
        Me.LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(962, 1116)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.TabIndex = 152
        Me.Button1.Text = "Button1"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(1066, 1116)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 26)
        Me.Label16.TabIndex = 153
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(650, 1146)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.TabIndex = 154
        Me.Button2.Text = "Button2"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(754, 1146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 26)
        Me.Label17.TabIndex = 155
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(858, 1146)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.TabIndex = 156
        Me.Button3.Text = "Button3"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(962, 1146)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 26)
        Me.Label18.TabIndex = 157
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1066, 1146)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.TabIndex = 158
        Me.Button4.Text = "Button4"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(650, 1176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 26)
        Me.Label19.TabIndex = 159
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(754, 1176)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.TabIndex = 160
        Me.Button5.Text = "Button5"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(858, 1176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 26)
        Me.Label20.TabIndex = 161
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(962, 1176)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 26)
        Me.Button6.TabIndex = 162
        Me.Button6.Text = "Button6"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(1066, 1176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 26)
        Me.Label21.TabIndex = 163
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(650, 1206)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 26)
        Me.Button7.TabIndex = 164
        Me.Button7.Text = "Button7"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(754, 1206)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 26)
        Me.Label22.TabIndex = 165
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(858, 1206)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.TabIndex = 166
        Me.Button8.Text = "Button8"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(962, 1206)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 26)
        Me.Label23.TabIndex = 167
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1066, 1206)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 26)
        Me.Button9.TabIndex = 168
        Me.Button9.Text = "Button9"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(650, 1236)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 26)
        Me.Label24.TabIndex = 169
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(754, 1236)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 26)
        Me.Button10.TabIndex = 170
        Me.Button10.Text = "Button10"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(858, 1236)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 26)
        Me.Label25.TabIndex = 171
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(962, 1236)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 26)
        Me.Button11.TabIndex = 172
        Me.Button11.Text = "Button11"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(1066, 1236)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 26)
        Me.Label26.TabIndex = 173
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(650, 1266)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 120)
        Me.ListView1.TabIndex = 174
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(854, 1266)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(100, 26)
        Me.LabelX2.TabIndex = 175
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(958, 1266)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(100, 26)
        Me.TextBoxX2.TabIndex = 176
        '
        'ButtonF10
        '
        Me.ButtonF10.Location = New System.Drawing.Point(1062, 1266)
        Me.ButtonF10.Name = "ButtonF10"
        Me.ButtonF10.Size = New System.Drawing.Size(100, 26)
        Me.ButtonF10.TabIndex = 177
        Me.ButtonF10.Text = "ButtonF10"
        '
        'LabelF10
        '
        Me.LabelF10.Location = New System.Drawing.Point(650, 1390)
        Me.LabelF10.Name = "LabelF10"
        Me.LabelF10.Size = New System.Drawing.Size(100, 26)
        Me.LabelF10.TabIndex = 178
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(754, 1390)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 26)
        Me.Label32.TabIndex = 179
        '
        'L2up_p
        '
        Me.L2up_p.Location = New System.Drawing.Point(858, 1390)
        Me.L2up_p.Name = "L2up_p"
        Me.L2up_p.Size = New System.Drawing.Size(100, 26)
        Me.L2up_p.TabIndex = 180
        Me.L2up_p.Text = "0"
        Me.L2up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_p
        '
        Me.L3up_p.Location = New System.Drawing.Point(962, 1390)
        Me.L3up_p.Name = "L3up_p"
        Me.L3up_p.Size = New System.Drawing.Size(100, 26)
        Me.L3up_p.TabIndex = 181
        Me.L3up_p.Text = "0"
        Me.L3up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_p
        '
        Me.L2down_p.Location = New System.Drawing.Point(1066, 1390)
        Me.L2down_p.Name = "L2down_p"
        Me.L2down_p.Size = New System.Drawing.Size(100, 26)
        Me.L2down_p.TabIndex = 182
        Me.L2down_p.Text = "0"
        Me.L2down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down_p
        '
        Me.L3down_p.Location = New System.Drawing.Point(650, 1420)
        Me.L3down_p.Name = "L3down_p"
        Me.L3down_p.Size = New System.Drawing.Size(100, 26)
        Me.L3down_p.TabIndex = 183
        Me.L3down_p.Text = "0"
        Me.L3down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_p
        '
        Me.L2tod_p.Location = New System.Drawing.Point(754, 1420)
        Me.L2tod_p.Name = "L2tod_p"
        Me.L2tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L2tod_p.TabIndex = 184
        Me.L2tod_p.Text = "0"
        Me.L2tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_p
        '
        Me.LrunUp_p.Location = New System.Drawing.Point(858, 1420)
        Me.LrunUp_p.Name = "LrunUp_p"
        Me.LrunUp_p.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp_p.TabIndex = 185
        Me.LrunUp_p.Text = "0"
        Me.LrunUp_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_p
        '
        Me.L3tod_p.Location = New System.Drawing.Point(962, 1420)
        Me.L3tod_p.Name = "L3tod_p"
        Me.L3tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L3tod_p.TabIndex = 186
        Me.L3tod_p.Text = "0"
        Me.L3tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_p
        '
        Me.LrunDown_p.Location = New System.Drawing.Point(1066, 1420)
        Me.LrunDown_p.Name = "LrunDown_p"
        Me.LrunDown_p.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown_p.TabIndex = 187
        Me.LrunDown_p.Text = "0"
        Me.LrunDown_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun_p
        '
        Me.LTrun_p.Location = New System.Drawing.Point(650, 1450)
        Me.LTrun_p.Name = "LTrun_p"
        Me.LTrun_p.Size = New System.Drawing.Size(100, 26)
        Me.LTrun_p.TabIndex = 188
        Me.LTrun_p.Text = "0"
        Me.LTrun_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_p
        '
        Me.LT2_p.Location = New System.Drawing.Point(754, 1450)
        Me.LT2_p.Name = "LT2_p"
        Me.LT2_p.Size = New System.Drawing.Size(100, 26)
        Me.LT2_p.TabIndex = 189
        Me.LT2_p.Text = "0"
        Me.LT2_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3_p
        '
        Me.LT3_p.Location = New System.Drawing.Point(858, 1450)
        Me.LT3_p.Name = "LT3_p"
        Me.LT3_p.Size = New System.Drawing.Size(100, 26)
        Me.LT3_p.TabIndex = 190
        Me.LT3_p.Text = "0"
        Me.LT3_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p
        '
        Me.LTOTAL_p.Location = New System.Drawing.Point(962, 1450)
        Me.LTOTAL_p.Name = "LTOTAL_p"
        Me.LTOTAL_p.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_p.TabIndex = 191
        Me.LTOTAL_p.Text = "0"
        Me.LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(1066, 1450)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 26)
        Me.Label46.TabIndex = 192
        '
        'L2up_c
        '
        Me.L2up_c.Location = New System.Drawing.Point(650, 1480)
        Me.L2up_c.Name = "L2up_c"
        Me.L2up_c.Size = New System.Drawing.Size(100, 26)
        Me.L2up_c.TabIndex = 193
        Me.L2up_c.Text = "0"
        Me.L2up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_c
        '
        Me.L3up_c.Location = New System.Drawing.Point(754, 1480)
        Me.L3up_c.Name = "L3up_c"
        Me.L3up_c.Size = New System.Drawing.Size(100, 26)
        Me.L3up_c.TabIndex = 194
        Me.L3up_c.Text = "0"
        Me.L3up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_c
        '
        Me.L2down_c.Location = New System.Drawing.Point(858, 1480)
        Me.L2down_c.Name = "L2down_c"
        Me.L2down_c.Size = New System.Drawing.Size(100, 26)
        Me.L2down_c.TabIndex = 195
        Me.L2down_c.Text = "0"
        Me.L2down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down_c
        '
        Me.L3down_c.Location = New System.Drawing.Point(962, 1480)
        Me.L3down_c.Name = "L3down_c"
        Me.L3down_c.Size = New System.Drawing.Size(100, 26)
        Me.L3down_c.TabIndex = 196
        Me.L3down_c.Text = "0"
        Me.L3down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_c
        '
        Me.L2tod_c.Location = New System.Drawing.Point(1066, 1480)
        Me.L2tod_c.Name = "L2tod_c"
        Me.L2tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L2tod_c.TabIndex = 197
        Me.L2tod_c.Text = "0"
        Me.L2tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_c
        '
        Me.LrunUp_c.Location = New System.Drawing.Point(650, 1510)
        Me.LrunUp_c.Name = "LrunUp_c"
        Me.LrunUp_c.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp_c.TabIndex = 198
        Me.LrunUp_c.Text = "0"
        Me.LrunUp_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_c
        '
        Me.L3tod_c.Location = New System.Drawing.Point(754, 1510)
        Me.L3tod_c.Name = "L3tod_c"
        Me.L3tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L3tod_c.TabIndex = 199
        Me.L3tod_c.Text = "0"
        Me.L3tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_c
        '
        Me.LrunDown_c.Location = New System.Drawing.Point(858, 1510)
        Me.LrunDown_c.Name = "LrunDown_c"
        Me.LrunDown_c.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown_c.TabIndex = 200
        Me.LrunDown_c.Text = "0"
        Me.LrunDown_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun_c
        '
        Me.LTrun_c.Location = New System.Drawing.Point(962, 1510)
        Me.LTrun_c.Name = "LTrun_c"
        Me.LTrun_c.Size = New System.Drawing.Size(100, 26)
        Me.LTrun_c.TabIndex = 201
        Me.LTrun_c.Text = "0"
        Me.LTrun_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_c
        '
        Me.LT2_c.Location = New System.Drawing.Point(1066, 1510)
        Me.LT2_c.Name = "LT2_c"
        Me.LT2_c.Size = New System.Drawing.Size(100, 26)
        Me.LT2_c.TabIndex = 202
        Me.LT2_c.Text = "0"
        Me.LT2_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3_c
        '
        Me.LT3_c.Location = New System.Drawing.Point(650, 1540)
        Me.LT3_c.Name = "LT3_c"
        Me.LT3_c.Size = New System.Drawing.Size(100, 26)
        Me.LT3_c.TabIndex = 203
        Me.LT3_c.Text = "0"
        Me.LT3_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.Location = New System.Drawing.Point(754, 1540)
        Me.LTOTAL_c.Name = "LTOTAL_c"
        Me.LTOTAL_c.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_c.TabIndex = 204
        Me.LTOTAL_c.Text = "0"
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(858, 1540)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 26)
        Me.Button19.TabIndex = 205
        Me.Button19.Text = "Button19"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(962, 1540)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 26)
        Me.Label34.TabIndex = 206
        '
        'PanelEx1
        '
        Me.PanelEx1.Location = New System.Drawing.Point(1066, 1540)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx1.TabIndex = 207
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(650, 1570)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 26)
        Me.Button12.TabIndex = 208
        Me.Button12.Text = "Button12"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(754, 1570)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 26)
        Me.Label27.TabIndex = 209
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(858, 1570)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 26)
        Me.Button13.TabIndex = 210
        Me.Button13.Text = "Button13"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(962, 1570)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 26)
        Me.Label28.TabIndex = 211
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(1066, 1570)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 26)
        Me.Panel2.TabIndex = 212
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(650, 1600)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 26)
        Me.Panel4.TabIndex = 213
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(754, 1600)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 26)
        Me.Panel3.TabIndex = 214
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(858, 1600)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(100, 26)
        Me.LabelX1.TabIndex = 215
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(962, 1600)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(100, 26)
        Me.TextBoxX1.TabIndex = 216
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(650, 1630)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(200, 120)
        Me.ListView2.TabIndex = 217
        '
        'L2s
        '
        Me.L2s.Location = New System.Drawing.Point(854, 1630)
        Me.L2s.Name = "L2s"
        Me.L2s.Size = New System.Drawing.Size(100, 26)
        Me.L2s.TabIndex = 218
        Me.L2s.Text = "*"
        Me.L2s.Visible = False
        '
        'LBk
        '
        Me.LBk.Location = New System.Drawing.Point(958, 1630)
        Me.LBk.Name = "LBk"
        Me.LBk.Size = New System.Drawing.Size(100, 26)
        Me.LBk.TabIndex = 219
        Me.LBk.Text = "/"
        Me.LBk.Visible = False
        '
        'FrmLottoSP4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Ltime)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.LTOTAL_c23)
        Me.Controls.Add(Me.LTOTAL_p23)
        Me.Controls.Add(Me.LTOTAL23)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.Panel_กรอกอย่างง่าย)
        Me.Controls.Add(Me.Ttod)
        Me.Controls.Add(Me.Tdown)
        Me.Controls.Add(Me.Tup)
        Me.Controls.Add(Me.Tnum)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.Buttonซ่อน)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.Buttonอย่างง่าย)
        Me.Controls.Add(Me.CheckBoxกลับ)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.CheckBoxMoney)
        Me.Controls.Add(Me.Check2Tod)
        Me.Controls.Add(Me.Check3Down)
        Me.Controls.Add(Me.Check2Down)
        Me.Controls.Add(Me.Check2UP)
        Me.Controls.Add(Me.CheckBox3Tod)
        Me.Controls.Add(Me.Check3UP)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.Label_status)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.ButtonX5)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.PanelSp)
        Me.Controls.Add(Me.CheckBoxCal)
        Me.Controls.Add(Me.PanelServer)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.ButtonX6)
        Me.Controls.Add(Me.Labelshowkey)
        Me.Controls.Add(Me.ButtonShowkey)
        Me.Controls.Add(Me.CheckBoxMoney2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.PanelCOM)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.ButtonMMain)
        Me.Controls.Add(Me.ButtonCust)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.ButtonX7)
        Me.Controls.Add(Me.ButtonX8)
        Me.Controls.Add(Me.PanelSHowError)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonKAB)
        Me.Controls.Add(Me.ButtonSound)
        Me.Controls.Add(Me.ButtonRows)
        Me.Controls.Add(Me.ButtonRefreshCust)
        Me.Controls.Add(Me.Panelart)
        Me.Controls.Add(Me.ButtonX9)
        Me.Controls.Add(Me.ButtonX10)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.Labelonline)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.LabelselectNo)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.LabelselectPage)
        Me.Controls.Add(Me.LabelX19)
        Me.Controls.Add(Me.LabelselectNanr)
        Me.Controls.Add(Me.LabelX17)
        Me.Controls.Add(Me.ButtonPrintSlip)
        Me.Controls.Add(Me.ButtonPrintA4)
        Me.Controls.Add(Me.ButtonPosition)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.PanelEx7)
        Me.Controls.Add(Me.ButtonX11)
        Me.Controls.Add(Me.Labelshowun)
        Me.Controls.Add(Me.ButtonShowUn)
        Me.Controls.Add(Me.LabelX16)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.ButtonX12)
        Me.Controls.Add(Me.ButtonX13)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.L4tod_c)
        Me.Controls.Add(Me.L5tod_c)
        Me.Controls.Add(Me.L5tod_p)
        Me.Controls.Add(Me.L5tod)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.L4tod_p)
        Me.Controls.Add(Me.L4tod)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.PanelAudio)
        Me.Controls.Add(Me.labelStatus)
        Me.Controls.Add(Me.ProgressBarX1)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.PanelSHowError2)
        Me.Controls.Add(Me.ButtonF11)
        Me.Controls.Add(Me.LabelF11)
        Me.Controls.Add(Me.Label_msg_45T)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.L2up)
        Me.Controls.Add(Me.L3up)
        Me.Controls.Add(Me.L2down)
        Me.Controls.Add(Me.L3down)
        Me.Controls.Add(Me.L2tod)
        Me.Controls.Add(Me.LrunUp)
        Me.Controls.Add(Me.L3tod)
        Me.Controls.Add(Me.LrunDown)
        Me.Controls.Add(Me.LTrun)
        Me.Controls.Add(Me.LT2)
        Me.Controls.Add(Me.LT3)
        Me.Controls.Add(Me.LTOTAL)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.ButtonF10)
        Me.Controls.Add(Me.LabelF10)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.L2up_p)
        Me.Controls.Add(Me.L3up_p)
        Me.Controls.Add(Me.L2down_p)
        Me.Controls.Add(Me.L3down_p)
        Me.Controls.Add(Me.L2tod_p)
        Me.Controls.Add(Me.LrunUp_p)
        Me.Controls.Add(Me.L3tod_p)
        Me.Controls.Add(Me.LrunDown_p)
        Me.Controls.Add(Me.LTrun_p)
        Me.Controls.Add(Me.LT2_p)
        Me.Controls.Add(Me.LT3_p)
        Me.Controls.Add(Me.LTOTAL_p)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.L2up_c)
        Me.Controls.Add(Me.L3up_c)
        Me.Controls.Add(Me.L2down_c)
        Me.Controls.Add(Me.L3down_c)
        Me.Controls.Add(Me.L2tod_c)
        Me.Controls.Add(Me.LrunUp_c)
        Me.Controls.Add(Me.L3tod_c)
        Me.Controls.Add(Me.LrunDown_c)
        Me.Controls.Add(Me.LTrun_c)
        Me.Controls.Add(Me.LT2_c)
        Me.Controls.Add(Me.LT3_c)
        Me.Controls.Add(Me.LTOTAL_c)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.L2s)
        Me.Controls.Add(Me.LBk)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmLottoSP4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L2s As System.Windows.Forms.Label
    Friend WithEvents LBk As System.Windows.Forms.Label
End Class
