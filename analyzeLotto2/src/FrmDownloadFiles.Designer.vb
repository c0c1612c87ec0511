<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDownloadFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDownloadFiles))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.PanelDownload = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX7_Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX5Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX4Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX3Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX2Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1Open = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1Download = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBarX1 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.SuspendLayout()
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = Global.Lang.Language.GetString(100860)
        Me.PanelEx1.Size = New System.Drawing.Size(799, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = Global.Lang.Language.GetString(128200)
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 35)
        Me.PanelEx2.Name = Global.Lang.Language.GetString(107064)
        Me.PanelEx2.Size = New System.Drawing.Size(799, 573)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        'ButtonX5
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Image = CType(resources.GetObject(Global.Lang.Language.GetString(107558)), System.Drawing.Image)
        Me.ButtonX5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX5.Location = New System.Drawing.Point(651, 71)
        Me.ButtonX5.Name = Global.Lang.Language.GetString(107590)
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(127, 78)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 27
        Me.ButtonX5.Text = Global.Lang.Language.GetString(128234)
        Me.ButtonX5.Tooltip = Global.Lang.Language.GetString(128278)
        'ButtonX2
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject(Global.Lang.Language.GetString(120794)), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(15, 527)
        Me.ButtonX2.Name = Global.Lang.Language.GetString(1960)
        Me.ButtonX2.Size = New System.Drawing.Size(220, 35)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 15
        Me.ButtonX2.Text = Global.Lang.Language.GetString(128322)
        'ButtonX4
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Image = CType(resources.GetObject(Global.Lang.Language.GetString(124538)), System.Drawing.Image)
        Me.ButtonX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX4.Location = New System.Drawing.Point(651, 156)
        Me.ButtonX4.Name = Global.Lang.Language.GetString(106880)
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(127, 78)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 26
        Me.ButtonX4.Text = Global.Lang.Language.GetString(128374)
        Me.ButtonX4.Tooltip = Global.Lang.Language.GetString(128418)
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject(Global.Lang.Language.GetString(107640)), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(705, 527)
        Me.ButtonX1.Name = Global.Lang.Language.GetString(1820)
        Me.ButtonX1.Size = New System.Drawing.Size(82, 35)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = Global.Lang.Language.GetString(100838)
        'PanelEx4
        Me.PanelEx4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.ButtonX6)
        Me.PanelEx4.Controls.Add(Me.ButtonX8)
        Me.PanelEx4.Controls.Add(Me.LabelX12)
        Me.PanelEx4.Controls.Add(Me.ButtonX7)
        Me.PanelEx4.Controls.Add(Me.LabelX13)
        Me.PanelEx4.Controls.Add(Me.PanelDownload)
        Me.PanelEx4.Controls.Add(Me.ButtonX7_Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX7Download)
        Me.PanelEx4.Controls.Add(Me.LabelX11)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Controls.Add(Me.ButtonX6Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX6Download)
        Me.PanelEx4.Controls.Add(Me.LabelX9)
        Me.PanelEx4.Controls.Add(Me.ButtonX5Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX5Download)
        Me.PanelEx4.Controls.Add(Me.LabelX8)
        Me.PanelEx4.Controls.Add(Me.ButtonX4Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX4Download)
        Me.PanelEx4.Controls.Add(Me.LabelX7)
        Me.PanelEx4.Controls.Add(Me.ButtonX3Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX3Download)
        Me.PanelEx4.Controls.Add(Me.LabelX6)
        Me.PanelEx4.Controls.Add(Me.ButtonX2Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX2Download)
        Me.PanelEx4.Controls.Add(Me.LabelX3)
        Me.PanelEx4.Controls.Add(Me.ButtonX1Open)
        Me.PanelEx4.Controls.Add(Me.ButtonX1Download)
        Me.PanelEx4.Controls.Add(Me.LabelX5)
        Me.PanelEx4.Controls.Add(Me.LabelX4)
        Me.PanelEx4.Controls.Add(Me.LabelX2)
        Me.PanelEx4.Controls.Add(Me.LabelX1)
        Me.PanelEx4.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(12, 13)
        Me.PanelEx4.Name = Global.Lang.Language.GetString(128462)
        Me.PanelEx4.Size = New System.Drawing.Size(621, 451)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 11
        'ButtonX6
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Image = CType(resources.GetObject(Global.Lang.Language.GetString(128482)), System.Drawing.Image)
        Me.ButtonX6.Location = New System.Drawing.Point(12, 113)
        Me.ButtonX6.Name = Global.Lang.Language.GetString(106564)
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 31
        Me.ButtonX6.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX8
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Image = CType(resources.GetObject(Global.Lang.Language.GetString(106302)), System.Drawing.Image)
        Me.ButtonX8.Location = New System.Drawing.Point(12, 114)
        Me.ButtonX8.Name = Global.Lang.Language.GetString(106334)
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX8.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 32
        Me.ButtonX8.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX12
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX12.Location = New System.Drawing.Point(49, 113)
        Me.LabelX12.Name = Global.Lang.Language.GetString(128564)
        Me.LabelX12.Size = New System.Drawing.Size(512, 35)
        Me.LabelX12.TabIndex = 30
        Me.LabelX12.Text = Global.Lang.Language.GetString(128584)
        'ButtonX7
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Image = CType(resources.GetObject(Global.Lang.Language.GetString(106354)), System.Drawing.Image)
        Me.ButtonX7.Location = New System.Drawing.Point(11, 459)
        Me.ButtonX7.Name = Global.Lang.Language.GetString(106386)
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX7.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 29
        Me.ButtonX7.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX13
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX13.ForeColor = System.Drawing.Color.Red
        Me.LabelX13.Location = New System.Drawing.Point(347, -2)
        Me.LabelX13.Name = Global.Lang.Language.GetString(128768)
        Me.LabelX13.Size = New System.Drawing.Size(214, 35)
        Me.LabelX13.TabIndex = 26
        Me.LabelX13.Text = Global.Lang.Language.GetString(128788)
        'PanelDownload
        Me.PanelDownload.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelDownload.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelDownload.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.PanelDownload.Location = New System.Drawing.Point(538, 362)
        Me.PanelDownload.Name = Global.Lang.Language.GetString(128806)
        Me.PanelDownload.Size = New System.Drawing.Size(35, 35)
        Me.PanelDownload.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDownload.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelDownload.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelDownload.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelDownload.Style.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 10.0!, System.Drawing.FontStyle.Bold)
        Me.PanelDownload.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelDownload.Style.GradientAngle = 90
        Me.PanelDownload.TabIndex = 17
        Me.PanelDownload.Text = Global.Lang.Language.GetString(128836)
        Me.PanelDownload.Visible = False
        'ButtonX7_Open
        Me.ButtonX7_Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7_Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7_Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7_Open.FocusCuesEnabled = False
        Me.ButtonX7_Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(128852)), System.Drawing.Image)
        Me.ButtonX7_Open.Location = New System.Drawing.Point(12, 72)
        Me.ButtonX7_Open.Name = Global.Lang.Language.GetString(128894)
        Me.ButtonX7_Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX7_Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX7_Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7_Open.TabIndex = 24
        Me.ButtonX7_Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX7Download
        Me.ButtonX7Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7Download.FocusCuesEnabled = False
        Me.ButtonX7Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(128924)), System.Drawing.Image)
        Me.ButtonX7Download.Location = New System.Drawing.Point(12, 73)
        Me.ButtonX7Download.Name = Global.Lang.Language.GetString(128972)
        Me.ButtonX7Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX7Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX7Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7Download.TabIndex = 25
        Me.ButtonX7Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX11
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX11.Location = New System.Drawing.Point(49, 72)
        Me.LabelX11.Name = Global.Lang.Language.GetString(129008)
        Me.LabelX11.Size = New System.Drawing.Size(572, 35)
        Me.LabelX11.TabIndex = 23
        Me.LabelX11.Text = Global.Lang.Language.GetString(129028)
        'LabelX10
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelX10.Location = New System.Drawing.Point(79, 417)
        Me.LabelX10.Name = Global.Lang.Language.GetString(129152)
        Me.LabelX10.Size = New System.Drawing.Size(365, 26)
        Me.LabelX10.TabIndex = 21
        Me.LabelX10.Text = Global.Lang.Language.GetString(129172)
        'ButtonX3
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = CType(resources.GetObject(Global.Lang.Language.GetString(126010)), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(10, 410)
        Me.ButtonX3.Name = Global.Lang.Language.GetString(2040)
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(67, 37)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 22
        Me.ButtonX3.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX6Open
        Me.ButtonX6Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6Open.FocusCuesEnabled = False
        Me.ButtonX6Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129244)), System.Drawing.Image)
        Me.ButtonX6Open.Location = New System.Drawing.Point(12, 196)
        Me.ButtonX6Open.Name = Global.Lang.Language.GetString(129284)
        Me.ButtonX6Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX6Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX6Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6Open.TabIndex = 20
        Me.ButtonX6Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX6Download
        Me.ButtonX6Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6Download.FocusCuesEnabled = False
        Me.ButtonX6Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129312)), System.Drawing.Image)
        Me.ButtonX6Download.Location = New System.Drawing.Point(11, 196)
        Me.ButtonX6Download.Name = Global.Lang.Language.GetString(129360)
        Me.ButtonX6Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX6Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX6Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6Download.TabIndex = 19
        Me.ButtonX6Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX9
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX9.Location = New System.Drawing.Point(49, 195)
        Me.LabelX9.Name = Global.Lang.Language.GetString(129396)
        Me.LabelX9.Size = New System.Drawing.Size(596, 35)
        Me.LabelX9.TabIndex = 18
        Me.LabelX9.Text = Global.Lang.Language.GetString(129414)
        'ButtonX5Open
        Me.ButtonX5Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5Open.FocusCuesEnabled = False
        Me.ButtonX5Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129552)), System.Drawing.Image)
        Me.ButtonX5Open.Location = New System.Drawing.Point(12, 155)
        Me.ButtonX5Open.Name = Global.Lang.Language.GetString(129592)
        Me.ButtonX5Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX5Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX5Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5Open.TabIndex = 17
        Me.ButtonX5Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX5Download
        Me.ButtonX5Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5Download.FocusCuesEnabled = False
        Me.ButtonX5Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129620)), System.Drawing.Image)
        Me.ButtonX5Download.Location = New System.Drawing.Point(11, 155)
        Me.ButtonX5Download.Name = Global.Lang.Language.GetString(129668)
        Me.ButtonX5Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX5Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX5Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5Download.TabIndex = 16
        Me.ButtonX5Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX8
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX8.Location = New System.Drawing.Point(49, 154)
        Me.LabelX8.Name = Global.Lang.Language.GetString(129704)
        Me.LabelX8.Size = New System.Drawing.Size(596, 35)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = Global.Lang.Language.GetString(129722)
        'ButtonX4Open
        Me.ButtonX4Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4Open.FocusCuesEnabled = False
        Me.ButtonX4Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129860)), System.Drawing.Image)
        Me.ButtonX4Open.Location = New System.Drawing.Point(12, 371)
        Me.ButtonX4Open.Name = Global.Lang.Language.GetString(129900)
        Me.ButtonX4Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX4Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX4Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4Open.TabIndex = 14
        Me.ButtonX4Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX4Download
        Me.ButtonX4Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4Download.FocusCuesEnabled = False
        Me.ButtonX4Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(129928)), System.Drawing.Image)
        Me.ButtonX4Download.Location = New System.Drawing.Point(11, 371)
        Me.ButtonX4Download.Name = Global.Lang.Language.GetString(129976)
        Me.ButtonX4Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX4Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX4Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4Download.TabIndex = 13
        Me.ButtonX4Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX7
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX7.Location = New System.Drawing.Point(49, 370)
        Me.LabelX7.Name = Global.Lang.Language.GetString(130012)
        Me.LabelX7.Size = New System.Drawing.Size(301, 35)
        Me.LabelX7.TabIndex = 12
        Me.LabelX7.Text = Global.Lang.Language.GetString(130030)
        'ButtonX3Open
        Me.ButtonX3Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3Open.FocusCuesEnabled = False
        Me.ButtonX3Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130102)), System.Drawing.Image)
        Me.ButtonX3Open.Location = New System.Drawing.Point(12, 330)
        Me.ButtonX3Open.Name = Global.Lang.Language.GetString(130142)
        Me.ButtonX3Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX3Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX3Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3Open.TabIndex = 11
        Me.ButtonX3Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX3Download
        Me.ButtonX3Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3Download.FocusCuesEnabled = False
        Me.ButtonX3Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130170)), System.Drawing.Image)
        Me.ButtonX3Download.Location = New System.Drawing.Point(11, 330)
        Me.ButtonX3Download.Name = Global.Lang.Language.GetString(130218)
        Me.ButtonX3Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX3Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX3Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3Download.TabIndex = 10
        Me.ButtonX3Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX6
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX6.Location = New System.Drawing.Point(49, 329)
        Me.LabelX6.Name = Global.Lang.Language.GetString(130254)
        Me.LabelX6.Size = New System.Drawing.Size(301, 35)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = Global.Lang.Language.GetString(130272)
        'ButtonX2Open
        Me.ButtonX2Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2Open.FocusCuesEnabled = False
        Me.ButtonX2Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130344)), System.Drawing.Image)
        Me.ButtonX2Open.Location = New System.Drawing.Point(12, 237)
        Me.ButtonX2Open.Name = Global.Lang.Language.GetString(130384)
        Me.ButtonX2Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX2Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX2Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2Open.TabIndex = 8
        Me.ButtonX2Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX2Download
        Me.ButtonX2Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2Download.FocusCuesEnabled = False
        Me.ButtonX2Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130412)), System.Drawing.Image)
        Me.ButtonX2Download.Location = New System.Drawing.Point(11, 237)
        Me.ButtonX2Download.Name = Global.Lang.Language.GetString(130460)
        Me.ButtonX2Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX2Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX2Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2Download.TabIndex = 7
        Me.ButtonX2Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX3
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX3.Location = New System.Drawing.Point(49, 236)
        Me.LabelX3.Name = Global.Lang.Language.GetString(118006)
        Me.LabelX3.Size = New System.Drawing.Size(237, 35)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = Global.Lang.Language.GetString(130496)
        'ButtonX1Open
        Me.ButtonX1Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1Open.FocusCuesEnabled = False
        Me.ButtonX1Open.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130542)), System.Drawing.Image)
        Me.ButtonX1Open.Location = New System.Drawing.Point(12, 32)
        Me.ButtonX1Open.Name = Global.Lang.Language.GetString(130582)
        Me.ButtonX1Open.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX1Open.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX1Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1Open.TabIndex = 5
        Me.ButtonX1Open.Tooltip = Global.Lang.Language.GetString(128514)
        'ButtonX1Download
        Me.ButtonX1Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1Download.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1Download.FocusCuesEnabled = False
        Me.ButtonX1Download.Image = CType(resources.GetObject(Global.Lang.Language.GetString(130610)), System.Drawing.Image)
        Me.ButtonX1Download.Location = New System.Drawing.Point(11, 32)
        Me.ButtonX1Download.Name = Global.Lang.Language.GetString(130658)
        Me.ButtonX1Download.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX1Download.Size = New System.Drawing.Size(35, 35)
        Me.ButtonX1Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1Download.TabIndex = 4
        Me.ButtonX1Download.Tooltip = Global.Lang.Language.GetString(128534)
        'LabelX5
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Green
        Me.LabelX5.Location = New System.Drawing.Point(12, 301)
        Me.LabelX5.Name = Global.Lang.Language.GetString(116812)
        Me.LabelX5.Size = New System.Drawing.Size(591, 23)
        Me.LabelX5.TabIndex = 3
        Me.LabelX5.Text = Global.Lang.Language.GetString(130694)
        'LabelX4
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(9, 274)
        Me.LabelX4.Name = Global.Lang.Language.GetString(117858)
        Me.LabelX4.Size = New System.Drawing.Size(159, 23)
        Me.LabelX4.TabIndex = 2
        Me.LabelX4.Text = Global.Lang.Language.GetString(130862)
        'LabelX2
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX2.Location = New System.Drawing.Point(49, 31)
        Me.LabelX2.Name = Global.Lang.Language.GetString(107220)
        Me.LabelX2.Size = New System.Drawing.Size(301, 35)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = Global.Lang.Language.GetString(130896)
        'LabelX1
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(9, 4)
        Me.LabelX1.Name = Global.Lang.Language.GetString(1642)
        Me.LabelX1.Size = New System.Drawing.Size(591, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = Global.Lang.Language.GetString(130972)
        'ProgressBarX1
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.Location = New System.Drawing.Point(15, 470)
        Me.ProgressBarX1.MarqueeAnimationSpeed = 50
        Me.ProgressBarX1.Name = Global.Lang.Language.GetString(1930)
        Me.ProgressBarX1.Size = New System.Drawing.Size(772, 23)
        Me.ProgressBarX1.Step = 1
        Me.ProgressBarX1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarX1.TabIndex = 4
        'Label2
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(429, 493)
        Me.Label2.Name = Global.Lang.Language.GetString(98774)
        Me.Label2.Size = New System.Drawing.Size(355, 34)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 494)
        Me.Label1.Name = Global.Lang.Language.GetString(1744)
        Me.Label1.Size = New System.Drawing.Size(245, 30)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = Global.Lang.Language.GetString(131052)
        'Label3
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font(Global.Lang.Language.GetString(1116), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(639, 13)
        Me.Label3.Name = Global.Lang.Language.GetString(98910)
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(148, 451)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = Global.Lang.Language.GetString(131062)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FrmDownloadFiles
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 608)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.Lang.Language.GetString(131164)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.Lang.Language.GetString(128534)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ProgressBarX1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX3Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX4Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX6Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelDownload As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7_Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX7Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
End Class
