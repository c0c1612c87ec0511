Imports analyze_Lotto2

''' <summary>
''' The print keys show the print preview (FrmPrint) as a dialog; it is closed once it shows.
''' </summary>
Friend Module PrintPreview
    Sub ClosePrintPreviewOnceShown()
        ' The report may take a while to show.
        OpenWindows.ActUntilGone(Function(f) TypeOf f Is FrmPrint, Sub(f) f.Close())
    End Sub
End Module

''' <summary>
''' FrmTOPSendServer, the send-out screen that FrmLottoSP4_server opens from its menu: on opening
''' it shows the keep amounts of configs, the rounding and cut modes, and starts the distribution
''' afresh.
''' </summary>
Public Class FrmTOPSendServerTests

    <Fact>
    Public Sub OpeningShowsTheKeepAmountsAndModesAndStartsTheDistributionAfresh()
        Using db As New TestDatabase(), closer As New DialogCloser()
            LottoModule.connect("UPDATE configs SET keep2a=200, keep2b=300, keep3a=50, keep3b=60, keep2c=70, keep3c=80, keep_run_a=500, keep_run_b=600")
            For Each staging In {"lotto_send_server_before_distribute", "lotto_send_server_after_distribute"}
                LottoModule.connect("INSERT INTO " & staging & " (S_ID, L_type, L_number, A_price) VALUES (1, '2up', '12', 100)")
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
                    For Each staging In {"lotto_send_server_before_distribute", "lotto_send_server_after_distribute"}
                        Assert.Equal(0, LottoModule.connect("SELECT * FROM " & staging).Tables(0).Rows.Count)
                    Next
                    Assert.False(ask.CheckBox2.Checked)
                    Assert.True(ask.CheckBox3.Enabled)
                Finally
                    LottoModule.ปัดเลข = roundingBefore
                End Try
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SpreadingAnAnyOrderBetOfThreeEqualDigitsMovesItWholeToTheStraightNumberAndRetotals()
        Using db As New TestDatabase(), closer As New DialogCloser(), frm As New FrmTOPSendServer
            Dim ask = analyze_Lotto2.My.MyProject.Forms.Formถามส่งออก
            Dim askedBefore = {ask.CheckBox1.Checked, ask.CheckBox2.Checked}
            ask.CheckBox1.Checked = True
            ask.CheckBox2.Checked = False
            frm.L3tod.Items.Add(New ListViewItem({"111", "90"}))
            frm.L3up.Items.Add(New ListViewItem({"111", "0"}))
            Try
                frm.กระจายเลข("1")

                Assert.Equal({"90", "0", "90", "0"}, {frm.L3up.Items(0).SubItems(1).Text, frm.L3tod.Items(0).SubItems(1).Text, frm.T3Up.Text, frm.T3tod.Text})
            Finally
                ask.CheckBox1.Checked = askedBefore(0)
                ask.CheckBox2.Checked = askedBefore(1)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheThreeDownTallySpreadsAnAnyOrderBetAndPassesOverANumberWithALetter()
        Using New LocalEntries("tb", {"COLUM4", "COLUM5", "COLUM6", "TYPES", "TYPES_sub"}, {"12X", "", "10", "", "บน/ล่าง"}, {"123", "", "10", "", "บน/ล่าง"})
            Using frm As New FrmTOPSendServer
                frm.Run()
                frm.Load3Down()

                Assert.Equal({"10", "10", "10"}, {frm.L3down.Items(123).SubItems(1).Text, frm.L3down.Items(321).SubItems(1).Text, frm.L3down.Items(231).SubItems(1).Text})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SpreadingAnAnyOrderBetOfThreeEqualDigitsInSortModeAddsItsStraightNumberWhenItHasNoRow()
        Dim sortBefore = LottoModule.เรียงเลข
        LottoModule.เรียงเลข = True
        Try
            Using frm As New FrmTOPSendServer
                frm.L3tod.Items.Add(New ListViewItem({"111", "90"}))

                frm.กระจายB1()

                Assert.Equal({"111(รับ)", "90", "90"}, {frm.L3up.Items(0).Text, frm.L3up.Items(0).SubItems(1).Text, frm.T3Up.Text})
            End Using
        Finally
            LottoModule.เรียงเลข = sortBefore
        End Try
    End Sub

End Class

