Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Ltime = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Button19 = New System.Windows.Forms.Button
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
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดรวมอนดบสงสดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ยอดรวมสงออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตงคาหวกระดาษToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.สรปกำไรขาดทนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.HhkhkhkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ2ตวบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ3ตวบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ2ตวลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ3ตวลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ2ตวโตดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟ3ตวโตดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฝวงบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กราฟวงลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.เครองทใชงานอยToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label_PRICE_ALL = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label_PRICE = New System.Windows.Forms.Label
        Me.Label_COM_NAME = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label_PAGE = New System.Windows.Forms.Label
        Me.Label_NAME = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.พมพยอดของแผนทเลอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพสลป80mmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพA4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.พมพยอดของรหสทเลอกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพสลป80mmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.พมพA4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.แสดงยอดรายแผนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.คนหาตวเลของรหสToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TimerAuto = New System.Windows.Forms.Timer(Me.components)
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.Label41 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Timerกระจาย = New System.Windows.Forms.Timer(Me.components)
        Me.Panel6 = New DevComponents.DotNetBar.PanelEx
        Me.LTOTAL_c = New System.Windows.Forms.Label
        Me.LrunUp_c = New System.Windows.Forms.Label
        Me.L3tod_c = New System.Windows.Forms.Label
        Me.LrunDown_c = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.LTOTAL = New System.Windows.Forms.Label
        Me.LTOTAL_p = New System.Windows.Forms.Label
        Me.LrunDown_p = New System.Windows.Forms.Label
        Me.LrunDown = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.L2up_c = New System.Windows.Forms.Label
        Me.L3tod_p = New System.Windows.Forms.Label
        Me.L3up_c = New System.Windows.Forms.Label
        Me.L3tod = New System.Windows.Forms.Label
        Me.L2down_c = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.L3down_c = New System.Windows.Forms.Label
        Me.LrunUp_p = New System.Windows.Forms.Label
        Me.L2tod_c = New System.Windows.Forms.Label
        Me.LrunUp = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.L2tod_p = New System.Windows.Forms.Label
        Me.L2tod = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.L3down_p = New System.Windows.Forms.Label
        Me.L3down = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.L2down_p = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.L2down = New System.Windows.Forms.Label
        Me.L2up = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.L2up_p = New System.Windows.Forms.Label
        Me.L3up_p = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.L3up = New System.Windows.Forms.Label
        Me.LT3_c = New System.Windows.Forms.Label
        Me.LTrun_c = New System.Windows.Forms.Label
        Me.LT2_c = New System.Windows.Forms.Label
        Me.LT3_p = New System.Windows.Forms.Label
        Me.LT3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LT2_p = New System.Windows.Forms.Label
        Me.LT2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LTrun_p = New System.Windows.Forms.Label
        Me.LTOTAL_c23 = New System.Windows.Forms.Label
        Me.LTrun = New System.Windows.Forms.Label
        Me.LTOTAL_p23 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LTOTAL23 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.L4tod_c = New System.Windows.Forms.Label
        Me.L5tod_c = New System.Windows.Forms.Label
        Me.L5tod_p = New System.Windows.Forms.Label
        Me.L5tod = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.L4tod_p = New System.Windows.Forms.Label
        Me.L4tod = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.TimerAutoconvert = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMax = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Labelonline = New System.Windows.Forms.Label
        Me.Timeronline = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(104, 721)
        Me.Label1.Name = Global.EncodedStrings.StringStore.GetText(1744)
        Me.Label1.Size = New System.Drawing.Size(63, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = Global.EncodedStrings.StringStore.GetText(1744)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Ltime)
        Me.Panel1.Location = New System.Drawing.Point(683, 30)
        Me.Panel1.Name = Global.EncodedStrings.StringStore.GetText(121850)
        Me.Panel1.Size = New System.Drawing.Size(193, 57)
        Me.Panel1.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Yellow
        Me.Label35.Location = New System.Drawing.Point(7, 30)
        Me.Label35.Name = Global.EncodedStrings.StringStore.GetText(403568)
        Me.Label35.Size = New System.Drawing.Size(203, 31)
        Me.Label35.TabIndex = 70
        Me.Label35.Text = Global.EncodedStrings.StringStore.GetText(426642)
        '
        'Ltime
        '
        Me.Ltime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ltime.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(370536), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltime.ForeColor = System.Drawing.Color.Yellow
        Me.Ltime.Location = New System.Drawing.Point(3, 2)
        Me.Ltime.Name = Global.EncodedStrings.StringStore.GetText(404758)
        Me.Ltime.Size = New System.Drawing.Size(183, 31)
        Me.Ltime.TabIndex = 5
        Me.Ltime.Text = Global.EncodedStrings.StringStore.GetText(103444)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button2.Location = New System.Drawing.Point(157, 268)
        Me.Button2.Name = Global.EncodedStrings.StringStore.GetText(104480)
        Me.Button2.Size = New System.Drawing.Size(108, 27)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = Global.EncodedStrings.StringStore.GetText(389820)
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(193, -3)
        Me.Label17.Name = Global.EncodedStrings.StringStore.GetText(318288)
        Me.Label17.Size = New System.Drawing.Size(108, 23)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = Global.EncodedStrings.StringStore.GetText(389830)
        Me.Label17.Visible = False
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button3.Location = New System.Drawing.Point(3, 4)
        Me.Button3.Name = Global.EncodedStrings.StringStore.GetText(110568)
        Me.Button3.Size = New System.Drawing.Size(38, 27)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = Global.EncodedStrings.StringStore.GetText(389858)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(41, 6)
        Me.Label18.Name = Global.EncodedStrings.StringStore.GetText(318106)
        Me.Label18.Size = New System.Drawing.Size(50, 23)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = Global.EncodedStrings.StringStore.GetText(159378)
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button4.Location = New System.Drawing.Point(3, 30)
        Me.Button4.Name = Global.EncodedStrings.StringStore.GetText(110602)
        Me.Button4.Size = New System.Drawing.Size(38, 27)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = Global.EncodedStrings.StringStore.GetText(389866)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(41, 32)
        Me.Label19.Name = Global.EncodedStrings.StringStore.GetText(317804)
        Me.Label19.Size = New System.Drawing.Size(50, 23)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = Global.EncodedStrings.StringStore.GetText(159418)
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button5.Location = New System.Drawing.Point(3, 56)
        Me.Button5.Name = Global.EncodedStrings.StringStore.GetText(110720)
        Me.Button5.Size = New System.Drawing.Size(38, 27)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = Global.EncodedStrings.StringStore.GetText(389874)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(41, 58)
        Me.Label20.Name = Global.EncodedStrings.StringStore.GetText(317988)
        Me.Label20.Size = New System.Drawing.Size(56, 23)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = Global.EncodedStrings.StringStore.GetText(159430)
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button6.Location = New System.Drawing.Point(3, 82)
        Me.Button6.Name = Global.EncodedStrings.StringStore.GetText(138406)
        Me.Button6.Size = New System.Drawing.Size(38, 27)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = Global.EncodedStrings.StringStore.GetText(389882)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(41, 84)
        Me.Label21.Name = Global.EncodedStrings.StringStore.GetText(317390)
        Me.Label21.Size = New System.Drawing.Size(56, 23)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = Global.EncodedStrings.StringStore.GetText(159464)
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button7.Location = New System.Drawing.Point(3, 108)
        Me.Button7.Name = Global.EncodedStrings.StringStore.GetText(151738)
        Me.Button7.Size = New System.Drawing.Size(38, 27)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = Global.EncodedStrings.StringStore.GetText(389890)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(41, 110)
        Me.Label22.Name = Global.EncodedStrings.StringStore.GetText(319408)
        Me.Label22.Size = New System.Drawing.Size(59, 23)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = Global.EncodedStrings.StringStore.GetText(153096)
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button8.Location = New System.Drawing.Point(3, 134)
        Me.Button8.Name = Global.EncodedStrings.StringStore.GetText(151660)
        Me.Button8.Size = New System.Drawing.Size(38, 27)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = Global.EncodedStrings.StringStore.GetText(389898)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(41, 136)
        Me.Label23.Name = Global.EncodedStrings.StringStore.GetText(317344)
        Me.Label23.Size = New System.Drawing.Size(59, 23)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = Global.EncodedStrings.StringStore.GetText(153124)
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button9.Location = New System.Drawing.Point(3, 160)
        Me.Button9.Name = Global.EncodedStrings.StringStore.GetText(389906)
        Me.Button9.Size = New System.Drawing.Size(38, 27)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = Global.EncodedStrings.StringStore.GetText(389924)
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(41, 162)
        Me.Label24.Name = Global.EncodedStrings.StringStore.GetText(319706)
        Me.Label24.Size = New System.Drawing.Size(52, 23)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = Global.EncodedStrings.StringStore.GetText(4418)
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button10.Location = New System.Drawing.Point(3, 186)
        Me.Button10.Name = Global.EncodedStrings.StringStore.GetText(389932)
        Me.Button10.Size = New System.Drawing.Size(38, 27)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = Global.EncodedStrings.StringStore.GetText(389952)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(41, 188)
        Me.Label25.Name = Global.EncodedStrings.StringStore.GetText(319976)
        Me.Label25.Size = New System.Drawing.Size(58, 23)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = Global.EncodedStrings.StringStore.GetText(4460)
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Yellow
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button11.Location = New System.Drawing.Point(130, 30)
        Me.Button11.Name = Global.EncodedStrings.StringStore.GetText(389960)
        Me.Button11.Size = New System.Drawing.Size(63, 27)
        Me.Button11.TabIndex = 5
        Me.Button11.Text = Global.EncodedStrings.StringStore.GetText(389980)
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button19.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button19.Location = New System.Drawing.Point(3, 212)
        Me.Button19.Name = Global.EncodedStrings.StringStore.GetText(390034)
        Me.Button19.Size = New System.Drawing.Size(38, 27)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = Global.EncodedStrings.StringStore.GetText(404860)
        Me.Button19.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font(Global.EncodedStrings.StringStore.GetText(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เมนToolStripMenuItem, Me.ToolStripMenuItem16, Me.เครองทใชงานอยToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = Global.EncodedStrings.StringStore.GetText(390104)
        Me.MenuStrip1.Size = New System.Drawing.Size(1053, 27)
        Me.MenuStrip1.TabIndex = 66
        Me.MenuStrip1.Text = Global.EncodedStrings.StringStore.GetText(390104)
        '
        'เมนToolStripMenuItem
        '
        Me.เมนToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ยอดรวมToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripMenuItem1, Me.ยอดสงออกToolStripMenuItem, Me.ToolStripMenuItem2, Me.ยอดรวมอนดบสงสดToolStripMenuItem, Me.ยอดรวมสงออกToolStripMenuItem, Me.ตงคาหวกระดาษToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.สรปกำไรขาดทนToolStripMenuItem, Me.ToolStripSeparator2, Me.HhkhkhkToolStripMenuItem})
        Me.เมนToolStripMenuItem.Name = Global.EncodedStrings.StringStore.GetText(390128)
        Me.เมนToolStripMenuItem.ShortcutKeyDisplayString = Global.EncodedStrings.StringStore.GetText(389820)
        Me.เมนToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.เมนToolStripMenuItem.Size = New System.Drawing.Size(148, 23)
        Me.เมนToolStripMenuItem.Text = Global.EncodedStrings.StringStore.GetText(426710)
        '
        'ยอดรวมToolStripMenuItem
        '
        Me.ยอดรวมToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.F6, Me.F7, Me.F8, Me.F9})
        Me.ยอดรวมToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.file_doc
        Me.ยอดรวมToolStripMenuItem.Name = Global.EncodedStrings.StringStore.GetText(390242)
        Me.ยอดรวมToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมToolStripMenuItem.Text = Global.EncodedStrings.StringStore.GetText(426750)
        '
        'F1
        '
        Me.F1.Name = Global.EncodedStrings.StringStore.GetText(389858)
        Me.F1.Size = New System.Drawing.Size(265, 24)
        Me.F1.Text = Global.EncodedStrings.StringStore.GetText(390354)
        '
        'F2
        '
        Me.F2.Name = Global.EncodedStrings.StringStore.GetText(389866)
        Me.F2.Size = New System.Drawing.Size(265, 24)
        Me.F2.Text = Global.EncodedStrings.StringStore.GetText(390390)
        '
        'F3
        '
        Me.F3.Name = Global.EncodedStrings.StringStore.GetText(389874)
        Me.F3.Size = New System.Drawing.Size(265, 24)
        Me.F3.Text = Global.EncodedStrings.StringStore.GetText(390426)
        '
        'F4
        '
        Me.F4.Name = Global.EncodedStrings.StringStore.GetText(389882)
        Me.F4.Size = New System.Drawing.Size(265, 24)
        Me.F4.Text = Global.EncodedStrings.StringStore.GetText(390466)
        '
        'F5
        '
        Me.F5.Name = Global.EncodedStrings.StringStore.GetText(389890)
        Me.F5.Size = New System.Drawing.Size(265, 24)
        Me.F5.Text = Global.EncodedStrings.StringStore.GetText(390506)
        '
        'F6
        '
        Me.F6.Name = Global.EncodedStrings.StringStore.GetText(389898)
        Me.F6.Size = New System.Drawing.Size(265, 24)
        Me.F6.Text = Global.EncodedStrings.StringStore.GetText(390546)
        '
        'F7
        '
        Me.F7.Name = Global.EncodedStrings.StringStore.GetText(389924)
        Me.F7.Size = New System.Drawing.Size(265, 24)
        Me.F7.Text = Global.EncodedStrings.StringStore.GetText(390586)
        '
        'F8
        '
        Me.F8.Name = Global.EncodedStrings.StringStore.GetText(389952)
        Me.F8.Size = New System.Drawing.Size(265, 24)
        Me.F8.Text = Global.EncodedStrings.StringStore.GetText(390620)
        '
        'F9
        '
        Me.F9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F9.Image = Global.analyze_Lotto2.My.Resources.Resources.print
        Me.F9.Name = Global.EncodedStrings.StringStore.GetText(390054)
        Me.F9.Size = New System.Drawing.Size(265, 24)
        Me.F9.Text = Global.EncodedStrings.StringStore.GetText(390658)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.ToolStripMenuItem7.Image = Global.analyze_Lotto2.My.Resources.Resources.file_doc
        Me.ToolStripMenuItem7.Name = Global.EncodedStrings.StringStore.GetText(426798)
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem7.Text = Global.EncodedStrings.StringStore.GetText(426838)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = Global.EncodedStrings.StringStore.GetText(426910)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem8.Text = Global.EncodedStrings.StringStore.GetText(138144)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = Global.EncodedStrings.StringStore.GetText(426950)
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem9.Text = Global.EncodedStrings.StringStore.GetText(138106)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = Global.EncodedStrings.StringStore.GetText(426990)
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem10.Text = Global.EncodedStrings.StringStore.GetText(138064)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = Global.EncodedStrings.StringStore.GetText(427032)
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem11.Text = Global.EncodedStrings.StringStore.GetText(138022)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = Global.EncodedStrings.StringStore.GetText(427074)
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem12.Text = Global.EncodedStrings.StringStore.GetText(137752)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = Global.EncodedStrings.StringStore.GetText(427116)
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem13.Text = Global.EncodedStrings.StringStore.GetText(137980)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = Global.EncodedStrings.StringStore.GetText(427158)
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem14.Text = Global.EncodedStrings.StringStore.GetText(4418)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = Global.EncodedStrings.StringStore.GetText(427200)
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem15.Text = Global.EncodedStrings.StringStore.GetText(4460)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALT_F1, Me.ALT_F2, Me.ALT_F3, Me.ALT_F4, Me.ALT_F5, Me.ALT_F6, Me.ALT_F7, Me.ALT_F8, Me.ALT_F9})
        Me.ToolStripMenuItem1.Image = Global.analyze_Lotto2.My.Resources.Resources.file_doc
        Me.ToolStripMenuItem1.Name = Global.EncodedStrings.StringStore.GetText(390716)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem1.Text = Global.EncodedStrings.StringStore.GetText(390756)
        '
        'ALT_F1
        '
        Me.ALT_F1.Name = Global.EncodedStrings.StringStore.GetText(390814)
        Me.ALT_F1.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F1.Text = Global.EncodedStrings.StringStore.GetText(390830)
        '
        'ALT_F2
        '
        Me.ALT_F2.Name = Global.EncodedStrings.StringStore.GetText(390874)
        Me.ALT_F2.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F2.Text = Global.EncodedStrings.StringStore.GetText(390890)
        '
        'ALT_F3
        '
        Me.ALT_F3.Name = Global.EncodedStrings.StringStore.GetText(390934)
        Me.ALT_F3.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F3.Text = Global.EncodedStrings.StringStore.GetText(390950)
        '
        'ALT_F4
        '
        Me.ALT_F4.Name = Global.EncodedStrings.StringStore.GetText(390998)
        Me.ALT_F4.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F4.Text = Global.EncodedStrings.StringStore.GetText(391014)
        '
        'ALT_F5
        '
        Me.ALT_F5.Name = Global.EncodedStrings.StringStore.GetText(391062)
        Me.ALT_F5.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F5.Text = Global.EncodedStrings.StringStore.GetText(391078)
        '
        'ALT_F6
        '
        Me.ALT_F6.Name = Global.EncodedStrings.StringStore.GetText(391126)
        Me.ALT_F6.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F6.Text = Global.EncodedStrings.StringStore.GetText(391142)
        '
        'ALT_F7
        '
        Me.ALT_F7.Name = Global.EncodedStrings.StringStore.GetText(391190)
        Me.ALT_F7.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F7.Text = Global.EncodedStrings.StringStore.GetText(391206)
        '
        'ALT_F8
        '
        Me.ALT_F8.Name = Global.EncodedStrings.StringStore.GetText(391248)
        Me.ALT_F8.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F8.Text = Global.EncodedStrings.StringStore.GetText(391264)
        '
        'ALT_F9
        '
        Me.ALT_F9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALT_F9.Image = Global.analyze_Lotto2.My.Resources.Resources.print
        Me.ALT_F9.Name = Global.EncodedStrings.StringStore.GetText(391310)
        Me.ALT_F9.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F9.Text = Global.EncodedStrings.StringStore.GetText(391326)
        '
        'ยอดสงออกToolStripMenuItem
        '
        Me.ยอดสงออกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SF1, Me.SF2, Me.SF3, Me.SF4, Me.SF5, Me.SF6, Me.SF7, Me.SF8, Me.SF9})
        Me.ยอดสงออกToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.file_doc
        Me.ยอดสงออกToolStripMenuItem.Name = Global.EncodedStrings.StringStore.GetText(391392)
        Me.ยอดสงออกToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดสงออกToolStripMenuItem.Text = Global.EncodedStrings.StringStore.GetText(427242)
        Me.ยอดสงออกToolStripMenuItem.Visible = False
        '
        'SF1
        '
        Me.SF1.Name = Global.EncodedStrings.StringStore.GetText(391500)
        Me.SF1.Size = New System.Drawing.Size(331, 24)
        Me.SF1.Text = Global.EncodedStrings.StringStore.GetText(391510)
        '
        'SF2
        '
        Me.SF2.Name = Global.EncodedStrings.StringStore.GetText(391558)
        Me.SF2.Size = New System.Drawing.Size(331, 24)
        Me.SF2.Text = Global.EncodedStrings.StringStore.GetText(391568)
        '
        'SF3
        '
        Me.SF3.Name = Global.EncodedStrings.StringStore.GetText(391616)
        Me.SF3.Size = New System.Drawing.Size(331, 24)
        Me.SF3.Text = Global.EncodedStrings.StringStore.GetText(391626)
        '
        'SF4
        '
        Me.SF4.Name = Global.EncodedStrings.StringStore.GetText(391678)
        Me.SF4.Size = New System.Drawing.Size(331, 24)
        Me.SF4.Text = Global.EncodedStrings.StringStore.GetText(391688)
        '
        'SF5
        '
        Me.SF5.Name = Global.EncodedStrings.StringStore.GetText(391740)
        Me.SF5.Size = New System.Drawing.Size(331, 24)
        Me.SF5.Text = Global.EncodedStrings.StringStore.GetText(391750)
        '
        'SF6
        '
        Me.SF6.Name = Global.EncodedStrings.StringStore.GetText(391802)
        Me.SF6.Size = New System.Drawing.Size(331, 24)
        Me.SF6.Text = Global.EncodedStrings.StringStore.GetText(391812)
        '
        'SF7
        '
        Me.SF7.Name = Global.EncodedStrings.StringStore.GetText(391864)
        Me.SF7.Size = New System.Drawing.Size(331, 24)
        Me.SF7.Text = Global.EncodedStrings.StringStore.GetText(391874)
        '
        'SF8
        '
        Me.SF8.Name = Global.EncodedStrings.StringStore.GetText(391920)
        Me.SF8.Size = New System.Drawing.Size(331, 24)
        Me.SF8.Text = Global.EncodedStrings.StringStore.GetText(391930)
        '
        'SF9
        '
        Me.SF9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SF9.Image = Global.analyze_Lotto2.My.Resources.Resources.print
        Me.SF9.Name = Global.EncodedStrings.StringStore.GetText(391980)
        Me.SF9.Size = New System.Drawing.Size(331, 24)
        Me.SF9.Text = Global.EncodedStrings.StringStore.GetText(391990)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = Global.analyze_Lotto2.My.Resources.Resources.save_copy
        Me.ToolStripMenuItem2.Name = Global.EncodedStrings.StringStore.GetText(392066)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem2.Text = Global.EncodedStrings.StringStore.GetText(392106)
        '
        'ยอดรวมอนดบสงสดToolStripMenuItem
        '
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.save_copy
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Name = Global.EncodedStrings.StringStore.GetText(392170)
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Text = Global.EncodedStrings.StringStore.GetText(392236)
        '
        'ยอดรวมสงออกToolStripMenuItem
        '
        Me.ยอดรวมสงออกToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.HD_up
        Me.ยอดรวมสงออกToolStripMenuItem.Name = Global.EncodedStrings.StringStore.GetText(392294)
        Me.ยอดรวมสงออกToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมสงออกToolStripMenuItem.Text = Global.EncodedStrings.StringStore.GetText(392354)
        '
        'ตงคาหวกระดาษToolStripMenuItem
        '
        Me.ตงคาหวกระดาษToolStripMenuItem.Image = Global.analyze_Lotto2.My.Resources.Resources.textfield_add
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
    End Sub
End Class
