<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChangeGroup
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ButtonUP = New System.Windows.Forms.Button
        Me.ButtonDOWN = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ButtonUP
        '
        Me.ButtonUP.Location = New System.Drawing.Point(12, 12)
        Me.ButtonUP.Name = "ButtonUP"
        Me.ButtonUP.Size = New System.Drawing.Size(120, 36)
        Me.ButtonUP.TabIndex = 0
        Me.ButtonUP.Text = "บน"
        Me.ButtonUP.UseVisualStyleBackColor = True
        '
        'ButtonDOWN
        '
        Me.ButtonDOWN.Location = New System.Drawing.Point(132, 12)
        Me.ButtonDOWN.Name = "ButtonDOWN"
        Me.ButtonDOWN.Size = New System.Drawing.Size(120, 36)
        Me.ButtonDOWN.TabIndex = 1
        Me.ButtonDOWN.Text = "ล่าง"
        Me.ButtonDOWN.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(72, 60)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(120, 36)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "ยกเลิก"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'FormChangeGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 150)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonDOWN)
        Me.Controls.Add(Me.ButtonUP)
        Me.Font = New System.Drawing.Font("TH SarabunPSK", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChangeGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เปลี่ยนกลุ่ม"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonUP As System.Windows.Forms.Button
    Friend WithEvents ButtonDOWN As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