''' <summary>
''' FrmTOPSendServerAll, the send-out screen of all customers: F12 exports each number's amounts
''' to a file.
''' </summary>
Public Class FrmTOPSendServerAllTests

    <Fact>
    Public Sub F12WritesEachNumbersAmountsAndTheirSums()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tests-send-" & Guid.NewGuid().ToString("N") & ".xml")
        ' The export ends with a message box.
        Using closer As New DialogCloser(), frm As New FrmTOPSendServerAll
            frm.L2up.Items.Add(New ListViewItem({"12", "500"}))
            frm.L3up.Items.Add(New ListViewItem({"123", "90"}))
            frm.L2down.Items.Add(New ListViewItem({"12", "40"}))
            frm.L2tod.Items.Add(New ListViewItem({"21", "15"}))
            frm.SaveFileDialog1.FileName = file
            FrmTOPSendTests.AcceptTheFileDialogOnceShown()

            GetType(FrmTOPSendServerAll).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {New Message(), Keys.F12})
        End Using

        Try
            ' Numbers 0-9 come first, then 00-99, then 000-999, and the sums of up, down and tod last.
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal(5, lines.Length)
            Assert.StartsWith("<diger number=""12"" single=""500"" L2=""40""", lines(1))
            Assert.StartsWith("<diger number=""21"" single="""" L2=""""", lines(2))
            Assert.StartsWith("<diger number=""123"" single=""90"" L2=""""", lines(3))
            Assert.StartsWith("<balance number=""590"" L2=""40""", lines(4))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class

''' <summary>
''' FrmTOPSend, the send-out screen that FrmLottoSP4 opens from its menu: it shows the keep amount
''' of each bet kind from Settings; F1 prints its lists and F2 exports them to a file.
''' </summary>
Public Class FrmTOPSendTests

    <Fact>
    Public Sub OpeningShowsTheKeepAmountOfEachBetKind()
        Using db As New TestDatabase(), closer As New DialogCloser(), frm As New FrmTOPSend
            LottoModule.connect("UPDATE Settings SET `2up`=1000, `2down`=900, `3up`=800, `3down`=700, `2Tod`=600, `3Tod`=500, RunUp=400, RunDown=300")

            frm.Show()

            Assert.Equal({"1000", "900", "800", "700", "600", "500", "400", "300"},
                         {frm.Keep2Up.Text, frm.Keep2Down.Text, frm.Keep3Up.Text, frm.Keep3Down.Text, frm.Keep2tod.Text, frm.Keep3tod.Text, frm.KeepRunUp.Text, frm.KeepRunDown.Text})
        End Using
    End Sub

    <Fact>
    Public Sub TheTwoDownTallyTakesABlankSecondAmountOfADeletedTopRowAsNothing()
        Using New LocalEntries("LOTTO", {"Number", "SendNum1", "SendNum2", "ColName", "Other"}, {"12", "50", Nothing, "Top", "Delete"}, {"34", "50", "20", "2Up", ""})
            Using frm As New FrmTOPSend
                frm.Run()
                frm.Load2Down()

                ' Every number starts at 1.
                Dim amount = Function(number As String) frm.L2down.Items.Cast(Of ListViewItem).First(Function(i) i.Text = number).SubItems(1).Text
                Assert.Equal({"1", "51", "21"}, {amount("12"), amount("34"), amount("43")})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PrintingRanksEachBetKindsNumbersUpToItsFirstBlankUnderTheHeading()
        Using db As New TestDatabase(), closer As New DialogCloser(), frm As New FrmTOPSend
            LottoModule.connect("UPDATE Head_tob SET Sblank1='H1', Stitle='Title', Sname='Name', top='Top'")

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
        ' The export ends with a message box.
        Using closer As New DialogCloser(), frm As New FrmTOPSend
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
    Friend Shared Sub AcceptTheFileDialogOnceShown()
        ' Mono shows the file dialog as a CommonDialog.DialogForm; a message box that a timer raises
        ' meanwhile is not it.
        OpenWindows.ActUntilGone(Function(f) f.GetType().Name = "DialogForm", Sub(f) f.AcceptButton.PerformClick())
    End Sub

End Class

