<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formถามส่งออก2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formถามส่งออก2))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.REPORT5 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT4 = New DevComponents.DotNetBar.ButtonX
        Me.CheckGroup = New System.Windows.Forms.CheckBox
        Me.REPORT3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT2 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT1 = New DevComponents.DotNetBar.ButtonX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.REPORT8 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.REPORT8)
        Me.PanelEx1.Controls.Add(Me.REPORT5)
        Me.PanelEx1.Controls.Add(Me.REPORT4)
        Me.PanelEx1.Controls.Add(Me.CheckGroup)
        Me.PanelEx1.Controls.Add(Me.REPORT3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.REPORT2)
        Me.PanelEx1.Controls.Add(Me.REPORT1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(637, 375)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.TabIndex = 7
        Me.PanelEx1.Text = "PanelEx1"
        '
        'REPORT5
        '
        Me.REPORT5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT5.FocusCuesEnabled = False
        Me.REPORT5.Image = CType(resources.GetObject("REPORT5.Image"), System.Drawing.Image)
        Me.REPORT5.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.REPORT5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT5.Location = New System.Drawing.Point(425, 167)
        Me.REPORT5.Name = "REPORT5"
        Me.REPORT5.Size = New System.Drawing.Size(201, 135)
        Me.REPORT5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT5.TabIndex = 8
        Me.REPORT5.Tag = "Form2"
        Me.REPORT5.Text = "สถิติหางๆ"
        '
        'REPORT4
        '
        Me.REPORT4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT4.FocusCuesEnabled = False
        Me.REPORT4.Image = My.Resources.Resources.Untitled_1223
        Me.REPORT4.ImageFixedSize = New System.Drawing.Size(100, 100)
        Me.REPORT4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT4.Location = New System.Drawing.Point(216, 167)
        Me.REPORT4.Name = "REPORT4"
        Me.REPORT4.Size = New System.Drawing.Size(201, 135)
        Me.REPORT4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT4.TabIndex = 7
        Me.REPORT4.Tag = "Form2"
        Me.REPORT4.Text = "Statistic.Ex1"
        '
        'CheckGroup
        '
        Me.CheckGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckGroup.Checked = True
        Me.CheckGroup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CheckGroup.Location = New System.Drawing.Point(247, 108)
        Me.CheckGroup.Name = "CheckGroup"
        Me.CheckGroup.Size = New System.Drawing.Size(144, 20)
        Me.CheckGroup.TabIndex = 6
        Me.CheckGroup.Text = "แบ่งกลุ่ม"
        Me.CheckGroup.UseVisualStyleBackColor = False
        Me.CheckGroup.Visible = False
        '
        'REPORT3
        '
        Me.REPORT3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT3.FocusCuesEnabled = False
        Me.REPORT3.Image = CType(resources.GetObject("REPORT3.Image"), System.Drawing.Image)
        Me.REPORT3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT3.Location = New System.Drawing.Point(425, 26)
        Me.REPORT3.Name = "REPORT3"
        Me.REPORT3.Size = New System.Drawing.Size(201, 135)
        Me.REPORT3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT3.TabIndex = 5
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(216, 312)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(201, 55)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "กลับ"
        '
        'REPORT2
        '
        Me.REPORT2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT2.FocusCuesEnabled = False
        Me.REPORT2.Image = CType(resources.GetObject("REPORT2.Image"), System.Drawing.Image)
        Me.REPORT2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT2.Location = New System.Drawing.Point(216, 26)
        Me.REPORT2.Name = "REPORT2"
        Me.REPORT2.Size = New System.Drawing.Size(201, 135)
        Me.REPORT2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT2.TabIndex = 1
        '
        'REPORT1
        '
        Me.REPORT1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT1.FocusCuesEnabled = False
        Me.REPORT1.Image = CType(resources.GetObject("REPORT1.Image"), System.Drawing.Image)
        Me.REPORT1.Location = New System.Drawing.Point(9, 26)
        Me.REPORT1.Name = "REPORT1"
        Me.REPORT1.Size = New System.Drawing.Size(201, 135)
        Me.REPORT1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT1.TabIndex = 0
        '
        'Timer1
        '
        '
        'REPORT8
        '
        Me.REPORT8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT8.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.REPORT8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT8.FocusCuesEnabled = False
        Me.REPORT8.Image = CType(resources.GetObject("REPORT8.Image"), System.Drawing.Image)
        Me.REPORT8.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT8.Location = New System.Drawing.Point(9, 167)
        Me.REPORT8.Name = "REPORT8"
        Me.REPORT8.Size = New System.Drawing.Size(201, 135)
        Me.REPORT8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REPORT8.TabIndex = 9
        '
        'Formถามส่งออก2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Name = "Formถามส่งออก2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกรายการที่ต้องการส่งออก"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents REPORT2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckGroup As System.Windows.Forms.CheckBox
    Friend WithEvents REPORT4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT8 As DevComponents.DotNetBar.ButtonX
End Class
