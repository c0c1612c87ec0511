<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExcelDataManualAuto
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportExcelDataManualAuto))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxPage = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBoxcust = New System.Windows.Forms.ComboBox
        Me.เลือกลูกค้า = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ButtonX5)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.RadioButton2)
        Me.PanelEx1.Controls.Add(Me.RadioButton1)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.TextBoxPage)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.ComboBoxcust)
        Me.PanelEx1.Controls.Add(Me.เลือกลูกค้า)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.ListView1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_1
        Me.PanelEx1.Size = New System.Drawing.Size(1113, 559)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(726, 12)
        Me.RadioButton2.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_2
        Me.RadioButton2.Size = New System.Drawing.Size(92, 20)
        Me.RadioButton2.TabIndex = 26
        Me.RadioButton2.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_3
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(628, 12)
        Me.RadioButton1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_4
        Me.RadioButton1.Size = New System.Drawing.Size(92, 20)
        Me.RadioButton1.TabIndex = 25
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_5
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(541, 14)
        Me.Label10.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_6
        Me.Label10.Size = New System.Drawing.Size(115, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_7
        Me.Label10.Visible = False
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Image = CType(resources.GetObject(My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_8), System.Drawing.Image)
        Me.ButtonX5.Location = New System.Drawing.Point(196, 516)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX5.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_9
        Me.ButtonX5.Size = New System.Drawing.Size(247, 39)
        Me.ButtonX5.TabIndex = 20
        Me.ButtonX5.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_10
        Me.ButtonX5.Visible = False
        '
        'TextBoxPage
        '
        Me.TextBoxPage.Location = New System.Drawing.Point(957, 524)
        Me.TextBoxPage.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_11
        Me.TextBoxPage.Size = New System.Drawing.Size(49, 23)
        Me.TextBoxPage.TabIndex = 19
        Me.TextBoxPage.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_12
        Me.TextBoxPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(915, 529)
        Me.Label8.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_13
        Me.Label8.Size = New System.Drawing.Size(41, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_14
        '
        'ComboBoxcust
        '
        Me.ComboBoxcust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxcust.FormattingEnabled = True
        Me.ComboBoxcust.Location = New System.Drawing.Point(702, 523)
        Me.ComboBoxcust.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_15
        Me.ComboBoxcust.Size = New System.Drawing.Size(210, 24)
        Me.ComboBoxcust.TabIndex = 17
        '
        'เลือกลูกค้า
        '
        Me.เลือกลูกค้า.AutoSize = True
        Me.เลือกลูกค้า.Location = New System.Drawing.Point(634, 528)
        Me.เลือกลูกค้า.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_16
        Me.เลือกลูกค้า.Size = New System.Drawing.Size(66, 16)
        Me.เลือกลูกค้า.TabIndex = 16
        Me.เลือกลูกค้า.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_16
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(9, 535)
        Me.Label7.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_18
        Me.Label7.Size = New System.Drawing.Size(115, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_19
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx2.Location = New System.Drawing.Point(60, 234)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx2.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_20
        Me.PanelEx2.Size = New System.Drawing.Size(973, 65)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
        Me.PanelEx2.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(5, 42)
        Me.Label2.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_21
        Me.Label2.Size = New System.Drawing.Size(963, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_22
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.Location = New System.Drawing.Point(5, 6)
        Me.ProgressBarX1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBarX1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_23
        Me.ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Me.ProgressBarX1.Size = New System.Drawing.Size(963, 28)
        Me.ProgressBarX1.Step = 10
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_23
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.DataGridView1)
        Me.PanelEx3.Controls.Add(Me.ButtonX3)
        Me.PanelEx3.Controls.Add(Me.PictureBox1)
        Me.PanelEx3.Controls.Add(Me.Label6)
        Me.PanelEx3.Location = New System.Drawing.Point(503, 59)
        Me.PanelEx3.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_25
        Me.PanelEx3.Size = New System.Drawing.Size(603, 453)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 15
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(20, 376)
        Me.DataGridView1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_26
        Me.DataGridView1.Size = New System.Drawing.Size(147, 32)
        Me.DataGridView1.TabIndex = 21
        Me.DataGridView1.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX3.Image = Global.analyze_Lotto2.My.Resources.Resources.file_apply
        Me.ButtonX3.Location = New System.Drawing.Point(367, 383)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX3.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_27
        Me.ButtonX3.Size = New System.Drawing.Size(216, 55)
        Me.ButtonX3.TabIndex = 12
        Me.ButtonX3.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_28
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.analyze_Lotto2.My.Resources.Resources.sampleEx1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_29
        Me.PictureBox1.Size = New System.Drawing.Size(346, 447)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(355, 9)
        Me.Label6.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_30
        Me.Label6.Size = New System.Drawing.Size(246, 399)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = resources.GetString(My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_31)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(500, 40)
        Me.Label5.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_32
        Me.Label5.Size = New System.Drawing.Size(107, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_34
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_35
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(9, 516)
        Me.Label3.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_36
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_19
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(6, 60)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_38
        Me.ListView1.Size = New System.Drawing.Size(486, 452)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_39
        Me.ColumnHeader11.Width = 50
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_40
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_41
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_42
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_43
        Me.ColumnHeader4.Width = 170
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_44
        Me.Label1.Size = New System.Drawing.Size(294, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_45
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.Location = New System.Drawing.Point(1012, 520)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX4.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_46
        Me.ButtonX4.Size = New System.Drawing.Size(94, 28)
        Me.ButtonX4.TabIndex = 1
        Me.ButtonX4.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_47
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_48
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_49
        Me.SaveFileDialog1.Filter = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_50
        Me.SaveFileDialog1.FilterIndex = 0
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(402, 523)
        Me.Label9.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_51
        Me.Label9.Size = New System.Drawing.Size(226, 25)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_52
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmImportExcelDataManualAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1113, 559)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(747, 400)
        Me.Name = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_53
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.Resources.analyze_Lotto2.frmImportExcelDataManualAuto_45
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPage As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxcust As System.Windows.Forms.ComboBox
    Friend WithEvents เลือกลูกค้า As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
