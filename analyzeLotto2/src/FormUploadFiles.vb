''' <summary>
''' Sends a file that the program has written (a top-number or send list) to the program's web
''' host. The screens that open it set TextBoxX2 to what is sent; it goes with the upload as the
''' query of the address.
''' </summary>
Public Class FormUploadFiles

    Private Sub FormUploadFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TextBoxX3.Text = "" Then TextBoxX3.Text = KPHostname
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Using dlg As New OpenFileDialog()
            dlg.InitialDirectory = LottoModule.Path
            If dlg.ShowDialog() = DialogResult.OK Then TextBoxX1.Text = dlg.FileName
        End Using
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using client As New System.Net.WebClient()
                Dim reply() As Byte = client.UploadFile(TextBoxX3.Text & "?" & TextBoxX2.Text, TextBoxX1.Text)
                MessageBox.Show(System.Text.Encoding.UTF8.GetString(reply), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
