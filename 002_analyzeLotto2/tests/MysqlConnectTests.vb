Imports analyze_Lotto2

''' <summary>
''' LottoModule.connect on the MySQL path (MYSQL.connectmysql, connectMy, ExCommandMysql), against
''' a throwaway database made by the program's own MYSQL.Create_MysqlDatabase. The module is named
''' in full, as MYSQL alone is the MySql namespace here.
''' </summary>
Public Class MysqlConnectTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase()
    ' A failing statement shows a message box; it is closed so that the test goes on.
    Private ReadOnly closer As New DialogCloser()

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        db.Dispose()
    End Sub

    <Fact>
    Public Sub ConnectRunsStatementsAndReturnsTheRowsOfASelect()
        LottoModule.connect("INSERT INTO type_group VALUES (2, 'two'), (1, 'one')")

        Dim ds As DataSet = LottoModule.connect("SELECT name FROM type_group ORDER BY id")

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
