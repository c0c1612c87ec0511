Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' A throwaway database on the MariaDB server at 127.0.0.1 (user lotto, password lotto) that
''' LottoModule.connect reaches on its MySQL path, dropped again on Dispose. The tables a screen
''' reads are made by the test through LottoModule.connect.
''' </summary>
Friend NotInheritable Class TopNumbersDatabase
    Implements IDisposable

    Private ReadOnly database As String = "lotto_test_tests_top_numbers_" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        MSSQL.MysqlDatabase = database
        Run("CREATE DATABASE `" & database & "` CHARACTER SET utf8")
        LottoModule.Database_Mode = "MYSQL"
        analyze_Lotto2.MYSQL.connectmysql()
        Assert.Equal("", analyze_Lotto2.MYSQL.MYSQL_CONNECT_ERROR)
    End Sub

    Private Shared Sub Run(ByVal sql As String)
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand(sql, c).ExecuteNonQuery()
        End Using
    End Sub

    Public Function Rows(ByVal sql As String) As DataRow()
        Return LottoModule.connect(sql).Tables(0).Rows.Cast(Of DataRow).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        analyze_Lotto2.MYSQL.conn_MYSQL.Close()
        Run("DROP DATABASE IF EXISTS `" & database & "`")
    End Sub
End Class

''' <summary>
''' The import of bets from a file (frmImportExcelData, opened from frmMain1's import menu and by
''' FrmRestoreAuto): the file's lines fill the ticket list and the list of tables, and saving writes
''' them to the member and lotto tables.
''' </summary>
Public Class ImportExcelDataTests
    Implements IDisposable

    Private ReadOnly db As New TopNumbersDatabase()
    Private ReadOnly closer As New DialogCloser()
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "tests-top-numbers-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldPath As String = LottoModule.Path
    Private ReadOnly oldPerson As String = LottoModule.รหัสบุคคลแสดง

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ' The program keeps its history.txt in its own folder, Path.
        LottoModule.Path = folder & "/"
        LottoModule.connect("CREATE TABLE member (tableid varchar(50), c2 varchar(20), c3 int, c4 int, c5 int, c6 varchar(50), c7 varchar(20), c8 int, c9 varchar(50))")
        LottoModule.connect("CREATE TABLE lotto (c1 varchar(50), c2 varchar(50), c3 varchar(50), c4 varchar(50), c5 varchar(50), c6 varchar(50), c7 varchar(50), c8 varchar(50), c9 varchar(50))")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LottoModule.Path = oldPath
        LottoModule.รหัสบุคคลแสดง = oldPerson
        closer.Dispose()
        db.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    Private Function Imported(ByVal ParamArray lines As String()) As frmImportExcelData
        Dim file As String = IO.Path.Combine(folder, "bets.txt")
        IO.File.WriteAllLines(file, lines)
        Dim f As New frmImportExcelData()
        f.Show()
        f.TextBoxX1.Text = file
        f.ButtonX2_Click(Nothing, Nothing)
        Return f
    End Function

    <Fact>
    Public Sub ImportingAFileListsItsTicketsAndSavingWritesThemToTheDatabase()
        LottoModule.รหัสบุคคลแสดง = "รวม"
        Dim f = Imported("1,comp1,id1,บน,12,50,somchai,2026-12-14,T1,note,T1,y1,c1",
                         "1,comp2,id2,ล่าง,34,20,somchai,2026-12-14,T2,note,T2,y2,c2",
                         "1,comp3,id3,บน,56,10,somchai,2026-12-14,T1,note,T1,y1,c1")

        Assert.Equal(New String() {"comp1", "comp2", "comp3"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal(New String() {"T1", "T2"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.True(f.ButtonX4.Enabled)

        f.ButtonX4.PerformClick()
        Assert.True(f.IsDisposed)

        Assert.Equal(New String() {"T1|y1|c1", "T2|y2|c2"}, db.Rows("SELECT * FROM member ORDER BY tableid").Select(Function(r) r("tableid") & "|" & r("c6") & "|" & r("c9")).ToArray())
        Assert.Equal(New String() {"comp1|12|50|T1", "comp2|34|20|T2", "comp3|56|10|T1"}, db.Rows("SELECT * FROM lotto ORDER BY c1").Select(Function(r) r("c1") & "|" & r("c4") & "|" & r("c5") & "|" & r("c8")).ToArray())
    End Sub

    <Fact>
    Public Sub TicketsGoUnderTheSignedInPersonAndFourCharacterNamesToTheLaoTables()
        ' Anyone but "รวม" (all) has every ticket filed under their own code. Names of exactly four
        ' characters mark a Lao file, saved to member_laos and lotto_laos; a member there stays.
        LottoModule.รหัสบุคคลแสดง = "P7"
        LottoModule.connect("CREATE TABLE member_laos LIKE member")
        LottoModule.connect("CREATE TABLE lotto_laos LIKE lotto")
        LottoModule.connect("INSERT INTO member_laos VALUES ('P7','0',0,0,0,'old','',0,'old')")
        Dim f = Imported("1,com1,id1,บน,12,50,somchai,2026-12-14,T1,note,T1,y1,c1",
                         "1,com2,id2,ล่าง,34,20,somchai,2026-12-14,T2,note,T2,y2,c2")

        Assert.Equal(New String() {"P7", "P7"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(7).Text).ToArray())
        Assert.Equal(New String() {"P7"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.True(f.LabelLaos.Visible)

        f.ButtonX4.PerformClick()

        Assert.Equal(New String() {"P7|old"}, db.Rows("SELECT * FROM member_laos").Select(Function(r) r("tableid") & "|" & r("c6")).ToArray())
        Assert.Equal(2, db.Rows("SELECT * FROM lotto_laos WHERE c8='P7'").Length)
        Assert.Empty(db.Rows("SELECT * FROM lotto"))
    End Sub

End Class

''' <summary>
''' The customer search that the bet-entry screens open with the typed name in CUST_Search
''' (FrmLottoSP4, FrmLottoSP4_1080, FrmLottoSP4_LAOS) and read CUST_ID from afterwards.
''' </summary>
Public Class FrmFindCustTests
    Implements IDisposable

    Private ReadOnly db As New TopNumbersDatabase()
    Private ReadOnly closer As New DialogCloser()

    Public Sub New()
        LottoModule.connect("CREATE TABLE lotto_customer (CUST_NAME varchar(50), memo varchar(50))")
        LottoModule.connect("INSERT INTO lotto_customer VALUES ('มานะ','A'), ('สมศรี','B'), ('สมชาย','C')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        db.Dispose()
    End Sub

    Private Shared Function Opened(ByVal search As String) As FrmFindCust
        Dim f As New FrmFindCust()
        f.CUST_Search = search
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ListsTheCustomersWhoseNameHoldsTheSearchAndGivesBackTheOneChosen()
        Dim f = Opened("สม")
        Assert.Equal(New String() {"สมชาย", "สมศรี"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())

        f.ListView1.Items(1).Selected = True
        f.ButtonX1.PerformClick()

        Assert.True(f.IS_OK)
        Assert.Equal("สมศรี", f.CUST_ID)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub ConfirmingWithNoCustomerFoundIsRefusedAndTheWindowStays()
        Dim f = Opened("ไม่มี")
        Assert.Equal(0, f.ListView1.Items.Count)

        f.ButtonX1.PerformClick()

        Assert.False(f.IS_OK)
        Assert.Equal("", f.CUST_ID)
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class

''' <summary>
''' The 100-number view that a two-digit screen's F4 opens (Frm2UP.F4 sets its caption, the limit in
''' Label_SET and the numbers with their totals in numberArr): it shows how much lies above the
''' limit, what is kept, and the numbers over the limit, largest first.
''' </summary>
Public Class Frm100X100Tests

    Private Shared Function Opened(ByVal limit As String, ByVal ParamArray numberAndTotal As String()()) As Frm100X100
        Dim f As New Frm100X100()
        f.Label_SET.Text = limit
        For Each pair In numberAndTotal
            f.numberArr.Add(New Object() {pair(0), pair(1)})
        Next
        f.Show()
        Return f
    End Function

    Private Shared Function OverList(ByVal f As Frm100X100) As String()
        Return Enumerable.Range(1, 20).Select(Function(r) CStr(f.DG(r, 11)) & "=" & CStr(f.DG(r, 12))).Where(Function(s) s <> "=").ToArray()
    End Function

    <Fact>
    Public Sub ShowsTheTotalTheAmountAboveTheLimitAndTheNumbersOverIt()
        Dim f = Opened("1000", {"07", "1500"}, {"12", "800"}, {"99", "2500"}, {"40", "1000"})

        Assert.Equal("5,800.00", f.Label_TOTAL.Text)
        Assert.Equal("2,000.00", f.Label_OVER.Text)
        Assert.Equal("3,800.00", f.Label_AMT.Text)
        ' The numbers run down the rows: 07 stands in row 8 of the first pair of columns.
        Assert.Equal("1500", CStr(f.DG(8, 2)))
        ' A total equal to the limit is not over it.
        Assert.Equal(New String() {"99=2500", "07=1500"}, OverList(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub ALimitRaisedAfterwardsLeavesNoOldNumberInTheOverList()
        Dim f = Opened("1000", {"07", "1500"}, {"99", "2500"})

        f.Label_SET.Text = "2000"
        f.sum()

        Assert.Equal(New String() {"99=2500"}, OverList(f))
        Assert.Equal("500.00", f.Label_OVER.Text)
        Assert.Equal(100, LottoModule.data_local.DataSortNUM.Rows.Count)
        f.Close()
    End Sub

End Class

''' <summary>
''' The 1,000-number view that a three-digit screen's F4 opens (Frm3Back sets its caption, the
''' limit and numberArr the same way): fifty numbers down each pair of columns, the ranking of the
''' numbers over the limit in the last pair.
''' </summary>
Public Class Frm1000X1000Tests

    <Fact>
    Public Sub ShowsTheTotalTheAmountAboveTheLimitAndTheNumbersOverIt()
        Dim f As New Frm1000X1000()
        f.Label_SET.Text = "100"
        f.numberArr.Add(New Object() {"123", "250"})
        f.numberArr.Add(New Object() {"05", "100"})
        f.numberArr.Add(New Object() {"999", "400"})
        f.Show()

        Assert.Equal("750.00", f.Label_TOTAL.Text)
        Assert.Equal("450.00", f.Label_OVER.Text)
        Assert.Equal("300.00", f.Label_AMT.Text)
        ' 123 is the 24th number of the third pair of columns.
        Assert.Equal("123", CStr(f.DG(24, 5)))
        Assert.Equal("250", CStr(f.DG(24, 6)))
        Assert.Equal(New String() {"999=400", "123=250"}, Enumerable.Range(1, 50).Select(Function(r) CStr(f.DG(r, 41)) & "=" & CStr(f.DG(r, 42))).Where(Function(x) x <> "=").ToArray())
        f.Close()
    End Sub

End Class

''' <summary>
''' The 10,000-number view that a four-digit screen's F4 opens (Frm4UP sets its caption, the
''' limit and numberArr): 500 numbers down each pair of columns, the ranking in the last pair.
''' </summary>
Public Class Frm10000X10000Tests

    <Fact>
    Public Sub ShowsTheTotalTheAmountAboveTheLimitAndTheNumbersOverIt()
        Dim f As New Frm10000X10000()
        f.Label_SET.Text = "100"
        f.numberArr.Add(New Object() {"1234", "250"})
        f.numberArr.Add(New Object() {"0005", "100"})
        f.numberArr.Add(New Object() {"9999", "1400"})
        f.Show()

        Assert.Equal("1,750", f.Label_TOTAL.Text)
        Assert.Equal("1,450", f.Label_OVER.Text)
        Assert.Equal("300", f.Label_AMT.Text)
        ' 1234 is the 235th number of the third pair of columns.
        Assert.Equal("1234", CStr(f.DG(235, 5)))
        Assert.Equal("250", CStr(f.DG(235, 6)))
        Assert.Equal(New String() {"9999=1400", "1234=250"}, Enumerable.Range(1, 500).Select(Function(r) CStr(f.DG(r, 41)) & "=" & CStr(f.DG(r, 42))).Where(Function(x) x <> "=").ToArray())
        f.Close()
    End Sub

End Class
