<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSP_บนล่างกลับ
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Lup1 = New System.Windows.Forms.Label
        Me.Tup1 = New System.Windows.Forms.TextBox
        Me.Tdown1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Ldown1 = New System.Windows.Forms.Label
        Me.Tdown2 = New System.Windows.Forms.TextBox
        Me.Tup2 = New System.Windows.Forms.TextBox
        Me.Ldown2 = New System.Windows.Forms.Label
        Me.Lup2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(17, 182)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 33)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "ตกลง"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(17, 223)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(166, 33)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "ปิดหน้าต่างนี้"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Lup1
        '
        Me.Lup1.Location = New System.Drawing.Point(6, 20)
        Me.Lup1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lup1.Name = "Lup1"
        Me.Lup1.Size = New System.Drawing.Size(88, 23)
        Me.Lup1.TabIndex = 1
        Me.Lup1.Text = "บน ต่อ ล่าง"
        Me.Lup1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tup1
        '
        Me.Tup1.Location = New System.Drawing.Point(97, 17)
        Me.Tup1.Margin = New System.Windows.Forms.Padding(4)
        Me.Tup1.Name = "Tup1"
        Me.Tup1.Size = New System.Drawing.Size(86, 30)
        Me.Tup1.TabIndex = 1
        Me.Tup1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tdown1
        '
        Me.Tdown1.Location = New System.Drawing.Point(97, 55)
        Me.Tdown1.Margin = New System.Windows.Forms.Padding(4)
        Me.Tdown1.Name = "Tdown1"
        Me.Tdown1.Size = New System.Drawing.Size(86, 30)
        Me.Tdown1.TabIndex = 1
        Me.Tdown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        '
        'Ldown1
        '
        Me.Ldown1.Location = New System.Drawing.Point(6, 59)
        Me.Ldown1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ldown1.Name = "Ldown1"
        Me.Ldown1.Size = New System.Drawing.Size(88, 23)
        Me.Ldown1.TabIndex = 1
        Me.Ldown1.Text = "ล่าง ต่อ บน"
        Me.Ldown1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tdown2
        '
        Me.Tdown2.Location = New System.Drawing.Point(97, 131)
        Me.Tdown2.Margin = New System.Windows.Forms.Padding(4)
        Me.Tdown2.Name = "Tdown2"
        Me.Tdown2.Size = New System.Drawing.Size(86, 30)
        Me.Tdown2.TabIndex = 6
        Me.Tdown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tup2
        '
        Me.Tup2.Location = New System.Drawing.Point(97, 93)
        Me.Tup2.Margin = New System.Windows.Forms.Padding(4)
        Me.Tup2.Name = "Tup2"
        Me.Tup2.Size = New System.Drawing.Size(86, 30)
        Me.Tup2.TabIndex = 7
        Me.Tup2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ldown2
        '
        Me.Ldown2.Location = New System.Drawing.Point(6, 135)
        Me.Ldown2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ldown2.Name = "Ldown2"
        Me.Ldown2.Size = New System.Drawing.Size(88, 23)
        Me.Ldown2.TabIndex = 4
        Me.Ldown2.Text = "ล่าง ต่อ บน"
        Me.Ldown2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lup2
        '
        Me.Lup2.Location = New System.Drawing.Point(6, 96)
        Me.Lup2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lup2.Name = "Lup2"
        Me.Lup2.Size = New System.Drawing.Size(88, 23)
        Me.Lup2.TabIndex = 5
        Me.Lup2.Text = "บน ต่อ ล่าง"
        Me.Lup2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmSP_บนล่างกลับ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(211, 270)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tdown2)
        Me.Controls.Add(Me.Tup2)
        Me.Controls.Add(Me.Ldown2)
        Me.Controls.Add(Me.Lup2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Tdown1)
        Me.Controls.Add(Me.Tup1)
        Me.Controls.Add(Me.Ldown1)
        Me.Controls.Add(Me.Lup1)
        Me.Font = New System.Drawing.Font("TH SarabunPSK", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Name = "FrmSP_บนล่างกลับ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รูปแบบลองใหม่"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Lup1 As System.Windows.Forms.Label
    Friend WithEvents Tup1 As System.Windows.Forms.TextBox
    Friend WithEvents Tdown1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Ldown1 As System.Windows.Forms.Label
    Friend WithEvents Tdown2 As System.Windows.Forms.TextBox
    Friend WithEvents Tup2 As System.Windows.Forms.TextBox
    Friend WithEvents Ldown2 As System.Windows.Forms.Label
    Friend WithEvents Lup2 As System.Windows.Forms.Label
End Class
