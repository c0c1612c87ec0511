''' <summary>
''' Edits one imported line: LabelNum shows its number, TextBox1 to TextBox3 its three amounts. IS_OK
''' is True only when the edit is confirmed.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class FrmImportEdit
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' IS_OK is reset to False on every load and only Button1 sets it True, so a caller reading it
    ''' after the form closes can tell a confirmed edit from a cancel or a window close.
    ''' </summary>
    Public IS_OK As Boolean = False

    Friend WithEvents LabelNum As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LabelNum = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelNum.Location = New System.Drawing.Point(12, 12)
        Me.LabelNum.Name = "LabelNum"
        Me.LabelNum.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1.Location = New System.Drawing.Point(100, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 22)
        Me.TextBox2.Location = New System.Drawing.Point(188, 12)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 22)
        Me.TextBox3.Location = New System.Drawing.Point(276, 12)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 22)
        Me.Button1.Location = New System.Drawing.Point(188, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 28)
        Me.Button1.Text = "ตกลง"
        Me.Button2.Location = New System.Drawing.Point(276, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 28)
        Me.Button2.Text = "ยกเลิก"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(368, 88)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelNum, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.Button1, Me.Button2})
        Me.Name = "FrmImportEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    Private Sub FrmImportEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
    End Sub

    ''' <summary>
    ''' Pressing Enter also lands here, because Button1 is the form's AcceptButton.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        IS_OK = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing Escape also lands here, because Button2 is the CancelButton.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        IS_OK = False
        Me.Close()
    End Sub

End Class
