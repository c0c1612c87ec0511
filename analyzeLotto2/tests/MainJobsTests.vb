Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' Acts once on the first open window that a test waits for (a dialog that the code under test
''' opens with ShowDialog, or the input box of Microsoft.VisualBasic), on the window's own thread.
''' </summary>
Friend NotInheritable Class WhenShown
    ''' <summary>
    ''' Act polls every 100 ms for up to 300 tries (30 seconds) on a separate thread, because a
    ''' dialog opened with ShowDialog blocks the test's thread until it closes. The first form that
    ''' matches isIt gets the action, and then polling stops. If no match appears within 30 seconds,
    ''' nothing is done.
    ''' </summary>
    Public Shared Sub Act(ByVal isIt As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        ' IsBackground lets the process end while a poll is still waiting.
        Dim worker As New Threading.Thread(
            Sub()
                For i As Integer = 1 To 300
                    Threading.Thread.Sleep(100)
                    Dim f = OpenWindows.All().FirstOrDefault(isIt)
                    If f IsNot Nothing Then
                        ' BeginInvoke runs the action on the thread that owns the form, and the
                        ' worker doesn't wait for it to finish.
                        f.BeginInvoke(New MethodInvoker(Sub() act(f)))
                        Return
                    End If
                Next
            End Sub) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>Types the answer into the input box (Interaction.InputBox) and presses OK.</summary>
    Public Shared Sub InputBoxAnswer(ByVal answer As String)
        ' The input box is matched as an exact Form holding a TextBox. The program's own windows
        ' are subclasses of Form, so the exact type check keeps them from matching.
        Act(Function(f) f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox).Any(),
            Sub(f)
                f.Controls.OfType(Of TextBox).First().Text = answer
                ' The OK button is found by its DialogResult or, failing that, by its caption.
                f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK").PerformClick()
            End Sub)
    End Sub
End Class

