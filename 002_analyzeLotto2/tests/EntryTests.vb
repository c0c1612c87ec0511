Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' The bet-entry screen FrmLottoSP4: the number box decides which amounts a number takes, and a
''' number that is not digits is refused. Handlers are raised through the controls' own On...
''' methods, as a key press or a focus change raises them.
''' </summary>
Public Class FrmLottoSP4Tests

    Friend Shared Sub Raise(control As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    Private Shared Function EnterNumber(f As FrmLottoSP4, number As String) As Boolean()
        f.Tnum.Text = number
        Raise(f.Tnum, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Return {f.Tup.Enabled, f.Tdown.Enabled, f.Ttod.Enabled}
    End Function

    <Fact>
    Public Sub EnteringANumberOpensTheAmountsThatItsLengthTakes()
        ' A number that opens no amount is refused with a message box.
        Using closer As New DialogCloser(), f As New FrmLottoSP4
            Assert.Equal({True, True, True}, EnterNumber(f, "12"))

            f.Tup.Text = "50"
            Assert.Equal({False, False, True}, EnterNumber(f, "1234"))
            Assert.Equal("", f.Tup.Text)

            ' A kind that the screen closes for two-digit numbers keeps its box shut.
            f.Check2UP.Checked = True
            Assert.Equal({False, True, True}, EnterNumber(f, "12"))
        End Using
    End Sub

    <Fact>
    Public Sub ANumberThatIsNotDigitsIsRefusedAndTheEntryCleared()
        Using closer As New DialogCloser(), f As New FrmLottoSP4
            ' Typed, a letter is swallowed and a digit goes through.
            Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("1"c)
            Raise(f.Tnum, "OnKeyPress", letter)
            Raise(f.Tnum, "OnKeyPress", digit)
            Assert.True(letter.Handled)
            Assert.False(digit.Handled)

            ' Pasted, it is refused when the number is entered.
            f.Tup.Text = "50"
            Assert.Equal({False, False, False}, EnterNumber(f, "1a"))
            Assert.Equal("", f.Tnum.Text)
            Assert.Equal("", f.Tup.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheNumberOffersItsReversedOrders()
        Using f As New FrmLottoSP4
            f.Tnum.Text = "12"
            Raise(f.Tnum, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("กลับ 12 21", f.CheckBoxกลับ.Text)

            ' A repeated digit gives three orders, not six.
            f.Tnum.Text = "112"
            Raise(f.Tnum, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("กลับ#211#121#112", f.CheckBoxกลับ.Text)
            Assert.True(f.CheckBoxกลับ.Enabled)

            ' Three equal digits have no other order.
            f.Tnum.Text = "111"
            Raise(f.Tnum, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("กลับ", f.CheckBoxกลับ.Text)
            Assert.False(f.CheckBoxกลับ.Enabled)
        End Using
    End Sub

End Class

''' <summary>
''' FrmLottoSP4 with its customers in a throwaway database on the MariaDB server at 127.0.0.1
''' (user lotto, password lotto): the customer list, choosing a customer by code, adding one through
''' the FormAddCust dialog, and the stake limit read for that customer.
''' </summary>
Public Class FrmLottoSP4CustomerTests
    Implements IDisposable

    Private ReadOnly database As New EntryDatabase()
    ' The screen's queries of tables that this test does not make show a message box each.
    Private ReadOnly closer As New DialogCloser()
    Private ReadOnly shownCustomers As String = LottoModule.รหัสบุคคลแสดง
    Private ReadOnly f As FrmLottoSP4

    Public Sub New()
        LottoModule.connect("CREATE TABLE my_customer (CUS_ID varchar(20), CUS_Name_Sname varchar(20), CUS_Code varchar(20), CUS_Bank varchar(20), CUS_BankName varchar(20))")
        LottoModule.connect("INSERT INTO my_customer VALUES ('1', 'A1', 'Somchai', '5000', ''), ('2', 'B2', 'Somsak', '', '')")
        LottoModule.connect("CREATE TABLE Cdec0_Limit (CUSTNO varchar(20), Xlimit1 varchar(20))")
        LottoModule.connect("INSERT INTO Cdec0_Limit VALUES ('A1', '100')")
        LottoModule.connect("CREATE TABLE cust (CUSTNO varchar(20), NAME varchar(20), `LIMIT` varchar(20))")
        ' "0" lists every customer.
        LottoModule.รหัสบุคคลแสดง = "0"
        f = New FrmLottoSP4
        f.loadcust()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        LottoModule.รหัสบุคคลแสดง = shownCustomers
        closer.Dispose()
        database.Dispose()
    End Sub

    Private Sub ChooseCustomer(code As String)
        f.TextBoxX1.Text = code
        FrmLottoSP4Tests.Raise(f.TextBoxX1, "OnLostFocus", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ChoosingACustomerByCodeMarksItAndShowsItsLimit()
        ' The list shows each customer's code, name and limit; no limit given is the largest.
        Assert.Equal({"A1", "B2"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal("5000", f.ListView1.Items(0).SubItems(2).Text)
        Assert.Equal("10000000", f.ListView1.Items(1).SubItems(2).Text)

        ChooseCustomer("A1")

        Assert.Equal(Drawing.Color.Cyan, f.ListView1.Items(0).BackColor)
        Assert.Equal(Drawing.Color.LightSkyBlue, f.ListView1.Items(1).BackColor)
        ' The customer's stake limit replaces the one the list showed.
        Assert.Equal("100", f.ListView1.Items(0).SubItems(2).Text)
        ' A fresh sheet starts with the heading of the first kind, the upper number.
        Assert.Equal("บน", f.DG(1, 1))
    End Sub

    <Fact>
    Public Sub AnUnknownCodeAddsTheCustomerThroughTheAddDialog()
        Dim dialog = analyze_Lotto2.My.MyProject.Forms.FormAddCust
        Dim shownCode As String = Nothing
        Dim answer As Button = dialog.ButtonCancel
        Dim answerOnShow As EventHandler = Sub()
                                               If Not dialog.Visible Then Return
                                               shownCode = dialog.LabelCode.Text
                                               dialog.TextBox1.Text = "Somying"
                                               dialog.TextBox2.Text = "300"
                                               dialog.BeginInvoke(New MethodInvoker(AddressOf answer.PerformClick))
                                           End Sub
        AddHandler dialog.VisibleChanged, answerOnShow
        Try
            ' Cancelled, nothing is added and the code box goes back to the customer before.
            ChooseCustomer("C9")
            Assert.Equal("C9", shownCode)
            Assert.Equal(2, f.ListView1.Items.Count)
            Assert.Equal("", f.TextBoxX1.Text)

            answer = dialog.ButtonOK
            ChooseCustomer("C9")

            Dim added = f.ListView1.Items(2)
            Assert.Equal({"C9", "Somying", "300"}, added.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal(Drawing.Color.Cyan, added.BackColor)
            Dim row = LottoModule.connect("SELECT CUSTNO, NAME, `LIMIT` FROM cust").Tables(0).Rows.Cast(Of DataRow).Single()
            Assert.Equal(New Object() {"C9", "Somying", "300"}, row.ItemArray)
        Finally
            RemoveHandler dialog.VisibleChanged, answerOnShow
        End Try
    End Sub

    <Fact>
    Public Sub AStakeAtTheCustomersLimitIsRefused()
        ChooseCustomer("A1")
        Dim rows = f.DG.Rows.Count
        f.Tnum.Text = "12"
        f.Tup.Text = "60"
        f.Tdown.Text = "40"

        f.DO_COMMAND()

        ' Refused before anything is written: the number stays in its box, the grid is as it was.
        Assert.Equal("12", f.Tnum.Text)
        Assert.Equal(rows, f.DG.Rows.Count)
        Assert.DoesNotContain("12", Enumerable.Range(0, f.DG.Rows.Count).Select(Function(r) CStr(f.DG(r, 1))))
    End Sub

End Class

''' <summary>
''' The Lao bet-entry screen FrmLottoSP4_LAOS: reversing the four-digit number of the current grid
''' row through the dialog FrmSP_กลับเลข4ตัว adds the reversed number with the same amount, to the
''' grid, to data_local.DataInDB and to data_main in a throwaway database.
''' </summary>
Public Class FrmLottoSP4_LAOSTests

    <Fact>
    Public Sub ReversingTheRowsNumberAddsTheReversedBet()
        Dim database As New EntryDatabase()
        Dim dialog = analyze_Lotto2.My.MyProject.Forms.FrmSP_กลับเลข4ตัว
        Dim answerOnShow As EventHandler = Sub()
                                               If dialog.Visible Then dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Button1.PerformClick))
                                           End Sub
        AddHandler dialog.VisibleChanged, answerOnShow
        Try
            Using closer As New DialogCloser(), f As New FrmLottoSP4_LAOS
                LottoModule.connect("CREATE TABLE data_main (number varchar(20), Tod_top varchar(20), Tod_bottom varchar(20), Tod7 varchar(20), Up_Down varchar(20), u_type_pay varchar(20), user_id varchar(20), UserPage varchar(20), Save_Times_Mobile varchar(40))")
                f.DG(1, 1) = "1234"
                f.DG(1, 3) = "20"
                f.DG.Select(1, 1)
                Dim before = LottoModule.data_local.DataInDB.Rows.Count

                f.กด_กลับ(False)

                ' The reversed number goes to the next empty row, with the row's amount, as a bet
                ' not yet sent.
                Assert.Equal(New Object() {"4321", "โต๊ด", "20", "ค้าง"}, {f.DG(2, 1), f.DG(2, 2), f.DG(2, 3), f.DG(2, 7)})
                Dim saved = LottoModule.connect("SELECT number, Tod_top, Up_Down FROM data_main").Tables(0).Rows.Cast(Of DataRow).Single()
                Assert.Equal(New Object() {"4321", "20", "บน"}, saved.ItemArray)
                Assert.Equal(before + 1, LottoModule.data_local.DataInDB.Rows.Count)
                Dim kept = LottoModule.data_local.DataInDB.Rows(before)
                Assert.Equal(New Object() {"4321", "20"}, {kept(0), kept(1)})
            End Using
        Finally
            RemoveHandler dialog.VisibleChanged, answerOnShow
            database.Dispose()
        End Try
    End Sub

End Class

''' <summary>
''' A throwaway database on the MariaDB server at 127.0.0.1 (user lotto, password lotto) that
''' LottoModule.connect reaches, dropped on Dispose.
''' </summary>
Friend NotInheritable Class EntryDatabase
    Implements IDisposable

    Private ReadOnly name As String = "lotto_test_entry_" & Guid.NewGuid().ToString("N").Substring(0, 10)

    Public Sub New()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        MSSQL.MysqlDatabase = name
        Run("CREATE DATABASE `" & name & "`")
        LottoModule.Database_Mode = "MYSQL"
        analyze_Lotto2.MYSQL.connectmysql()
    End Sub

    Private Shared Sub Run(sql As String)
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand(sql, c).ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        analyze_Lotto2.MYSQL.conn_MYSQL.Close()
        Run("DROP DATABASE IF EXISTS `" & name & "`")
    End Sub
End Class
