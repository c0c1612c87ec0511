Imports analyze_Lotto2

''' <summary>
''' The import of bets from a file (frmImportExcelData, opened from frmMain1's import menu and by
''' FrmRestoreAuto): the file's lines fill the ticket list and the list of tables, and saving writes
''' them to the member and lotto tables.
''' </summary>
Public Class ImportExcelDataTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase()
    Private ReadOnly closer As New DialogCloser()
    ' The program keeps its history.txt in its own folder, Path.
    Private ReadOnly folder As New ProgramFolder()
    Private ReadOnly oldPerson As String = LottoModule.รหัสบุคคลแสดง

    Public Sub Dispose() Implements IDisposable.Dispose
        LottoModule.รหัสบุคคลแสดง = oldPerson
        closer.Dispose()
        db.Dispose()
        folder.Dispose()
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRow()
        Return LottoModule.connect(sql).Tables(0).Rows.Cast(Of DataRow).ToArray()
    End Function

    Private Function Imported(ByVal ParamArray lines As String()) As frmImportExcelData
        Dim file As String = IO.Path.Combine(folder.Name, "bets.txt")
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

        Assert.Equal(New String() {"T1|y1|c1", "T2|y2|c2"}, Rows("SELECT * FROM member ORDER BY tableid").Select(Function(r) r("tableid") & "|" & r("c6") & "|" & r("c9")).ToArray())
        Assert.Equal(New String() {"comp1|12|50|T1", "comp2|34|20|T2", "comp3|56|10|T1"}, Rows("SELECT * FROM lotto ORDER BY c1").Select(Function(r) r("c1") & "|" & r("c4") & "|" & r("c5") & "|" & r("c8")).ToArray())
    End Sub

    <Fact>
    Public Sub TicketsGoUnderTheSignedInPersonAndFourCharacterNamesToTheLaoTables()
        ' Anyone but "รวม" (all) has every ticket filed under their own code. Names of exactly four
        ' characters mark a Lao file, saved to member_laos and lotto_laos; a member there stays.
        LottoModule.รหัสบุคคลแสดง = "P7"
        LottoModule.connect("INSERT INTO member_laos VALUES ('P7','0',0,0,0,'old','',0,'old')")
        Dim f = Imported("1,com1,id1,บน,12,50,somchai,2026-12-14,T1,note,T1,y1,c1",
                         "1,com2,id2,ล่าง,34,20,somchai,2026-12-14,T2,note,T2,y2,c2")

        Assert.Equal(New String() {"P7", "P7"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(7).Text).ToArray())
        Assert.Equal(New String() {"P7"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.True(f.LabelLaos.Visible)

        f.ButtonX4.PerformClick()

        Assert.Equal(New String() {"P7|old"}, Rows("SELECT * FROM member_laos").Select(Function(r) r("tableid") & "|" & r("c6")).ToArray())
        Assert.Equal(2, Rows("SELECT * FROM lotto_laos WHERE c8='P7'").Length)
        Assert.Empty(Rows("SELECT * FROM lotto"))
    End Sub

    <Fact>
    Public Sub AShortLineEndsNoImportAndTheNextOpeningOffersTheFileAgain()
        LottoModule.รหัสบุคคลแสดง = "รวม"
        Dim f = Imported("1,comp1,id1,บน,12,50,somchai,2026-12-14,T1,note,T1,y1,c1", "1,comp2")

        Assert.Equal("comp1", f.ListView1.Items(0).Text)
        Assert.False(f.PanelEx2.Visible)
        f.Close()
        Using again As New frmImportExcelData()
            again.Show()
            Assert.Equal(IO.Path.Combine(folder.Name, "bets.txt"), again.Log1.Text)
        End Using
    End Sub

End Class

''' <summary>
''' The customer search that the bet-entry screens open with the typed name in CUST_Search
''' (FrmLottoSP4, FrmLottoSP4_1080, FrmLottoSP4_LAOS) and read CUST_ID from afterwards.
''' </summary>
Public Class FrmFindCustTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase()
    Private ReadOnly closer As New DialogCloser()

    Public Sub New()
        LottoModule.connect("INSERT INTO lotto_customer (CUST_NAME, memo) VALUES ('มานะ','A'), ('สมศรี','B'), ('สมชาย','C')")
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

    <Fact>
    Public Sub ACustomerWithoutAMemoIsListedToo()
        LottoModule.connect("INSERT INTO lotto_customer (CUST_NAME) VALUES ('สมหมาย')")
        Dim f = Opened("สม")
        Assert.Equal(New String() {"สมชาย|C", "สมศรี|B", "สมหมาย|"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(2).Text).ToArray())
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
''' The 1,000-number view that a three-digit screen's F4 opens (Frm3UP sets its caption, the
''' limit and numberArr, three-digit numbers with their totals, and shows the view): fifty numbers
''' down each pair of columns, the ranking of the numbers over the limit in the last pair.
''' </summary>
Public Class Frm1000X1000Tests

    <Fact>
    Public Sub ShowsTheTotalsThatFrm3UPHandsItUnderTheirNumbers()
        Using screen As New Frm3UP()
            Dim list = CType(screen.Controls.Find("ListViewEx1", True)(0), ListView)
            For Each row In {({"005", "250"}), ({"123", "100"}), ({"999", "0"})}
                list.Items.Add(New ListViewItem({row(0) & " = ", "", row(1), row(0)}))
            Next
            Dim view = analyze_Lotto2.My.MyProject.Forms.Frm1000X1000
            OpenWindows.ActUntilGone(Function(f) f Is view, Sub(f) f.Close())

            screen.F4()

            Assert.Equal("350.00", view.Label_TOTAL.Text)
            ' 005 is the sixth number of the first pair of columns, 123 the 24th of the third.
            Assert.Equal({"005", "250", "123", "100"}, {CStr(view.DG(6, 1)), CStr(view.DG(6, 2)), CStr(view.DG(24, 5)), CStr(view.DG(24, 6))})
            ' With Frm3UP's keep of 0, each number with a total is over it, largest first.
            Assert.Equal(New String() {"005=250", "123=100"}, Enumerable.Range(1, 50).Select(Function(r) CStr(view.DG(r, 41)) & "=" & CStr(view.DG(r, 42))).Where(Function(x) x <> "=").ToArray())
        End Using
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

''' <summary>
''' The keep limits of the top-numbers screen (FrmTOP, which FrmLottoSP4_server opens from its
''' menu): a limit typed in and left is saved, and the screen shows it again the next time it opens.
''' Its cloud list writes each number's amount to a file for upload.
''' </summary>
Public Class FrmTOPTests

    <Fact>
    Public Sub AKeepLimitLeftIsSavedAndShownAgain()
        ' The screen keeps its deduction choice in a file in the program's folder.
        Using folder As New ProgramFolder(), db As New TestDatabase(), closer As New DialogCloser()
            Using first As New FrmTOP()
                first.Show()
                ' Its counting starts on a timer, over the bets of the period; only the limits are looked at here.
                first.Timer1.Enabled = False
                Assert.Equal("0", first.Keep2Up.Text)
                first.Keep2Up.Text = "500"
                first.KeepRunDown.Text = "2.5"
                GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(first.KeepRunDown, New Object() {EventArgs.Empty})
                first.Close()
            End Using
            Using again As New FrmTOP()
                again.Show()
                again.Timer1.Enabled = False
                Assert.Equal({"500", "0", "2.5"}, {again.Keep2Up.Text, again.Keep3Up.Text, again.KeepRunDown.Text})
                again.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheCloudListWritesEachAmountWhole()
        ' F1's cloud list writes every list's amounts to list.txt and opens the upload dialog,
        ' closed here once it shows.
        Dim upload = analyze_Lotto2.My.MyProject.Forms.FormUploadFiles
        Dim closeUpload As EventHandler = Sub(s, e) upload.Close()
        AddHandler upload.Shown, closeUpload
        Using folder As New ProgramFolder(), frm As New FrmTOP()
            Try
                frm.L2up.Items.Add(New ListViewItem({"12", "10.00"}))

                frm.พิมพ์ส่งCloud(Nothing, 0)

                Assert.Contains("12 = 10.00 ºÒ·", IO.File.ReadAllText(folder.Name & "list.txt"))
            Finally
                RemoveHandler upload.Shown, closeUpload
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheLineTextOfTheThreeDigitTopSectionListsTheThreeDigitTopAmounts()
        Using frm As New FrmTOP()
            frm.L2up.Items.Add(New ListViewItem({"12", "10"}))
            frm.L3up.Items.Add(New ListViewItem({"123", "50"}))

            ' It closes the text window first, so the window to read is the one shown afterwards.
            frm.พิมพ์ส่งไลน์("3บ")

            Using shown = analyze_Lotto2.My.MyProject.Forms.FormShowLine
                Assert.Contains("123 50,", shown.RichTextBox1.Text)
                Assert.DoesNotContain("12 10,", shown.RichTextBox1.Text)
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' The spreading screen (FrmTOPกระจาย, which FrmLottoSP4_server opens from its menu): its F9 button
''' spreads the two-digit endings whose ten three-digit top numbers all carry a total, its F2 button
''' the numbers staked in all six orders; each keeps the rows it writes in data_local's DataInDB too.
''' </summary>
Public Class FrmTOPกระจายTests

    <Fact>
    Public Sub AnEndingWhoseTenNumbersAllCarryATotalIsSpreadAtTheSmallest()
        ' The ten are booked back at the smallest of their totals, the ending at ten times that.
        Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmTOPกระจาย()
            f.Show()
            ' Its counting starts on a timer, over tables of bets; the lists are built here by Run alone.
            f.Timer1.Enabled = False
            f.BginEditALL()
            f.Run()
            f.EndEditALL()
            For Each n In {7, 107, 207, 307, 407, 507, 607, 707, 807, 907}
                f.L3up.Items(n).SubItems(1).Text = If(n = 507, "30", "50")
            Next
            f.T3Up.Text = "530"
            LottoModule.data_local.DataInDB.Clear()

            f.ButtonX3.PerformClick()

            Assert.Equal({"007|-30", "107|-30", "207|-30", "307|-30", "407|-30", "507|-30", "607|-30", "707|-30", "807|-30", "907|-30", "07|300"},
                         LottoModule.data_local.DataInDB.Rows.Cast(Of DataRow).Select(Function(r) r("N1") & "|" & r("Price1")).ToArray())
            LottoModule.data_local.DataInDB.Clear()
        End Using
    End Sub

    <Fact>
    Public Sub ANumberStakedInAllSixOrdersIsBookedBackAndOpenedAsOne()
        ' The number is booked back at the smallest of the six totals, and opened at six times that.
        Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmTOPกระจาย()
            f.Show()
            f.Timer1.Enabled = False
            ' After counting, the list keeps only the numbers that carry a total.
            For Each n In {"123", "132", "213", "231", "312", "321"}
                f.L3up.Items.Add(n).SubItems.Add(If(n = "231", "10", "20"))
            Next
            f.T3Up.Text = "110"
            LottoModule.data_local.DataInDB.Clear()

            f.ButtonX2.PerformClick()

            Dim rows = LottoModule.data_local.DataInDB.Rows.Cast(Of DataRow).ToArray()
            Assert.Equal({"123|-10", "123|60"}, rows.Select(Function(r) r("N1") & "|" & r("Price1")).ToArray())
            ' Each row's key begins with the date, two-digit year first.
            Assert.All(rows, Sub(r) Assert.StartsWith(Date.Now.ToString("yyMMdd_"), CStr(r("C_time"))))
            LottoModule.data_local.DataInDB.Clear()
        End Using
    End Sub

    <Fact>
    Public Sub AConvertedThreeTodIsStoredInDatalottoUnderANewGroup()
        ' The tod total is booked back, and its six orders opened at a sixth of it each.
        Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmTOPกระจาย()
            ' No code makes these tables; they hold the columns the screen names.
            LottoModule.connect("CREATE TABLE datalotto (ID INT AUTO_INCREMENT PRIMARY KEY, TOD VARCHAR(20), numberGet VARCHAR(20), AmountGet VARCHAR(20), k1row VARCHAR(50), k2row VARCHAR(50), chanel VARCHAR(50), DAYGROUP INT)")
            LottoModule.connect("CREATE TABLE tb_credit_pang_3tod (over_num VARCHAR(20))")
            LottoModule.connect("INSERT INTO tb_credit_pang_3tod VALUES ('0')")
            f.Show()
            f.Timer1.Enabled = False
            f.L3tod.Items.Add("123").SubItems.Add("60")
            f.T3tod.Text = "60"
            OpenWindows.ActUntilGone(Function(w) TypeOf w Is FormSet_3tod, Sub(w) CType(w, FormSet_3tod).Button1.PerformClick())

            f.แปลง3โต๊ด(False)

            Assert.Equal({"123|-60|1", "123|10|1", "132|10|1", "213|10|1", "231|10|1", "312|10|1", "321|10|1"},
                         LottoModule.connect("SELECT * FROM datalotto ORDER BY ID").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("TOD") & "|" & r("AmountGet") & "|" & r("DAYGROUP")).ToArray())
            LottoModule.data_local.DataInDB.Clear()
        End Using
    End Sub

End Class

''' <summary>
''' The LINE text import (frmImportExcelDataline, which FrmLottoSP4 opens): in code mode a pasted
''' line "sheet|number/amount/kind,...=count" lists its bets, and saving puts them in LOTTO_SELL under
''' the chosen dealer and page.
''' </summary>
Public Class FrmImportExcelDatalineTests

    <Fact>
    Public Sub CodeLinesOfTheSignedInDealerLandInLottoSell()
        Dim shown = LottoModule.รหัสบุคคลแสดง
        ' A user sees only their own dealers.
        LottoModule.รหัสบุคคลแสดง = "C1"
        Try
            Using db As New TestDatabase(), closer As New DialogCloser(), f As New frmImportExcelDataline()
                LottoModule.connect("INSERT INTO CUST (CUST_CODE, CUST_NAME, cust_id) VALUES ('C1', 'สมชาย', 'c1'), ('C2', 'มานะ', 'c2')")
                f.Show()
                Assert.Equal(New String() {"C1  สมชาย"}, f.ComboBoxcust.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray())
                f.ComboBoxcust.SelectedIndex = 0
                f.CheckBox1.Checked = False
                f.RichTextBox1.Text = "5|12/50/2t,345/20/3T,7/10/2B=3"

                f.ButtonX1.PerformClick()
                Assert.Equal(New String() {"12", "345", "7"}, f.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor <> Drawing.Color.Red).Select(Function(i) i.Text).ToArray())

                f.ButtonX4.PerformClick()
                Assert.True(f.ISOK)
                Assert.Equal(New String() {"12|50|บน|C1|1", "345|20|โต๊ด|C1|1", "7|10|ล่าง|C1|1"},
                             LottoModule.connect("SELECT * FROM LOTTO_SELL ORDER BY Id").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("NUMBER") & "|" & r("PRICE") & "|" & r("BET_TYPE") & "|" & r("COMPUTER_NAME_CUSTOMER") & "|" & r("PAGE")).ToArray())

                ' In list mode the total keeps a half baht stake.
                f.CheckBox1.Checked = True
                f.RichTextBox1.Text = "12*2.5" & vbLf & "34*10"
                f.ButtonX1.PerformClick()
                Assert.Equal("ยอดรวม 12.5 บาท", f.Label6.Text)
            End Using
        Finally
            LottoModule.รหัสบุคคลแสดง = shown
        End Try
    End Sub

    <Fact>
    Public Sub AThreeDigitDownNumberOfOneDigitInTheExpandedFormIsListedOnce()
        Using f As New frmImportExcelDataline()
            Assert.Equal("", f.Add_DOWN("111-+50"))
            Assert.Equal(New String() {"111"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        End Using
    End Sub

End Class

''' <summary>
''' The keep screen (FrmTOPkeep, which the entry screens open from their menus): its totals add the
''' kept amount of each number as it stands, half baht included.
''' </summary>
Public Class FrmTOPkeepTests

    <Fact>
    Public Sub TheTotalsAddHalfBahtAmountsAsTheyStand()
        Using frm As New FrmTOPkeep()
            frm.Run()
            frm.LoadSettings()
            For Each list In {frm.L2up, frm.L2down, frm.L3up, frm.L3down, frm.L2tod, frm.L3tod, frm.LrunUp, frm.LrunDown}
                For Each item As ListViewItem In list.Items
                    item.SubItems(1).Text = "0"
                Next
            Next
            frm.L2up.Items(12).SubItems(1).Text = "2.5"
            frm.L2up.Items(21).SubItems(1).Text = "2.5"

            frm.SumALL()

            Assert.Equal({"5", "5"}, {frm.T2Up.Text, frm.T1.Text})
        End Using
    End Sub

End Class

''' <summary>
''' The top-number screens that FrmLottoSP4's menus open (FrmTOP_OLD, FrmTOP_OLD_UN): their lists
''' of numbers 000 to 999 with the amounts, built without showing the form (its Load reads the
''' database), and the reports made from them.
''' </summary>
Public Class FrmTOP_OLDTests

    <Fact>
    Public Sub TheThreeDigitLimitReportListsTheAmountsAndPassesOverNumbersLeftBlank()
        ' A message box raised while the preview shows (its modal loop runs whatever else is
        ' pending) would otherwise keep the preview from returning.
        Using closer As New DialogCloser(), f As New FrmTOP_OLD()
            ' Every number starts with a blank amount; only 123 was played.
            f.BginEditALL()
            f.Run()
            f.EndEditALL()
            f.L3up.Items(123).SubItems(1).Text = "50"
            f.T3Up.Text = "100"

            PrintPreview.ClosePrintPreviewOnceShown()
            f.พิมพ์ส่ง1000("3ตัวบน", "")

            Dim rows = data_local.DataReport3.Rows.Cast(Of DataRow).ToList()
            Assert.Equal(1000, rows.Count)
            Assert.Equal({"123", "0,050"}, {CStr(rows(123)(1)), CStr(rows(123)(2))})
            Assert.Equal("0,000", CStr(rows(124)(2)))
        End Using
    End Sub

    <Fact>
    Public Sub TheThreeDigitTodTallySplitsALongTodNumberButNotALongBkOne()
        Using New LocalEntries("tb1", {"num3d", "d1", "t1", "type", "layer"}, {"1234", "100", "", "TD", "L3"}, {"1234", "100", "", "BK", "L33"})
            Using f As New FrmTOP_OLD_UN()
                f.Run()
                f.clear_data()
                f.LOAD_SEMI_3Tod()

                ' 1234 holds the sets 123, 124, 134 and 234: the TD row's 100 gives each 25.
                Dim amount = Function(number As String) f.L3tod.Items.Cast(Of ListViewItem).First(Function(i) i.Text = number).SubItems(1).Text
                Assert.Equal({"25", "25", "25", "25", "0"}, {amount("123"), amount("124"), amount("134"), amount("234"), amount("345")})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheTwoDownTallyCreditsAPlainTwoDigitNumber()
        Using New LocalEntries("num_2", {"T", "B", "C", "F", "G"}, {"37", "50", "", "บน", ""})
            Using f As New FrmTOP_OLD()
                f.BginEditALL()
                f.Run()
                f.EndEditALL()
                f.L2down.Items(37).SubItems(1).Text = "0"

                f.LOAD_SEMI_2Down()

                Assert.Equal("50", f.L2down.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "37").SubItems(1).Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheTwoUpTallyCreditsABothFrontsRowToItsNumber()
        Using New LocalEntries("lotto4pos", {"Digit", "2ALL", "2TOD", "result"}, {"25", "40", "", "ทั้ง2หน้า"})
            Using f As New FrmTOP_OLD_UN()
                f.Run()
                f.clear_data()

                f.LOAD_SEMI_2UP()

                Assert.Equal("40", f.L2up.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "25").SubItems(1).Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClickingTheCountdownButtonWhileTheRefreshRunsLeavesTheNextTickNothingToFailOn()
        Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmTOP_OLD()
            f.Show()
            ' The first load's timer is stopped: only the refresh countdown runs here.
            f.Timer1.Enabled = False
            f.ButtonX1.Visible = True
            f.ButtonX1.Text = "เว้นระยะ 5 วินาที"
            f.TimerRefresh.Enabled = True

            f.ButtonX1.PerformClick()
            Dim until = Date.Now.AddSeconds(1.5)
            While Date.Now < until
                Application.DoEvents()
            End While

            Assert.Equal("ตกลง", f.ButtonX1.Text)
        End Using
    End Sub

End Class

''' <summary>
''' The keep-share screen (FrmTOPwin_PAGE): its lists of numbers with the amounts of the period,
''' built without showing the form (its Load reads the database and closes it again).
''' </summary>
Public Class FrmTOPwin_PAGETests

    <Fact>
    Public Sub AStraightThreeDigitBottomNumberIsCounted()
        Using New LocalEntries("temp_table_scan", {"no", "price3up", "price3down", "set", "no3"}, {"123", "50", "", "", "ตรง"})
            Using f As New FrmTOPwin_PAGE()
                f.BginEditALL()
                f.Run()
                f.Load3Down()
                f.EndEditALL()

                Assert.Equal("50", f.L3down.Items(123).SubItems(1).Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ARunningDigitOfTheThreeDigitTopCoversEveryNumberHoldingIt()
        ' 012 holds the 0 only in its three-digit form.
        Using New LocalEntries("q", {"ff00", "Ab1", "Cd1", "gametype", "typelotto"}, {"0", "10", "", "N3DIGIT", ""})
            Using f As New FrmTOPwin_PAGE()
                f.BginEditALL()
                f.Run()
                f.Load3UP()
                f.EndEditALL()

                Assert.Equal({"10", "10", "0"}, {f.L3up.Items(12).SubItems(1).Text, f.L3up.Items(100).SubItems(1).Text, f.L3up.Items(123).SubItems(1).Text})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ARecordOfAllDoublesOfTheTwoUpCoversEachDouble()
        Using New LocalEntries("strSQLtmp", {"MB", "F2PM", "T3PM", "F1P"}, {"OO", "10", "", "ฐานสิบ"})
            Using f As New FrmTOPwin_PAGE()
                f.BginEditALL()
                f.Run()
                f.LOAD2UP()
                f.EndEditALL()

                Dim amount = Function(number As String) f.L2up.Items.Cast(Of ListViewItem).First(Function(i) i.Text = number).SubItems(1).Text
                Assert.Equal({"10", "10", "0"}, {amount("00"), amount("55"), amount("12")})
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' The keep screen Frm_สู้รวม4: a three-digit top number over its limit, whose tod group and last two
''' digits are over theirs, is kept with its tod group.
''' </summary>
Public Class Frm_สู้รวม4Tests

    <Fact>
    Public Sub ATodGroupIsKeptOnceForAllTheOrdersOfItsNumber()
        ' With the tod counted by sorted digits, 123 and 321 share the tod group 123.
        LottoModule.SUMTOD = 1
        Try
            Using f As New Frm_สู้รวม4()
                For Each n In {"123", "321"}
                    f.L3up.Items.Add(n).SubItems.Add("500")
                Next
                f.L3tod.Items.Add("123").SubItems.Add("900")
                For Each n In {"23", "21"}
                    f.L2up.Items.Add(n).SubItems.Add("600")
                Next
                f.Keep3Up.Text = "100" : f.Keep3tod.Text = "100" : f.Keep2Up.Text = "100"

                f.เช็ค3ตัวตรง()

                Assert.Equal(2, f.L3up_KEEP.Items.Count)
                Assert.Equal({"123|900"}, f.L3tod_KEEP.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray())
            End Using
        Finally
            LottoModule.SUMTOD = 0
        End Try
    End Sub

End Class

''' <summary>
''' FrmTOPwin_CUST, a customer's top numbers that FormWinALl, FormReport__ and FormReport____ open
''' for each page: its lists add up the amounts of each bet kind.
''' </summary>
Public Class FrmTOPwin_CUSTTests

    <Fact>
    Public Sub ATwoDigitLowerBetOfThe5XXCodeTakesItsSecondAmountAndOneLeftBlankAddsNothing()
        Using New LocalEntries("lotto", {"2D", "4D_1", "4D_2", "4D_3", "4D_4"}, {"37", "100", "50", "5XX,420", "4XX,X20,XX0"}, {"45", "100", "", "5XX,420", "4XX,X20,XX0"})
            Using f As New FrmTOPwin_CUST()
                For i As Integer = 0 To 99
                    f.L2down.Items.Add(New ListViewItem({Format(i, "00"), "0"}))
                Next

                f.Load2Down()

                Dim amount = Function(number As String) f.L2down.Items.Cast(Of ListViewItem).First(Function(i) i.Text = number).SubItems(1).Text
                Assert.Equal({"50", "0", "0"}, {amount("37"), amount("73"), amount("45")})
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' FrmTOPwin_KEEP, the screen of kept floating bets: its lists add up their amounts by number.
''' </summary>
Public Class FrmTOPwin_KEEPTests

    <Fact>
    Public Sub TheTwoDownTallySpreadsADigitMarkedXOverTheNineteenNumbersHoldingIt()
        Using New LocalEntries("tb_name", {"ColName", "E1ColName", "SupakaColName", "CanDown_Price2", "CanDown_Price3"}, {"5x", "", "ลอยหน้า", "10", ""})
            Using f As New FrmTOPwin_KEEP()
                For i As Integer = 0 To 99
                    f.L2down.Items.Add(New ListViewItem({Format(i, "00"), "0"}))
                Next

                f.Load2Down()

                Dim counted = f.L2down.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(1).Text = "10").Select(Function(i) i.Text).ToArray()
                Assert.Equal(19, counted.Length)
                Assert.Contains("05", counted)
                Assert.Contains("59", counted)
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' The limits screen (FrmSettings2, which frmMain1 and the server entry screens open): the limits in
''' its boxes are saved when it closes and shown again the next time it opens.
''' </summary>
Public Class FrmSettings2Tests

    <Fact>
    Public Sub TheLimitsTypedInAreSavedOnClosingAndShownAgain()
        Using db As New TestDatabase(), closer As New DialogCloser()
            Using first As New FrmSettings2()
                first.Show()
                first.T2UP3.Text = "500"
                first.TrunDownMax.Text = "1000"
                first.CheckBox1.Checked = True
                first.Close()
            End Using
            Using again As New FrmSettings2()
                again.Show()
                Assert.Equal(New Object() {"500", "1000", "0", True}, New Object() {again.T2UP3.Text, again.TrunDownMax.Text, again.T3UP3.Text, again.CheckBox1.Checked})
                again.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WithTheLanguageSetToEnglishTheCaptionsAreShownInEnglish()
        Dim before As String = LottoModule.lang
        LottoModule.lang = "en"
        Try
            Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmSettings2()
                f.Show()
                Dim captions As String() = {f.Text, f.PanelEx5.Text, f.LabelX23.Text, f.LabelX22.Text, f.LabelX6.Text, f.LabelX9.Text,
                                            f.LabelX2.Text, f.LabelX3.Text, f.LabelX7.Text, f.LabelX8.Text, f.LabelX4.Text, f.LabelX13.Text,
                                            f.LabelX15.Text, f.LabelX17.Text, f.LabelX5.Text, f.LabelX16.Text, f.CheckBox1.Text,
                                            f.LabelX12.Text, f.LabelX14.Text, f.ButtonX1.Text}
                f.Close()
                ' Thai letters lie in U+0E00 to U+0E7F.
                Assert.Empty(captions.Where(Function(c) c.Any(Function(ch) ch >= ChrW(&HE00) AndAlso ch <= ChrW(&HE7F))))
            End Using
        Finally
            LottoModule.lang = before
        End Try
    End Sub