''' <summary>
''' The jobs of the main window's part on a database made by the program's own
''' MYSQL.Create_MysqlDatabase (TestDatabase): the start, login, users, online users and log,
''' settings, new period and delete. Each test inserts only its own rows.
''' </summary>
Public Class MainJobsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own database
    ''' and program folder, and Dispose removes both after the test.
    ''' </summary>
    Private ReadOnly db As New TestDatabase()
    Private ReadOnly folder As New ProgramFolder()

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
        folder.Dispose()
    End Sub

    ''' <summary>
    ''' Column runs the query through LottoModule.connect and returns the first column of the first
    ''' table as strings, in row order. A DBNull value becomes an empty string.
    ''' </summary>
    Private Shared Function Column(ByVal sql As String) As String()
        Return LottoModule.connect(sql).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Raise calls a private handler by name with a Nothing sender and EventArgs.Empty, so a
    ''' (sender, e) handler runs without its control being used.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheStartReadsItsSettingsFromANewDatabaseAndItsLogTimerKeepsEachLine()
        ' frmMain1 from My.Forms is the program's default instance and is shared across tests, so
        ' this test never disposes it.
        Dim main = analyze_Lotto2.My.MyProject.Forms.frmMain1
        ' These are set to values other than the new database's own, so the assertion below shows
        ' that the start overwrote them with False and 0.
        LottoModule.ShowRows = True
        LottoModule.TimeCount = 10
        Using New DialogCloser()
            LottoModule.load_data_settings()
            main.อ่านตั้งค่า()
            Assert.Equal(1, LottoModule.data_local.local.Rows.Count)
            Assert.Equal(New Object() {False, 0}, New Object() {LottoModule.ShowRows, LottoModule.TimeCount})

            ' A machine that the lock list doesn't know yet is entered in it.
            LottoModule.COM_NOW_ID = "PC-TEST-1"
            ' CHeckcomblock returns False for a machine id that comlock doesn't hold yet, and the
            ' id is added to the table, as the next line checks.
            Assert.False(LottoModule.CHeckcomblock())
            Assert.Equal({"PC-TEST-1"}, Column("SELECT COM_ID FROM comlock"))

            LottoModule.login_username = "somchai"
            LottoModule.ชื่อเครื่องหลัก = "PC-A"
            LottoModule.close_program = 0
            ' The main window is the program's one instance; lines that other tests logged are dropped.
            main.ListView1.Items.Clear()
            LottoModule.LOG("ลบเลขเครื่องนี้ : PC-A", True)
            ' The log timer's handler runs once, synchronously, instead of waiting for its
            ' interval.
            Raise(main, "TimerLog_Tick")
            ' The tick starts the log timer again; the main window outlives this test's database.
            main.TimerLog.Enabled = False
        End Using

        ' After the tick the list holds no line. The Login table holds the user and machine set
        ' above, joined as somchai|PC-A.
        Assert.Equal(0, main.ListView1.Items.Count)
        Assert.Equal({"somchai|PC-A"}, Column("SELECT CONCAT(UserName, '|', PcName) FROM Login"))
    End Sub

    <Fact>
    Public Sub AUserLogsInAndTheRememberedLoginComesBackAtTheNextLogin()
        ' mouse 'MASTER' plus a Person row with Memno 1 gives the main machine name "Office A
        ' LOGIN = Somchai", which joins the Person name with the user's Name.
        LottoModule.connect("INSERT INTO Username (username, password, Name, mouse) VALUES ('somchai', 'pw1', 'Somchai', 'MASTER')")
        LottoModule.connect("INSERT INTO Person (Memno, Name) VALUES (1, 'Office A')")
        Dim f = analyze_Lotto2.My.MyProject.Forms.login
        f.Show()
        f.User.Text = "somchai"
        f.Pass.Text = "pw1"
        f.CheckBox1.Checked = True
        Using New DialogCloser()
            f.ButtonX1.PerformClick()
        End Using

        Assert.Equal(New String() {"somchai", "Somchai", "MASTER", "Office A LOGIN = Somchai"},
                     New String() {LottoModule.login_username, LottoModule.login_Name, LottoModule.program_login_mode, LottoModule.ชื่อเครื่องหลัก})

        f = analyze_Lotto2.My.MyProject.Forms.login
        f.Show()
        Assert.Equal(New Object() {"somchai", "pw1", True}, New Object() {f.User.Text, f.Pass.Text, f.CheckBox1.Checked})
        f.Close()
    End Sub

    <Fact>
    Public Sub AUserWhoIsNoMasterAndHasNoPersonRowLogsIn()
        ' An empty mouse value and no Person row give the login mode "admin", not "MASTER".
        LottoModule.connect("INSERT INTO Username (username, password, Name, mouse) VALUES ('manee', 'pw2', 'Manee', '')")
        Dim f = analyze_Lotto2.My.MyProject.Forms.login
        f.Show()
        f.User.Text = "manee"
        f.Pass.Text = "pw2"
        f.CheckBox1.Checked = False
        Using New DialogCloser()
            f.ButtonX1.PerformClick()
        End Using
        f.Close()

        Assert.Equal(New String() {"manee", "admin"}, New String() {LottoModule.login_username, LottoModule.program_login_mode})
    End Sub

    <Fact>
    Public Sub APasswordChangedInTheUserListIsSaved()
        LottoModule.connect("INSERT INTO Username (username, password, Name, mouse) VALUES ('somchai', 'pw1', 'Somchai', 'MASTER')")
        Dim f As New FrmUser()
        f.Show()
        ' The password is changed straight in the grid cell, and ButtonX1 writes the grid back to
        ' Username.
        f.DataGridView1.Rows(0).Cells("password").Value = "pw2"
        f.ButtonX1.PerformClick()

        Assert.Equal({"pw2"}, Column("SELECT password FROM Username"))
    End Sub

    <Fact>
    Public Sub TheOnlineListShowsWhoIsOnlineAndDeletesTheChosenRows()
        ' One user is online as C1, and two pending logins, C8 and C9, wait in the client table.
        ' COM_NOW_ID C0 matches none of these rows.
        LottoModule.connect("INSERT INTO USERONLINE_INFO (FULL_NAME, LOGIN_DATE, COM_NAME, COM_ID, CARD) VALUES ('Somchai', NOW(), 'PC1', 'C1', '')")
        LottoModule.connect("INSERT INTO USERONLINE_CLIENT VALUES ('C8', '10:00', 'PC8', '...... login ......', '0', 'C8'), ('C9', '10:05', 'PC9', '...... login ......', '0', 'C9')")
        LottoModule.COM_NOW_ID = "C0"
        ' Disposing the list stops its refresh timer, which would otherwise go on querying after
        ' this test's database is gone.
        Using f As New FrmShowUserOnline()
            f.Show()
            ' Online users are listed as a number, a dash and the full name. After removal at 424,
            ' the same entry reads just "Somchai".
            Assert.Equal("1-Somchai", f.ListView1.Items(0).Text)
            Assert.Equal(2, f.ListView2.Items.Count)

            ' A pending login is deleted by the machine id that the list shows.
            f.ListView2.Items(1).Selected = True
            Using New DialogAnswer(DialogResult.Yes)
                f.ButtonX3.PerformClick()
            End Using
            Assert.Equal({"C8"}, Column("SELECT COM_ID FROM USERONLINE_CLIENT"))

            ' A machine taken off the list stays as offline under its whole name.
            f.ListView1.Items(0).Selected = True
            Using New DialogAnswer(DialogResult.Yes)
                f.ButtonX1.PerformClick()
            End Using
            Assert.Empty(Column("SELECT COM_ID FROM USERONLINE_INFO"))
            ' The removed machine's client row takes FULL_NAME from the online row as its
            ' ComputerName.
            Assert.Equal({"Somchai"}, Column("SELECT ComputerName FROM USERONLINE_CLIENT WHERE COM_ID = 'C1'"))
            Assert.Equal("Somchai", f.ListView1.Items(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AMachineTakenOffTheOnlineListMarksItsClientRow()
        LottoModule.connect("INSERT INTO USERONLINE_INFO (FULL_NAME, LOGIN_DATE, COM_NAME, COM_ID, CARD) VALUES ('Somchai', NOW(), 'PC1', 'C1', '')")
        LottoModule.connect("INSERT INTO USERONLINE_CLIENT VALUES ('C1', '10:00', 'PC1', 'PC1', '0', '')")
        LottoModule.COM_NOW_ID = "C0"
        Using f As New FrmShowUserOnline()
            f.Show()
            f.ListView1.Items(0).Selected = True
            Using New DialogAnswer(DialogResult.Yes)
                f.ButtonX1.PerformClick()
            End Using
        End Using

        Assert.Equal({"-|Somchai|1"}, Column("SELECT CONCAT(LOGIN_TIME, '|', ComputerName, '|', IS_ERROR) FROM USERONLINE_CLIENT"))
    End Sub

    <Fact>
    Public Sub CancellingTheRenameOfAMachineKeepsItsName()
        LottoModule.connect("INSERT INTO USERONLINE_CLIENT VALUES ('C1', '10:00', 'PC1', 'PC1', '0', '')")
        LottoModule.COM_NOW_ID = "C0"
        Using f As New FrmShowUserOnline()
            f.Show()
            f.ListView1.Items(0).Selected = True
            ' The rename prompt is the plain input box, and Cancel makes Interaction.InputBox
            ' return an empty string. The assertion shows that this empty answer leaves
            ' ComputerName as PC1. Act is set up before the click because the click blocks until
            ' the prompt closes.
            WhenShown.Act(Function(w) w.GetType() Is GetType(Form) AndAlso w.Controls.OfType(Of TextBox).Any(),
                          Sub(w) w.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.Cancel OrElse b.Text = "Cancel").PerformClick())
            f.ButtonX4.PerformClick()
        End Using

        Assert.Equal({"PC1"}, Column("SELECT ComputerName FROM USERONLINE_CLIENT"))
    End Sub

    <Fact>
    Public Sub TheLogListShowsItsRowsNewestFirst()
        ' Both rows get the same NOW(), yet PC2 is listed before PC1.
        LottoModule.connect("INSERT INTO log_file (dddd, spc, log) VALUES (NOW(), 'PC1', 'first'), (NOW(), 'PC2', 'second')")
        Dim f As New FrmLog()
        Using New DialogCloser()
            f.Show()
        End Using

        ' Sub-items 3 and 4 hold the machine and the logged text.
        Assert.Equal(New String() {"PC2 second", "PC1 first"},
                     f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text & " " & i.SubItems(4).Text).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub TheConvertOptionsOfFrmSettings3ComeBack()
        Dim f As New FrmSettings3()
        f.Show()
        ' Only the first and last options are checked. A new FrmSettings3 shows True, False,
        ' False, True, which proves the pattern was saved and not the defaults.
        f.convert1.Checked = True
        f.convert4.Checked = True
        Using New DialogCloser()
            f.ButtonX1.PerformClick()
        End Using

        f = New FrmSettings3()
        f.Show()
        Assert.Equal(New Boolean() {True, False, False, True}, New Boolean() {f.convert1.Checked, f.convert2.Checked, f.convert3.Checked, f.convert4.Checked})
        f.Close()
    End Sub

    <Fact>
    Public Sub ALaosRateSavedIsSeenByAnotherConnection()
        Dim f As New FrmSettingsLaos()
        f.Show()
        ' Box i gets i + 1 and its _SEND twin gets i + 101. So PRICE reads "1", and
        ' PRICE_2_KAB_B_SEND, at index 11, reads "112".
        Dim boxes = {"PRICE", "PER", "PRICE_4_FRONT", "PRICE_4_TOD", "PRICE_3_FRONT", "PRICE_3_BACK", "PRICE_3_TOD", "PRICE_2_FRONT", "PRICE_2_BACK", "PRICE_3_TOD_F", "PRICE_2_KAB_F", "PRICE_2_KAB_B"}
        For i As Integer = 0 To boxes.Length - 1
            f.Controls.Find(boxes(i), True)(0).Text = CStr(i + 1)
            f.Controls.Find(boxes(i) & "_SEND", True)(0).Text = CStr(i + 101)
        Next
        Using New DialogCloser()
            f.ButtonX1.PerformClick()
        End Using

        ' A separate MySqlConnection reads the row, so the check doesn't go through
        ' LottoModule.connect and shows that the saved value is visible to another connection.
        Using c As New MySqlConnection("Data Source=127.0.0.1;UID=lotto;Password=lotto;Port=3306;Database=" & db.Name)
            c.Open()
            Using r = New MySqlCommand("SELECT PRICE, PRICE_2_KAB_B_SEND FROM lotto_rate_laos WHERE id = 'N1'", c).ExecuteReader()
                Assert.True(r.Read())
                Assert.Equal(New String() {"1", "112"}, New String() {r.GetString(0), r.GetString(1)})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingsScreensShowAgainWhatTheySaved()
        Dim rates As New FrmSettings()
        rates.Show()
        rates.T2UP.Text = "90"
        rates.Tothername.Text = "พิเศษ"
        ' No button is clicked. The values come back after Close and reopening.
        rates.Close()
        rates = New FrmSettings()
        rates.Show()
        Assert.Equal(New String() {"90", "พิเศษ"}, New String() {rates.T2UP.Text, rates.Tothername.Text})
        rates.Close()

        Dim report As New FrmSettingsReport()
        report.Show()
        report.ComboBox1.SelectedIndex = 2
        report.CheckBox1.Checked = True
        ' A_OK saves the combo index and the checkbox, and a new FrmSettingsReport reads them
        ' back.
        report.A_OK.PerformClick()
        report = New FrmSettingsReport()
        report.Show()
        Assert.Equal(New Object() {2, True}, New Object() {report.ComboBox1.SelectedIndex, report.CheckBox1.Checked})
        report.Close()

        Dim groups As New FrmSETGroup()
        groups.Show()
        groups.TextBox1.Text = "กลุ่ม A"
        Using New DialogCloser()
            groups.Button1.PerformClick()
        End Using
        ' The first group added to the empty database gets id 1.
        Assert.Equal(New String() {"1", "กลุ่ม A"}, New String() {groups.ListView1.Items(0).Text, groups.ListView1.Items(0).SubItems(1).Text})
        groups.Close()
    End Sub

    <Fact>
    Public Sub AGroupPickedForEditIsTheOneRenamedWhicheverRowIsSelectedAtSave()
        Dim groups As New FrmSETGroup()
        groups.Show()
        For Each name As String In {"กลุ่ม A", "กลุ่ม B"}
            groups.TextBox1.Text = name
            Using New DialogCloser()
                groups.Button1.PerformClick()
            End Using
        Next
        ' Edit is chosen on row 0, and then the selection moves to row 1 before saving. Row 0 is
        ' the one renamed, so the group to edit is taken when the menu item runs, not at save.
        groups.ListView1.Items(0).Selected = True
        Raise(groups, "แกไขToolStripMenuItem_Click")
        groups.ListView1.Items(0).Selected = False
        groups.ListView1.Items(1).Selected = True
        groups.TextBox1.Text = "กลุ่ม C"
        Using New DialogCloser()
            groups.Button1.PerformClick()
        End Using
        Assert.Equal({"กลุ่ม C", "กลุ่ม B"}, Column("SELECT name FROM type_group ORDER BY id"))
        groups.Close()
    End Sub

    <Fact>
    Public Sub AClosedPeriodShowsItsNextDateUntilItIsOpenedAgain()
        Dim f = analyze_Lotto2.My.MyProject.Forms.FormRound
        f.Show()
        Assert.Equal("เปิดงวด", f.Label5.Text)
        ' The next draw is three days ahead, so the label can show a date that differs from today.
        Dim nextDraw = Date.Today.AddDays(3)
        ' The handler is set up before ButtonX1 is clicked, because the click blocks until
        ' FormSetRound closes.
        WhenShown.Act(Function(d) TypeOf d Is FormSetRound,
            Sub(d)
                CType(d, FormSetRound).DateTimePicker1.Value = nextDraw
                CType(d, FormSetRound).ButtonX1.PerformClick()
            End Sub)
        f.ButtonX1.PerformClick()

        ' The clock's tick checks the period again every second.
        Raise(f, "Timer1_Tick")
        Assert.Equal(New String() {"ปิดงวด", Format(nextDraw, "dd-MM-yyyy"), "เปิดงวด"}, New String() {f.Label5.Text, f.Label3.Text, f.ButtonX1.Text})

        ' Clicking again while the period is closed reopens it, and open_round's STATUS returns to
        ' the open text.
        Using New DialogAnswer(DialogResult.Yes)
            f.ButtonX1.PerformClick()
        End Using
        Assert.Equal({"เปิดงวด"}, Column("SELECT STATUS FROM open_round"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletingThisMachinesNumbersFromTheMainWindowLeavesTheOthers()
        ' PC-A has two of the three rows. Deleting this machine's numbers must leave only PC-B.
        LottoModule.connect("INSERT INTO lotto1 (Com_name_tis620) VALUES ('PC-A'), ('PC-B'), ('PC-A')")
        LottoModule.ชื่อเครื่องหลัก = "PC-A"
        LottoModule.program_login_mode = "Admin"
        Dim main As New frmMain1()
        ' The typed "yes" is set up before the click, because the input box blocks the click until
        ' it is answered.
        WhenShown.InputBoxAnswer("yes")
        Using New DialogAnswer(DialogResult.Yes)
            ' RaiseClick on DotNetBar's BaseItem runs the menu item's Click without showing the
            ' window. This frmMain1 is the test's own instance and is disposed straight after.
            GetType(DevComponents.DotNetBar.BaseItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.ลบตัวเลขเครื่องนี้2, Nothing)
        End Using
        main.Dispose()

        Assert.Equal({"PC-B"}, Column("SELECT Com_name_tis620 FROM lotto1"))
    End Sub

    <Fact>
    Public Sub FrmDelete2EmptiesTheCheckedTablesForAKnownUserCodeOnly()
        ' The user code 1234 is stored in tb_action. Two rows in each of the three tables give a
        ' count of 6.
        LottoModule.connect("INSERT INTO tb_action (User) VALUES ('1234')")
        LottoModule.connect("INSERT INTO tb_Lottonumbers (Number) VALUES ('1'), ('2')")
        For Each t In {"Tb_alert", "Tb_pc"}
            LottoModule.connect("INSERT INTO " & t & " (Id) VALUES (1), (2)")
        Next
        Dim count = Function() CInt(LottoModule.connect("SELECT (SELECT COUNT(*) FROM tb_Lottonumbers) + (SELECT COUNT(*) FROM Tb_alert) + (SELECT COUNT(*) FROM Tb_pc)").Tables(0).Rows(0)(0))
        Using New DialogCloser()
            Dim f As New FrmDelete2()
            f.Show()
            f.CheckBox5.Checked = False
            f.TextBox1.Text = "9999"
            ' The unknown code 9999 deletes nothing, and the count stays 6.
            f.ButtonX1.PerformClick()
            Assert.Equal(6, count())

            f.TextBox1.Text = "1234"
            ' The known code 1234 empties all three checked tables.
            f.ButtonX1.PerformClick()
        End Using

        Assert.Equal(0, count())
    End Sub

    <Fact>
    Public Sub ARowLoggedWhileTheLogListIsOpenComesFirst()
        LottoModule.connect("INSERT INTO log_file (dddd, spc, log) VALUES (NOW(), 'PC1', 'first'), (NOW(), 'PC2', 'second')")
        Dim f As New FrmLog()
        Using New DialogCloser()
            f.Show()
        End Using
        LottoModule.connect("INSERT INTO log_file (dddd, spc, log) VALUES (NOW(), 'PC3', 'third')")
        ' loaddd is called directly to reload the open list, and the row inserted after opening
        ' comes first.
        f.loaddd()

        Assert.Equal(New String() {"PC3 third", "PC2 second", "PC1 first"},
                     f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text & " " & i.SubItems(4).Text).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub AUserWhosePasswordHoldsABackslashLogsIn()
        ' The password is passed as parameter @p0 so the backslash is stored as typed. A quoted
        ' MySQL literal would read it as an escape.
        LottoModule.connect("INSERT INTO Username (username, password, Name, mouse) VALUES ('somchai', @p0, 'Somchai', 'MASTER')", "pw\1")
        ' login_username is cleared so that only this login can make the assertion pass.
        LottoModule.login_username = ""
        Dim f = analyze_Lotto2.My.MyProject.Forms.login
        f.Show()
        f.User.Text = "somchai"
        f.Pass.Text = "pw\1"
        f.CheckBox1.Checked = False
        Using New DialogCloser()
            f.ButtonX1.PerformClick()
        End Using
        f.Close()

        Assert.Equal("somchai", LottoModule.login_username)
    End Sub

End Class
