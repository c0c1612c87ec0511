<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ศุ้รวมตั้งค่า
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ศุ้รวมตั้งค่า))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Tบน = New System.Windows.Forms.TextBox
        Me.T2ล่าง = New System.Windows.Forms.TextBox
        Me.T3ล่าง = New System.Windows.Forms.TextBox
        Me.TT1 = New System.Windows.Forms.TextBox
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Tสู้บน = New System.Windows.Forms.TextBox
        Me.Tสู้2ล่าง = New System.Windows.Forms.TextBox
        Me.Tสู้3ล่าง = New System.Windows.Forms.TextBox
        Me.TT2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = My.Resources.Resources.ResourceManager.GetString("Label3.Name")
        Me.Label3.Size = New System.Drawing.Size(745, 38)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = My.Resources.Resources.ResourceManager.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 82)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = My.Resources.Resources.ResourceManager.GetString("Label1.Name")
        Me.Label1.Size = New System.Drawing.Size(141, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = My.Resources.Resources.ResourceManager.GetString("Label1.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 122)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = My.Resources.Resources.ResourceManager.GetString("Label4.Name")
        Me.Label4.Size = New System.Drawing.Size(140, 25)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = My.Resources.Resources.ResourceManager.GetString("Label4.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 161)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = My.Resources.Resources.ResourceManager.GetString("Label6.Name")
        Me.Label6.Size = New System.Drawing.Size(140, 25)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = My.Resources.Resources.ResourceManager.GetString("Label6.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 199)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = My.Resources.Resources.ResourceManager.GetString("Label8.Name")
        Me.Label8.Size = New System.Drawing.Size(44, 25)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = My.Resources.Resources.ResourceManager.GetString("Label8.Text")
        '
        'Tบน
        '
        Me.Tบน.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tบน.Location = New System.Drawing.Point(166, 79)
        Me.Tบน.Name = My.Resources.Resources.ResourceManager.GetString("Tบน.Name")
        Me.Tบน.ReadOnly = True
        Me.Tบน.Size = New System.Drawing.Size(179, 33)
        Me.Tบน.TabIndex = 4
        Me.Tบน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2ล่าง
        '
        Me.T2ล่าง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T2ล่าง.Location = New System.Drawing.Point(166, 118)
        Me.T2ล่าง.Name = My.Resources.Resources.ResourceManager.GetString("T2ล่าง.Name")
        Me.T2ล่าง.ReadOnly = True
        Me.T2ล่าง.Size = New System.Drawing.Size(179, 33)
        Me.T2ล่าง.TabIndex = 5
        Me.T2ล่าง.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3ล่าง
        '
        Me.T3ล่าง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.T3ล่าง.Location = New System.Drawing.Point(166, 157)
        Me.T3ล่าง.Name = My.Resources.Resources.ResourceManager.GetString("T3ล่าง.Name")
        Me.T3ล่าง.ReadOnly = True
        Me.T3ล่าง.Size = New System.Drawing.Size(179, 33)
        Me.T3ล่าง.TabIndex = 6
        Me.T3ล่าง.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TT1
        '
        Me.TT1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TT1.Location = New System.Drawing.Point(166, 196)
        Me.TT1.Name = My.Resources.Resources.ResourceManager.GetString("TT1.Name")
        Me.TT1.ReadOnly = True
        Me.TT1.Size = New System.Drawing.Size(179, 33)
        Me.TT1.TabIndex = 7
        Me.TT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX11
        '
        Me.LabelX11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(162, Byte), Integer))
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 16.0!)
        Me.LabelX11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(6, 44)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX11.Name = My.Resources.Resources.ResourceManager.GetString("LabelX11.Name")
        Me.LabelX11.Size = New System.Drawing.Size(362, 199)
        Me.LabelX11.TabIndex = 43
        Me.LabelX11.Text = My.Resources.Resources.ResourceManager.GetString("LabelX11.Text")
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX11.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 16.0!)
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(376, 44)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = My.Resources.Resources.ResourceManager.GetString("LabelX1.Name")
        Me.LabelX1.Size = New System.Drawing.Size(362, 199)
        Me.LabelX1.TabIndex = 43
        Me.LabelX1.Text = My.Resources.Resources.ResourceManager.GetString("LabelX1.Text")
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX1.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(387, 82)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = My.Resources.Resources.ResourceManager.GetString("Label2.Name")
        Me.Label2.Size = New System.Drawing.Size(116, 25)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = My.Resources.Resources.ResourceManager.GetString("Label2.Text")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(387, 122)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = My.Resources.Resources.ResourceManager.GetString("Label5.Name")
        Me.Label5.Size = New System.Drawing.Size(83, 25)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = My.Resources.Resources.ResourceManager.GetString("Label5.Text")
        Me.Label5.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(387, 161)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = My.Resources.Resources.ResourceManager.GetString("Label7.Name")
        Me.Label7.Size = New System.Drawing.Size(83, 25)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = My.Resources.Resources.ResourceManager.GetString("Label7.Text")
        Me.Label7.Visible = False
        '
        'Tสู้บน
        '
        Me.Tสู้บน.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tสู้บน.Location = New System.Drawing.Point(536, 79)
        Me.Tสู้บน.Name = My.Resources.Resources.ResourceManager.GetString("Tสู้บน.Name")
        Me.Tสู้บน.Size = New System.Drawing.Size(179, 33)
        Me.Tสู้บน.TabIndex = 0
        Me.Tสู้บน.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tสู้2ล่าง
        '
        Me.Tสู้2ล่าง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tสู้2ล่าง.Location = New System.Drawing.Point(536, 118)
        Me.Tสู้2ล่าง.Name = My.Resources.Resources.ResourceManager.GetString("Tสู้2ล่าง.Name")
        Me.Tสู้2ล่าง.Size = New System.Drawing.Size(179, 33)
        Me.Tสู้2ล่าง.TabIndex = 1
        Me.Tสู้2ล่าง.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tสู้2ล่าง.Visible = False
        '
        'Tสู้3ล่าง
        '
        Me.Tสู้3ล่าง.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tสู้3ล่าง.Location = New System.Drawing.Point(536, 157)
        Me.Tสู้3ล่าง.Name = My.Resources.Resources.ResourceManager.GetString("Tสู้3ล่าง.Name")
        Me.Tสู้3ล่าง.Size = New System.Drawing.Size(179, 33)
        Me.Tสู้3ล่าง.TabIndex = 2
        Me.Tสู้3ล่าง.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tสู้3ล่าง.Visible = False
        '
        'TT2
        '
        Me.TT2.ForeColor = System.Drawing.Color.Red
        Me.TT2.Location = New System.Drawing.Point(536, 196)
        Me.TT2.Name = My.Resources.Resources.ResourceManager.GetString("TT2.Name")
        Me.TT2.ReadOnly = True
        Me.TT2.Size = New System.Drawing.Size(179, 33)
        Me.TT2.TabIndex = 3
        Me.TT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT2.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(387, 199)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = My.Resources.Resources.ResourceManager.GetString("Label9.Name")
        Me.Label9.Size = New System.Drawing.Size(95, 25)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = My.Resources.Resources.ResourceManager.GetString("Label9.Text")
        Me.Label9.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = My.Resources.Resources._001_06__2_
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(484, 367)
        Me.Button1.Name = My.Resources.Resources.ResourceManager.GetString("Button1.Name")
        Me.Button1.Size = New System.Drawing.Size(125, 38)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = My.Resources.Resources.ResourceManager.GetString("Button1.Text")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 10.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(13, 378)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = My.Resources.Resources.ResourceManager.GetString("Label10.Name")
        Me.Label10.Size = New System.Drawing.Size(438, 18)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = My.Resources.Resources.ResourceManager.GetString("Label10.Text")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(536, 121)
        Me.CheckBox1.Name = My.Resources.Resources.ResourceManager.GetString("CheckBox1.Name")
        Me.CheckBox1.Size = New System.Drawing.Size(167, 29)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = My.Resources.Resources.ResourceManager.GetString("CheckBox1.Text")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = My.Resources.Resources.Danger
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(613, 367)
        Me.Button2.Name = My.Resources.Resources.ResourceManager.GetString("Button2.Name")
        Me.Button2.Size = New System.Drawing.Size(125, 38)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = My.Resources.Resources.ResourceManager.GetString("Button2.Text")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 14.75!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 248)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = My.Resources.Resources.ResourceManager.GetString("Label11.Name")
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(733, 116)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = My.Resources.Resources.ResourceManager.GetString("Label11.Text")
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(151, 248)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = My.Resources.Resources.ResourceManager.GetString("Label12.Name")
        Me.Label12.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(587, 116)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'Form_ศุ้รวมตั้งค่า
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TT2)
        Me.Controls.Add(Me.TT1)
        Me.Controls.Add(Me.Tสู้3ล่าง)
        Me.Controls.Add(Me.T3ล่าง)
        Me.Controls.Add(Me.Tสู้2ล่าง)
        Me.Controls.Add(Me.T2ล่าง)
        Me.Controls.Add(Me.Tสู้บน)
        Me.Controls.Add(Me.Tบน)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Font = New System.Drawing.Font(My.Resources.Resources.ThaiFont, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = My.Resources.Resources.ResourceManager.GetString("$this.Name")
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.Resources.Resources.ResourceManager.GetString("$this.Text")
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Tบน As System.Windows.Forms.TextBox
    Friend WithEvents T2ล่าง As System.Windows.Forms.TextBox
    Friend WithEvents T3ล่าง As System.Windows.Forms.TextBox
    Friend WithEvents TT1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tสู้บน As System.Windows.Forms.TextBox
    Friend WithEvents Tสู้2ล่าง As System.Windows.Forms.TextBox
    Friend WithEvents Tสู้3ล่าง As System.Windows.Forms.TextBox
    Friend WithEvents TT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
