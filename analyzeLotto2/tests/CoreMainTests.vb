Imports MySql.Data.MySqlClient
Imports analyze_Lotto2

''' <summary>
''' Answers every message box that opens while it is alive with the button that gives the chosen
''' result (or closes it when there is none), so that a test can confirm or refuse a question.
''' </summary>
Friend NotInheritable Class DialogAnswer
    Implements IDisposable

    Private stopped As Boolean
    Private ReadOnly worker As Threading.Thread
    Private ReadOnly answer As DialogResult

    Public Sub New(ByVal answer As DialogResult)
        Me.answer = answer
        worker = New Threading.Thread(AddressOf Answer_) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Answer_()
        While Not stopped
            Threading.Thread.Sleep(100)
            For Each f As Form In OpenWindows.All()
                If f.GetType().Name.Contains("MessageBox") Then
                    Try
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                Dim b = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.DialogResult = answer OrElse x.Text.Replace("&", "") = answer.ToString())
                                If b IsNot Nothing Then b.PerformClick() Else f.Close()
                            End Sub))
                    Catch ex As InvalidOperationException
                        ' It closed in the meantime.
                    End Try
                End If
            Next
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stopped = True
        worker.Join()
    End Sub
End Class

''' <summary>
''' The server settings dialog (FrmSettingsServer): what it saves in server.ini beside the program
''' is what it shows again the next time it opens.
''' </summary>
Public Class FrmSettingsServerTests
    Implements IDisposable

    Private ReadOnly folder As New ProgramFolder()
    Private ReadOnly closer As New DialogCloser()

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        folder.Dispose()
    End Sub

    Private Shared Function Opened() As FrmSettingsServer
        Dim f As New FrmSettingsServer()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheOtherMachineSettingsSavedAreShownAgainWhenTheDialogOpens()
        Dim f = Opened()
        f.ComboBox1.SelectedIndex = 2
        f.Tcode.Text = "127.0.0.1"
        f.TextBox_user.Text = "lotto"
        f.TextBox_password.Text = "secret"
        f.Tdbname.Text = "lotto_db"
        f.ButtonX3.PerformClick()
        f.Close()

        f = Opened()
        Assert.Equal(2, f.ComboBox1.SelectedIndex)
        Assert.Equal(New String() {"127.0.0.1", "lotto", "secret", "lotto_db"},
                     New String() {f.Tcode.Text, f.TextBox_user.Text, f.TextBox_password.Text, f.Tdbname.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub ServerSettingsWithoutAUserAreNotSaved()
        Dim f = Opened()
        f.ComboBox1.SelectedIndex = 1
        f.Tcode.Text = "127.0.0.1"
        f.TextBox_password.Text = "secret"
        f.ButtonX3.PerformClick()
        f.Close()

        Assert.Equal("", IO.File.ReadAllText(folder.Name & "server.ini").Trim())
    End Sub

    <Fact>
    Public Sub SettingsLockedReadOnlyAreNotOverwritten()
        Dim f = Opened()
        f.ComboBox1.SelectedIndex = 0
        f.Tcode.Text = "first"
        f.ButtonX3.PerformClick()
        f.ButtonX6.PerformClick()
        f.Tcode.Text = "second"
        f.ButtonX3.PerformClick()
        f.Close()

        Assert.Equal("first", IO.File.ReadAllText(folder.Name & "server.ini").Trim())
        IO.File.SetAttributes(folder.Name & "server.ini", IO.FileAttributes.Normal)
    End Sub

End Class

''' <summary>
''' Backup and restore of the MySQL database from the main window: the backup item of frmMain1
''' writes a script through FormSQLBackup.blank, and FormSQLBackup restores a listed script after
''' the user confirms. The database is a throwaway one made by the program's own
''' MYSQL.Create_MysqlDatabase, with one member.
''' </summary>
Public Class SqlBackupTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase()
    Private ReadOnly folder As New ProgramFolder()

    Public Sub New()
        LottoModule.connect("INSERT INTO `MEMBER` (`Id`, `name`) VALUES (7, 'ก''7')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
        folder.Dispose()
    End Sub

    Private Shared Function MemberIds() As Integer()
        Return LottoModule.connect("SELECT `Id` FROM `MEMBER` ORDER BY `Id`").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray()
    End Function

    ''' <summary>Backs up from the main window as the administrator of a server on this machine.</summary>
    Private Shared Sub BackUpFromTheMainWindow()
        Dim main As New frmMain1()
        main.Label_IP_MAIN.Text = "DataBase : 127.0.0.1"
        LottoModule.program_login_mode = "sadmin"
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.m7, Nothing)
        main.Dispose()
    End Sub

    ''' <summary>Opens the restore window, picks the one backup it lists and presses restore.</summary>
    Private Shared Sub RestoreTheListedBackup(ByVal answer As DialogResult)
        Dim f As New FormSQLBackup()
        f.Show()
        Assert.Equal(1, f.ListBox1.Items.Count)
        f.ListBox1.SelectedIndex = 0
        Using New DialogAnswer(answer)
            f.ButtonX1.PerformClick()
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ARestoreBringsBackTheRowsOfTheBackup()
        BackUpFromTheMainWindow()
        LottoModule.connect("DELETE FROM `MEMBER`")
        LottoModule.connect("INSERT INTO `MEMBER` (`Id`) VALUES (8)")

        RestoreTheListedBackup(DialogResult.Yes)

        Dim rows = LottoModule.connect("SELECT `Id`, `name` FROM `MEMBER`").Tables(0).Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal(New Object() {7, "ก'7"}, rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub ARestoreTheUserDoesNotConfirmChangesNothing()
        BackUpFromTheMainWindow()
        LottoModule.connect("INSERT INTO `MEMBER` (`Id`) VALUES (8)")

        RestoreTheListedBackup(DialogResult.No)

        Assert.Equal(New Integer() {7, 8}, MemberIds())
    End Sub

End Class

''' <summary>
''' The colour theme chosen in the main window's ribbon is kept beside the program and applied
''' again when the main window next starts (frmMain1.saveTheme / loadTheme).
''' </summary>
Public Class MainWindowThemeTests
    Implements IDisposable

    Private ReadOnly folder As New ProgramFolder()

    Public Sub Dispose() Implements IDisposable.Dispose
        folder.Dispose()
    End Sub

    <Fact>
    Public Sub TheChosenThemeIsAppliedAgainAtTheNextStart()
        Dim main As New frmMain1()
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.ButtonItem53, Nothing)
        main.Dispose()

        main = New frmMain1()
        main.loadTheme()
        Assert.Equal(DevComponents.DotNetBar.eStyle.Office2007Blue, main.StyleManager1.ManagerStyle)
        main.Dispose()
    End Sub

End Class

''' <summary>
''' The options of the settings dialogs (FrmSettings3, FrmSettings3_Client) that LottoModule keeps in
''' files beside the program: what the dialog saves is what the main window reads at its next start.
''' </summary>
Public Class SettingsFilesTests
    Implements IDisposable

    Private ReadOnly folder As New ProgramFolder()

    Public Sub Dispose() Implements IDisposable.Dispose
        folder.Dispose()
    End Sub

    <Fact>
    Public Sub TheOptionsSavedAreReadBackAtTheNextStart()
        ' Each is saved with the opposite of the value that its file holds when it is missing.
        LottoModule.savesaveบนล่าง(False)
        LottoModule.savesaveSound(True)
        LottoModule.saveNormalSound(False)
        LottoModule.savecalthread(False)
        LottoModule.savecutcust(True)
        LottoModule.saveDelay("7")
        LottoModule.save19(False)
        LottoModule.ระบบบนไม่เอาตัวล่าง = True
        LottoModule.USE_SAVE_SOUND = False
        LottoModule.USE_SOUND_THREAD = True
        LottoModule.ใช่คำนวนแบบใหม่ = True
        LottoModule.ให้ตัดยอดรายบุคคลได้ = False
        LottoModule.delayKey = 1
        LottoModule.Lotto_not = True

        LottoModule.loadSaveบนล่าง()
        LottoModule.loadSaveSound()
        LottoModule.loadNormalSound()
        LottoModule.loadcalthread()
        LottoModule.loadcutcust()
        LottoModule.loadDelay()
        LottoModule.load19()

        Assert.Equal(New Object() {False, True, False, False, True, 7, False},
                     New Object() {LottoModule.ระบบบนไม่เอาตัวล่าง, LottoModule.USE_SAVE_SOUND, LottoModule.USE_SOUND_THREAD,
                                   LottoModule.ใช่คำนวนแบบใหม่, LottoModule.ให้ตัดยอดรายบุคคลได้, LottoModule.delayKey, LottoModule.Lotto_not})
    End Sub

End Class

''' <summary>
''' Rules of LottoModule that the entry and send screens rest on.
''' </summary>
Public Class LottoModuleRulesTests

    <Fact>
    Public Sub AThreeDigitNumberReversesToSixOrdersOrToThreeWhenADigitRepeats()
        Assert.Equal(New Object() {"123", "132", "213", "231", "312", "321"}, LottoModule.Returnกลับ3และ6ประตู("123").ToArray())
        Assert.Equal(New Object() {"211", "121", "112"}, LottoModule.Returnกลับ3และ6ประตู("121").ToArray())
        ' The reversals of a number entered with "กลับ" leave the number itself out.
        Assert.Equal(New Object() {"211", "121"}, LottoModule.กลับ3ตัว("112").ToArray())
    End Sub

    <Fact>
    Public Sub ExportAmountsRoundUpOrDownToTheChosenStep()
        Try
            LottoModule.ปัดเลข = 1
            Assert.Equal(New Integer() {15, 5, 0}, {"12", "3", "0"}.Select(AddressOf LottoModule.ปัดเลขส่งออก).ToArray())
            LottoModule.ปัดเลข = 8
            Assert.Equal(New Integer() {100, 0, -30}, {"199", "99", "-30"}.Select(AddressOf LottoModule.ปัดเลขส่งออก).ToArray())
        Finally
            LottoModule.ปัดเลข = 0
        End Try
    End Sub

    <Fact>
    Public Sub AnAmountTypedAsASumIsWorkedOutFromLeftToRight()
        ' The entry screens work out an amount such as "10+5*2" that is typed with a "+".
        Assert.Equal("30", LottoModule.evaluate("10+5*2"))
    End Sub

    <Fact>
    Public Sub TheAddressesOfANetworkRunFromItsNetworkAddressToItsBroadcast()
        ' The server search sends to the last address of each range, the broadcast.
        Assert.Equal(New String() {"192.168.1.4", "192.168.1.5", "192.168.1.6", "192.168.1.7"}, IPStuff.ipRange("192.168.1.6", "255.255.255.252").ToArray())
    End Sub

End Class

''' <summary>
''' LottoModule.connect when the MySQL server can't be reached: every screen then gets one empty
''' table and the failure is recorded, without the reconnect dialog that only frmMain1 turns on.
''' </summary>
Public Class MysqlUnreachableTests

    <Fact>
    Public Sub AStatementWithNoServerGivesOneEmptyTableAndRecordsTheFailure()
        MSSQL.MysqlServer = "127.0.0.1"
        MSSQL.MysqlUsername = "lotto"
        MSSQL.MysqlPassword = "lotto"
        LottoModule.Database_Mode = "MYSQL"
        analyze_Lotto2.MYSQL.MysqlPort = "1"
        analyze_Lotto2.MYSQL.IS_ERROR = False
        Try
            Using New DialogCloser()
                analyze_Lotto2.MYSQL.connectmysql()
                Assert.NotEqual("", analyze_Lotto2.MYSQL.MYSQL_CONNECT_ERROR)

                Dim ds As DataSet = LottoModule.connect("SELECT 1")

                Assert.Equal(1, ds.Tables.Count)
                Assert.Equal(0, ds.Tables(0).Rows.Count)
                Assert.True(analyze_Lotto2.MYSQL.IS_ERROR)
                Assert.Equal("", MSSQL.DataError)
            End Using
        Finally
            analyze_Lotto2.MYSQL.MysqlPort = "3306"
        End Try
    End Sub

End Class
