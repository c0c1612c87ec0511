Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' A throwaway database on the MariaDB server at 127.0.0.1 (user lotto, password lotto) for the
''' send-out and winner screens, joined through MYSQL.connectmysql. Each test writes the settings
''' rows that its screen reads, through LottoModule.connect. (MYSQL.Create_MysqlDatabase can't make
''' one here: MariaDB refuses one of its tables, "Row size too large".)
''' </summary>
Public MustInherit Class SendScreenDatabase
    Implements IDisposable

    Private ReadOnly database As String = "lotto_test_tests_send_" & Guid.NewGuid().ToString("N").Substring(0, 12)
    ' A failing statement shows a message box; it is closed so that the test goes on.
    Private ReadOnly closer As New DialogCloser()

    Protected Sub New()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        MSSQL.MysqlDatabase = database
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand("CREATE DATABASE `" & database & "` CHARACTER SET utf8", c).ExecuteNonQuery()
        End Using
        LottoModule.Database_Mode = "MYSQL"
        analyze_Lotto2.MYSQL.connectmysql()
        Assert.Equal("", analyze_Lotto2.MYSQL.MYSQL_CONNECT_ERROR)
    End Sub

    Protected Shared Function Count(ByVal table As String) As Integer
        Return CInt(LottoModule.connect("SELECT COUNT(*) FROM " & table).Tables(0).Rows(0)(0))
    End Function

    ''' <summary>
    ''' The print keys show the print preview (FrmPrint) as a dialog; it is closed once it shows.
    ''' </summary>
    Protected Shared Sub ClosePrintPreviewOnceShown()
        Dim closer As New Threading.Thread(
            Sub()
                For attempt = 1 To 100
                    Threading.Thread.Sleep(100)
                    Dim preview = Application.OpenForms.OfType(Of FrmPrint)().FirstOrDefault(Function(f) f.Visible)
                    If preview IsNot Nothing Then
                        preview.BeginInvoke(New MethodInvoker(AddressOf preview.Close))
                        Exit For
                    End If
                Next
            End Sub) With {.IsBackground = True}
        closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        analyze_Lotto2.MYSQL.conn_MYSQL.Close()
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306")
            c.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS `" & database & "`", c).ExecuteNonQuery()
        End Using
    End Sub

End Class

''' <summary>
''' FrmTOPSendServer, the send-out screen that FrmLottoSP4_server opens from its menu: on opening
''' it shows the keep amounts of configs, the rounding and cut modes, and starts the distribution
''' afresh.
''' </summary>
Public Class FrmTOPSendServerTests
    Inherits SendScreenDatabase

    <Fact>
    Public Sub OpeningShowsTheKeepAmountsAndModesAndStartsTheDistributionAfresh()
        LottoModule.connect("CREATE TABLE configs (keep2a int, keep2b int, keep3a int, keep3b int, keep2c int, keep3c int, keep_run_a int, keep_run_b int, " &
                            "M_2upMax int, M_3upMax int, M_2downMax int, M_3downMax int, M_2todMax int, M_3todMax int, M_runUpMax int, M_runDownMax int)")
        LottoModule.connect("INSERT INTO configs VALUES (200, 300, 50, 60, 70, 80, 500, 600, 1, 1, 1, 1, 1, 1, 1, 1)")
        LottoModule.connect("CREATE TABLE lotto_Expire_math (c_value int, c_Name varchar(20), c_id int, c_Counter int, C_Cut_Type int, cut02B int, cut03B int, cut02L int, " &
                            "cut03L int, cut02T int, cut03T int, cut18C int, flag_RunDiff int, cut03TBox int)")
        For Each staging In {"lotto_send_server_before_distribute", "lotto_send_server_after_distribute"}
            LottoModule.connect("CREATE TABLE " & staging & " (S_ID varchar(10), L_type varchar(20), L_number varchar(5), A_price decimal(12,2))")
            LottoModule.connect("INSERT INTO " & staging & " VALUES ('1', '2up', '12', 100)")
        Next
        ' A choice left from the last distribution, on the dialog's default instance.
        Dim ask = analyze_Lotto2.My.MyProject.Forms.Formถามกระจาย
        ask.CheckBox2.Checked = True
        ask.CheckBox3.Enabled = False
        Dim roundingBefore = LottoModule.ปัดเลข
        LottoModule.ปัดเลข = 2

        Using frm As New FrmTOPSendServer
            Try
                frm.Show()

                Assert.Equal({"200", "300", "50", "60", "70", "80", "500", "600"},
                             {frm.Keep2Up.Text, frm.Keep2Down.Text, frm.Keep3Up.Text, frm.Keep3Down.Text, frm.Keep2tod.Text, frm.Keep3tod.Text, frm.KeepRunUp.Text, frm.KeepRunDown.Text})
                Assert.Equal("ปัดเลขหลัก XX ยกดาว (-50%) = ถอนยอด 50 %", frm.Label3.Text)
                Assert.Equal("ฟรี", frm.Label2.Text)
                Assert.Equal(0, Count("lotto_send_server_before_distribute"))
                Assert.Equal(0, Count("lotto_send_server_after_distribute"))
                Assert.False(ask.CheckBox2.Checked)
                Assert.True(ask.CheckBox3.Enabled)
            Finally
                LottoModule.ปัดเลข = roundingBefore
            End Try
        End Using
    End Sub

End Class

''' <summary>
''' FrmTOPSend, the send-out screen that FrmLottoSP4 opens from its menu: it shows the keep amount
''' of each bet kind from Settings; F1 prints its lists and F2 exports them to a file.
''' </summary>
Public Class FrmTOPSendTests
    Inherits SendScreenDatabase

    <Fact>
    Public Sub OpeningShowsTheKeepAmountOfEachBetKind()
        LottoModule.connect("CREATE TABLE Settings (`2up` int, `2down` int, `3up` int, `3down` int, `2Tod` int, `3Tod` int, RunUp int, RunDown int)")
        LottoModule.connect("INSERT INTO Settings VALUES (1000, 900, 800, 700, 600, 500, 400, 300)")

        Using frm As New FrmTOPSend
            frm.Show()

            Assert.Equal({"1000", "900", "800", "700", "600", "500", "400", "300"},
                         {frm.Keep2Up.Text, frm.Keep2Down.Text, frm.Keep3Up.Text, frm.Keep3Down.Text, frm.Keep2tod.Text, frm.Keep3tod.Text, frm.KeepRunUp.Text, frm.KeepRunDown.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PrintingRanksEachBetKindsNumbersUpToItsFirstBlankUnderTheHeading()
        LottoModule.connect("CREATE TABLE Head_tob (Sblank1 varchar(20), Stitle varchar(20), Sname varchar(20), top varchar(20))")
        LottoModule.connect("INSERT INTO Head_tob VALUES ('H1', 'Title', 'Name', 'Top')")

        Using frm As New FrmTOPSend
            frm.L2up.Items.Add(New ListViewItem({"12", "500"}))
            frm.L2up.Items.Add(New ListViewItem({"34", "300"}))
            frm.L2up.Items.Add(New ListViewItem({"", ""}))
            frm.L2up.Items.Add(New ListViewItem({"56", "100"}))
            frm.L3up.Items.Add(New ListViewItem({"123", "90"}))
            frm.T2Up.Text = "800"
            ClosePrintPreviewOnceShown()

            frm.PrintALL()

            Dim rows = LottoModule.data_local.Data_SEND_ALL.Rows.Cast(Of DataRow).ToList()
            Assert.Equal(2, rows.Count)
            Assert.Equal({"1", "12", "500", "123", "90"}, rows(0).ItemArray.Skip(1).Take(5).Select(Function(v) CStr(v)).ToArray())
            Assert.Equal({"2", "34", "300", "", ""}, rows(1).ItemArray.Skip(1).Take(5).Select(Function(v) CStr(v)).ToArray())
            ' Then the 2-up total and the heading of Head_tob, on every row.
            Assert.Equal({"800", "H1", "Title"}, {CStr(rows(1)(18)), CStr(rows(1)(26)), CStr(rows(1)(27))})
        End Using
    End Sub

    <Fact>
    Public Sub F2WritesEachNumbersAmountsUpToEachListsFirstZeroAndTheirSums()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tests-send-" & Guid.NewGuid().ToString("N") & ".csv")
        Using frm As New FrmTOPSend
            frm.L2up.Items.Add(New ListViewItem({"12", "500"}))
            frm.L2up.Items.Add(New ListViewItem({"34", "0"}))
            frm.L2up.Items.Add(New ListViewItem({"56", "70"}))
            frm.L3up.Items.Add(New ListViewItem({"123", "90"}))
            frm.L2down.Items.Add(New ListViewItem({"12", "40"}))
            frm.L2tod.Items.Add(New ListViewItem({"21", "15"}))
            frm.LrunUp.Items.Add(New ListViewItem({"5", "10"}))
            frm.SaveFileDialog1.FileName = file
            AcceptTheFileDialogOnceShown()

            GetType(FrmTOPSend).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {New Message(), Keys.F2})
        End Using

        Try
            ' Numbers 0-9 come first, then 00-99, then 000-999; 56 comes after 2 up's first zero.
            Assert.Equal({"number,toup,todown,tod", "'5,10,,", "'12,500,40,", "'21,,,15", "'123,90,,", "SUM,600,40,15,655"}, IO.File.ReadAllLines(file))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' The F2 export asks for a file name (SaveFileDialog); the name set on it is accepted once the
    ''' dialog shows.
    ''' </summary>
    Private Shared Sub AcceptTheFileDialogOnceShown()
        Dim accepter As New Threading.Thread(
            Sub()
                For attempt = 1 To 100
                    Threading.Thread.Sleep(100)
                    Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.AcceptButton IsNot Nothing AndAlso Not TypeOf f Is FrmTOPSend)
                    If dialog IsNot Nothing Then
                        dialog.BeginInvoke(New MethodInvoker(Sub() dialog.AcceptButton.PerformClick()))
                        Exit For
                    End If
                Next
            End Sub) With {.IsBackground = True}
        accepter.Start()
    End Sub

End Class

''' <summary>
''' FrmTOPwin_KEEP_OLD, the profit and loss summary that FrmLottoSP4_server and
''' FrmLottoSP4_LAO_server open: it shows the payout rate and share of each bet kind, pays half the
''' rate on a kind that setting marks as restricted, and F1 prints it.
''' </summary>
Public Class FrmTOPwin_KEEP_OLDTests
    Inherits SendScreenDatabase

    <Fact>
    Public Sub ARestrictedBetKindPaysHalfItsRateInWholeBaht()
        LottoModule.connect("CREATE TABLE lotto_config_tb (x2up int, x2down int, x3up int, x3down int, x2tod int, x3tod int, xrunUp int, xrunDown int, " &
                            "EPR_x2up int, EPR_x2down int, EPR_x3up int, EPR_x3down int, EPR_x2tod int, EPR_x3tod int, EPR_xrunUp int, EPR_xrunDown int)")
        LottoModule.connect("INSERT INTO lotto_config_tb VALUES (75, 2500, 550, 150, 12, 100, 3, 4, 70, 71, 72, 73, 74, 75, 76, 77)")
        LottoModule.connect("CREATE TABLE setting (poen_BUY_2UP varchar(5), poen_BUY_3UP varchar(5), poen_BUY_2down varchar(5), poen_BUY_3down varchar(5), " &
                            "poen_BUY_3tod varchar(5), poen_BUY_2tod varchar(5), poen_BUY_runup varchar(5), poen_BUY_rundown varchar(5))")
        LottoModule.connect("INSERT INTO setting VALUES ('True', 'False', 'True', 'False', 'False', 'False', 'False', 'False')")

        Using frm As New FrmTOPwin_KEEP_OLD
            frm.Show()

            ' 75 / 2 rounds to 38; 2500 / 2 shows without its group separator.
            Assert.Equal({"38", "1250", "550", "150"}, {frm.P2Up.Text, frm.P2Down.Text, frm.P3Up.Text, frm.P3Down.Text})
            Assert.Equal(Drawing.Color.Yellow, frm.P2Up.BackColor)
            Assert.NotEqual(Drawing.Color.Yellow, frm.P3Up.BackColor)
            Assert.Equal({"70%", "77%"}, {frm.PER2Up.Text, frm.PERrunDown.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PrintingMarksEachTotalShownInRedAsOverTheLimit()
        Using frm As New FrmTOPwin_KEEP_OLD
            frm.L2up.Items.Add(New ListViewItem({"12", "500"}))
            frm.L3up.Items.Add(New ListViewItem({"123", "90"}))
            frm.L2down.Items.Add(New ListViewItem({"45", "70"}))
            frm.TTOTAL2Up.Text = "1500"
            frm.TTOTAL2Up.BackColor = Drawing.Color.Red
            frm.TTOTAL3Up.Text = "200"
            ClosePrintPreviewOnceShown()

            frm.print()

            Dim row = LottoModule.data_local.ReportWInWin.Rows.Cast(Of DataRow).Single()
            Assert.Equal({"12-500", "123-90", "45-70", ""}, row.ItemArray.Take(4).Select(Function(v) CStr(v)).ToArray())
            ' The totals of 2 up and 3 up come after the lists' entries and the rates and amounts.
            Assert.Equal({"ตี 1500", "200"}, {CStr(row(72)), CStr(row(73))})
            Assert.Equal("1500", frm.TTOTAL2Up.Text)
        End Using
    End Sub

End Class
