Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLottoSP4_LAO_server))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Ltime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.เมนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ยอดรวมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.F1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALT_F9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ยอดสงออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SF9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ยอดรวมอนดบสงสดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ยอดรวมสงออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตงคาหวกระดาษToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.สรปกำไรขาดทนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HhkhkhkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ2ตวบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ3ตวบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ2ตวลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ3ตวลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ2ตวโตดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟ3ตวโตดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฝวงบนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟวงลางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.เครองทใชงานอยToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label_COM_NAME = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label_PAGE = New System.Windows.Forms.Label()
        Me.Label_NAME = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TimerAuto = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TimerShowSum = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.TimerBring = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LTOTAL_c4 = New System.Windows.Forms.Label()
        Me.LTOTAL_p4 = New System.Windows.Forms.Label()
        Me.LTOTAL4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LTOTAL_c = New System.Windows.Forms.Label()
        Me.LTOTAL_p = New System.Windows.Forms.Label()
        Me.LTOTAL = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LTOTAL_c2 = New System.Windows.Forms.Label()
        Me.LTOTAL_p2 = New System.Windows.Forms.Label()
        Me.LTOTAL2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LTOTAL_c3 = New System.Windows.Forms.Label()
        Me.LTOTAL_p3 = New System.Windows.Forms.Label()
        Me.LTOTAL3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LPAGE_PRICE = New System.Windows.Forms.Label()
        Me.LCUST_PRICE = New System.Windows.Forms.Label()
        Me.LTOTAL_PRICE = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(767, 6)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(63, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Ltime)
        Me.Panel1.Location = New System.Drawing.Point(662, 30)
        Me.Panel1.Name = ""
        Me.Panel1.Size = New System.Drawing.Size(210, 42)
        Me.Panel1.TabIndex = 4
        '
        'Ltime
        '
        Me.Ltime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ltime.Font = New System.Drawing.Font("", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltime.ForeColor = System.Drawing.Color.Yellow
        Me.Ltime.Location = New System.Drawing.Point(9, 5)
        Me.Ltime.Name = ""
        Me.Ltime.Size = New System.Drawing.Size(197, 31)
        Me.Ltime.TabIndex = 5
        Me.Ltime.Text = ""
        Me.Ltime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button3.Location = New System.Drawing.Point(9, 26)
        Me.Button3.Name = ""
        Me.Button3.Size = New System.Drawing.Size(38, 27)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(47, 28)
        Me.Label18.Name = ""
        Me.Label18.Size = New System.Drawing.Size(76, 23)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = ""
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button4.Location = New System.Drawing.Point(9, 54)
        Me.Button4.Name = ""
        Me.Button4.Size = New System.Drawing.Size(38, 27)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = ""
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(47, 56)
        Me.Label19.Name = ""
        Me.Label19.Size = New System.Drawing.Size(81, 23)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = ""
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button5.Location = New System.Drawing.Point(9, 82)
        Me.Button5.Name = ""
        Me.Button5.Size = New System.Drawing.Size(38, 27)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = ""
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(47, 84)
        Me.Label20.Name = ""
        Me.Label20.Size = New System.Drawing.Size(81, 23)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = ""
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button6.Location = New System.Drawing.Point(9, 110)
        Me.Button6.Name = ""
        Me.Button6.Size = New System.Drawing.Size(38, 27)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = ""
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(47, 112)
        Me.Label21.Name = ""
        Me.Label21.Size = New System.Drawing.Size(116, 23)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = ""
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button7.Location = New System.Drawing.Point(182, 29)
        Me.Button7.Name = ""
        Me.Button7.Size = New System.Drawing.Size(38, 27)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = ""
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(220, 31)
        Me.Label22.Name = ""
        Me.Label22.Size = New System.Drawing.Size(120, 23)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เมนToolStripMenuItem, Me.ToolStripMenuItem16, Me.เครองทใชงานอยToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = ""
        Me.MenuStrip1.Size = New System.Drawing.Size(1053, 27)
        Me.MenuStrip1.TabIndex = 66
        Me.MenuStrip1.Text = ""
        '
        'เมนToolStripMenuItem
        '
        Me.เมนToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ยอดรวมToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripMenuItem1, Me.ยอดสงออกToolStripMenuItem, Me.ToolStripMenuItem2, Me.ยอดรวมอนดบสงสดToolStripMenuItem, Me.ยอดรวมสงออกToolStripMenuItem, Me.ตงคาหวกระดาษToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.สรปกำไรขาดทนToolStripMenuItem, Me.ToolStripSeparator2, Me.HhkhkhkToolStripMenuItem})
        Me.เมนToolStripMenuItem.Name = ""
        Me.เมนToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.เมนToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.เมนToolStripMenuItem.Size = New System.Drawing.Size(148, 23)
        Me.เมนToolStripMenuItem.Text = ""
        Me.เมนToolStripMenuItem.Visible = False
        '
        'ยอดรวมToolStripMenuItem
        '
        Me.ยอดรวมToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.F6, Me.F7, Me.F8, Me.F9})
        Me.ยอดรวมToolStripMenuItem.Image = My.Resources.file_doc
        Me.ยอดรวมToolStripMenuItem.Name = ""
        Me.ยอดรวมToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมToolStripMenuItem.Text = ""
        '
        'F1
        '
        Me.F1.Name = ""
        Me.F1.Size = New System.Drawing.Size(265, 24)
        Me.F1.Text = ""
        '
        'F2
        '
        Me.F2.Name = ""
        Me.F2.Size = New System.Drawing.Size(265, 24)
        Me.F2.Text = ""
        '
        'F3
        '
        Me.F3.Name = ""
        Me.F3.Size = New System.Drawing.Size(265, 24)
        Me.F3.Text = ""
        '
        'F4
        '
        Me.F4.Name = ""
        Me.F4.Size = New System.Drawing.Size(265, 24)
        Me.F4.Text = ""
        '
        'F5
        '
        Me.F5.Name = ""
        Me.F5.Size = New System.Drawing.Size(265, 24)
        Me.F5.Text = ""
        '
        'F6
        '
        Me.F6.Name = ""
        Me.F6.Size = New System.Drawing.Size(265, 24)
        Me.F6.Text = ""
        '
        'F7
        '
        Me.F7.Name = ""
        Me.F7.Size = New System.Drawing.Size(265, 24)
        Me.F7.Text = ""
        '
        'F8
        '
        Me.F8.Name = ""
        Me.F8.Size = New System.Drawing.Size(265, 24)
        Me.F8.Text = ""
        '
        'F9
        '
        Me.F9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F9.Image = My.Resources.print
        Me.F9.Name = ""
        Me.F9.Size = New System.Drawing.Size(265, 24)
        Me.F9.Text = ""
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.ToolStripMenuItem7.Image = My.Resources.file_doc
        Me.ToolStripMenuItem7.Name = ""
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem7.Text = ""
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = ""
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem8.Text = ""
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = ""
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem9.Text = ""
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = ""
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem10.Text = ""
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = ""
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem11.Text = ""
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = ""
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem12.Text = ""
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = ""
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem13.Text = ""
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = ""
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem14.Text = ""
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = ""
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(138, 24)
        Me.ToolStripMenuItem15.Text = ""
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALT_F1, Me.ALT_F2, Me.ALT_F3, Me.ALT_F4, Me.ALT_F5, Me.ALT_F6, Me.ALT_F7, Me.ALT_F8, Me.ALT_F9})
        Me.ToolStripMenuItem1.Image = My.Resources.file_doc
        Me.ToolStripMenuItem1.Name = ""
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem1.Text = ""
        '
        'ALT_F1
        '
        Me.ALT_F1.Name = ""
        Me.ALT_F1.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F1.Text = ""
        '
        'ALT_F2
        '
        Me.ALT_F2.Name = ""
        Me.ALT_F2.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F2.Text = ""
        '
        'ALT_F3
        '
        Me.ALT_F3.Name = ""
        Me.ALT_F3.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F3.Text = ""
        '
        'ALT_F4
        '
        Me.ALT_F4.Name = ""
        Me.ALT_F4.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F4.Text = ""
        '
        'ALT_F5
        '
        Me.ALT_F5.Name = ""
        Me.ALT_F5.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F5.Text = ""
        '
        'ALT_F6
        '
        Me.ALT_F6.Name = ""
        Me.ALT_F6.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F6.Text = ""
        '
        'ALT_F7
        '
        Me.ALT_F7.Name = ""
        Me.ALT_F7.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F7.Text = ""
        '
        'ALT_F8
        '
        Me.ALT_F8.Name = ""
        Me.ALT_F8.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F8.Text = ""
        '
        'ALT_F9
        '
        Me.ALT_F9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALT_F9.Image = My.Resources.print
        Me.ALT_F9.Name = ""
        Me.ALT_F9.Size = New System.Drawing.Size(297, 24)
        Me.ALT_F9.Text = ""
        '
        'ยอดสงออกToolStripMenuItem
        '
        Me.ยอดสงออกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SF1, Me.SF2, Me.SF3, Me.SF4, Me.SF5, Me.SF6, Me.SF7, Me.SF8, Me.SF9})
        Me.ยอดสงออกToolStripMenuItem.Image = My.Resources.file_doc
        Me.ยอดสงออกToolStripMenuItem.Name = ""
        Me.ยอดสงออกToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดสงออกToolStripMenuItem.Text = ""
        Me.ยอดสงออกToolStripMenuItem.Visible = False
        '
        'SF1
        '
        Me.SF1.Name = ""
        Me.SF1.Size = New System.Drawing.Size(331, 24)
        Me.SF1.Text = ""
        '
        'SF2
        '
        Me.SF2.Name = ""
        Me.SF2.Size = New System.Drawing.Size(331, 24)
        Me.SF2.Text = ""
        '
        'SF3
        '
        Me.SF3.Name = ""
        Me.SF3.Size = New System.Drawing.Size(331, 24)
        Me.SF3.Text = ""
        '
        'SF4
        '
        Me.SF4.Name = ""
        Me.SF4.Size = New System.Drawing.Size(331, 24)
        Me.SF4.Text = ""
        '
        'SF5
        '
        Me.SF5.Name = ""
        Me.SF5.Size = New System.Drawing.Size(331, 24)
        Me.SF5.Text = ""
        '
        'SF6
        '
        Me.SF6.Name = ""
        Me.SF6.Size = New System.Drawing.Size(331, 24)
        Me.SF6.Text = ""
        '
        'SF7
        '
        Me.SF7.Name = ""
        Me.SF7.Size = New System.Drawing.Size(331, 24)
        Me.SF7.Text = ""
        '
        'SF8
        '
        Me.SF8.Name = ""
        Me.SF8.Size = New System.Drawing.Size(331, 24)
        Me.SF8.Text = ""
        '
        'SF9
        '
        Me.SF9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SF9.Image = My.Resources.print
        Me.SF9.Name = ""
        Me.SF9.Size = New System.Drawing.Size(331, 24)
        Me.SF9.Text = ""
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.save_copy
        Me.ToolStripMenuItem2.Name = ""
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem2.Text = ""
        '
        'ยอดรวมอนดบสงสดToolStripMenuItem
        '
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Image = My.Resources.save_copy
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Name = ""
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมอนดบสงสดToolStripMenuItem.Text = ""
        '
        'ยอดรวมสงออกToolStripMenuItem
        '
        Me.ยอดรวมสงออกToolStripMenuItem.Image = My.Resources.HD_up
        Me.ยอดรวมสงออกToolStripMenuItem.Name = ""
        Me.ยอดรวมสงออกToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ยอดรวมสงออกToolStripMenuItem.Text = ""
        '
        'ตงคาหวกระดาษToolStripMenuItem
        '
        Me.ตงคาหวกระดาษToolStripMenuItem.Image = My.Resources.textfield_add
        Me.ตงคาหวกระดาษToolStripMenuItem.Name = ""
        Me.ตงคาหวกระดาษToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.ตงคาหวกระดาษToolStripMenuItem.Text = ""
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = ""
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(364, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.save_copy
        Me.ToolStripMenuItem3.Name = ""
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem3.Text = ""
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.textfield_add
        Me.ToolStripMenuItem4.Name = ""
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem4.Text = ""
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.textfield_add
        Me.ToolStripMenuItem6.Name = ""
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem6.Text = ""
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.textfield_add
        Me.ToolStripMenuItem5.Name = ""
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(367, 24)
        Me.ToolStripMenuItem5.Text = ""
        '
        'สรปกำไรขาดทนToolStripMenuItem
        '
        Me.สรปกำไรขาดทนToolStripMenuItem.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.สรปกำไรขาดทนToolStripMenuItem.Name = ""
        Me.สรปกำไรขาดทนToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.สรปกำไรขาดทนToolStripMenuItem.Text = ""
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = ""
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(364, 6)
        '
        'HhkhkhkToolStripMenuItem
        '
        Me.HhkhkhkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.กราฟ2ตวบนToolStripMenuItem, Me.กราฟ3ตวบนToolStripMenuItem, Me.กราฟ2ตวลางToolStripMenuItem, Me.กราฟ3ตวลางToolStripMenuItem, Me.กราฟ2ตวโตดToolStripMenuItem, Me.กราฟ3ตวโตดToolStripMenuItem, Me.กราฝวงบนToolStripMenuItem, Me.กราฟวงลางToolStripMenuItem})
        Me.HhkhkhkToolStripMenuItem.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HhkhkhkToolStripMenuItem.Name = ""
        Me.HhkhkhkToolStripMenuItem.Size = New System.Drawing.Size(367, 24)
        Me.HhkhkhkToolStripMenuItem.Text = ""
        '
        'กราฟ2ตวบนToolStripMenuItem
        '
        Me.กราฟ2ตวบนToolStripMenuItem.Name = ""
        Me.กราฟ2ตวบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวบนToolStripMenuItem.Text = ""
        '
        'กราฟ3ตวบนToolStripMenuItem
        '
        Me.กราฟ3ตวบนToolStripMenuItem.Name = ""
        Me.กราฟ3ตวบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวบนToolStripMenuItem.Text = ""
        '
        'กราฟ2ตวลางToolStripMenuItem
        '
        Me.กราฟ2ตวลางToolStripMenuItem.Name = ""
        Me.กราฟ2ตวลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวลางToolStripMenuItem.Text = ""
        '
        'กราฟ3ตวลางToolStripMenuItem
        '
        Me.กราฟ3ตวลางToolStripMenuItem.Name = ""
        Me.กราฟ3ตวลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวลางToolStripMenuItem.Text = ""
        '
        'กราฟ2ตวโตดToolStripMenuItem
        '
        Me.กราฟ2ตวโตดToolStripMenuItem.Name = ""
        Me.กราฟ2ตวโตดToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ2ตวโตดToolStripMenuItem.Text = ""
        '
        'กราฟ3ตวโตดToolStripMenuItem
        '
        Me.กราฟ3ตวโตดToolStripMenuItem.Name = ""
        Me.กราฟ3ตวโตดToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟ3ตวโตดToolStripMenuItem.Text = ""
        '
        'กราฝวงบนToolStripMenuItem
        '
        Me.กราฝวงบนToolStripMenuItem.Name = ""
        Me.กราฝวงบนToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฝวงบนToolStripMenuItem.Text = ""
        '
        'กราฟวงลางToolStripMenuItem
        '
        Me.กราฟวงลางToolStripMenuItem.Name = ""
        Me.กราฟวงลางToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.กราฟวงลางToolStripMenuItem.Text = ""
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = ""
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(152, 23)
        Me.ToolStripMenuItem16.Text = ""
        Me.ToolStripMenuItem16.Visible = False
        '
        'เครองทใชงานอยToolStripMenuItem
        '
        Me.เครองทใชงานอยToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.เครองทใชงานอยToolStripMenuItem.Name = ""
        Me.เครองทใชงานอยToolStripMenuItem.Size = New System.Drawing.Size(134, 23)
        Me.เครองทใชงานอยToolStripMenuItem.Text = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(24, 195)
        Me.PanelEx1.Name = ""
        Me.PanelEx1.Size = New System.Drawing.Size(347, 135)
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
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(1, 29)
        Me.Panel2.Name = ""
        Me.Panel2.Size = New System.Drawing.Size(655, 642)
        Me.Panel2.TabIndex = 68
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelEx1)
        Me.Panel4.Controls.Add(Me.PanelEx2)
        Me.Panel4.Controls.Add(Me.DG)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(260, 0)
        Me.Panel4.Name = ""
        Me.Panel4.Size = New System.Drawing.Size(395, 642)
        Me.Panel4.TabIndex = 1
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label42)
        Me.PanelEx2.Controls.Add(Me.Label_COM_NAME)
        Me.PanelEx2.Controls.Add(Me.Label45)
        Me.PanelEx2.Controls.Add(Me.Label_PAGE)
        Me.PanelEx2.Controls.Add(Me.Label_NAME)
        Me.PanelEx2.Controls.Add(Me.Label47)
        Me.PanelEx2.Location = New System.Drawing.Point(0, 1)
        Me.PanelEx2.Name = ""
        Me.PanelEx2.Size = New System.Drawing.Size(392, 57)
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
        Me.Label42.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label42.Location = New System.Drawing.Point(2, 30)
        Me.Label42.Name = ""
        Me.Label42.Size = New System.Drawing.Size(60, 19)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = ""
        '
        'Label_COM_NAME
        '
        Me.Label_COM_NAME.Font = New System.Drawing.Font("", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_COM_NAME.ForeColor = System.Drawing.Color.Red
        Me.Label_COM_NAME.Location = New System.Drawing.Point(154, 31)
        Me.Label_COM_NAME.Name = ""
        Me.Label_COM_NAME.Size = New System.Drawing.Size(125, 19)
        Me.Label_COM_NAME.TabIndex = 7
        Me.Label_COM_NAME.Text = ""
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label45.Location = New System.Drawing.Point(95, 30)
        Me.Label45.Name = ""
        Me.Label45.Size = New System.Drawing.Size(60, 19)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = ""
        '
        'Label_PAGE
        '
        Me.Label_PAGE.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_PAGE.ForeColor = System.Drawing.Color.Red
        Me.Label_PAGE.Location = New System.Drawing.Point(57, 30)
        Me.Label_PAGE.Name = ""
        Me.Label_PAGE.Size = New System.Drawing.Size(39, 19)
        Me.Label_PAGE.TabIndex = 5
        Me.Label_PAGE.Text = ""
        Me.Label_PAGE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_NAME
        '
        Me.Label_NAME.AutoSize = True
        Me.Label_NAME.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_NAME.ForeColor = System.Drawing.Color.Green
        Me.Label_NAME.Location = New System.Drawing.Point(50, 7)
        Me.Label_NAME.Name = ""
        Me.Label_NAME.Size = New System.Drawing.Size(16, 19)
        Me.Label_NAME.TabIndex = 3
        Me.Label_NAME.Text = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label47.Location = New System.Drawing.Point(2, 7)
        Me.Label47.Name = ""
        Me.Label47.Size = New System.Drawing.Size(40, 19)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = ""
        '
        'DG
        '
        Me.DG.AllowAddNew = True
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Free
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BackColor = System.Drawing.Color.White
        Me.DG.BorderStyle = CType(3, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
        Me.DG.CellButtonImage = CType(resources.GetObject(""), System.Drawing.Image)
        Me.DG.ColumnInfo = resources.GetString("")
        Me.DG.EditOptions = CType(64, C1.Win.C1FlexGrid.EditFlags)
        Me.DG.FocusRect = CType(3, C1.Win.C1FlexGrid.FocusRectEnum)
        Me.DG.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.DG.KeyActionEnter = CType(2, C1.Win.C1FlexGrid.KeyActionEnum)
        Me.DG.Location = New System.Drawing.Point(0, 59)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = ""
        Me.DG.Rows.Count = 6
        Me.DG.Rows.DefaultSize = 26
        Me.DG.SelectionMode = CType(1, C1.Win.C1FlexGrid.SelectionModeEnum)
        Me.DG.Size = New System.Drawing.Size(392, 579)
        Me.DG.StyleInfo = resources.GetString("")
        Me.DG.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ButtonX3)
        Me.Panel3.Controls.Add(Me.ListView2)
        Me.Panel3.Controls.Add(Me.ListView1)
        Me.Panel3.Controls.Add(Me.LabelX2)
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Controls.Add(Me.TextBoxX2)
        Me.Panel3.Controls.Add(Me.TextBoxX1)
        Me.Panel3.Controls.Add(Me.ButtonX2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = ""
        Me.Panel3.Size = New System.Drawing.Size(260, 642)
        Me.Panel3.TabIndex = 0
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(2, 604)
        Me.ButtonX3.Name = ""
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(146, 32)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem10})
        Me.ButtonX3.TabIndex = 5
        Me.ButtonX3.Text = ""
        '
        'ButtonItem9
        '
        Me.ButtonItem9.GlobalItem = False
        Me.ButtonItem9.Name = ""
        Me.ButtonItem9.Text = ""
        '
        'ButtonItem10
        '
        Me.ButtonItem10.GlobalItem = False
        Me.ButtonItem10.Name = ""
        Me.ButtonItem10.Text = ""
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.LavenderBlush
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView2.ForeColor = System.Drawing.Color.Black
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(149, 2)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = ""
        Me.ListView2.Size = New System.Drawing.Size(106, 634)
        Me.ListView2.TabIndex = 2
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 66
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.LavenderBlush
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(3, 2)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = ""
        Me.ListView1.Size = New System.Drawing.Size(147, 601)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 95
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(150, 2)
        Me.LabelX2.Name = ""
        Me.LabelX2.Size = New System.Drawing.Size(105, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = ""
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(4, 2)
        Me.LabelX1.Name = ""
        Me.LabelX1.Size = New System.Drawing.Size(146, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = ""
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX2.Border.Class = ""
        Me.TextBoxX2.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxX2.Location = New System.Drawing.Point(149, 25)
        Me.TextBoxX2.Name = ""
        Me.TextBoxX2.Size = New System.Drawing.Size(106, 33)
        Me.TextBoxX2.TabIndex = 0
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX1
        '
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxX1.Border.Class = ""
        Me.TextBoxX1.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBoxX1.Location = New System.Drawing.Point(3, 25)
        Me.TextBoxX1.Name = ""
        Me.TextBoxX1.Size = New System.Drawing.Size(147, 33)
        Me.TextBoxX1.TabIndex = 0
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(2, 609)
        Me.ButtonX2.Name = ""
        Me.ButtonX2.Size = New System.Drawing.Size(253, 30)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8})
        Me.ButtonX2.TabIndex = 3
        Me.ButtonX2.Text = ""
        Me.ButtonX2.Visible = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = ""
        Me.ButtonItem1.Text = ""
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = ""
        Me.ButtonItem2.Text = ""
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = ""
        Me.ButtonItem3.Text = ""
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = ""
        Me.ButtonItem4.Text = ""
        '
        'ButtonItem5
        '
        Me.ButtonItem5.GlobalItem = False
        Me.ButtonItem5.Name = ""
        Me.ButtonItem5.Text = ""
        '
        'ButtonItem6
        '
        Me.ButtonItem6.GlobalItem = False
        Me.ButtonItem6.Name = ""
        Me.ButtonItem6.Text = ""
        '
        'ButtonItem7
        '
        Me.ButtonItem7.GlobalItem = False
        Me.ButtonItem7.Name = ""
        Me.ButtonItem7.Text = ""
        '
        'ButtonItem8
        '
        Me.ButtonItem8.GlobalItem = False
        Me.ButtonItem8.Name = ""
        Me.ButtonItem8.Text = ""
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Location = New System.Drawing.Point(871, 30)
        Me.Panel5.Name = ""
        Me.Panel5.Size = New System.Drawing.Size(176, 42)
        Me.Panel5.TabIndex = 69
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Lime
        Me.Label29.Location = New System.Drawing.Point(46, 4)
        Me.Label29.Name = ""
        Me.Label29.Size = New System.Drawing.Size(89, 31)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = ""
        '
        'TimerAuto
        '
        Me.TimerAuto.Interval = 60000
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(6, 673)
        Me.CheckBox1.Name = ""
        Me.CheckBox1.Size = New System.Drawing.Size(192, 20)
        Me.CheckBox1.TabIndex = 81
        Me.CheckBox1.Text = ""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TimerShowSum
        '
        Me.TimerShowSum.Interval = 50
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Font = New System.Drawing.Font("", 18.25!)
        Me.PanelEx3.Location = New System.Drawing.Point(66, 227)
        Me.PanelEx3.Name = ""
        Me.PanelEx3.Size = New System.Drawing.Size(543, 230)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 108
        Me.PanelEx3.Text = ""
        Me.PanelEx3.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(220, 59)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(81, 23)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = ""
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Location = New System.Drawing.Point(182, 57)
        Me.Button1.Name = ""
        Me.Button1.Size = New System.Drawing.Size(38, 27)
        Me.Button1.TabIndex = 116
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(220, 87)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = ""
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button2.Location = New System.Drawing.Point(182, 85)
        Me.Button2.Name = ""
        Me.Button2.Size = New System.Drawing.Size(38, 27)
        Me.Button2.TabIndex = 118
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button20.Location = New System.Drawing.Point(327, 83)
        Me.Button20.Name = ""
        Me.Button20.Size = New System.Drawing.Size(43, 33)
        Me.Button20.TabIndex = 82
        Me.Button20.Text = ""
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button18.Location = New System.Drawing.Point(273, 83)
        Me.Button18.Name = ""
        Me.Button18.Size = New System.Drawing.Size(55, 33)
        Me.Button18.TabIndex = 81
        Me.Button18.Text = ""
        Me.Button18.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.DropDownWidth = 300
        Me.ComboBox1.Font = New System.Drawing.Font("", 14.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(10, 84)
        Me.ComboBox1.Name = ""
        Me.ComboBox1.Size = New System.Drawing.Size(263, 31)
        Me.ComboBox1.TabIndex = 80
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(8, 62)
        Me.Label38.Name = ""
        Me.Label38.Size = New System.Drawing.Size(212, 23)
        Me.Label38.TabIndex = 79
        Me.Label38.Text = ""
        '
        'PanelEx5
        '
        Me.PanelEx5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.ButtonX11)
        Me.PanelEx5.Controls.Add(Me.ButtonX10)
        Me.PanelEx5.Controls.Add(Me.ButtonX4)
        Me.PanelEx5.Controls.Add(Me.ButtonX5)
        Me.PanelEx5.Controls.Add(Me.ButtonX8)
        Me.PanelEx5.Controls.Add(Me.ButtonX9)
        Me.PanelEx5.Controls.Add(Me.ButtonX6)
        Me.PanelEx5.Controls.Add(Me.ButtonX7)
        Me.PanelEx5.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(662, 333)
        Me.PanelEx5.Name = ""
        Me.PanelEx5.Size = New System.Drawing.Size(387, 181)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 132
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.FocusCuesEnabled = False
        Me.ButtonX11.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX11.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX11.Location = New System.Drawing.Point(10, 90)
        Me.ButtonX11.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX11.Name = ""
        Me.ButtonX11.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 71
        Me.ButtonX11.Text = ""
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX10.Image = My.Resources.search1
        Me.ButtonX10.Location = New System.Drawing.Point(198, 48)
        Me.ButtonX10.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX10.Name = ""
        Me.ButtonX10.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 70
        Me.ButtonX10.Text = ""
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX4.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(198, 132)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX4.Name = ""
        Me.ButtonX4.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 69
        Me.ButtonX4.Text = ""
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX5.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX5.Location = New System.Drawing.Point(10, 132)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX5.Name = ""
        Me.ButtonX5.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 7
        Me.ButtonX5.Text = ""
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX8.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX8.Location = New System.Drawing.Point(10, 48)
        Me.ButtonX8.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX8.Name = ""
        Me.ButtonX8.Size = New System.Drawing.Size(171, 40)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 68
        Me.ButtonX8.Text = ""
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX9.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX9.Location = New System.Drawing.Point(198, 90)
        Me.ButtonX9.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX9.Name = ""
        Me.ButtonX9.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 6
        Me.ButtonX9.Text = ""
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX6.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX6.Location = New System.Drawing.Point(198, 6)
        Me.ButtonX6.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX6.Name = ""
        Me.ButtonX6.Size = New System.Drawing.Size(172, 40)
        Me.ButtonX6.SplitButton = True
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem13, Me.ButtonItem14})
        Me.ButtonX6.TabIndex = 7
        Me.ButtonX6.Text = ""
        '
        'ButtonItem13
        '
        Me.ButtonItem13.GlobalItem = False
        Me.ButtonItem13.Name = ""
        Me.ButtonItem13.Text = ""
        '
        'ButtonItem14
        '
        Me.ButtonItem14.GlobalItem = False
        Me.ButtonItem14.Name = ""
        Me.ButtonItem14.Text = ""
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Font = New System.Drawing.Font("", 12.25!)
        Me.ButtonX7.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX7.Location = New System.Drawing.Point(10, 6)
        Me.ButtonX7.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX7.Name = ""
        Me.ButtonX7.Size = New System.Drawing.Size(171, 40)
        Me.ButtonX7.SplitButton = True
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.ButtonItem16})
        Me.ButtonX7.TabIndex = 6
        Me.ButtonX7.Text = ""
        '
        'ButtonItem15
        '
        Me.ButtonItem15.GlobalItem = False
        Me.ButtonItem15.Name = ""
        Me.ButtonItem15.Text = ""
        '
        'ButtonItem16
        '
        Me.ButtonItem16.GlobalItem = False
        Me.ButtonItem16.Name = ""
        Me.ButtonItem16.Text = ""
        '
        'PanelEx6
        '
        Me.PanelEx6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.Button8)
        Me.PanelEx6.Controls.Add(Me.Label5)
        Me.PanelEx6.Controls.Add(Me.Button3)
        Me.PanelEx6.Controls.Add(Me.Button4)
        Me.PanelEx6.Controls.Add(Me.Button5)
        Me.PanelEx6.Controls.Add(Me.Button6)
        Me.PanelEx6.Controls.Add(Me.Button7)
        Me.PanelEx6.Controls.Add(Me.Label18)
        Me.PanelEx6.Controls.Add(Me.Label19)
        Me.PanelEx6.Controls.Add(Me.Label20)
        Me.PanelEx6.Controls.Add(Me.Label21)
        Me.PanelEx6.Controls.Add(Me.Label22)
        Me.PanelEx6.Controls.Add(Me.Button1)
        Me.PanelEx6.Controls.Add(Me.Label3)
        Me.PanelEx6.Controls.Add(Me.Button2)
        Me.PanelEx6.Controls.Add(Me.Label4)
        Me.PanelEx6.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx6.Location = New System.Drawing.Point(662, 70)
        Me.PanelEx6.Name = ""
        Me.PanelEx6.Size = New System.Drawing.Size(387, 142)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx6.TabIndex = 133
        Me.PanelEx6.Text = ""
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button8.Location = New System.Drawing.Point(182, 113)
        Me.Button8.Name = ""
        Me.Button8.Size = New System.Drawing.Size(38, 27)
        Me.Button8.TabIndex = 120
        Me.Button8.Text = ""
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(220, 115)
        Me.Label5.Name = ""
        Me.Label5.Size = New System.Drawing.Size(136, 23)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = ""
        '
        'PanelEx7
        '
        Me.PanelEx7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.Button20)
        Me.PanelEx7.Controls.Add(Me.ButtonX12)
        Me.PanelEx7.Controls.Add(Me.Button18)
        Me.PanelEx7.Controls.Add(Me.ButtonX13)
        Me.PanelEx7.Controls.Add(Me.ComboBox1)
        Me.PanelEx7.Controls.Add(Me.Label38)
        Me.PanelEx7.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx7.Location = New System.Drawing.Point(662, 211)
        Me.PanelEx7.Name = ""
        Me.PanelEx7.Size = New System.Drawing.Size(387, 123)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 134
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.FocusCuesEnabled = False
        Me.ButtonX12.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX12.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX12.Location = New System.Drawing.Point(10, 8)
        Me.ButtonX12.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX12.Name = ""
        Me.ButtonX12.Size = New System.Drawing.Size(172, 50)
        Me.ButtonX12.SplitButton = True
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem11, Me.ButtonItem12, Me.ButtonItem19, Me.ButtonItem17, Me.ButtonItem18})
        Me.ButtonX12.TabIndex = 5
        Me.ButtonX12.Text = ""
        '
        'ButtonItem11
        '
        Me.ButtonItem11.GlobalItem = False
        Me.ButtonItem11.Name = ""
        Me.ButtonItem11.Text = ""
        '
        'ButtonItem12
        '
        Me.ButtonItem12.GlobalItem = False
        Me.ButtonItem12.Name = ""
        Me.ButtonItem12.Text = ""
        '
        'ButtonItem19
        '
        Me.ButtonItem19.GlobalItem = False
        Me.ButtonItem19.Name = ""
        Me.ButtonItem19.Text = ""
        '
        'ButtonItem17
        '
        Me.ButtonItem17.GlobalItem = False
        Me.ButtonItem17.Name = ""
        Me.ButtonItem17.Text = ""
        '
        'ButtonItem18
        '
        Me.ButtonItem18.GlobalItem = False
        Me.ButtonItem18.Name = ""
        Me.ButtonItem18.Text = ""
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.FocusCuesEnabled = False
        Me.ButtonX13.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX13.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX13.Location = New System.Drawing.Point(189, 8)
        Me.ButtonX13.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX13.Name = ""
        Me.ButtonX13.Size = New System.Drawing.Size(181, 50)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 4
        Me.ButtonX13.Text = ""
        '
        'TimerBring
        '
        Me.TimerBring.Interval = 800
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(663, 0)
        Me.ButtonX1.Name = ""
        Me.ButtonX1.Size = New System.Drawing.Size(100, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 70
        Me.ButtonX1.Text = ""
        '
        'LTOTAL_c4
        '
        Me.LTOTAL_c4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c4.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c4.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c4.Location = New System.Drawing.Point(906, 580)
        Me.LTOTAL_c4.Name = ""
        Me.LTOTAL_c4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL_c4.TabIndex = 157
        Me.LTOTAL_c4.Text = ""
        Me.LTOTAL_c4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p4
        '
        Me.LTOTAL_p4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_p4.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p4.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p4.Location = New System.Drawing.Point(906, 556)
        Me.LTOTAL_p4.Name = ""
        Me.LTOTAL_p4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL_p4.TabIndex = 156
        Me.LTOTAL_p4.Text = ""
        Me.LTOTAL_p4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL4
        '
        Me.LTOTAL4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL4.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL4.ForeColor = System.Drawing.Color.White
        Me.LTOTAL4.Location = New System.Drawing.Point(906, 604)
        Me.LTOTAL4.Name = ""
        Me.LTOTAL4.Size = New System.Drawing.Size(56, 25)
        Me.LTOTAL4.TabIndex = 155
        Me.LTOTAL4.Text = ""
        Me.LTOTAL4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(905, 513)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(56, 44)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(662, 513)
        Me.Label6.Name = ""
        Me.Label6.Size = New System.Drawing.Size(100, 44)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTOTAL_c
        '
        Me.LTOTAL_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c.Location = New System.Drawing.Point(858, 580)
        Me.LTOTAL_c.Name = ""
        Me.LTOTAL_c.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c.TabIndex = 140
        Me.LTOTAL_c.Text = ""
        Me.LTOTAL_c.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p
        '
        Me.LTOTAL_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_p.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p.Location = New System.Drawing.Point(858, 556)
        Me.LTOTAL_p.Name = ""
        Me.LTOTAL_p.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p.TabIndex = 139
        Me.LTOTAL_p.Text = ""
        Me.LTOTAL_p.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL
        '
        Me.LTOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL.ForeColor = System.Drawing.Color.White
        Me.LTOTAL.Location = New System.Drawing.Point(858, 604)
        Me.LTOTAL.Name = ""
        Me.LTOTAL.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL.TabIndex = 141
        Me.LTOTAL.Text = ""
        Me.LTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Green
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(809, 513)
        Me.Label7.Name = ""
        Me.Label7.Size = New System.Drawing.Size(49, 44)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = ""
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTOTAL_c2
        '
        Me.LTOTAL_c2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c2.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c2.Location = New System.Drawing.Point(810, 580)
        Me.LTOTAL_c2.Name = ""
        Me.LTOTAL_c2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c2.TabIndex = 153
        Me.LTOTAL_c2.Text = ""
        Me.LTOTAL_c2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p2
        '
        Me.LTOTAL_p2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_p2.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p2.Location = New System.Drawing.Point(810, 556)
        Me.LTOTAL_p2.Name = ""
        Me.LTOTAL_p2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p2.TabIndex = 151
        Me.LTOTAL_p2.Text = ""
        Me.LTOTAL_p2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL2
        '
        Me.LTOTAL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL2.ForeColor = System.Drawing.Color.White
        Me.LTOTAL2.Location = New System.Drawing.Point(810, 604)
        Me.LTOTAL2.Name = ""
        Me.LTOTAL2.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL2.TabIndex = 152
        Me.LTOTAL2.Text = ""
        Me.LTOTAL2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(761, 513)
        Me.Label14.Name = ""
        Me.Label14.Size = New System.Drawing.Size(49, 44)
        Me.Label14.TabIndex = 150
        Me.Label14.Text = ""
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTOTAL_c3
        '
        Me.LTOTAL_c3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_c3.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_c3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_c3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_c3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_c3.Location = New System.Drawing.Point(762, 580)
        Me.LTOTAL_c3.Name = ""
        Me.LTOTAL_c3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_c3.TabIndex = 149
        Me.LTOTAL_c3.Text = ""
        Me.LTOTAL_c3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_p3
        '
        Me.LTOTAL_p3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_p3.BackColor = System.Drawing.Color.SteelBlue
        Me.LTOTAL_p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_p3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_p3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_p3.Location = New System.Drawing.Point(762, 556)
        Me.LTOTAL_p3.Name = ""
        Me.LTOTAL_p3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL_p3.TabIndex = 147
        Me.LTOTAL_p3.Text = ""
        Me.LTOTAL_p3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL3
        '
        Me.LTOTAL3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.LTOTAL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL3.ForeColor = System.Drawing.Color.White
        Me.LTOTAL3.Location = New System.Drawing.Point(762, 604)
        Me.LTOTAL3.Name = ""
        Me.LTOTAL3.Size = New System.Drawing.Size(48, 25)
        Me.LTOTAL3.TabIndex = 148
        Me.LTOTAL3.Text = ""
        Me.LTOTAL3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(960, 513)
        Me.Label10.Name = ""
        Me.Label10.Size = New System.Drawing.Size(89, 44)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = ""
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Gold
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(857, 513)
        Me.Label9.Name = ""
        Me.Label9.Size = New System.Drawing.Size(49, 44)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = ""
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPAGE_PRICE
        '
        Me.LPAGE_PRICE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LPAGE_PRICE.BackColor = System.Drawing.Color.SeaGreen
        Me.LPAGE_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPAGE_PRICE.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LPAGE_PRICE.ForeColor = System.Drawing.Color.White
        Me.LPAGE_PRICE.Location = New System.Drawing.Point(960, 556)
        Me.LPAGE_PRICE.Name = ""
        Me.LPAGE_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LPAGE_PRICE.TabIndex = 144
        Me.LPAGE_PRICE.Text = ""
        Me.LPAGE_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCUST_PRICE
        '
        Me.LCUST_PRICE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LCUST_PRICE.BackColor = System.Drawing.Color.SeaGreen
        Me.LCUST_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCUST_PRICE.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LCUST_PRICE.ForeColor = System.Drawing.Color.White
        Me.LCUST_PRICE.Location = New System.Drawing.Point(960, 580)
        Me.LCUST_PRICE.Name = ""
        Me.LCUST_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LCUST_PRICE.TabIndex = 143
        Me.LCUST_PRICE.Text = ""
        Me.LCUST_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTOTAL_PRICE
        '
        Me.LTOTAL_PRICE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTOTAL_PRICE.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.LTOTAL_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LTOTAL_PRICE.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LTOTAL_PRICE.ForeColor = System.Drawing.Color.White
        Me.LTOTAL_PRICE.Location = New System.Drawing.Point(960, 604)
        Me.LTOTAL_PRICE.Name = ""
        Me.LTOTAL_PRICE.Size = New System.Drawing.Size(89, 25)
        Me.LTOTAL_PRICE.TabIndex = 142
        Me.LTOTAL_PRICE.Text = ""
        Me.LTOTAL_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.BackColor = System.Drawing.Color.LightCoral
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(662, 580)
        Me.Label46.Name = ""
        Me.Label46.Size = New System.Drawing.Size(100, 25)
        Me.Label46.TabIndex = 135
        Me.Label46.Text = ""
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(662, 604)
        Me.Label15.Name = ""
        Me.Label15.Size = New System.Drawing.Size(100, 25)
        Me.Label15.TabIndex = 138
        Me.Label15.Text = ""
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.LightCoral
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(662, 556)
        Me.Label32.Name = ""
        Me.Label32.Size = New System.Drawing.Size(100, 25)
        Me.Label32.TabIndex = 137
        Me.Label32.Text = ""
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmLottoSP4_LAO_server
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1053, 693)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LTOTAL_c4)
        Me.Controls.Add(Me.LTOTAL_p4)
        Me.Controls.Add(Me.LTOTAL4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LTOTAL_c)
        Me.Controls.Add(Me.LTOTAL_p)
        Me.Controls.Add(Me.LTOTAL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LTOTAL_c2)
        Me.Controls.Add(Me.LTOTAL_p2)
        Me.Controls.Add(Me.LTOTAL2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LTOTAL_c3)
        Me.Controls.Add(Me.LTOTAL_p3)
        Me.Controls.Add(Me.LTOTAL3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LPAGE_PRICE)
        Me.Controls.Add(Me.LCUST_PRICE)
        Me.Controls.Add(Me.LTOTAL_PRICE)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx7)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = ""
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
