<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formถามส่งออก
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formถามส่งออก))
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBoxปัด = New System.Windows.Forms.CheckBox
        Me.ComboBoxPer = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.CheckBonTodLang = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.REPORT1 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT4 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT2 = New DevComponents.DotNetBar.ButtonX
        Me.CheckGroup = New System.Windows.Forms.CheckBox
        Me.REPORT3 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT8 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT5 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT6 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT7 = New DevComponents.DotNetBar.ButtonX
        Me.Comboแบ่งยอด = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label_cut = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label_count = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.REPORT2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.CheckBox3)
        Me.PanelEx3.Controls.Add(Me.CheckBoxปัด)
        Me.PanelEx3.Controls.Add(Me.ComboBoxPer)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.Label6)
        Me.PanelEx3.Controls.Add(Me.PanelEx1)
        Me.PanelEx3.Controls.Add(Me.Comboแบ่งยอด)
        Me.PanelEx3.Controls.Add(Me.Label5)
        Me.PanelEx3.Controls.Add(Me.Label3)
        Me.PanelEx3.Controls.Add(Me.GroupPanel1)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.Label_cut)
        Me.PanelEx3.Controls.Add(Me.Label4)
        Me.PanelEx3.Controls.Add(Me.Label_count)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(853, 550)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 50
        '
        'CheckBoxปัด
        '
        Me.CheckBoxปัด.AutoSize = True
        Me.CheckBoxปัด.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBoxปัด.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxปัด.Location = New System.Drawing.Point(323, 428)
        Me.CheckBoxปัด.Name = "CheckBoxปัด"
        Me.CheckBoxปัด.Size = New System.Drawing.Size(114, 23)
        Me.CheckBoxปัด.TabIndex = 29
        Me.CheckBoxปัด.Text = "การปัดตัวเลข"
        Me.CheckBoxปัด.UseVisualStyleBackColor = True
        '
        'ComboBoxPer
        '
        Me.ComboBoxPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPer.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ComboBoxPer.FormattingEnabled = True
        Me.ComboBoxPer.Items.AddRange(New Object() {"124", "146", "168", "236", "248", "236", "2", "4", "6", "23", "25", "26", "127", "139", "147", "169", "236", "249", "367", "459", "12", "14", "16", "23", "25", "26", "128", "130", "143", "145", "163", "165", "236", "238", "249", "23", "45", "27", "39", "12", "14", "16", "23", "25", "26", "123", "124", "134", "135", "145", "146", "235", "236", "256", "345", "346", "456", "1234567", "1267", "1289", "1345678", "1235678", "0123466", "01345", "0124567", "0138", "0178", "0167", "0129", "0456", "0267", "0345", "0178", "0245", "0135", "0167", "0156", "0178", "0278", "0148", "0156", "0145", "0456", "0245", "0157", "0278", "0147", "0128", "0367", "0146", "0124", "0478", "0358", "0369", "0145678", "013467", "013479", "023479", "023578", "0"})
        Me.ComboBoxPer.Location = New System.Drawing.Point(186, 423)
        Me.ComboBoxPer.Name = "ComboBoxPer"
        Me.ComboBoxPer.Size = New System.Drawing.Size(76, 31)
        Me.ComboBoxPer.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(268, 421)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 31)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "เลข!!!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 423)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 31)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "งดแทงเลข"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(467, 352)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(180, 61)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "ยืนยัน"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 16.25!)
        Me.Label2.Location = New System.Drawing.Point(3, 382)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 32)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "ยอด ส่ง !"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(21, 509)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(814, 39)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.CheckBonTodLang)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(12, 11)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(829, 322)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.Red
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.TabIndex = 7
        Me.PanelEx1.Text = "PanelEx2"
        '
        'CheckBonTodLang
        '
        Me.CheckBonTodLang.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBonTodLang.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBonTodLang.Location = New System.Drawing.Point(638, 127)
        Me.CheckBonTodLang.Name = "CheckBonTodLang"
        Me.CheckBonTodLang.Size = New System.Drawing.Size(170, 20)
        Me.CheckBonTodLang.TabIndex = 11
        Me.CheckBonTodLang.Text = "แสดงบนโต๊ด/ล่าง"
        Me.CheckBonTodLang.UseVisualStyleBackColor = False
        Me.CheckBonTodLang.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT1)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT4)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT2)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT3)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT8)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT5)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT6)
        Me.FlowLayoutPanel1.Controls.Add(Me.REPORT7)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 28)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(829, 294)
        Me.FlowLayoutPanel1.TabIndex = 11
        '
        'REPORT1
        '
        Me.REPORT1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT1.FocusCuesEnabled = False
        Me.REPORT1.Image = CType(resources.GetObject("REPORT1.Image"), System.Drawing.Image)
        Me.REPORT1.Location = New System.Drawing.Point(8, 8)
        Me.REPORT1.Name = "REPORT1"
        Me.REPORT1.Size = New System.Drawing.Size(199, 135)
        Me.REPORT1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT1.TabIndex = 0
        '
        'REPORT4
        '
        Me.REPORT4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT4.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT4.FocusCuesEnabled = False
        Me.REPORT4.Image = CType(resources.GetObject("REPORT4.Image"), System.Drawing.Image)
        Me.REPORT4.Location = New System.Drawing.Point(213, 8)
        Me.REPORT4.Name = "REPORT4"
        Me.REPORT4.Size = New System.Drawing.Size(199, 135)
        Me.REPORT4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT4.TabIndex = 3
        '
        'REPORT2
        '
        Me.REPORT2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT2.Controls.Add(Me.CheckGroup)
        Me.REPORT2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT2.FocusCuesEnabled = False
        Me.REPORT2.Image = CType(resources.GetObject("REPORT2.Image"), System.Drawing.Image)
        Me.REPORT2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT2.Location = New System.Drawing.Point(418, 8)
        Me.REPORT2.Name = "REPORT2"
        Me.REPORT2.Size = New System.Drawing.Size(199, 135)
        Me.REPORT2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT2.TabIndex = 1
        '
        'CheckGroup
        '
        Me.CheckGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckGroup.Checked = True
        Me.CheckGroup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckGroup.Location = New System.Drawing.Point(27, 87)
        Me.CheckGroup.Name = "CheckGroup"
        Me.CheckGroup.Size = New System.Drawing.Size(144, 20)
        Me.CheckGroup.TabIndex = 0
        Me.CheckGroup.Text = "แบ่งกลุ่ม"
        Me.CheckGroup.UseVisualStyleBackColor = False
        Me.CheckGroup.Visible = False
        '
        'REPORT3
        '
        Me.REPORT3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT3.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT3.FocusCuesEnabled = False
        Me.REPORT3.Image = CType(resources.GetObject("REPORT3.Image"), System.Drawing.Image)
        Me.REPORT3.Location = New System.Drawing.Point(623, 8)
        Me.REPORT3.Name = "REPORT3"
        Me.REPORT3.Size = New System.Drawing.Size(199, 135)
        Me.REPORT3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT3.TabIndex = 2
        '
        'REPORT8
        '
        Me.REPORT8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT8.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT8.FocusCuesEnabled = False
        Me.REPORT8.Image = CType(resources.GetObject("REPORT8.Image"), System.Drawing.Image)
        Me.REPORT8.Location = New System.Drawing.Point(8, 149)
        Me.REPORT8.Name = "REPORT8"
        Me.REPORT8.Size = New System.Drawing.Size(199, 135)
        Me.REPORT8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT8.TabIndex = 7
        '
        'REPORT5
        '
        Me.REPORT5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT5.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT5.FocusCuesEnabled = False
        Me.REPORT5.Image = My.Resources.Resources.Untitled_1223
        Me.REPORT5.ImageFixedSize = New System.Drawing.Size(100, 100)
        Me.REPORT5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT5.Location = New System.Drawing.Point(213, 149)
        Me.REPORT5.Name = "REPORT5"
        Me.REPORT5.Size = New System.Drawing.Size(199, 135)
        Me.REPORT5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT5.TabIndex = 4
        Me.REPORT5.Tag = "0"
        Me.REPORT5.Text = "By LOTTO for Attachment"
        '
        'REPORT6
        '
        Me.REPORT6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT6.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT6.FocusCuesEnabled = False
        Me.REPORT6.Image = CType(resources.GetObject("REPORT6.Image"), System.Drawing.Image)
        Me.REPORT6.ImageFixedSize = New System.Drawing.Size(85, 90)
        Me.REPORT6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT6.Location = New System.Drawing.Point(418, 149)
        Me.REPORT6.Name = "REPORT6"
        Me.REPORT6.Size = New System.Drawing.Size(201, 135)
        Me.REPORT6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT6.TabIndex = 5
        Me.REPORT6.Tag = "001199"
        Me.REPORT6.Text = "001199"
        '
        'REPORT7
        '
        Me.REPORT7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT7.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.REPORT7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT7.FocusCuesEnabled = False
        Me.REPORT7.Image = CType(resources.GetObject("REPORT7.Image"), System.Drawing.Image)
        Me.REPORT7.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.REPORT7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT7.Location = New System.Drawing.Point(625, 149)
        Me.REPORT7.Name = "REPORT7"
        Me.REPORT7.Size = New System.Drawing.Size(197, 135)
        Me.REPORT7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT7.TabIndex = 6
        Me.REPORT7.Tag = "0"
        Me.REPORT7.Text = "เลขูด"
        '
        'Comboแบ่งยอด
        '
        Me.Comboแบ่งยอด.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comboแบ่งยอด.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Comboแบ่งยอด.FormattingEnabled = True
        Me.Comboแบ่งยอด.Items.AddRange(New Object() {"124", "146", "168", "236", "248", "236", "2", "4", "6", "23"})
        Me.Comboแบ่งยอด.Location = New System.Drawing.Point(186, 463)
        Me.Comboแบ่งยอด.Name = "Comboแบ่งยอด"
        Me.Comboแบ่งยอด.Size = New System.Drawing.Size(76, 31)
        Me.Comboแบ่งยอด.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(268, 463)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 31)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "ใน/ชุด"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 463)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 31)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "เลข ────►"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.GroupPanel1.Controls.Add(Me.CheckBox1)
        Me.GroupPanel1.Controls.Add(Me.CheckBox2)
        Me.GroupPanel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(11, 115)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(410, 118)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.TabIndex = 10
        Me.GroupPanel1.Text = "งดแทง"
        Me.GroupPanel1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(2, 53)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(410, 20)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "งดแทงพิเศษ 1+7 (ใส่เส้นป้องกัน)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(3, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(390, 44)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Text = "หลังจากยืนยันแล้วโปรแกรมจะทำการส่งออกเลข แต่จะไม่ใส่เลขที่อยู่ในเส้นป้องกัน ให้โด" & _
            "ยเลือกใส่แทน"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(661, 352)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(180, 61)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "ยกเลิก"
        '
        'Label_cut
        '
        Me.Label_cut.Font = New System.Drawing.Font("Tahoma", 16.25!)
        Me.Label_cut.ForeColor = System.Drawing.Color.Blue
        Me.Label_cut.Location = New System.Drawing.Point(189, 346)
        Me.Label_cut.Name = "Label_cut"
        Me.Label_cut.Size = New System.Drawing.Size(272, 36)
        Me.Label_cut.TabIndex = 5
        Me.Label_cut.Text = "1:ชุด"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 16.25!)
        Me.Label4.Location = New System.Drawing.Point(11, 342)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 32)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "1:ชุด"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_count
        '
        Me.Label_count.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_count.ForeColor = System.Drawing.Color.Red
        Me.Label_count.Location = New System.Drawing.Point(186, 374)
        Me.Label_count.Name = "Label_count"
        Me.Label_count.Size = New System.Drawing.Size(89, 47)
        Me.Label_count.TabIndex = 2
        Me.Label_count.Text = "1"
        Me.Label_count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(650, 118)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox3.TabIndex = 51
        Me.CheckBox3.Text = "แนวนอน"
        Me.CheckBox3.UseVisualStyleBackColor = False
        Me.CheckBox3.Visible = False
        '
        'Formถามส่งออก
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.Name = "Formถามส่งออก"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ส่งออกข้อมูล"
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.REPORT2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_cut As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_count As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents REPORT2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents REPORT4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckGroup As System.Windows.Forms.CheckBox
    Friend WithEvents REPORT5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CheckBonTodLang As System.Windows.Forms.CheckBox
    Friend WithEvents REPORT7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Comboแบ่งยอด As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ComboBoxPer As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents REPORT8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxปัด As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
End Class