End Class

''' <summary>
''' The risk screen (Formความเสี่ยง): its save button stores the keep amounts of the eight bet kinds.
''' </summary>
Public Class Formความเสี่ยงTests

    <Fact>
    Public Sub ASaveThatFailsShowsNoSavedBox()
        ' The message boxes that open are read (Mono's box keeps its text in msgbox_text) and closed.
        Dim texts As New List(Of String)
        Dim readBoxes As EventHandler =
            Sub(s, e)
                For Each box In OpenWindows.All().Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        ' No code makes the table TB_risk_top, so the statement fails.
        Using db As New TestDatabase(), f As New Formความเสี่ยง()
            AddHandler Application.Idle, readBoxes
            Try
                FrmLottoSP4Tests.Raise(f.ButtonX9, "OnClick", EventArgs.Empty)
            Finally
                RemoveHandler Application.Idle, readBoxes
            End Try
        End Using

        Assert.NotEmpty(texts)
        Assert.DoesNotContain("ข้อมูลถูกบันทึกแล้ว", texts)
    End Sub

End Class

''' <summary>
''' The doubled-number limits screen (FrmSettings4_Jaw): an amount typed into one of its eight boxes
''' is saved in the group's uplimit_kep row, from which the screen reads the boxes back.
''' </summary>
Public Class FrmSettings4_JawTests

    <Fact>
    Public Sub AnAmountTypedInIsSavedInTheGroupsRow()
        Using db As New TestDatabase(), closer As New DialogCloser(), f As New FrmSettings4_Jaw()
            ' No code makes the table; it holds the columns the screen reads.
            LottoModule.connect("CREATE TABLE uplimit_kep (name_group VARCHAR(50), `2top` VARCHAR(20), `2down` VARCHAR(20), `3top` VARCHAR(20), `3down` VARCHAR(20), `2tod` VARCHAR(20), `3tod` VARCHAR(20), runtop VARCHAR(20), runtod VARCHAR(20))")
            LottoModule.connect("INSERT INTO uplimit_kep (name_group) VALUES ('ผู้ใช้ระบบ : สมชาย')")
            f.LabelX11.Text = "ผู้ใช้ระบบ : สมชาย"

            f.TextBox3tod.Text = "25"

            Assert.Equal("25", LottoModule.connect("SELECT `3tod` FROM uplimit_kep").Tables(0).Rows(0)(0).ToString())
        End Using
    End Sub

End Class
