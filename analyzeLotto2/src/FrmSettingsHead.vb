' Edits the merchant settings: on load it fills four text boxes from settings_merchant, and on
' closing it writes them back with an UPDATE through connect, unless the name check cancels the
' close. Escape and ButtonX3 both close the form, so each of them passes through the save in
' FormClosing.
Imports MySql.Data.MySqlClient

Public Class FrmSettingsHead
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Windows.Forms.Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Sub save()
        ' With no WHERE clause the UPDATE sets every row of settings_merchant, while LOADSettings
        ' shows only the first row.
        Dim save As String = "UPDATE settings_merchant SET "
        save &= "code='" & MySqlHelper.EscapeString(Tcode.Text) & "'"
        save &= ", Name='" & MySqlHelper.EscapeString(TName.Text) & "'"
        save &= ", address='" & MySqlHelper.EscapeString(Taddress.Text) & "'"
        save &= ", telephone='" & MySqlHelper.EscapeString(Ttel.Text) & "'"

        connect(save)
    End Sub

    Private Sub FrmSettings2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a name that is exactly one double-quote character cancels the close; any other
        ' text, including embedded quotes, is saved.
        If TName.Text = Chr(34) Then
            MessageBox.Show("Name cannot contain any of the following-> ( " & Chr(39) & " , " & Chr(34) & " ). Please modify the name.", "INVALID ENTRY", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TName.Focus()
            e.Cancel = True
        Else
            save()
        End If
    End Sub

    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True

        LOADSettings()
    End Sub


    Sub LOADSettings()
        Dim ds As DataSet = connect("Select * from settings_merchant")
        ' Rows(0) needs at least one row in the table; an empty table throws here.
        Tcode.Text = ds.Tables(0).Rows(0).Item("code")
        TName.Text = ds.Tables(0).Rows(0).Item("name")
        Taddress.Text = ds.Tables(0).Rows(0).Item("address")
        Ttel.Text = ds.Tables(0).Rows(0).Item("telephone")
        Tcode.Focus()

        If TName.Text = Chr(34) Then
            TName.Text = ""
            TName.Focus()
            Label1.Visible = True
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub
End Class
