''' <summary>
''' The reconnect dialog of MYSQL.connectMy: shown when a command failed on a closed connection,
''' it opens conn_MYSQL again through connectmysql and closes once that works.
''' </summary>
Public Class connect_mssql

    Private Sub connect_mssql_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LabelX1.Text = MSSQL.DataError
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        MYSQL.connectmysql()
        If MYSQL.MYSQL_CONNECT_ERROR = "" Then
            Me.Close()
        Else
            LabelX1.Text = MYSQL.MYSQL_CONNECT_ERROR
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
