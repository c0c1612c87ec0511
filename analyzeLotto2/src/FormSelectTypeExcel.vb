''' <summary>
''' Asks the column order of an Excel sheet whose third header names neither layout: ReturnVAL is 1
''' for number, top, bottom, tod; 2 for number, top, tod, bottom; -1 when cancelled.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class FormSelectTypeExcel
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stays -1 unless ButtonX1 or ButtonX2 sets it, so closing the window any other way reads as
    ''' cancel.
    ''' </summary>
    Public ReturnVAL As Integer = -1

    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        Me.ButtonX1.Location = New System.Drawing.Point(12, 12)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(260, 32)
        Me.ButtonX1.Text = "เลข บน ล่าง โต๊ด"
        Me.ButtonX2.Location = New System.Drawing.Point(12, 50)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(260, 32)
        Me.ButtonX2.Text = "เลข บน โต๊ด ล่าง"
        Me.ButtonX3.Location = New System.Drawing.Point(12, 88)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(260, 32)
        Me.ButtonX3.Text = "ยกเลิก"
        Me.CancelButton = Me.ButtonX3
        Me.ClientSize = New System.Drawing.Size(284, 132)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX3)
        Me.Name = "FormSelectTypeExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    Private Sub FormSelectTypeExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on every load so that a reused instance starts out as cancelled.
        ReturnVAL = -1
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ReturnVAL = 1
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ReturnVAL = 2
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Escape reaches here too, because ButtonX3 is the form's CancelButton.
        ReturnVAL = -1
        Me.Close()
    End Sub

End Class