''' <summary>
''' FrmTOPwinSend, the send sheet that FrmTOPwin_KEEP and FrmLottoMainF6_TOTAL open: its lists add up
''' the period's entries, and F1 prints them, for a user when winMode names one.
''' </summary>
Public Class FrmTOPwinSendTests

    <Fact>
    Public Sub PrintingForAUserListsTheNumbersWithTheUsersCidNameAndPhone()
        Using db As New TestDatabase(), closer As New DialogCloser(), frm As New FrmTOPwinSend
            LottoModule.connect("CREATE TABLE user (cid VARCHAR(20), name VARCHAR(50), phone VARCHAR(20))")
            LottoModule.connect("INSERT INTO user VALUES ('C7', 'Somchai', '0812345678')")
            frm.winMode = "C7"
            frm.winCid = "C7"
            frm.L2up.Items.Add(New ListViewItem({"12", "500"}))
            ClosePrintPreviewOnceShown()

            frm.PrintALL()

            Dim row = LottoModule.data_local.Data_SEND_ALL.Rows.Cast(Of DataRow).Single()
            Assert.Equal({"12", "500"}, {CStr(row(2)), CStr(row(3))})
            Assert.Equal({"C7", "Somchai", "0812345678"}, {CStr(row(26)), CStr(row(27)), CStr(row(29))})
        End Using
    End Sub

    <Fact>
    Public Sub TheTwoDownTallySpreadsADigitMarkedXOverTheNineteenNumbersHoldingIt()
        Using New LocalEntries("DataIxvoNo", {"typeTotal_top", "numfirst_top", "numlast_top", "send_data", "type_number"}, {"5X", "10", "", "2L", ""})
            Using frm As New FrmTOPwinSend
                For i As Integer = 0 To 99
                    frm.L2down.Items.Add(New ListViewItem({Format(i, "00"), "0"}))
                Next

                frm.Load2Down()

                Dim counted = frm.L2down.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(1).Text = "10").Select(Function(i) i.Text).ToArray()
                Assert.Equal(19, counted.Length)
                Assert.Contains("05", counted)
                Assert.Contains("59", counted)
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' FrmTOPSendServerView, the send-out view that FrmLottoSP4_server opens: F2 exports each number's
''' amounts to a file with their totals.
''' </summary>
Public Class FrmTOPSendServerViewTests

    <Fact>
    Public Sub F2WithNoBetsWritesTheHeadingAndZeroTotals()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tests-send-view-" & Guid.NewGuid().ToString("N") & ".csv")
        ' The export ends with a message box.
        Using closer As New DialogCloser(), frm As New FrmTOPSendServerView
            frm.SaveFileDialog1.FileName = file
            FrmTOPSendTests.AcceptTheFileDialogOnceShown()

            GetType(FrmTOPSendServerView).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {New Message(), Keys.F2})
        End Using

        Try
            Assert.Equal({"เลข,  บน,  โต๊ด,  ล่าง", "รวม,  0,  0,  0,  0"}, IO.File.ReadAllLines(file))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub F1WithTheEighthReportListsEachTwoDigitTopNumbersAmount()
        Using closer As New DialogCloser(), frm As New FrmTOPSendServerView
            frm.L2up.Items.Add(New ListViewItem({"12", "50"}))
            frm.T2Up.Text = "50"
            For Each total In {frm.T2Down, frm.T2tod, frm.TrunUp, frm.TrunDown}
                total.Text = "0"
            Next
            ' The report dialog is answered with its eighth option.
            OpenWindows.ActUntilGone(Function(f) TypeOf f Is Formถามส่งออก2,
                                     Sub(f)
                                         CType(f, Formถามส่งออก2).REPORT8.PerformClick()
                                         f.Close()
                                     End Sub)
            ClosePrintPreviewOnceShown()

            GetType(FrmTOPSendServerView).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {New Message(), Keys.F1})

            Dim rows = LottoModule.data_local.DataReport3.Rows.Cast(Of DataRow).ToList()
            Assert.Equal(100, rows.Count)
            Assert.Equal({"12", "50"}, {CStr(rows(12)(1)), CStr(rows(12)(2))})
        End Using
    End Sub

End Class

''' <summary>
''' FrmTOPwin_KEEP_OLD, the profit and loss summary that FrmLottoSP4_server and
''' FrmLottoSP4_LAO_server open: it shows the payout rate and share of each bet kind, pays half the
''' rate on a kind that setting marks as restricted, and F1 prints it.
''' </summary>
Public Class FrmTOPwin_KEEP_OLDTests

    <Fact>
    Public Sub ARestrictedBetKindPaysHalfItsRateInWholeBaht()
        Using db As New TestDatabase(), closer As New DialogCloser(), frm As New FrmTOPwin_KEEP_OLD
            LottoModule.connect("UPDATE lotto_config_tb SET x2up=75, x2down=2500, x3up=550, x3down=150, EPR_x2up=70, EPR_xrunDown=77")
            LottoModule.connect("UPDATE setting SET poen_BUY_2UP='True', poen_BUY_2down='True'")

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
        Using closer As New DialogCloser(), frm As New FrmTOPwin_KEEP_OLD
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
