''' <summary>
''' Asks for a text: textsearch holds it once confirmed, and stays "" when the dialog is cancelled.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class FrmSearchDialog
    Inherits DevComponents.DotNetBar.Office2007Form

    Public textsearch As String = ""

    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        Me.TextBoxX1.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(260, 22)
        Me.ButtonX1.Location = New System.Drawing.Point(96, 44)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(84, 28)
        Me.ButtonX1.Text = "ตกลง"
        Me.ButtonX2.Location = New System.Drawing.Point(188, 44)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(84, 28)
        Me.ButtonX2.Text = "ยกเลิก"
        Me.AcceptButton = Me.ButtonX1
        Me.CancelButton = Me.ButtonX2
        Me.ClientSize = New System.Drawing.Size(284, 84)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Name = "FrmSearchDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    Private Sub FrmSearchDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is reset on Load, so a close through the title bar leaves textsearch as "".
        textsearch = ""
        TextBoxX1.Text = ""
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Enter reaches here too, because ButtonX1 is the AcceptButton.
        textsearch = TextBoxX1.Text
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Esc reaches here too, because ButtonX2 is the CancelButton.
        textsearch = ""
        Me.Close()
    End Sub

End Class
