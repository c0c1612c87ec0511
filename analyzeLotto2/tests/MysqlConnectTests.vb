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

    ''' <summary>
    ''' The tables of every job of ../shared/SCHEMA-JOBS.md, whatever the case its code writes them in
    ''' (my_buy_number, sub_cutcom2 and running_number, which the entry and keep-limit mends left
    ''' unused, and Lottonumbers, since FrmDelete2 empties tb_Lottonumbers, aside); those read as
    ''' Rows(0) with no screen filling them first hold one row.
    ''' </summary>
    <Fact>
    Public Sub CreateMysqlDatabaseMakesTheTablesOfEveryJob()
        Dim jobs As String() = {
            "tbl_analyze_version", "sysinfo", "settings", "Login", "user_online_1", "comlock", "log_file", "Username", "Person",
            "USERONLINE_INFO", "USERONLINE_CLIENT",
            "my_customer", "setg_user", "shops", "Cdec0_Limit", "customer_member", "count_subcom", "Po", "customer", "cust",
            "lotto_buy", "data_in_db", "data_main", "lotto_data",
            "limitcountnumber1", "setrate3", "coms", "ลูกค้า", "orderusetype", "dataorderlao14", "data", "LOTTO_NUMBER_TEMP",
            "member", "lotto", "member_laos", "lotto_laos", "t1", "tblcustomer", "TBLDATA", "CUST", "LOTTO_SELL", "tbl_cust", "tbl_imexpot",
            "tb_COM", "uncle", "number_set", "Settings", "configs", "lotto_Expire_math", "lotto_send_server_keep",
            "lotto_send_server_before_distribute", "lotto_send_server_after_distribute", "Head_tob", "lotto_runningnumber", "listrunning_now",
            "setting", "data_setting2", "type_group", "settings_report", "lotto_rate_laos",
            "open_round", "tb_action", "tb_Lottonumbers", "tb_useredited", "Tb_alert", "Tb_pc", "lotto1",
            "F5_Lotto", "F5_Lotto_DETAIL", "F5_Lotto_DETAIL_A", "BRANCH", "BANK_ACCOUNT"}
        Dim made = LottoModule.connect("SHOW TABLES").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).ToLowerInvariant()).ToList()

        Assert.Empty(jobs.Where(Function(t) Not made.Contains(t.ToLowerInvariant())))
        For Each firstRow As String In {"tbl_analyze_version", "sysinfo", "settings", "setting"}
            Assert.Equal(1, LottoModule.connect("SELECT * FROM " & firstRow).Tables(0).Rows.Count)
        Next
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
    Public Sub ConnectRewritesAnUppercaseDateConvertForMysql()
        Dim ds As DataSet = LottoModule.connect("SELECT CONVERT(VARCHAR, DATE('2024-01-05'), 126) AS d")

        Assert.Equal("2024-01-05", ds.Tables(0).Rows(0)("d").ToString())
    End Sub

    <Fact>
    Public Sub ConnectRewritesADateaddInsideAnExpressionForMysql()
        Dim ds As DataSet = LottoModule.connect("SELECT DATE(DateADD(DAY, 1, '2024-01-05')) AS d")

        Assert.Equal(#1/6/2024#, CDate(ds.Tables(0).Rows(0)("d")))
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
