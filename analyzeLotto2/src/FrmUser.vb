Imports MySql.Data.MySqlClient

''' <summary>
''' The program's users, the rows of the Username table that login checks. Rows are edited,
''' added and deleted in the grid; Save writes the changes back.
''' </summary>
Public Class FrmUser
    Private adapter As MySqlDataAdapter
    Private users As DataTable

    Private Sub FrmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If conn_MYSQL Is Nothing OrElse conn_MYSQL.State <> ConnectionState.Open Then connectmysql()
        adapter = New MySqlDataAdapter("SELECT * FROM Username", conn_MYSQL)
        Dim builder As New MySqlCommandBuilder(adapter)
        users = New DataTable
        adapter.Fill(users)
        DataGridView1.DataSource = users
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        DataGridView1.EndEdit()
        ' The row being edited keeps its new values pending until its edit ends.
        BindingContext(users).EndCurrentEdit()
        adapter.Update(users)
        LOG(login_username & " แก้ไขผู้ใช้ระบบ", True)
        Me.Close()
    End Sub
End Class
