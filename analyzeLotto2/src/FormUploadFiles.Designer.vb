<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUploadFiles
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.ButtonX3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxX3 = New System.Windows.Forms.TextBox()
        Me.ButtonX1 = New System.Windows.Forms.Button()
        Me.ButtonX2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ไฟล์"
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(90, 12)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(344, 20)
        Me.TextBoxX1.TabIndex = 1
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(440, 10)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(32, 23)
        Me.ButtonX3.TabIndex = 2
        Me.ButtonX3.Text = "..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ส่ง"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(90, 38)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(382, 20)
        Me.TextBoxX2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "เซิร์ฟเวอร์"
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Location = New System.Drawing.Point(90, 64)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(382, 20)
        Me.TextBoxX3.TabIndex = 6
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(316, 94)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.TabIndex = 7
        Me.ButtonX1.Text = "อัปโหลด"
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(397, 94)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX2.TabIndex = 8
        Me.ButtonX2.Text = "ปิด"
        '
        'FormUploadFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 129)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxX3)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormUploadFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX1 As System.Windows.Forms.Button
    Friend WithEvents ButtonX2 As System.Windows.Forms.Button
End Class
