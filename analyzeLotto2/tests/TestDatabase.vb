Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' A throwaway database on the MariaDB server at 127.0.0.1 (user lotto, password lotto), made by the
''' program's own MYSQL.Create_MysqlDatabase with the tables of its jobs, and the program's MySQL
''' connection opened on it. Tests insert only their rows. Dispose drops it.
''' </summary>
Friend NotInheritable Class TestDatabase
    Implements IDisposable

    Public ReadOnly Name As String = "lotto_test_" & Guid.NewGuid().ToString("N").Substring(0, 12)

    Public Sub New()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        MSSQL.MysqlDatabase = Name
        LottoModule.Database_Mode = "MYSQL"
        ' Create_MysqlDatabase ends with a "Created" message box.
        Using New DialogCloser()
            analyze_Lotto2.MYSQL.Create_MysqlDatabase()
        End Using
        analyze_Lotto2.MYSQL.connectmysql()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        analyze_Lotto2.MYSQL.conn_MYSQL.Close()
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS `" & Name & "`", c).ExecuteNonQuery()
        End Using
    End Sub
End Class
