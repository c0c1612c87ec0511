Imports MySql.Data.MySqlClient

''' <summary>
''' The pay rate of one Lao bet group, a row of takaff_keep_laotery_detail. The caller sets
''' Link_Group and shows the usual rate in Label12 before ShowDialog.
''' </summary>
Public Class FrmSettings2_1_LAOS
    Public Link_Group As String = ""

    Private Function GroupCommand(ByVal sql As String) As MySqlCommand
        If conn_MYSQL Is Nothing OrElse conn_MYSQL.State <> ConnectionState.Open Then connectmysql()
        Dim cmd As New MySqlCommand(sql, conn_MYSQL)
        cmd.Parameters.AddWithValue("@g", Link_Group)
        Return cmd
    End Function

    Private Sub FrmSettings2_1_LAOS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PanelEx1.Text = Link_Group
        Dim price As Object = GroupCommand("SELECT PRICE FROM takaff_keep_laotery_detail WHERE Link_Group = @g").ExecuteScalar()
        TextBox1.Text = If(price Is Nothing OrElse IsDBNull(price), "", price.ToString)
    End Sub

    ''' <summary>
    ''' An empty box removes the group's own rate, so the usual rate applies again.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If TextBox1.Text <> "" AndAlso Not IsNumeric(TextBox1.Text) Then
            MessageBox.Show("กรุณาใส่ตัวเลข", "ตั้งค่าจ่าย", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        GroupCommand("DELETE FROM takaff_keep_laotery_detail WHERE Link_Group = @g").ExecuteNonQuery()
        If TextBox1.Text <> "" Then
            Dim cmd As MySqlCommand = GroupCommand("INSERT INTO takaff_keep_laotery_detail (Link_Group, PRICE) VALUES (@g, @p)")
            cmd.Parameters.AddWithValue("@p", CDec(TextBox1.Text))
            cmd.ExecuteNonQuery()
        End If
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
