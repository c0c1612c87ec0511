''' <summary>
''' Handlers that issues 9 and 11 list: the main window's debug item and the keep graph's list of
''' what each number leaves.
''' </summary>
Public Class EventsTests

    ''' <summary>
    ''' Click finds the protected OnClick on the item's runtime type and invokes it, so the item's
    ''' Click handlers run without the window being shown or clicked.
    ''' </summary>
    Private Shared Sub Click(item As Object)
        item.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheDebugItemTurnsDebugModeOnAndOffAndKeepsItInDebugIni()
        Dim folder As New ProgramFolder()
        ' isdebug is shared module state, so it is set to off first and the first click has a
        ' known state to turn on.
        analyze_Lotto2.LottoModule.isdebug = False
        Dim main = analyze_Lotto2.My.MyProject.Forms.frmMain1
        Try
            Click(main.LabelItem3)
            Assert.True(analyze_Lotto2.LottoModule.isdebug)
            Assert.Equal("True", IO.File.ReadAllText(folder.Name & "debug.ini"))
            Assert.Equal("Debug Mode Enable", main.LabelItem3.Text)

            ' The second click switches back. debug.ini and the item's text follow the flag each
            ' time, and the text is empty while debug mode is off.
            Click(main.LabelItem3)
            Assert.False(analyze_Lotto2.LottoModule.isdebug)
            Assert.Equal("False", IO.File.ReadAllText(folder.Name & "debug.ini"))
            Assert.Equal("", main.LabelItem3.Text)
        Finally
            ' The flag is reset in Finally so that a failed assertion doesn't leave debug mode on
            ' for later tests.
            analyze_Lotto2.LottoModule.isdebug = False
            main.Dispose()
            folder.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheKeepGraphListsEveryNumberWithWhatItLeavesOnceTheSumSettles()
        Dim f As New analyze_Lotto2.FormGarphTOP
        Try
            f.STTR = "2ตัวบน ไม่มีแหล่ง"
            f.LOADDATA()
            ' A stake of 100 on 07 with the keep at 100 and a rate of 2 pays 200 out of nothing.
            f.Panel2.Controls(7).Name = "100"
            f.L_KEEP.Text = "100"
            f.L_PER.Text = "2"
            ' SUM_ONLY doesn't fill the list. It starts Timer4, and the list stays empty until a
            ' tick runs.
            f.SUM_ONLY()
            Dim timer4 = f.Timer4
            Assert.True(timer4.Enabled)
            Assert.Equal(0, f.ListView1.Items.Count)
            ' OnTick is called directly to run one tick synchronously. After that tick the timer
            ' is off and every number 00 to 99 is listed. 07 leaves -200, and numbers with no
            ' stake, such as 99, leave 0.
            GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(timer4, New Object() {EventArgs.Empty})
            Assert.False(timer4.Enabled)
            Assert.Equal(100, f.ListView1.Items.Count)
            Assert.Equal("00", f.ListView1.Items(0).Text)
            Assert.Equal("99", f.ListView1.Items(99).Text)
            Assert.Equal("-200", f.ListView1.Items(7).SubItems(1).Text)
            Assert.Equal("0", f.ListView1.Items(99).SubItems(1).Text)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
