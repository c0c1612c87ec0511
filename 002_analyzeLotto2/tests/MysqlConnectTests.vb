Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' LottoModule.connect on the MySQL path (MYSQL.connectmysql, connectMy, ExCommandMysql), against
''' a throwaway database on the MariaDB server at 127.0.0.1 (user lotto, password lotto). The module
''' is named in full, as MYSQL alone is the MySql namespace here.
''' </summary>
Public Class MysqlConnectTests
    Implements IDisposable

    Private ReadOnly database As String = "core_test_" & Guid.NewGuid().ToString("N").Substring(0, 12)
    ' A failing statement shows a message box; it is closed so that the test goes on.
    Private ReadOnly closer As New DialogCloser()

    Public Sub New()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        MSSQL.MysqlDatabase = database
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand("CREATE DATABASE `" & database & "`", c).ExecuteNonQuery()
        End Using
        LottoModule.Database_Mode = "MYSQL"
        analyze_Lotto2.MYSQL.connectmysql()
        Assert.Equal("", analyze_Lotto2.MYSQL.MYSQL_CONNECT_ERROR)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        analyze_Lotto2.MYSQL.conn_MYSQL.Close()
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS `" & database & "`", c).ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub ConnectRunsStatementsAndReturnsTheRowsOfASelect()
        LottoModule.connect("CREATE TABLE t_core (id int, name varchar(20))")
        LottoModule.connect("INSERT INTO t_core VALUES (2, 'two'), (1, 'one')")

        Dim ds As DataSet = LottoModule.connect("SELECT name FROM t_core ORDER BY id")

        Assert.Equal(New String() {"one", "two"}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("name"))).ToArray())
        Assert.False(analyze_Lotto2.MYSQL.CodeErr)
    End Sub

    <Fact>
    Public Sub ConnectRewritesGetdateForMysql()
        Dim ds As DataSet = LottoModule.connect("SELECT GETDATE() AS now_")

        Assert.Equal(Date.Now.Date, CDate(ds.Tables(0).Rows(0)("now_")).Date)
    End Sub

    <Fact>
    Public Sub AFaultyStatementOnAnOpenConnectionGivesOneEmptyTableAndSetsCodeErr()
        Dim ds As DataSet = LottoModule.connect("SELECT * FROM no_such_table")

        Assert.Equal(1, ds.Tables.Count)
        Assert.Equal("TB1", ds.Tables(0).TableName)
        Assert.Equal(0, ds.Tables(0).Rows.Count)
        Assert.True(analyze_Lotto2.MYSQL.CodeErr)
        Assert.Equal("", MSSQL.DataError)
    End Sub

End Class
