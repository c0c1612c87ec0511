''' <summary>
''' Shows a Lao send-out list as LINE text: loadtolist writes one line per row of the list view,
''' its columns joined by spaces, for the user to copy.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class FormLaosLine
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.ClientSize = New System.Drawing.Size(400, 500)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Name = "FormLaosLine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    Public Sub loadtolist(ByVal list As ListView)
        Dim text As New System.Text.StringBuilder
        For Each item As ListViewItem In list.Items
            Dim cells As New List(Of String)
            For Each cell As ListViewItem.ListViewSubItem In item.SubItems
                cells.Add(cell.Text)
            Next
            text.AppendLine(String.Join(" ", cells))
        Next
        RichTextBox1.Text = text.ToString
    End Sub

End Class
