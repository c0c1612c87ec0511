<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettingsKeepLaos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettingsKeepLaos))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.PRICE3โต๊ด = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.PRICE2หน้า = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.PRICE2หลัง = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.PRICE3ตรง = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.PRICE4ตรง = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.B_4UP = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.B_3UP = New DevComponents.DotNetBar.ButtonX
        Me.B_3TOD = New DevComponents.DotNetBar.ButtonX
        Me.B_2BACK = New DevComponents.DotNetBar.ButtonX
        Me.B_2FORNT = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(552, 50)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Green
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Text = "ตั้งค่าจ่าย เก็บท้ายรายตัว"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.B_2FORNT)
        Me.PanelEx2.Controls.Add(Me.B_2BACK)
        Me.PanelEx2.Controls.Add(Me.B_3TOD)
        Me.PanelEx2.Controls.Add(Me.B_3UP)
        Me.PanelEx2.Controls.Add(Me.B_4UP)
        Me.PanelEx2.Controls.Add(Me.LabelX9)
        Me.PanelEx2.Controls.Add(Me.PRICE3โต๊ด)
        Me.PanelEx2.Controls.Add(Me.LabelX10)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.PRICE2หน้า)
        Me.PanelEx2.Controls.Add(Me.LabelX8)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.PRICE2หลัง)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.PRICE3ตรง)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.PRICE4ตรง)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 50)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(552, 263)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.Location = New System.Drawing.Point(364, 86)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(43, 33)
        Me.LabelX9.TabIndex = 17
        Me.LabelX9.Text = "บาท"
        '
        'PRICE3โต๊ด
        '
        Me.PRICE3โต๊ด.Border.Class = "TextBoxBorder"
        Me.PRICE3โต๊ด.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE3โต๊ด.ForeColor = System.Drawing.Color.Navy
        Me.PRICE3โต๊ด.Location = New System.Drawing.Point(196, 88)
        Me.PRICE3โต๊ด.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE3โต๊ด.MaxLength = 10
        Me.PRICE3โต๊ด.Name = "PRICE3โต๊ด"
        Me.PRICE3โต๊ด.Size = New System.Drawing.Size(160, 30)
        Me.PRICE3โต๊ด.TabIndex = 16
        Me.PRICE3โต๊ด.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.Location = New System.Drawing.Point(10, 86)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(256, 33)
        Me.LabelX10.TabIndex = 15
        Me.LabelX10.Text = "จ่าย 3 ตัวโต๊ด"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.Location = New System.Drawing.Point(364, 163)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(43, 33)
        Me.LabelX7.TabIndex = 14
        Me.LabelX7.Text = "บาท"
        '
        'PRICE2หน้า
        '
        Me.PRICE2หน้า.Border.Class = "TextBoxBorder"
        Me.PRICE2หน้า.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE2หน้า.ForeColor = System.Drawing.Color.Navy
        Me.PRICE2หน้า.Location = New System.Drawing.Point(196, 165)
        Me.PRICE2หน้า.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE2หน้า.MaxLength = 10
        Me.PRICE2หน้า.Name = "PRICE2หน้า"
        Me.PRICE2หน้า.Size = New System.Drawing.Size(160, 30)
        Me.PRICE2หน้า.TabIndex = 13
        Me.PRICE2หน้า.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.Location = New System.Drawing.Point(10, 163)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(256, 33)
        Me.LabelX8.TabIndex = 12
        Me.LabelX8.Text = "จ่าย 2 ตัวหน้า"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.Location = New System.Drawing.Point(364, 124)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(43, 33)
        Me.LabelX5.TabIndex = 11
        Me.LabelX5.Text = "บาท"
        '
        'PRICE2หลัง
        '
        Me.PRICE2หลัง.Border.Class = "TextBoxBorder"
        Me.PRICE2หลัง.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE2หลัง.ForeColor = System.Drawing.Color.Navy
        Me.PRICE2หลัง.Location = New System.Drawing.Point(196, 126)
        Me.PRICE2หลัง.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE2หลัง.MaxLength = 10
        Me.PRICE2หลัง.Name = "PRICE2หลัง"
        Me.PRICE2หลัง.Size = New System.Drawing.Size(160, 30)
        Me.PRICE2หลัง.TabIndex = 10
        Me.PRICE2หลัง.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.Location = New System.Drawing.Point(10, 124)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(256, 33)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "จ่าย 2 ตัวหลัง"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.Location = New System.Drawing.Point(364, 48)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(43, 33)
        Me.LabelX3.TabIndex = 8
        Me.LabelX3.Text = "บาท"
        '
        'PRICE3ตรง
        '
        Me.PRICE3ตรง.Border.Class = "TextBoxBorder"
        Me.PRICE3ตรง.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE3ตรง.ForeColor = System.Drawing.Color.Navy
        Me.PRICE3ตรง.Location = New System.Drawing.Point(196, 50)
        Me.PRICE3ตรง.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE3ตรง.MaxLength = 10
        Me.PRICE3ตรง.Name = "PRICE3ตรง"
        Me.PRICE3ตรง.Size = New System.Drawing.Size(160, 30)
        Me.PRICE3ตรง.TabIndex = 7
        Me.PRICE3ตรง.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.Location = New System.Drawing.Point(10, 48)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(256, 33)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "จ่าย 3 ตัวตรง"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Location = New System.Drawing.Point(364, 9)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(43, 33)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "บาท"
        '
        'PRICE4ตรง
        '
        Me.PRICE4ตรง.Border.Class = "TextBoxBorder"
        Me.PRICE4ตรง.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PRICE4ตรง.ForeColor = System.Drawing.Color.Navy
        Me.PRICE4ตรง.Location = New System.Drawing.Point(196, 11)
        Me.PRICE4ตรง.Margin = New System.Windows.Forms.Padding(4)
        Me.PRICE4ตรง.MaxLength = 10
        Me.PRICE4ตรง.Name = "PRICE4ตรง"
        Me.PRICE4ตรง.Size = New System.Drawing.Size(160, 30)
        Me.PRICE4ตรง.TabIndex = 2
        Me.PRICE4ตรง.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.Location = New System.Drawing.Point(10, 9)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(256, 33)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "จ่าย 4 ตัวตรง"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Blue
        '
        'B_4UP
        '
        Me.B_4UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_4UP.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.B_4UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_4UP.FocusCuesEnabled = False
        Me.B_4UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_4UP.Location = New System.Drawing.Point(399, 11)
        Me.B_4UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_4UP.Name = "B_4UP"
        Me.B_4UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_4UP.Size = New System.Drawing.Size(141, 31)
        Me.B_4UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.B_4UP.TabIndex = 35
        Me.B_4UP.Text = "[ตั้งค่าจ่าย]"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(458, 214)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(81, 36)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 5
        Me.ButtonX2.Text = "ยกเลิก"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(328, 214)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(122, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "ตั้งค่า [Enter]"
        '
        'B_3UP
        '
        Me.B_3UP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_3UP.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.B_3UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_3UP.FocusCuesEnabled = False
        Me.B_3UP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_3UP.Location = New System.Drawing.Point(399, 48)
        Me.B_3UP.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_3UP.Name = "B_3UP"
        Me.B_3UP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_3UP.Size = New System.Drawing.Size(141, 31)
        Me.B_3UP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.B_3UP.TabIndex = 36
        Me.B_3UP.Text = "[ตั้งค่าจ่าย]"
        '
        'B_3TOD
        '
        Me.B_3TOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_3TOD.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.B_3TOD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_3TOD.FocusCuesEnabled = False
        Me.B_3TOD.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_3TOD.Location = New System.Drawing.Point(399, 86)
        Me.B_3TOD.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_3TOD.Name = "B_3TOD"
        Me.B_3TOD.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_3TOD.Size = New System.Drawing.Size(141, 31)
        Me.B_3TOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.B_3TOD.TabIndex = 37
        Me.B_3TOD.Text = "[ตั้งค่าจ่าย]"
        '
        'B_2BACK
        '
        Me.B_2BACK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_2BACK.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.B_2BACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_2BACK.FocusCuesEnabled = False
        Me.B_2BACK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_2BACK.Location = New System.Drawing.Point(399, 124)
        Me.B_2BACK.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_2BACK.Name = "B_2BACK"
        Me.B_2BACK.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_2BACK.Size = New System.Drawing.Size(141, 31)
        Me.B_2BACK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.B_2BACK.TabIndex = 38
        Me.B_2BACK.Text = "[ตั้งค่าจ่าย]"
        '
        'B_2FORNT
        '
        Me.B_2FORNT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.B_2FORNT.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.B_2FORNT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_2FORNT.FocusCuesEnabled = False
        Me.B_2FORNT.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.B_2FORNT.Location = New System.Drawing.Point(398, 163)
        Me.B_2FORNT.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.B_2FORNT.Name = "B_2FORNT"
        Me.B_2FORNT.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.B_2FORNT.Size = New System.Drawing.Size(141, 31)
        Me.B_2FORNT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.B_2FORNT.TabIndex = 39
        Me.B_2FORNT.Text = "[ตั้งค่าจ่าย]"
        '
        'FrmSettingsKeepLaos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 313)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettingsKeepLaos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าจ่าย เก็บท้ายรายตัว"
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE3ตรง As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE4ตรง As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE2หน้า As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE2หลัง As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PRICE3โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents B_4UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_3UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_3TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_2FORNT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_2BACK As DevComponents.DotNetBar.ButtonX
End Class
