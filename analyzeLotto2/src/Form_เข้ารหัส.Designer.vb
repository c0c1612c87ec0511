<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_เข้ารหัส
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
        Me.TextBoxText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxKey = New System.Windows.Forms.TextBox()
        Me.ButtonEncrypt = New System.Windows.Forms.Button()
        Me.ButtonDecrypt = New System.Windows.Forms.Button()
        Me.TextBoxResult = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ข้อความ"
        '
        'TextBoxText
        '
        Me.TextBoxText.Location = New System.Drawing.Point(90, 12)
        Me.TextBoxText.Name = "TextBoxText"
        Me.TextBoxText.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxText.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "คีย์"
        '
        'TextBoxKey
        '
        Me.TextBoxKey.Location = New System.Drawing.Point(90, 38)
        Me.TextBoxKey.Name = "TextBoxKey"
        Me.TextBoxKey.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxKey.TabIndex = 3
        '
        'ButtonEncrypt
        '
        Me.ButtonEncrypt.Location = New System.Drawing.Point(90, 64)
        Me.ButtonEncrypt.Name = "ButtonEncrypt"
        Me.ButtonEncrypt.Size = New System.Drawing.Size(100, 25)
        Me.ButtonEncrypt.TabIndex = 4
        Me.ButtonEncrypt.Text = "เข้ารหัส"
        '
        'ButtonDecrypt
        '
        Me.ButtonDecrypt.Location = New System.Drawing.Point(196, 64)
        Me.ButtonDecrypt.Name = "ButtonDecrypt"
        Me.ButtonDecrypt.Size = New System.Drawing.Size(100, 25)
        Me.ButtonDecrypt.TabIndex = 5
        Me.ButtonDecrypt.Text = "ถอดรหัส"
        '
        'TextBoxResult
        '
        Me.TextBoxResult.Location = New System.Drawing.Point(90, 95)
        Me.TextBoxResult.Name = "TextBoxResult"
        Me.TextBoxResult.ReadOnly = True
        Me.TextBoxResult.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxResult.TabIndex = 6
        '
        'Form_เข้ารหัส
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 128)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxKey)
        Me.Controls.Add(Me.ButtonEncrypt)
        Me.Controls.Add(Me.ButtonDecrypt)
        Me.Controls.Add(Me.TextBoxResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form_เข้ารหัส"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เข้ารหัส"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxKey As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEncrypt As System.Windows.Forms.Button
    Friend WithEvents ButtonDecrypt As System.Windows.Forms.Button
    Friend WithEvents TextBoxResult As System.Windows.Forms.TextBox
End Class
