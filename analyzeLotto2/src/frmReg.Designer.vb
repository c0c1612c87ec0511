Partial Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReg))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("การโทร")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("การดู")
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Buttonยกเลิก = New DevComponents.DotNetBar.ButtonX
        Me.Label_reg_drvice = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.Label10 = New System.Windows.Forms.Label
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonUPGRADE = New DevComponents.DotNetBar.ButtonX
        Me.Lreg = New System.Windows.Forms.Label
        Me.Ldetails = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.ภาษาไทย = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.WebBrowser1 = New PlainBrowser.WebBrowser
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.WebRENT = New PlainBrowser.WebBrowser
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Ldate = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem10ใหม่ = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3สำรอง = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelRef = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Shopee1 = New System.Windows.Forms.PictureBox
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.Shopee2 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.TimerCHK = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCancelWeb = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCHKAfterpay = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.TimerShowRef = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label26 = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.Shopee1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.ButtonX14)
        Me.PanelEx1.Controls.Add(Me.WebBrowser1)
        Me.PanelEx1.Controls.Add(Me.ListView1)
        Me.PanelEx1.Controls.Add(Me.PanelEx5)
        Me.PanelEx1.Controls.Add(Me.WebRENT)
        Me.PanelEx1.Controls.Add(Me.ButtonX10)
        Me.PanelEx1.Controls.Add(Me.PanelEx6)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Ldate)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.ButtonX12)
        Me.PanelEx1.Controls.Add(Me.ButtonX11)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.TextBox1)
        Me.PanelEx1.Controls.Add(Me.PanelEx4)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.TextBox2)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ButtonX8)
        Me.PanelEx1.Controls.Add(Me.LabelRef)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(944, 615)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.M_pririto_2dbarcodes_BW
        Me.PictureBox1.Location = New System.Drawing.Point(370, 316)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 250)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Buttonยกเลิก)
        Me.PanelEx2.Controls.Add(Me.Label_reg_drvice)
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.ButtonX13)
        Me.PanelEx2.Controls.Add(Me.ButtonUPGRADE)
        Me.PanelEx2.Controls.Add(Me.Lreg)
        Me.PanelEx2.Controls.Add(Me.Ldetails)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(944, 230)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.TabIndex = 1
        '
        'Buttonยกเลิก
        '
        Me.Buttonยกเลิก.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Buttonยกเลิก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonยกเลิก.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonยกเลิก.Image = CType(resources.GetObject("Buttonยกเลิก.Image"), System.Drawing.Image)
        Me.Buttonยกเลิก.Location = New System.Drawing.Point(40, 153)
        Me.Buttonยกเลิก.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Buttonยกเลิก.Name = "Buttonยกเลิก"
        Me.Buttonยกเลิก.Size = New System.Drawing.Size(169, 45)
        Me.Buttonยกเลิก.TabIndex = 28
        Me.Buttonยกเลิก.Text = "ยกเลิกการลงทะเบียน"
        Me.Buttonยกเลิก.Visible = False
        '
        'Label_reg_drvice
        '
        Me.Label_reg_drvice.AutoSize = True
        Me.Label_reg_drvice.ForeColor = System.Drawing.Color.Red
        Me.Label_reg_drvice.Location = New System.Drawing.Point(191, 116)
        Me.Label_reg_drvice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_reg_drvice.Name = "Label_reg_drvice"
        Me.Label_reg_drvice.Size = New System.Drawing.Size(15, 19)
        Me.Label_reg_drvice.TabIndex = 27
        Me.Label_reg_drvice.Text = "-"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(36, 110)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 29)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "ลงเครื่อง :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7.Image = CType(resources.GetObject("ButtonX7.Image"), System.Drawing.Image)
        Me.ButtonX7.Location = New System.Drawing.Point(845, 153)
        Me.ButtonX7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(83, 45)
        Me.ButtonX7.TabIndex = 25
        Me.ButtonX7.Text = "ออก"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(36, 76)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 29)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "ประเภท :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX13.Location = New System.Drawing.Point(576, 153)
        Me.ButtonX13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(101, 45)
        Me.ButtonX13.TabIndex = 23
        Me.ButtonX13.Text = "วัน/เดือน/ปี"
        Me.ButtonX13.Visible = False
        '
        'ButtonUPGRADE
        '
        Me.ButtonUPGRADE.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonUPGRADE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUPGRADE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUPGRADE.Image = CType(resources.GetObject("ButtonUPGRADE.Image"), System.Drawing.Image)
        Me.ButtonUPGRADE.Location = New System.Drawing.Point(685, 153)
        Me.ButtonUPGRADE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonUPGRADE.Name = "ButtonUPGRADE"
        Me.ButtonUPGRADE.Size = New System.Drawing.Size(152, 45)
        Me.ButtonUPGRADE.TabIndex = 4
        Me.ButtonUPGRADE.Text = "Availability Info"
        '
        'Lreg
        '
        Me.Lreg.AutoSize = True
        Me.Lreg.ForeColor = System.Drawing.Color.Red
        Me.Lreg.Location = New System.Drawing.Point(157, 50)
        Me.Lreg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lreg.Name = "Lreg"
        Me.Lreg.Size = New System.Drawing.Size(15, 19)
        Me.Lreg.TabIndex = 0
        Me.Lreg.Text = "-"
        '
        'Ldetails
        '
        Me.Ldetails.ForeColor = System.Drawing.Color.Blue
        Me.Ldetails.Location = New System.Drawing.Point(157, 81)
        Me.Ldetails.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ldetails.Name = "Ldetails"
        Me.Ldetails.Size = New System.Drawing.Size(771, 37)
        Me.Ldetails.TabIndex = 0
        Me.Ldetails.Text = "-"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(36, 43)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 29)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "ทะเบียนเลขที่ :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(5, 11)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(927, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Registration"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX14.Image = My.Resources.Resources.thailand
        Me.ButtonX14.Location = New System.Drawing.Point(829, 17)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(99, 23)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ภาษาไทย, Me.ButtonItem10})
        Me.ButtonX14.TabIndex = 31
        Me.ButtonX14.Text = "ภาษาไทย"
        '
        'ภาษาไทย
        '
        Me.ภาษาไทย.GlobalItem = False
        Me.ภาษาไทย.Image = My.Resources.Resources.thailand
        Me.ภาษาไทย.Name = "ภาษาไทย"
        Me.ภาษาไทย.Text = "ภาษาไทย"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.GlobalItem = False
        Me.ButtonItem10.Image = My.Resources.Resources.eng
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "ภาษาอังกฤษ"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(626, 558)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(79, 36)
        Me.WebBrowser1.TabIndex = 30
        Me.WebBrowser1.Visible = False
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2})
        Me.ListView1.Location = New System.Drawing.Point(160, 127)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(710, 164)
        Me.ListView1.TabIndex = 24
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ประเภท"
        Me.ColumnHeader1.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "รายละเอียด"
        Me.ColumnHeader2.Width = 430
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx5.Location = New System.Drawing.Point(655, 232)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(273, 323)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackgroundImage = CType(resources.GetObject("PanelEx5.Style.BackgroundImage"), System.Drawing.Image)
        Me.PanelEx5.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.Style.MarginTop = 80
        Me.PanelEx5.TabIndex = 29
        Me.PanelEx5.Text = "Shop"
        '
        'WebRENT
        '
        Me.WebRENT.Location = New System.Drawing.Point(711, 558)
        Me.WebRENT.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebRENT.Name = "WebRENT"
        Me.WebRENT.ScriptErrorsSuppressed = True
        Me.WebRENT.Size = New System.Drawing.Size(63, 36)
        Me.WebRENT.TabIndex = 28
        Me.WebRENT.Visible = False
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX10.Image = CType(resources.GetObject("ButtonX10.Image"), System.Drawing.Image)
        Me.ButtonX10.Location = New System.Drawing.Point(749, 564)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(179, 34)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.ButtonItem13, Me.ButtonItem14, Me.ButtonItem17})
        Me.ButtonX10.TabIndex = 20
        Me.ButtonX10.Text = "ยกเลิกการขาย"
        '
        'LabelItem4
        '
        Me.LabelItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem4.GlobalItem = False
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "กรุณาเลือก / ถ้ายังไม่ได้ขายให้ GF เลือกแบบที่ 3 :"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem13.GlobalItem = False
        Me.ButtonItem13.Image = CType(resources.GetObject("ButtonItem13.Image"), System.Drawing.Image)
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "ลงข้อมูลถ้าเครื่องเสียแล้วหยุดไม่ทำงาน"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem14.GlobalItem = False
        Me.ButtonItem14.Image = CType(resources.GetObject("ButtonItem14.Image"), System.Drawing.Image)
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "เลิกการขาย"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.GlobalItem = False
        Me.ButtonItem17.Image = My.Resources.Resources.monitor_on
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "ตรวจสอบเครื่อง"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx6.Controls.Add(Me.Label28)
        Me.PanelEx6.Location = New System.Drawing.Point(658, 232)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(270, 323)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 26
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 44)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(270, 279)
        Me.FlowLayoutPanel1.TabIndex = 22
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(49, 12)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(179, 19)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "ประวัติการโทร /  การดู"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(163, 45)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 19)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "*รายได้ค่าการโทร"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(306, 45)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "*รายได้ค่าดู VDO"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(560, 46)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 19)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "/ พฤหัสบดี / ศุกร์ / เสาร์ / อาทิตย์"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(511, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "วัน "
        '
        'Ldate
        '
        Me.Ldate.AutoSize = True
        Me.Ldate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Ldate.ForeColor = System.Drawing.Color.Red
        Me.Ldate.Location = New System.Drawing.Point(452, 46)
        Me.Ldate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ldate.Name = "Ldate"
        Me.Ldate.Size = New System.Drawing.Size(29, 19)
        Me.Ldate.TabIndex = 0
        Me.Ldate.Text = "วัน "
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Wheat
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(842, 97)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(28, 31)
        Me.Panel1.TabIndex = 23
        Me.Panel1.Tag = "  (+).ทั้งหมด (-).กระเป๋า  "
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX12.Location = New System.Drawing.Point(843, 234)
        Me.ButtonX12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(80, 33)
        Me.ButtonX12.TabIndex = 22
        Me.ButtonX12.Text = "GOTO digit"
        Me.ButtonX12.Visible = False
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX11.Checked = True
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX11.Image = CType(resources.GetObject("ButtonX11.Image"), System.Drawing.Image)
        Me.ButtonX11.Location = New System.Drawing.Point(215, 184)
        Me.ButtonX11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(513, 34)
        Me.ButtonX11.TabIndex = 21
        Me.ButtonX11.Text = "ค้นหาข้อมูลการขาย"
        Me.ButtonX11.Visible = False
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(736, 184)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(192, 34)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "ตรวจความถูกต้อง"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(160, 96)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(711, 33)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Text = "หมายเลขเครื่อง"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.Label26)
        Me.PanelEx4.Controls.Add(Me.Label23)
        Me.PanelEx4.Controls.Add(Me.Label21)
        Me.PanelEx4.Controls.Add(Me.ButtonX6)
        Me.PanelEx4.Controls.Add(Me.Label19)
        Me.PanelEx4.Controls.Add(Me.Label20)
        Me.PanelEx4.Controls.Add(Me.Label18)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Location = New System.Drawing.Point(15, 450)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(637, 105)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(13, 82)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(142, 23)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "(xlsx , xls)  Excel"
        Me.Label23.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label21.Location = New System.Drawing.Point(11, 54)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(439, 61)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "แก้ไขสถานที่และทีมงาน ตาม Excel file (.xlsx , xls)"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6.Location = New System.Drawing.Point(473, 51)
        Me.ButtonX6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(140, 43)
        Me.ButtonX6.TabIndex = 14
        Me.ButtonX6.Text = "Update Location Link"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(9, 32)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(606, 35)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "* คำเตือน : ถ้า ลบ แก้ไข ชื่อสถานที่ หรือทีมงาน รหัสที่ลงในเครื่องถูกยกเลิกหมด จะใ" & _
            "ช้ Register รหัสที่ขายเครื่อง ใหม่เท่านั้น"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(209, 10)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(267, 16)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "* ระวัง ! หมายเลขรายชื่อนี้ ต้องไม่ซ้ำกัน"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(5, 8)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(191, 19)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "หมายเลขรายชื่อ ระดับ 8 หลัก"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(436, 5)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(51, 41)
        Me.ButtonX3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem9})
        Me.ButtonX3.TabIndex = 6
        Me.ButtonX3.Text = "Help"
        Me.ButtonX3.Visible = False
        '
        'ButtonItem7
        '
        Me.ButtonItem7.GlobalItem = False
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "1. แก้ไขรายชื่อ กรณัยังไม้เริ่มใช้"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.GlobalItem = False
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "2. แก้ไขรายชื่อ กรณีลูกค้าต้องการเพิ่ม"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.GlobalItem = False
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "3.ต้องการลบ แก้ไขชื่อสถานที่"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(16, 559)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(757, 43)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "ถ้าต้องการให้ลงทะเบียน ให้ใส่ รหัสที่ถูกต้อง เท่านั้น และไม่ควรมีใคร รู้รหัสอยู่  " & _
            "ข้างนอก เพราะท่าน ทดลองใช้ระบบฟรี 30 วัน และ มีการคิด ค่าทำสัญญา"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.TextBox2.Location = New System.Drawing.Point(160, 138)
        Me.TextBox2.Mask = "00000000"
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(551, 33)
        Me.TextBox2.TabIndex = 10
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(710, 138)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX2.Size = New System.Drawing.Size(161, 33)
        Me.ButtonX2.TabIndex = 3
        Me.ButtonX2.Text = "รหัส"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(215, 184)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(513, 34)
        Me.ButtonX1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.ButtonItem16})
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "แก้ไข สถานที่ และทีมงาน"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.GlobalItem = False
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "Add New Email ใหม่"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.GlobalItem = False
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "เพิ่ม สถานที่ และทีมงาน"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 144)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 19)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ประเภท :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 101)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 19)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ประเภท"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(936, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Registration"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX8.Image = CType(resources.GetObject("ButtonX8.Image"), System.Drawing.Image)
        Me.ButtonX8.Location = New System.Drawing.Point(15, 184)
        Me.ButtonX8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(192, 34)
        Me.ButtonX8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.ButtonItem10ใหม่, Me.ButtonItem1, Me.ButtonItem3สำรอง, Me.LabelItem1, Me.ButtonItem2})
        Me.ButtonX8.TabIndex = 17
        Me.ButtonX8.Text = "แก้ จำนวน จอภาพ"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelItem2.GlobalItem = False
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "กรุณาเลือก หลัก 1-4 ยังใม่เริ่มใช้ จู่ๆ เครื่อง ชื่อสถานที่ถูกยกเลิก"
        '
        'ButtonItem10ใหม่
        '
        Me.ButtonItem10ใหม่.GlobalItem = False
        Me.ButtonItem10ใหม่.Name = "ButtonItem10ใหม่"
        Me.ButtonItem10ใหม่.Text = "1. ยกเลิกการลง เพื่อให้ลงใหม่ 1-4 เค"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "2. ยกเลิกการขาย เพื่อให้ ขาย ใหม่ 6 เค เลย"
        '
        'ButtonItem3สำรอง
        '
        Me.ButtonItem3สำรอง.GlobalItem = False
        Me.ButtonItem3สำรอง.Name = "ButtonItem3สำรอง"
        Me.ButtonItem3สำรอง.Text = "3. ยกเลิก สถานที่และทีมงาน สัญญาใหม่"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem1.GlobalItem = False
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "4. ต้องการซื้อเพิ่ม จอภาพ หรือย้าย ชื่อ"
        Me.LabelItem1.Visible = False
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "5.เรียนสายด่วน (10 นาที 1000บาท)"
        Me.ButtonItem2.Visible = False
        '
        'LabelRef
        '
        Me.LabelRef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRef.BackColor = System.Drawing.Color.Transparent
        Me.LabelRef.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRef.Location = New System.Drawing.Point(160, 66)
        Me.LabelRef.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRef.Name = "LabelRef"
        Me.LabelRef.Size = New System.Drawing.Size(215, 36)
        Me.LabelRef.TabIndex = 27
        Me.LabelRef.Text = "---------"
        Me.LabelRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelRef.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.Shopee1)
        Me.PanelEx3.Controls.Add(Me.ButtonX5)
        Me.PanelEx3.Controls.Add(Me.Shopee2)
        Me.PanelEx3.Controls.Add(Me.Label22)
        Me.PanelEx3.Controls.Add(Me.Label16)
        Me.PanelEx3.Controls.Add(Me.Label24)
        Me.PanelEx3.Controls.Add(Me.Label25)
        Me.PanelEx3.Controls.Add(Me.Label14)
        Me.PanelEx3.Controls.Add(Me.Label9)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Controls.Add(Me.Label12)
        Me.PanelEx3.Location = New System.Drawing.Point(15, 232)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(637, 212)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 14
        '
        'Shopee1
        '
        Me.Shopee1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Shopee1.Image = CType(resources.GetObject("Shopee1.Image"), System.Drawing.Image)
        Me.Shopee1.Location = New System.Drawing.Point(29, 175)
        Me.Shopee1.Name = "Shopee1"
        Me.Shopee1.Size = New System.Drawing.Size(21, 25)
        Me.Shopee1.TabIndex = 21
        Me.Shopee1.TabStop = False
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5.Location = New System.Drawing.Point(473, 152)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(142, 43)
        Me.ButtonX5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem11, Me.ButtonItem12})
        Me.ButtonX5.TabIndex = 13
        Me.ButtonX5.Text = "Let's update "
        '
        'ButtonItem11
        '
        Me.ButtonItem11.GlobalItem = False
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Contact DTV Contact Center"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.GlobalItem = False
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Goto Shopee"
        '
        'Shopee2
        '
        Me.Shopee2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Shopee2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Shopee2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shopee2.Location = New System.Drawing.Point(49, 176)
        Me.Shopee2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Shopee2.Name = "Shopee2"
        Me.Shopee2.Size = New System.Drawing.Size(379, 21)
        Me.Shopee2.TabIndex = 15
        Me.Shopee2.Text = "Shopee.co.th/priritoshop "
        Me.Shopee2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(191, 155)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(289, 21)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "000-000-001 หรือ 000-000-002"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(26, 139)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(606, 44)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "ลิงค์ www.shopee.co.th/priritoshop กดเลือกซื้อ สี และ BAR  Code , เลือกปริมา" & _
            "ณ, คลิก Let's update  > กดใส่ ที่อยู่ ให้ชัดเจน พรอ้ม เบอร์โทร ....แล้วกดสั่งสิ" & _
            "นค้า"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label24.Location = New System.Drawing.Point(24, 99)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(589, 54)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "เดิน hacker เน็ท เพื่อปลดล็อค ระบบเยอะขึ้น , Token PIN มืออาชีพ สามารถใส่ sim ห" & _
            "รือ wifi เพื่อให้ข้อมูลเข้าใจ และเป็นปัจจุบันเสมอ"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label25.Location = New System.Drawing.Point(26, 62)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(606, 21)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "2. ช่อง shopee สีขาว เป็น Approve จ่ายจริง กดสั่งซื้อได้ทุกช่องทาง"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label14.Location = New System.Drawing.Point(26, 44)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(589, 39)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "    1. สำคัญ สัญญาซื้อ จอย เกิน สั่งได้เลย สะดวกที่สุด"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(12, 83)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(621, 41)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "ถ้าต้องการ อัพเกรด  ระดับของ ข้อมูลเดิน เค  เพื่อให้ ใช้ระบบได้สะดวก และ เยอะขึ" & _
            "้น"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 3)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 19)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "จ่ายเงิน เพิ่ม เค ที่ bar code shopee"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 26)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(607, 28)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "ถ้าขย่ม ระบบ เผลอ จ่ายเงินให้ ค่ารอข้อมูล เค 1 ครั้ง เพื่อให้ใส่ข้อตกลงในสัญญ" & _
            "าใหม่"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Excenl File (.xlsx)|*.xlsx|(.xls)|*.xls"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "1. แก้ไขรายชื่อ กรณัยังไม้เริ่มใช้"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.GlobalItem = False
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "2. แก้ไขรายชื่อ กรณีลูกค้าต้องการเพิ่ม"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.GlobalItem = False
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "3.ต้องการลบ แก้ไขชื่อสถานที่"
        '
        'TimerCHK
        '
        Me.TimerCHK.Interval = 500
        '
        'TimerCancelWeb
        '
        Me.TimerCancelWeb.Interval = 5000
        '
        'TimerCHKAfterpay
        '
        Me.TimerCHKAfterpay.Interval = 2000
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "ButtonItem19"
        '
        'TimerShowRef
        '
        Me.TimerShowRef.Interval = 200
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(14, 164)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(603, 31)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "    หมายเหตุ : เมื่อมีการ Reg ยอด  '-' คือ จำนวนรอ Reg"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(944, 615)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "หน้าลงทะเบียน... กรุณานำสมุดมาด้วย"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.Shopee1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
