<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formถามส่งออกลาว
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formถามส่งออกลาว))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.REPORT2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.REPORT1 = New DevComponents.DotNetBar.ButtonX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.REPORT2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.REPORT1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(436, 256)
        '
        '
        '
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.TabIndex = 7
        Me.PanelEx1.Text = "Tahoma, 13.5pt"
        '
        'REPORT2
        '
        Me.REPORT2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.REPORT2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT2.FocusCuesEnabled = False
        Me.REPORT2.Image = Global.analyze_Lotto2.My.Resources.Resources.Untitled_1223
        Me.REPORT2.ImageFixedSize = New System.Drawing.Size(100, 100)
        Me.REPORT2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT2.Location = New System.Drawing.Point(219, 30)
        Me.REPORT2.Name = "REPORT2"
        Me.REPORT2.Size = New System.Drawing.Size(201, 135)
        Me.REPORT2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT2.TabIndex = 7
        Me.REPORT2.Tag = "bsTree"
        Me.REPORT2.Text = "ใส่ชื่อรายงาน"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(80, 183)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(272, 55)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "กลับ"
        '
        'REPORT1
        '
        Me.REPORT1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REPORT1.Checked = True
        Me.REPORT1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.REPORT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REPORT1.FocusCuesEnabled = False
        Me.REPORT1.Image = CType(resources.GetObject("REPORT1.Image"), System.Drawing.Image)
        Me.REPORT1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REPORT1.Location = New System.Drawing.Point(12, 30)
        Me.REPORT1.Name = "REPORT1"
        Me.REPORT1.Size = New System.Drawing.Size(201, 135)
        Me.REPORT1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.REPORT1.TabIndex = 1
        '
        'Formถามส่งออกลาว
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 256)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Name = "Formถามส่งออกลาว"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tahoma, 14.25pt"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents REPORT1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REPORT2 As DevComponents.DotNetBar.ButtonX
End Class
