Partial Class FrmLottoSP4_1080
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
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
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
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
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
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ชวยเหลอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เทคนคการกรอกจวเลขToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timerเลขปิด = New Timer(Me.components)
        Me.Tnum = New System.Windows.Forms.TextBox
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.Buttonซ่อน = New DevComponents.DotNetBar.ButtonX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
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
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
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
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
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
        Me.Timer_Backup = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.Label39 = New System.Windows.Forms.Label
        Me.เปลยนเลขแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Timer_RunKey = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerConnection = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Panel_กรอกอย่างง่าย = New DevComponents.DotNetBar.PanelEx
        Me.Ttod = New System.Windows.Forms.TextBox
        Me.Tdown = New System.Windows.Forms.TextBox
        Me.Tup = New System.Windows.Forms.TextBox
        Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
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
        Me.TimerLoadCOm = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.PanelSHowError = New DevComponents.DotNetBar.PanelEx
        Me.TimerError = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxKabEach = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.SuspendLayout()
        '
        'The menu items sit in ContextMenuStrip1, which the grid opens on a right click.
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เมนToolStripMenuItem, Me.ยอดรวมToolStripMenuItem, Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.F6, Me.F7, Me.F8, Me.F9, Me.ยอดสงออกToolStripMenuItem, Me.SF1, Me.SF2, Me.SF3, Me.SF4, Me.SF5, Me.SF6, Me.SF7, Me.SF8, Me.SF9, Me.ยอดรวมอนดบสงสดToolStripMenuItem, Me.ยอดรวมสงออกToolStripMenuItem, Me.ตงคาหวกระดาษToolStripMenuItem, Me.ชวยเหลอToolStripMenuItem, Me.เทคนคการกรอกจวเลขToolStripMenuItem, Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem, Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem, Me.กรอกToolStripMenuItem, Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem, Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem, Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem, Me.ToolStripSeparator2, Me.ยายไปบคคลอนToolStripMenuItem, Me.com_use, Me.เครองทใชงานอยToolStripMenuItem1, Me.COM01ToolStripMenuItem, Me.คลกเพอเปลยนเครองToolStripMenuItem, Me.ลางขอมลแผนToolStripMenuItem, Me.เปลยนชอเบอรโทรToolStripMenuItem, Me.เปลยนเลขแผนToolStripMenuItem, Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาทToolStripMenuItem, Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาทToolStripMenuItem, Me.พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาทToolStripMenuItem, Me.พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาทToolStripMenuItem, Me.พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาทToolStripMenuItem, Me.เรมแรกToolStripMenuItem, Me.กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem, Me.ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem, Me.ToolStripMenuItem1, Me.ALT_F1, Me.ALT_F2, Me.ALT_F3, Me.ALT_F4, Me.ALT_F5, Me.ALT_F6, Me.ALT_F7, Me.ALT_F8, Me.ALT_F9, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ทำToolStripMenuItem})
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
        Me.ชวยเหลอToolStripMenuItem.Text = "ชวยเหลอ"
        Me.เทคนคการกรอกจวเลขToolStripMenuItem.Text = "เทคนคการกรอกจวเลข"
        Me.กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem.Text = "กรอกจะไดตวเลขดงน00112233445566778899"
        Me.กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem.Text = "กรอก9จะไดตวเลขดงน09192939495969798999"
        Me.กรอกToolStripMenuItem.Text = "กรอก"
        Me.กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem.Text = "กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505"
        Me.ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem.Text = "ตวอยางการกรอกบนแถบสเหลอง"
        Me.พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100จะได25บน100บาท"
        Me.พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem.Text = "พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาท"
        Me.ยายไปบคคลอนToolStripMenuItem.Text = "ยายไปบคคลอน"
        Me.com_use.Text = "com_use"
        Me.เครองทใชงานอยToolStripMenuItem1.Text = "เครองทใชงานอย"
        Me.COM01ToolStripMenuItem.Text = "COM01"
        Me.คลกเพอเปลยนเครองToolStripMenuItem.Text = "คลกเพอเปลยนเครอง"
        Me.ลางขอมลแผนToolStripMenuItem.Text = "ลางขอมลแผน"
        Me.เปลยนชอเบอรโทรToolStripMenuItem.Text = "เปลยนชอเบอรโทร"
        Me.เปลยนเลขแผนToolStripMenuItem.Text = "เปลยนเลขแผน"
        Me.ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem.Text = "ตวอยางการกรอกลางแถบสเขยว"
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
        Me.ทำToolStripMenuItem.Text = "ทำ"
        '
        'The column headers, shared out over the list views in order.
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader1})
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.FullRowSelect = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader6})
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.FullRowSelect = True
        Me.L1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader5})
        Me.L1.View = System.Windows.Forms.View.Details
        Me.L1.FullRowSelect = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(650, 28)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 26)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "Button19"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(754, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 26)
        Me.Label34.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.Location = New System.Drawing.Point(858, 28)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx1.TabIndex = 2
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(962, 28)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 26)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "Button12"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(1066, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 26)
        Me.Label27.TabIndex = 4
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(650, 58)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 26)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Button13"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(754, 58)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 26)
        Me.Label28.TabIndex = 6
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(858, 58)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 26)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Button15"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(962, 58)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 26)
        Me.Label30.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(1066, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 26)
        Me.Panel2.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(650, 88)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 26)
        Me.Panel4.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(754, 88)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 26)
        Me.Panel3.TabIndex = 11
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(858, 88)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(100, 26)
        Me.LabelX1.TabIndex = 12
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(962, 88)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(100, 26)
        Me.TextBoxX1.TabIndex = 13
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(650, 118)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(200, 120)
        Me.ListView2.TabIndex = 14
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(854, 118)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 120)
        Me.ListView1.TabIndex = 15
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(1058, 118)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(100, 26)
        Me.LabelX2.TabIndex = 16
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(650, 242)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(100, 26)
        Me.TextBoxX2.TabIndex = 17
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(754, 242)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 26)
        Me.Button16.TabIndex = 18
        Me.Button16.Text = "Button16"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(858, 242)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 26)
        Me.Label31.TabIndex = 19
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(962, 242)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 26)
        Me.Label32.TabIndex = 20
        '
        'L2up_p
        '
        Me.L2up_p.Location = New System.Drawing.Point(1066, 242)
        Me.L2up_p.Name = "L2up_p"
        Me.L2up_p.Size = New System.Drawing.Size(100, 26)
        Me.L2up_p.TabIndex = 21
        Me.L2up_p.Text = "0"
        Me.L2up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_p
        '
        Me.L3up_p.Location = New System.Drawing.Point(650, 272)
        Me.L3up_p.Name = "L3up_p"
        Me.L3up_p.Size = New System.Drawing.Size(100, 26)
        Me.L3up_p.TabIndex = 22
        Me.L3up_p.Text = "0"
        Me.L3up_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_p
        '
        Me.L2down_p.Location = New System.Drawing.Point(754, 272)
        Me.L2down_p.Name = "L2down_p"
        Me.L2down_p.Size = New System.Drawing.Size(100, 26)
        Me.L2down_p.TabIndex = 23
        Me.L2down_p.Text = "0"
        Me.L2down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down_p
        '
        Me.L3down_p.Location = New System.Drawing.Point(858, 272)
        Me.L3down_p.Name = "L3down_p"
        Me.L3down_p.Size = New System.Drawing.Size(100, 26)
        Me.L3down_p.TabIndex = 24
        Me.L3down_p.Text = "0"
        Me.L3down_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_p
        '
        Me.L2tod_p.Location = New System.Drawing.Point(962, 272)
        Me.L2tod_p.Name = "L2tod_p"
        Me.L2tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L2tod_p.TabIndex = 25
        Me.L2tod_p.Text = "0"
        Me.L2tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_p
        '
        Me.LrunUp_p.Location = New System.Drawing.Point(1066, 272)
        Me.LrunUp_p.Name = "LrunUp_p"
        Me.LrunUp_p.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp_p.TabIndex = 26
        Me.LrunUp_p.Text = "0"
        Me.LrunUp_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_p
        '
        Me.L3tod_p.Location = New System.Drawing.Point(650, 302)
        Me.L3tod_p.Name = "L3tod_p"
        Me.L3tod_p.Size = New System.Drawing.Size(100, 26)
        Me.L3tod_p.TabIndex = 27
        Me.L3tod_p.Text = "0"
        Me.L3tod_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_p
        '
        Me.LrunDown_p.Location = New System.Drawing.Point(754, 302)
        Me.LrunDown_p.Name = "LrunDown_p"
        Me.LrunDown_p.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown_p.TabIndex = 28
        Me.LrunDown_p.Text = "0"
        Me.LrunDown_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun_p
        '
        Me.LTrun_p.Location = New System.Drawing.Point(858, 302)
        Me.LTrun_p.Name = "LTrun_p"
        Me.LTrun_p.Size = New System.Drawing.Size(100, 26)
        Me.LTrun_p.TabIndex = 29
        Me.LTrun_p.Text = "0"
        Me.LTrun_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_p
        '
        Me.LT2_p.Location = New System.Drawing.Point(962, 302)
        Me.LT2_p.Name = "LT2_p"
        Me.LT2_p.Size = New System.Drawing.Size(100, 26)
        Me.LT2_p.TabIndex = 30
        Me.LT2_p.Text = "0"
        Me.LT2_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3_p
        '
        Me.LT3_p.Location = New System.Drawing.Point(1066, 302)
        Me.LT3_p.Name = "LT3_p"
        Me.LT3_p.Size = New System.Drawing.Size(100, 26)
        Me.LT3_p.TabIndex = 31
        Me.LT3_p.Text = "0"
        Me.LT3_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p
        '
        Me.LTOTAL_p.Location = New System.Drawing.Point(650, 332)
        Me.LTOTAL_p.Name = "LTOTAL_p"
        Me.LTOTAL_p.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_p.TabIndex = 32
        Me.LTOTAL_p.Text = "0"
        Me.LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(754, 332)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 26)
        Me.Label46.TabIndex = 33
        '
        'L2up_c
        '
        Me.L2up_c.Location = New System.Drawing.Point(858, 332)
        Me.L2up_c.Name = "L2up_c"
        Me.L2up_c.Size = New System.Drawing.Size(100, 26)
        Me.L2up_c.TabIndex = 34
        Me.L2up_c.Text = "0"
        Me.L2up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up_c
        '
        Me.L3up_c.Location = New System.Drawing.Point(962, 332)
        Me.L3up_c.Name = "L3up_c"
        Me.L3up_c.Size = New System.Drawing.Size(100, 26)
        Me.L3up_c.TabIndex = 35
        Me.L3up_c.Text = "0"
        Me.L3up_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down_c
        '
        Me.L2down_c.Location = New System.Drawing.Point(1066, 332)
        Me.L2down_c.Name = "L2down_c"
        Me.L2down_c.Size = New System.Drawing.Size(100, 26)
        Me.L2down_c.TabIndex = 36
        Me.L2down_c.Text = "0"
        Me.L2down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down_c
        '
        Me.L3down_c.Location = New System.Drawing.Point(650, 362)
        Me.L3down_c.Name = "L3down_c"
        Me.L3down_c.Size = New System.Drawing.Size(100, 26)
        Me.L3down_c.TabIndex = 37
        Me.L3down_c.Text = "0"
        Me.L3down_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod_c
        '
        Me.L2tod_c.Location = New System.Drawing.Point(754, 362)
        Me.L2tod_c.Name = "L2tod_c"
        Me.L2tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L2tod_c.TabIndex = 38
        Me.L2tod_c.Text = "0"
        Me.L2tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp_c
        '
        Me.LrunUp_c.Location = New System.Drawing.Point(858, 362)
        Me.LrunUp_c.Name = "LrunUp_c"
        Me.LrunUp_c.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp_c.TabIndex = 39
        Me.LrunUp_c.Text = "0"
        Me.LrunUp_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod_c
        '
        Me.L3tod_c.Location = New System.Drawing.Point(962, 362)
        Me.L3tod_c.Name = "L3tod_c"
        Me.L3tod_c.Size = New System.Drawing.Size(100, 26)
        Me.L3tod_c.TabIndex = 40
        Me.L3tod_c.Text = "0"
        Me.L3tod_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_c
        '
        Me.LrunDown_c.Location = New System.Drawing.Point(1066, 362)
        Me.LrunDown_c.Name = "LrunDown_c"
        Me.LrunDown_c.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown_c.TabIndex = 41
        Me.LrunDown_c.Text = "0"
        Me.LrunDown_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun_c
        '
        Me.LTrun_c.Location = New System.Drawing.Point(650, 392)
        Me.LTrun_c.Name = "LTrun_c"
        Me.LTrun_c.Size = New System.Drawing.Size(100, 26)
        Me.LTrun_c.TabIndex = 42
        Me.LTrun_c.Text = "0"
        Me.LTrun_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2_c
        '
        Me.LT2_c.Location = New System.Drawing.Point(754, 392)
        Me.LT2_c.Name = "LT2_c"
        Me.LT2_c.Size = New System.Drawing.Size(100, 26)
        Me.LT2_c.TabIndex = 43
        Me.LT2_c.Text = "0"
        Me.LT2_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3_c
        '
        Me.LT3_c.Location = New System.Drawing.Point(858, 392)
        Me.LT3_c.Name = "LT3_c"
        Me.LT3_c.Size = New System.Drawing.Size(100, 26)
        Me.LT3_c.TabIndex = 44
        Me.LT3_c.Text = "0"
        Me.LT3_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.Location = New System.Drawing.Point(962, 392)
        Me.LTOTAL_c.Name = "LTOTAL_c"
        Me.LTOTAL_c.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_c.TabIndex = 45
        Me.LTOTAL_c.Text = "0"
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tnum
        '
        Me.Tnum.Location = New System.Drawing.Point(1066, 392)
        Me.Tnum.Name = "Tnum"
        Me.Tnum.Size = New System.Drawing.Size(100, 26)
        Me.Tnum.TabIndex = 46
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(650, 422)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(100, 26)
        Me.LabelX7.TabIndex = 47
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(754, 422)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(100, 26)
        Me.LabelX6.TabIndex = 48
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(858, 422)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(100, 26)
        Me.LabelX5.TabIndex = 49
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(962, 422)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(100, 26)
        Me.LabelX4.TabIndex = 50
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(1066, 422)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(100, 26)
        Me.LabelX3.TabIndex = 51
        '
        'Buttonซ่อน
        '
        Me.Buttonซ่อน.Location = New System.Drawing.Point(650, 452)
        Me.Buttonซ่อน.Name = "Buttonซ่อน"
        Me.Buttonซ่อน.Size = New System.Drawing.Size(100, 26)
        Me.Buttonซ่อน.TabIndex = 52
        Me.Buttonซ่อน.Text = "Buttonซ่อน"
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(754, 452)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(100, 26)
        Me.LabelX8.TabIndex = 53
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(858, 452)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX3.TabIndex = 54
        Me.ButtonX3.Text = "ButtonX3"
        '
        'CheckBoxกลับ
        '
        Me.CheckBoxกลับ.Location = New System.Drawing.Point(962, 452)
        Me.CheckBoxกลับ.Name = "CheckBoxกลับ"
        Me.CheckBoxกลับ.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxกลับ.TabIndex = 55
        Me.CheckBoxกลับ.Text = "CheckBoxกลับ"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(1066, 452)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 26)
        Me.Label42.TabIndex = 56
        '
        'CheckBoxMoney
        '
        Me.CheckBoxMoney.Location = New System.Drawing.Point(650, 482)
        Me.CheckBoxMoney.Name = "CheckBoxMoney"
        Me.CheckBoxMoney.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxMoney.TabIndex = 57
        Me.CheckBoxMoney.Text = "CheckBoxMoney"
        '
        'Check2Tod
        '
        Me.Check2Tod.Location = New System.Drawing.Point(754, 482)
        Me.Check2Tod.Name = "Check2Tod"
        Me.Check2Tod.Size = New System.Drawing.Size(100, 26)
        Me.Check2Tod.TabIndex = 58
        Me.Check2Tod.Text = "Check2Tod"
        '
        'Check3Down
        '
        Me.Check3Down.Location = New System.Drawing.Point(858, 482)
        Me.Check3Down.Name = "Check3Down"
        Me.Check3Down.Size = New System.Drawing.Size(100, 26)
        Me.Check3Down.TabIndex = 59
        Me.Check3Down.Text = "Check3Down"
        '
        'Check2Down
        '
        Me.Check2Down.Location = New System.Drawing.Point(962, 482)
        Me.Check2Down.Name = "Check2Down"
        Me.Check2Down.Size = New System.Drawing.Size(100, 26)
        Me.Check2Down.TabIndex = 60
        Me.Check2Down.Text = "Check2Down"
        '
        'Check2UP
        '
        Me.Check2UP.Location = New System.Drawing.Point(1066, 482)
        Me.Check2UP.Name = "Check2UP"
        Me.Check2UP.Size = New System.Drawing.Size(100, 26)
        Me.Check2UP.TabIndex = 61
        Me.Check2UP.Text = "Check2UP"
        '
        'CheckBox3Tod
        '
        Me.CheckBox3Tod.Location = New System.Drawing.Point(650, 512)
        Me.CheckBox3Tod.Name = "CheckBox3Tod"
        Me.CheckBox3Tod.Size = New System.Drawing.Size(100, 26)
        Me.CheckBox3Tod.TabIndex = 62
        Me.CheckBox3Tod.Text = "CheckBox3Tod"
        '
        'Check3UP
        '
        Me.Check3UP.Location = New System.Drawing.Point(754, 512)
        Me.Check3UP.Name = "Check3UP"
        Me.Check3UP.Size = New System.Drawing.Size(100, 26)
        Me.Check3UP.TabIndex = 63
        Me.Check3UP.Text = "Check3UP"
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(858, 512)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(100, 26)
        Me.LabelX9.TabIndex = 64
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(962, 512)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(100, 26)
        Me.LabelX10.TabIndex = 65
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(1066, 512)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(100, 26)
        Me.LabelX11.TabIndex = 66
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(650, 542)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX4.TabIndex = 67
        Me.ButtonX4.Text = "ButtonX4"
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(754, 542)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(100, 26)
        Me.LabelX12.TabIndex = 68
        '
        'Label_status
        '
        Me.Label_status.Location = New System.Drawing.Point(858, 542)
        Me.Label_status.Name = "Label_status"
        Me.Label_status.Size = New System.Drawing.Size(100, 26)
        Me.Label_status.TabIndex = 69
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(962, 542)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 26)
        Me.Label43.TabIndex = 70
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(1066, 542)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(100, 26)
        Me.Button22.TabIndex = 71
        Me.Button22.Text = "Button22"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(650, 572)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(100, 26)
        Me.Button23.TabIndex = 72
        Me.Button23.Text = "Button23"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(754, 572)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 26)
        Me.Label44.TabIndex = 73
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(858, 572)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 26)
        Me.CheckBox1.TabIndex = 74
        Me.CheckBox1.Text = "CheckBox1"
        '
        'LTOTAL_c23
        '
        Me.LTOTAL_c23.Location = New System.Drawing.Point(962, 572)
        Me.LTOTAL_c23.Name = "LTOTAL_c23"
        Me.LTOTAL_c23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_c23.TabIndex = 75
        Me.LTOTAL_c23.Text = "0"
        Me.LTOTAL_c23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p23
        '
        Me.LTOTAL_p23.Location = New System.Drawing.Point(1066, 572)
        Me.LTOTAL_p23.Name = "LTOTAL_p23"
        Me.LTOTAL_p23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL_p23.TabIndex = 76
        Me.LTOTAL_p23.Text = "0"
        Me.LTOTAL_p23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL23
        '
        Me.LTOTAL23.Location = New System.Drawing.Point(650, 602)
        Me.LTOTAL23.Name = "LTOTAL23"
        Me.LTOTAL23.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL23.TabIndex = 77
        Me.LTOTAL23.Text = "0"
        Me.LTOTAL23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(754, 602)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 26)
        Me.Label40.TabIndex = 78
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(858, 602)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 26)
        Me.Label37.TabIndex = 79
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(962, 602)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 26)
        Me.Label38.TabIndex = 80
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(1066, 602)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 26)
        Me.Button20.TabIndex = 81
        Me.Button20.Text = "Button20"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(650, 632)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 26)
        Me.Button21.TabIndex = 82
        Me.Button21.Text = "Button21"
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(754, 632)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX1.TabIndex = 83
        Me.ButtonX1.Text = "ButtonX1"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(858, 632)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 26)
        Me.Label39.TabIndex = 84
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(962, 632)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 26)
        Me.CheckBox2.TabIndex = 85
        Me.CheckBox2.Text = "CheckBox2"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1066, 632)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 26)
        Me.PictureBox1.TabIndex = 86
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(650, 662)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 26)
        Me.Label41.TabIndex = 87
        '
        'PanelEx4
        '
        Me.PanelEx4.Location = New System.Drawing.Point(754, 662)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx4.TabIndex = 88
        '
        'Panel_กรอกอย่างง่าย
        '
        Me.Panel_กรอกอย่างง่าย.Location = New System.Drawing.Point(858, 662)
        Me.Panel_กรอกอย่างง่าย.Name = "Panel_กรอกอย่างง่าย"
        Me.Panel_กรอกอย่างง่าย.Size = New System.Drawing.Size(100, 26)
        Me.Panel_กรอกอย่างง่าย.TabIndex = 89
        '
        'Ttod
        '
        Me.Ttod.Location = New System.Drawing.Point(962, 662)
        Me.Ttod.Name = "Ttod"
        Me.Ttod.Size = New System.Drawing.Size(100, 26)
        Me.Ttod.TabIndex = 90
        '
        'Tdown
        '
        Me.Tdown.Location = New System.Drawing.Point(1066, 662)
        Me.Tdown.Name = "Tdown"
        Me.Tdown.Size = New System.Drawing.Size(100, 26)
        Me.Tdown.TabIndex = 91
        '
        'Tup
        '
        Me.Tup.Location = New System.Drawing.Point(650, 692)
        Me.Tup.Name = "Tup"
        Me.Tup.Size = New System.Drawing.Size(100, 26)
        Me.Tup.TabIndex = 92
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(754, 692)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 26)
        Me.Label29.TabIndex = 93
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(858, 692)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 26)
        Me.Button14.TabIndex = 94
        Me.Button14.Text = "Button14"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(962, 692)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 26)
        Me.Button17.TabIndex = 95
        Me.Button17.Text = "Button17"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(1066, 692)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 26)
        Me.Label33.TabIndex = 96
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(650, 722)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 26)
        Me.Label35.TabIndex = 97
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(754, 722)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 26)
        Me.Label36.TabIndex = 98
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(858, 722)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 26)
        Me.Button18.TabIndex = 99
        Me.Button18.Text = "Button18"
        '
        'PanelEx2
        '
        Me.PanelEx2.Location = New System.Drawing.Point(962, 722)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx2.TabIndex = 100
        '
        'Ltime
        '
        Me.Ltime.Location = New System.Drawing.Point(1066, 722)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(100, 26)
        Me.Ltime.TabIndex = 101
        '
        'PanelEx3
        '
        Me.PanelEx3.Location = New System.Drawing.Point(650, 752)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(100, 26)
        Me.PanelEx3.TabIndex = 102
        '
        'ButtonX5
        '
        Me.ButtonX5.Location = New System.Drawing.Point(754, 752)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX5.TabIndex = 103
        Me.ButtonX5.Text = "ButtonX5"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(858, 752)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 26)
        Me.Label45.TabIndex = 104
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(962, 752)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(100, 26)
        Me.Button24.TabIndex = 105
        Me.Button24.Text = "Button24"
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(1066, 752)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX2.TabIndex = 106
        Me.ButtonX2.Text = "ButtonX2"
        '
        'LabelX13
        '
        Me.LabelX13.Location = New System.Drawing.Point(650, 782)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(100, 26)
        Me.LabelX13.TabIndex = 107
        '
        'PanelSp
        '
        Me.PanelSp.Location = New System.Drawing.Point(754, 782)
        Me.PanelSp.Name = "PanelSp"
        Me.PanelSp.Size = New System.Drawing.Size(100, 26)
        Me.PanelSp.TabIndex = 108
        '
        'CheckBoxCal
        '
        Me.CheckBoxCal.Location = New System.Drawing.Point(858, 782)
        Me.CheckBoxCal.Name = "CheckBoxCal"
        Me.CheckBoxCal.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxCal.TabIndex = 109
        Me.CheckBoxCal.Text = "CheckBoxCal"
        '
        'PanelServer
        '
        Me.PanelServer.Location = New System.Drawing.Point(962, 782)
        Me.PanelServer.Name = "PanelServer"
        Me.PanelServer.Size = New System.Drawing.Size(100, 26)
        Me.PanelServer.TabIndex = 110
        '
        'LabelX14
        '
        Me.LabelX14.Location = New System.Drawing.Point(1066, 782)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(100, 26)
        Me.LabelX14.TabIndex = 111
        '
        'ButtonX6
        '
        Me.ButtonX6.Location = New System.Drawing.Point(650, 812)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX6.TabIndex = 112
        Me.ButtonX6.Text = "ButtonX6"
        '
        'Labelshowkey
        '
        Me.Labelshowkey.Location = New System.Drawing.Point(754, 812)
        Me.Labelshowkey.Name = "Labelshowkey"
        Me.Labelshowkey.Size = New System.Drawing.Size(100, 26)
        Me.Labelshowkey.TabIndex = 113
        '
        'ButtonShowkey
        '
        Me.ButtonShowkey.Location = New System.Drawing.Point(858, 812)
        Me.ButtonShowkey.Name = "ButtonShowkey"
        Me.ButtonShowkey.Size = New System.Drawing.Size(100, 26)
        Me.ButtonShowkey.TabIndex = 114
        Me.ButtonShowkey.Text = "ButtonShowkey"
        '
        'CheckBoxMoney2
        '
        Me.CheckBoxMoney2.Location = New System.Drawing.Point(962, 812)
        Me.CheckBoxMoney2.Name = "CheckBoxMoney2"
        Me.CheckBoxMoney2.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxMoney2.TabIndex = 115
        Me.CheckBoxMoney2.Text = "CheckBoxMoney2"
        '
        'L1
        '
        Me.L1.Location = New System.Drawing.Point(650, 842)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(200, 120)
        Me.L1.TabIndex = 116
        '
        'PanelCOM
        '
        Me.PanelCOM.Location = New System.Drawing.Point(854, 842)
        Me.PanelCOM.Name = "PanelCOM"
        Me.PanelCOM.Size = New System.Drawing.Size(100, 26)
        Me.PanelCOM.TabIndex = 117
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(958, 842)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(100, 26)
        Me.FlowLayoutPanel1.TabIndex = 118
        '
        'ButtonMMain
        '
        Me.ButtonMMain.Location = New System.Drawing.Point(1062, 842)
        Me.ButtonMMain.Name = "ButtonMMain"
        Me.ButtonMMain.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMMain.TabIndex = 119
        Me.ButtonMMain.Text = "ButtonMMain"
        '
        'ButtonCust
        '
        Me.ButtonCust.Location = New System.Drawing.Point(650, 966)
        Me.ButtonCust.Name = "ButtonCust"
        Me.ButtonCust.Size = New System.Drawing.Size(100, 26)
        Me.ButtonCust.TabIndex = 120
        Me.ButtonCust.Text = "ButtonCust"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(754, 966)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 26)
        Me.Label48.TabIndex = 121
        '
        'ButtonX7
        '
        Me.ButtonX7.Location = New System.Drawing.Point(858, 966)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX7.TabIndex = 122
        Me.ButtonX7.Text = "ButtonX7"
        '
        'ButtonX8
        '
        Me.ButtonX8.Location = New System.Drawing.Point(962, 966)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX8.TabIndex = 123
        Me.ButtonX8.Text = "ButtonX8"
        '
        'ButtonX9
        '
        Me.ButtonX9.Location = New System.Drawing.Point(1066, 966)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX9.TabIndex = 124
        Me.ButtonX9.Text = "ButtonX9"
        '
        'PanelSHowError
        '
        Me.PanelSHowError.Location = New System.Drawing.Point(650, 996)
        Me.PanelSHowError.Name = "PanelSHowError"
        Me.PanelSHowError.Size = New System.Drawing.Size(100, 26)
        Me.PanelSHowError.TabIndex = 125
        '
        'CheckBoxKabEach
        '
        Me.CheckBoxKabEach.Location = New System.Drawing.Point(754, 996)
        Me.CheckBoxKabEach.Name = "CheckBoxKabEach"
        Me.CheckBoxKabEach.Size = New System.Drawing.Size(100, 26)
        Me.CheckBoxKabEach.TabIndex = 126
        Me.CheckBoxKabEach.Text = "CheckBoxKabEach"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(858, 996)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 26)
        Me.Panel1.TabIndex = 127
        '
        'DG
        '
        Me.DG.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.DG.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DG.Location = New System.Drawing.Point(0, 28)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(640, 560)
        Me.DG.TabIndex = 128
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(962, 996)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 26)
        Me.Label1.TabIndex = 129
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(1066, 996)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 26)
        Me.Label2.TabIndex = 130
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(650, 1026)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 26)
        Me.Label3.TabIndex = 131
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(754, 1026)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 26)
        Me.Label4.TabIndex = 132
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(858, 1026)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 26)
        Me.Label5.TabIndex = 133
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(962, 1026)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 26)
        Me.Label6.TabIndex = 134
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(1066, 1026)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 26)
        Me.Label7.TabIndex = 135
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(650, 1056)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 26)
        Me.Label8.TabIndex = 136
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(754, 1056)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 26)
        Me.Label9.TabIndex = 137
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(858, 1056)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 26)
        Me.Label10.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(962, 1056)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 26)
        Me.Label11.TabIndex = 139
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(1066, 1056)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 26)
        Me.Label12.TabIndex = 140
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(650, 1086)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 26)
        Me.Label13.TabIndex = 141
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(754, 1086)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 26)
        Me.Label14.TabIndex = 142
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(858, 1086)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 26)
        Me.Label15.TabIndex = 143
        '
        'L2up
        '
        Me.L2up.Location = New System.Drawing.Point(962, 1086)
        Me.L2up.Name = "L2up"
        Me.L2up.Size = New System.Drawing.Size(100, 26)
        Me.L2up.TabIndex = 144
        Me.L2up.Text = "0"
        Me.L2up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3up
        '
        Me.L3up.Location = New System.Drawing.Point(1066, 1086)
        Me.L3up.Name = "L3up"
        Me.L3up.Size = New System.Drawing.Size(100, 26)
        Me.L3up.TabIndex = 145
        Me.L3up.Text = "0"
        Me.L3up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2down
        '
        Me.L2down.Location = New System.Drawing.Point(650, 1116)
        Me.L2down.Name = "L2down"
        Me.L2down.Size = New System.Drawing.Size(100, 26)
        Me.L2down.TabIndex = 146
        Me.L2down.Text = "0"
        Me.L2down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3down
        '
        Me.L3down.Location = New System.Drawing.Point(754, 1116)
        Me.L3down.Name = "L3down"
        Me.L3down.Size = New System.Drawing.Size(100, 26)
        Me.L3down.TabIndex = 147
        Me.L3down.Text = "0"
        Me.L3down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2tod
        '
        Me.L2tod.Location = New System.Drawing.Point(858, 1116)
        Me.L2tod.Name = "L2tod"
        Me.L2tod.Size = New System.Drawing.Size(100, 26)
        Me.L2tod.TabIndex = 148
        Me.L2tod.Text = "0"
        Me.L2tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUp
        '
        Me.LrunUp.Location = New System.Drawing.Point(962, 1116)
        Me.LrunUp.Name = "LrunUp"
        Me.LrunUp.Size = New System.Drawing.Size(100, 26)
        Me.LrunUp.TabIndex = 149
        Me.LrunUp.Text = "0"
        Me.LrunUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3tod
        '
        Me.L3tod.Location = New System.Drawing.Point(1066, 1116)
        Me.L3tod.Name = "L3tod"
        Me.L3tod.Size = New System.Drawing.Size(100, 26)
        Me.L3tod.TabIndex = 150
        Me.L3tod.Text = "0"
        Me.L3tod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown
        '
        Me.LrunDown.Location = New System.Drawing.Point(650, 1146)
        Me.LrunDown.Name = "LrunDown"
        Me.LrunDown.Size = New System.Drawing.Size(100, 26)
        Me.LrunDown.TabIndex = 151
        Me.LrunDown.Text = "0"
        Me.LrunDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTrun
        '
        Me.LTrun.Location = New System.Drawing.Point(754, 1146)
        Me.LTrun.Name = "LTrun"
        Me.LTrun.Size = New System.Drawing.Size(100, 26)
        Me.LTrun.TabIndex = 152
        Me.LTrun.Text = "0"
        Me.LTrun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT2
        '
        Me.LT2.Location = New System.Drawing.Point(858, 1146)
        Me.LT2.Name = "LT2"
        Me.LT2.Size = New System.Drawing.Size(100, 26)
        Me.LT2.TabIndex = 153
        Me.LT2.Text = "0"
        Me.LT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LT3
        '
        Me.LT3.Location = New System.Drawing.Point(962, 1146)
        Me.LT3.Name = "LT3"
        Me.LT3.Size = New System.Drawing.Size(100, 26)
        Me.LT3.TabIndex = 154
        Me.LT3.Text = "0"
        Me.LT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL
        '
        Me.LTOTAL.Location = New System.Drawing.Point(1066, 1146)
        Me.LTOTAL.Name = "LTOTAL"
        Me.LTOTAL.Size = New System.Drawing.Size(100, 26)
        Me.LTOTAL.TabIndex = 155
        Me.LTOTAL.Text = "0"
        Me.LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(650, 1176)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.TabIndex = 156
        Me.Button1.Text = "Button1"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(754, 1176)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 26)
        Me.Label16.TabIndex = 157
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(858, 1176)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.TabIndex = 158
        Me.Button2.Text = "Button2"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(962, 1176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 26)
        Me.Label17.TabIndex = 159
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1066, 1176)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.TabIndex = 160
        Me.Button3.Text = "Button3"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(650, 1206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 26)
        Me.Label18.TabIndex = 161
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(754, 1206)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.TabIndex = 162
        Me.Button4.Text = "Button4"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(858, 1206)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 26)
        Me.Label19.TabIndex = 163
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(962, 1206)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.TabIndex = 164
        Me.Button5.Text = "Button5"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(1066, 1206)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 26)
        Me.Label20.TabIndex = 165
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(650, 1236)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 26)
        Me.Button6.TabIndex = 166
        Me.Button6.Text = "Button6"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(754, 1236)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 26)
        Me.Label21.TabIndex = 167
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(858, 1236)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 26)
        Me.Button7.TabIndex = 168
        Me.Button7.Text = "Button7"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(962, 1236)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 26)
        Me.Label22.TabIndex = 169
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1066, 1236)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.TabIndex = 170
        Me.Button8.Text = "Button8"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(650, 1266)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 26)
        Me.Label23.TabIndex = 171
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(754, 1266)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 26)
        Me.Button9.TabIndex = 172
        Me.Button9.Text = "Button9"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(858, 1266)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 26)
        Me.Label24.TabIndex = 173
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(962, 1266)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 26)
        Me.Button10.TabIndex = 174
        Me.Button10.Text = "Button10"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(1066, 1266)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 26)
        Me.Label25.TabIndex = 175
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(650, 1296)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 26)
        Me.Button11.TabIndex = 176
        Me.Button11.Text = "Button11"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(754, 1296)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 26)
        Me.Label26.TabIndex = 177
        '
        'FrmLottoSP4_1080
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label31)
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
        Me.Controls.Add(Me.Tnum)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.Buttonซ่อน)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.ButtonX3)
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
        Me.Controls.Add(Me.CheckBox1)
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
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.Panel_กรอกอย่างง่าย)
        Me.Controls.Add(Me.Ttod)
        Me.Controls.Add(Me.Tdown)
        Me.Controls.Add(Me.Tup)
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
        Me.Controls.Add(Me.ButtonX9)
        Me.Controls.Add(Me.PanelSHowError)
        Me.Controls.Add(Me.CheckBoxKabEach)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DG)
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
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmLottoSP4_1080"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
