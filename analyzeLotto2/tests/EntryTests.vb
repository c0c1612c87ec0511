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

            ' Three equal digits have no other order, and a reverse chosen before is dropped.
            f.CheckBoxกลับ.Checked = True
            f.Tnum.Text = "111"
            Raise(f.Tnum, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("กลับ", f.CheckBoxกลับ.Text)
            Assert.False(f.CheckBoxกลับ.Enabled)
            Assert.False(f.CheckBoxกลับ.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TheOtherEntryScreensDropAReverseOnceItsBoxIsDisabled()
        Using f1080 As New FrmLottoSP4_1080, semi As New FrmLottoSP4_SEMI_NEW
            For Each box In {f1080.CheckBoxกลับ, semi.CheckBoxกลับ}
                box.Checked = True
                box.Enabled = False
                Assert.False(box.Checked)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub KeptAmountsOutlastARefusedNumber()
        Using closer As New DialogCloser(), f As New FrmLottoSP4
            f.CheckBoxMoney.Checked = True
            f.Tup.Text = "50"
            Assert.Equal({False, False, False}, EnterNumber(f, "1a"))

            ' The amount is kept for the next number.
            Assert.Equal({True, True, True}, EnterNumber(f, "12"))
            Assert.Equal("50", f.Tup.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheSemiScreensTotalsTimerShowsEmptyTotalsBlankTickAfterTick()
        ' The totals of FrmLottoSP4_SEMI are rebuilt from its running sums on each tick of its
        ' timer; a zero shows as a blank label, and the next tick must still add up.
        Using f As New FrmLottoSP4_SEMI
            For tick As Integer = 1 To 2
                GetType(System.Windows.Forms.Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TimerShowSum, New Object() {EventArgs.Empty})
            Next
            Assert.Equal("", f.L2down.Text)
            Assert.Equal("", f.LT2.Text)
            Assert.Equal("", f.LTOTAL23.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheSimpleEntryOf1080RefusesANumberWithADecimalPoint()
        Using closer As New DialogCloser(), f As New FrmLottoSP4_1080
            ' Three characters with a point are no three-digit number: refused, no amount opens.
            f.Tnum.Text = "1.5"
            Raise(f.Tnum, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal("", f.Tnum.Text)
            Assert.Equal({False, False, False}, {f.Tup.Enabled, f.Tdown.Enabled, f.Ttod.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub TheSemiNewScreenRestoresItsSavedRowsSetting()
        ' The settings file as SAVE_อย่างง่าย writes it on Windows, one value a line, the last one
        ' ShowRows.
        Using folder As New ProgramFolder(), f As New FrmLottoSP4_SEMI_NEW
            IO.File.WriteAllText(folder.Name & "ง่าย.DAT", String.Join(vbCrLf, {"False", "False", "False", "False", "False", "False", "False", "False", "False", "NO_KAB", "NO_KAB", "True"}) & vbCrLf)
            f.load_กรอกอย่าง่าย()
            Assert.Equal("แถว :เปิด", f.ButtonRows.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheSemiNewScreenLoadsItsSheetIntoFreshEntryRows()
        Using database As New TestDatabase(), closer As New DialogCloser(), f As New FrmLottoSP4_SEMI_NEW
            f.Loaddata()
            ' The header row, the first mode heading and four blank rows.
            Assert.Equal(6, f.DG.Rows.Count)
            Assert.NotEqual("", CStr(f.DG(1, 1)))
            Assert.Equal(f.DG(1, 1), f.DG(1, 9))
            Assert.False(f.DG.Rows(1).AllowEditing)
            Assert.Null(f.DG(2, 1))
        End Using
    End Sub

    <Fact>
    Public Sub TheSemiScreensInsertARowAtTheInsertCellOfALoadedBet()
        ' A loaded bet as LOADแผ่น writes it, with the insert marker in column 7; the pointer enters
        ' that cell and clicks it.
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using semiNew As New FrmLottoSP4_SEMI_NEW, semi As New FrmLottoSP4_SEMI
            For Each pair In {Tuple.Create(CType(semiNew, Form), semiNew.DG, "ins_manual"), Tuple.Create(CType(semi, Form), semi.DG, "insert_row")}
                Dim f = pair.Item1, grid = pair.Item2
                grid(2, 1) = "12"
                grid(2, 7) = pair.Item3
                Dim rows = grid.Rows.Count
                f.GetType().GetMethod("DG_MouseEnterCell", flags).Invoke(f, {grid, New C1.Win.C1FlexGrid.RowColEventArgs(2, 7)})
                Raise(grid, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                ' A blank row comes in above the bet.
                Assert.Equal(rows + 1, grid.Rows.Count)
                Assert.Equal("12", grid(3, 1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheDigitOneInTheAmountBoxesHandsItsDigitToTheSoundCall()
        ' The clip name that StartThreadSound passes on, as the grid's digit keys give it.
        Dim clip = GetType(FrmLottoSP4).GetField("n", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using f As New FrmLottoSP4
            For Each box In {f.Ttod, f.Tdown}
                Raise(box, "OnKeyDown", New KeyEventArgs(Keys.D1))
                Assert.Equal("1", clip.GetValue(f))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheServerScreenKeepsOneCachedCopyOfARowSavedAgain()
        Using database As New TestDatabase(), closer As New DialogCloser(), f As New FrmLottoSP4_server
            Dim before = LottoModule.data_local.DataInDB.Rows.Count
            ' A number left from its empty amount cell is saved with a time key; so is it again.
            f.DG(2, 1) = "12"
            f.DG(2, 2) = "-"
            f.CHKROW(New C1.Win.C1FlexGrid.CellRange(2, 3, 2, 3))
            f.DG(2, 3) = ""
            f.CHKROW(New C1.Win.C1FlexGrid.CellRange(2, 3, 2, 3))

            ' The copy under the first key gives way to the one under the new key.
            Assert.Equal(before + 1, LottoModule.data_local.DataInDB.Rows.Count)
            Assert.Equal(f.DG(2, 6), LottoModule.data_local.DataInDB.Rows(before)("C_time"))
        End Using
    End Sub

    <Fact>
    Public Sub TheServerScreenStoresANewRowInDataInDbUnderItsKey()
        Using database As New TestDatabase(), closer As New DialogCloser(), f As New FrmLottoSP4_server
            f.DG(2, 1) = "12"
            f.DG(2, 2) = "-"
            f.CHKROW(New C1.Win.C1FlexGrid.CellRange(2, 3, 2, 3))

            Dim saved = LottoModule.connect("SELECT N1, SerialKEY FROM data_in_db").Tables(0).Rows.Cast(Of DataRow).Single()
            Assert.Equal(New Object() {"12", f.DG(2, 6)}, saved.ItemArray)
        End Using
    End Sub

    <Fact>
    Public Sub TheServerScreensThreeDigitStraightEntryKeepsItsNumbersAsThreeDigit()
        ' F6's dialog Frm3tod fails in its Load (it reads another database's company_data); the
        ' program's user goes on past the error, which Mono would otherwise answer by closing every form.
        Dim goOn As Threading.ThreadExceptionEventHandler = Sub(sender, e) Return
        AddHandler Application.ThreadException, goOn
        Using database As New TestDatabase(), closer As New DialogCloser(), f As New FrmLottoSP4_server
            Dim before = LottoModule.data_local.DataInDB.Rows.Count
            ' The dialog hands back one number with its amount.
            Dim handed = False
            OpenWindows.ActUntilGone(Function(w) TypeOf w Is Frm3tod,
                                     Sub(w)
                                         If Not handed Then LottoModule.Return3ตรง.Add(New String() {"123", "20"})
                                         handed = True
                                         w.DialogResult = DialogResult.Cancel
                                     End Sub)
            ' F6 keeps the entries, then throws where it reloads the sheet (Clear3TOD reads the blank
            ' rows' length).
            Try
                f.F6.PerformClick()
            Catch ex As NullReferenceException
            Finally
                RemoveHandler Application.ThreadException, goOn
            End Try

            Dim kept = LottoModule.data_local.DataInDB.Rows(before)
            Assert.Equal(New Object() {"123", "20", "3ตัว"}, {kept("N1"), kept("Price1"), kept("Chanel")})
        End Using
    End Sub

End Class

''' <summary>
''' FrmLottoSP4 with its customers in a database made by MYSQL.Create_MysqlDatabase: the customer
''' list, choosing a customer by code, adding one through the FormAddCust dialog, and the stake limit
''' read for that customer.
''' </summary>
Public Class FrmLottoSP4CustomerTests
    Implements IDisposable

    Private ReadOnly database As New TestDatabase()
    Private ReadOnly closer As New DialogCloser()
    Private ReadOnly shownCustomers As String = LottoModule.รหัสบุคคลแสดง
    Private ReadOnly f As FrmLottoSP4

    Public Sub New()
        LottoModule.connect("INSERT INTO my_customer (CUS_ID, CUS_Name_Sname, CUS_Code, CUS_Bank, CUS_BankName) VALUES ('1', 'A1', 'Somchai', '5000', ''), ('2', 'B2', 'Somsak', '', '')")
        LottoModule.connect("INSERT INTO Cdec0_Limit (CUSTNO, Xlimit1) VALUES ('A1', '100')")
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
    Public Sub ColouringByNameShowsTheCustomersOfThisWorkstationInBlue()
        ' The colour query lists the names whose column named after the workstation is filled.
        LottoModule.connect("ALTER TABLE my_customer ADD PC1 VARCHAR(10)")
        LottoModule.connect("UPDATE my_customer SET PC1 = 'x' WHERE CUS_ID = '2'")
        f.com_use.Text = "PC1"
        Dim colour = LottoModule.แสดงสีตามรายชื่อ
        LottoModule.แสดงสีตามรายชื่อ = True
        Try
            ' Only the customers the program is set to show, then all of them.
            For Each shown In {"2", "0"}
                LottoModule.รหัสบุคคลแสดง = shown
                f.loadcust()
                Dim last = f.ListView1.Items(f.ListView1.Items.Count - 1)
                Assert.Equal({"B2", "Blue"}, {last.Text, last.ForeColor.Name})
            Next
            Assert.Equal("A1", f.ListView1.Items(0).Text)
            Assert.NotEqual(Drawing.Color.Blue, f.ListView1.Items(0).ForeColor)
        Finally
            LottoModule.แสดงสีตามรายชื่อ = colour
        End Try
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

    <Fact>
    Public Sub TheReportPerSheetListsEachSheetOfTheCustomer()
        ' The screen's menu opens FormReportแผ่น for the chosen customer; it lists the customer's
        ' income sheets from temp_report (which no code of the program creates), one line a sheet.
        LottoModule.connect("CREATE TABLE temp_report (mm_id VARCHAR(20), mm_name VARCHAR(50), status1 VARCHAR(10), status2 VARCHAR(20), mm_com VARCHAR(20))")
        LottoModule.connect("CREATE TABLE mm (mm_id VARCHAR(20), mm_name VARCHAR(50))")
        LottoModule.connect("INSERT INTO temp_report VALUES ('A1','Somchai','1','รายได้',''), ('A1','Somchai','1','รายได้',''), ('A1','Somchai','2','รายได้',''), ('B2','Somsak','3','รายได้','')")
        Using report As New FormReportแผ่น
            report.cust_no = "A1"
            report.loadcust()
            Assert.Equal({"1", "2"}, report.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray())
            Assert.Equal("A1", report.ListView1.Items(0).Text)
        End Using
    End Sub

End Class

''' <summary>
''' The Lao bet-entry screen FrmLottoSP4_LAOS on a database made by MYSQL.Create_MysqlDatabase: it
''' opens and lists its customers, and reversing the four-digit number of the current grid row through
''' the dialog FrmSP_กลับเลข4ตัว adds the reversed number with the same amount, to the grid, to
''' data_local.DataInDB and to data_main.
''' </summary>
Public Class FrmLottoSP4_LAOSTests

    <Fact>
    Public Sub TheScreenOpensAndListsTheLoggedInCustomer()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        ' The screen's own query of the table named after the workstation shows a message box.
        ' The screen's state files go where the program runs.
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1'), ('L2', 'Somsak', '1', 'L2')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            LottoModule.รหัสบุคคลแสดง = "L1"
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()

                    ' Load ran to its end: it read limitcountnumber1's first row and cleared the grid.
                    Assert.True(f.Visible)
                    Assert.Equal("L1", f.TextBoxX1.Text)
                    Assert.Equal({"L1"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ReversingTheRowsNumberAddsTheReversedBet()
        Dim database As New TestDatabase()
        Dim dialog = analyze_Lotto2.My.MyProject.Forms.FrmSP_กลับเลข4ตัว
        Dim answerOnShow As EventHandler = Sub()
                                               If dialog.Visible Then dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Button1.PerformClick))
                                           End Sub
        AddHandler dialog.VisibleChanged, answerOnShow
        Try
            Using closer As New DialogCloser(), f As New FrmLottoSP4_LAOS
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

    <Fact>
    Public Sub ChoosingACustomerListsTheSheetsStoredForThem()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1')")
            LottoModule.connect("INSERT INTO dataorderlao14 (autoid, orderuse, no, typename) VALUES ('L1', '3', 'a', 'PC1'), ('L1', '3', 'b', 'PC1')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            ' No customer is preselected at login, so the screen lists them all and opens on none.
            LottoModule.รหัสบุคคลแสดง = ""
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()
                    Assert.Equal(0, f.ListView2.Items.Count)

                    ' The user picks the customer in the list.
                    f.ListView1.Items(0).Selected = True

                    ' One line a sheet, with the workstation it was keyed on.
                    Assert.Equal({"3|PC1"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray())
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ASavedBetTypedOverIsStoredAgainUnderItsKey()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            LottoModule.รหัสบุคคลแสดง = "L1"
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()
                    ' A number left from its empty amount cell is saved under a new row key.
                    f.DG(2, 1) = "1234"
                    f.DG(2, 2) = "คู่"
                    f.DG.Select(2, 3)
                    f.DG.Select(3, 1)
                    Dim key = f.DG(2, 6)

                    ' The saved number is typed over and left the same way.
                    f.DG(2, 1) = "4321"
                    f.DG(2, 3) = ""
                    f.DG.Select(2, 3)
                    f.DG.Select(3, 1)

                    ' The row keeps its key; its database row and the screen's cache take the new number.
                    Assert.Equal(key, f.DG(2, 6))
                    Dim saved = LottoModule.connect("SELECT N1, NUM_TIME FROM LOTTO_NUMBER_TEMP").Tables(0).Rows.Cast(Of DataRow).Single()
                    Assert.Equal(New Object() {"4321", key}, saved.ItemArray)
                    Assert.Equal("4321", LottoModule.data_local.DataInDB.Select("C_time='" & key & "'").Single()("N1"))
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ANewBetIsStoredWithItsCustomerAndSheet()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            LottoModule.รหัสบุคคลแสดง = "L1"
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()
                    f.DG(2, 1) = "1234"
                    f.DG(2, 2) = "คู่"
                    f.DG.Select(2, 3)
                    f.DG.Select(3, 1)
                    Dim key = f.DG(2, 6)

                    ' One database row, with the customer and the sheet (none chosen yet) the screen keeps for it.
                    Dim saved = LottoModule.connect("SELECT N1, C_Cust, C_Page, NUM_TIME FROM LOTTO_NUMBER_TEMP").Tables(0).Rows.Cast(Of DataRow).Single()
                    Assert.Equal(New Object() {"1234", "L1", "", key}, saved.ItemArray)
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RetypingASavedBetsNumberWithThreeDigitsDeletesTheBet()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            LottoModule.รหัสบุคคลแสดง = "L1"
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()
                    f.DG(2, 1) = "1234"
                    f.DG(2, 2) = "คู่"
                    f.DG.Select(2, 3)
                    f.DG.Select(3, 1)
                    Dim key = f.DG(2, 6)

                    ' A number that isn't four digits wipes the row.
                    f.DG(2, 1) = "123"
                    f.DG.Select(2, 1)
                    f.DG.Select(3, 1)

                    ' The bet it held is gone from the database and from the screen's cache too.
                    Assert.Equal("", f.DG(2, 6))
                    Assert.Equal("0", LottoModule.connect("SELECT COUNT(*) FROM LOTTO_NUMBER_TEMP").Tables(0).Rows(0)(0).ToString())
                    Assert.Empty(LottoModule.data_local.DataInDB.Select("C_time='" & key & "'"))
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClearingASavedBetsNumberDeletesTheBet()
        Dim shownCustomers As String = LottoModule.รหัสบุคคลแสดง, mainName As String = LottoModule.ชื่อเครื่องหลัก
        Using database As New TestDatabase(), closer As New DialogCloser(), folder As New ProgramFolder()
            LottoModule.connect("INSERT INTO cust (รหัสบุคคล, ชื่อบุคคล, แสดง, เบอร์คน) VALUES ('L1', 'Somchai', '1', 'L1')")
            LottoModule.ชื่อเครื่องหลัก = "PC1"
            LottoModule.รหัสบุคคลแสดง = "L1"
            Try
                Using f As New FrmLottoSP4_LAOS
                    f.Show()
                    f.DG(2, 1) = "1234"
                    f.DG(2, 2) = "คู่"
                    f.DG.Select(2, 3)
                    f.DG.Select(3, 1)
                    Dim key = f.DG(2, 6)

                    f.DG(2, 1) = ""
                    f.DG.Select(2, 1)
                    f.DG.Select(3, 1)

                    ' Gone from the database and from the screen's cache.
                    Assert.Equal("0", LottoModule.connect("SELECT COUNT(*) FROM LOTTO_NUMBER_TEMP").Tables(0).Rows(0)(0).ToString())
                    Assert.Empty(LottoModule.data_local.DataInDB.Select("C_time='" & key & "'"))
                End Using
            Finally
                LottoModule.รหัสบุคคลแสดง = shownCustomers
                LottoModule.ชื่อเครื่องหลัก = mainName
            End Try
        End Using
    End Sub

End Class

''' <summary>
''' Bet entry as frmMain1's ButtonItem6 opens it (a new FrmLottoSP4), on a database made by
''' MYSQL.Create_MysqlDatabase with one customer, whose code the login has put in รหัสบุคคลแสดง: a bet
''' typed for a sheet is saved to lotto_buy and shown again when the sheet is chosen again, also by a
''' screen opened later.
''' </summary>
Public Class FrmLottoSP4BetTests
    Implements IDisposable

    Private ReadOnly database As New TestDatabase()
    Private ReadOnly closer As New DialogCloser()
    ' The backup and the screen's state files go where the program runs.
    Private ReadOnly folder As New ProgramFolder()
    Private ReadOnly shownCustomers As String = LottoModule.รหัสบุคคลแสดง
    Private ReadOnly mainName As String = LottoModule.ชื่อเครื่องหลัก
    Private ReadOnly upWithoutDown As Boolean = LottoModule.ระบบบนไม่เอาตัวล่าง
    Private ReadOnly f As FrmLottoSP4

    Public Sub New()
        LottoModule.connect("INSERT INTO my_customer (CUS_ID, CUS_Name_Sname, CUS_Code, CUS_Bank) VALUES ('A1', 'A1', 'Somchai', '5000')")
        LottoModule.connect("INSERT INTO Cdec0_Limit (CUSTNO, Xlimit1) VALUES ('A1', '5000')")
        LottoModule.ชื่อเครื่องหลัก = "PC1"
        LottoModule.รหัสบุคคลแสดง = "A1"
        ' The headings are บน, ล่าง...: FrmSettings3's option that heads up bets ตัวบน is off.
        LottoModule.ระบบบนไม่เอาตัวล่าง = False
        f = New FrmLottoSP4
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        LottoModule.รหัสบุคคลแสดง = shownCustomers
        LottoModule.ชื่อเครื่องหลัก = mainName
        LottoModule.ระบบบนไม่เอาตัวล่าง = upWithoutDown
        folder.Dispose()
        closer.Dispose()
        database.Dispose()
    End Sub

    ''' <summary>Opens the screen; Load runs to its end and fills in the logged-in customer.</summary>
    Private Sub Open()
        f.Show()
        Assert.True(f.Visible)
        Assert.Equal("A1", f.TextBoxX1.Text)
    End Sub

    Private Sub ChooseSheet(ByVal sheet As String)
        f.TextBoxX2.Text = sheet
        FrmLottoSP4Tests.Raise(f.TextBoxX2, "OnLostFocus", EventArgs.Empty)
    End Sub

    ''' <summary>Types the number, Enter, the amounts, and Enter in the last amount box.</summary>
    Private Sub Bet(ByVal number As String, ByVal up As String, ByVal down As String, ByVal tod As String)
        f.Tnum.Text = number
        FrmLottoSP4Tests.Raise(f.Tnum, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        f.Tup.Text = up
        f.Tdown.Text = down
        f.Ttod.Text = tod
        FrmLottoSP4Tests.Raise(f.Ttod, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Function Cells(ByVal ParamArray cellsAt As Integer()()) As Object()
        Return cellsAt.Select(Function(c) f.DG(c(0), c(1))).ToArray()
    End Function

    ''' <summary>The sheet as the grid shows it: the UP heading, the 12 bet, the TOD heading, the 123 bet.</summary>
    Private Sub AssertSheetShown(ByVal id12 As Object, ByVal id123 As Object)
        Assert.Equal(New Object() {"บน", "12", "60", "กลับ", "40", id12, "โต๊ด", "123", "20", id123},
                     Cells({1, 1}, {2, 1}, {2, 3}, {2, 4}, {2, 5}, {2, 6}, {3, 1}, {4, 1}, {4, 3}, {4, 6}))
    End Sub

    <Fact>
    Public Sub ABetTypedForASheetIsSavedAndShownAgainWhenTheSheetIsChosenAgain()
        Open()
        ChooseSheet("1")
        Bet("12", "60", "40", "")
        Bet("123", "", "", "20")

        ' Each bet is a row of lotto_buy with its customer, sheet, workstation and the grid's row id.
        Dim id12 = f.DG(2, 6), id123 = f.DG(4, 6)
        Dim saved = LottoModule.connect("SELECT number, price1, price2, price3, row_mode, user, pers_id, buy_phase, row_id, op FROM lotto_buy ORDER BY number").Tables(0).Rows
        Assert.Equal(New Object() {"12", "60", "กลับ", "40", "บน", "PC1", "A1", "1", id12, "N"}, saved(0).ItemArray)
        Assert.Equal(New Object() {"123", "20", "", "", "เต็ง", "PC1", "A1", "1", id123, "N"}, saved(1).ItemArray)

        ChooseSheet("2")
        Assert.Null(f.DG(2, 1))
        ChooseSheet("1")
        AssertSheetShown(id12, id123)
    End Sub

    <Fact>
    Public Sub AScreenOpenedLaterListsTheSheetsAndShowsTheSavedBetsOfTheOneChosen()
        LottoModule.connect("INSERT INTO count_subcom (cus_id, id, com, sub_id) VALUES ('A1', '2', 'PC1', 2), ('A1', '1', 'PC1', 1), ('B2', '9', 'PC1', 3)")
        ' Rows as CHKROW saves them; the last two are another sheet's and another workstation's.
        LottoModule.connect("INSERT INTO lotto_buy (number, price1, price2, price3, row_mode, user, pers_id, buy_phase, row_id, op) VALUES " &
                            "('123', '20', '', '', 'เต็ง', 'PC1', 'A1', '1', '09:00:02000002', 'N'), ('12', '60', 'กลับ', '40', 'บน', 'PC1', 'A1', '1', '09:00:01000001', 'N'), " &
                            "('45', '10', '', '', 'บน', 'PC1', 'A1', '2', '09:00:03000003', 'N'), ('67', '10', '', '', 'บน', 'PC2', 'A1', '1', '09:00:04000004', 'N')")
        Open()

        ' The customer's sheets in sub_id order, each with its workstation.
        Assert.Equal({"1 PC1", "2 PC1"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray())
        f.ListView2.Items(0).Selected = True
        AssertSheetShown("09:00:01000001", "09:00:02000002")
        Assert.Null(f.DG(5, 1))
    End Sub

    <Fact>
    Public Sub ChangingASavedBetsNumberStoresTheNewNumberUnderTheRowsId()
        Open()
        ChooseSheet("1")
        Bet("12", "60", "", "")
        ' The totals are shown once, as their timer does, before the number is typed over.
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TimerShowSum, New Object() {EventArgs.Empty})
        Dim id = f.DG(2, 6)

        f.DG.Select(2, 1)
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.D1))
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.D3))
        f.DG.Select(3, 1)

        ' The grid, the screen's cache and the database row keep the row id and take the new number.
        Assert.Equal(New Object() {"13", id, "Y"}, Cells({2, 1}, {2, 6}, {2, 9}))
        Dim cached = LottoModule.data_local.DataInDB.Rows(0)
        Assert.Equal(New Object() {"13", id}, {cached("N1"), cached("C_time")})
        Dim row = LottoModule.connect("SELECT number, price1, row_id FROM lotto_buy").Tables(0).Rows.Cast(Of DataRow).Single()
        Assert.Equal(New Object() {"13", "60", id}, row.ItemArray)
    End Sub

    <Fact>
    Public Sub ANumberLeftWithoutItsFirstAmountIsSavedOnceAsANewRow()
        Open()
        ChooseSheet("1")
        Bet("12", "60", "", "")

        ' A labelled number under the bet; its amount is typed, erased, and left empty.
        f.DG(3, 1) = "34"
        f.DG(3, 2) = "โต๊ดกลับ"
        f.DG.Select(3, 3)
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.D5))
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.Back))
        f.DG.Select(4, 1)

        ' The row is stored once under the grid's row id and is not marked as updated.
        Dim id = f.DG(3, 6)
        Assert.Equal(New Object() {"34", "*", "N"}, Cells({3, 1}, {3, 3}, {3, 9}))
        Dim row = LottoModule.connect("SELECT number, price1, row_id FROM lotto_buy WHERE number = '34'").Tables(0).Rows.Cast(Of DataRow).Single()
        Assert.Equal(New Object() {"34", "*", id}, row.ItemArray)
    End Sub

    <Fact>
    Public Sub ATodBetCutToOneDigitLeavesTheSheetAndTheDatabase()
        Open()
        ChooseSheet("1")
        Bet("123", "", "", "20")

        ' Backspace twice leaves "1", which the tod rows don't take, and leaving the row blanks it.
        f.DG.Select(2, 1)
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.Back))
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.Back))
        f.DG.Select(3, 1)

        Assert.DoesNotContain("1", Enumerable.Range(1, f.DG.Rows.Count - 1).Select(Function(r) CStr(f.DG(r, 1))))
        Assert.Equal(0, LottoModule.data_local.DataInDB.Rows.Count)
        Assert.Equal(0, LottoModule.connect("SELECT * FROM lotto_buy").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub AReversedPairOfEqualDigitsIsEnteredOnce()
        Open()
        ChooseSheet("1")
        f.CheckBoxกลับ.Checked = True
        Bet("11", "60", "", "")

        ' "11" reversed is "11" again, so the bet is not entered a second time.
        Assert.Equal(1, Enumerable.Range(1, f.DG.Rows.Count - 1).Count(Function(r) CStr(f.DG(r, 1)) = "11"))
    End Sub

    <Fact>
    Public Sub AReversedThreeDigitNumberWithAllThreeAmountsEntersEveryOtherOrder()
        Open()
        ChooseSheet("1")
        f.CheckBoxกลับ.Checked = True
        Bet("123", "10", "20", "30")

        ' The number and each of its five other orders are in the grid.
        Dim numbers = Enumerable.Range(1, f.DG.Rows.Count - 1).Select(Function(r) CStr(f.DG(r, 1))).ToList()
        For Each n In {"123", "132", "213", "231", "312", "321"}
            Assert.Contains(n, numbers)
        Next
    End Sub

    <Fact>
    Public Sub ClearingASavedBetsNumberRemovesTheBetFromTheSheet()
        Open()
        ChooseSheet("1")
        Bet("12", "60", "", "")

        ' Backspace empties the number, and leaving the row clears it.
        f.DG.Select(2, 1)
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.Back))
        FrmLottoSP4Tests.Raise(f.DG, "OnKeyDown", New KeyEventArgs(Keys.Back))
        f.DG.Select(3, 1)

        Assert.Equal(0, LottoModule.data_local.DataInDB.Rows.Count)
        Assert.Equal(0, LottoModule.connect("SELECT * FROM lotto_buy").Tables(0).Rows.Count)
        ChooseSheet("1")
        Assert.Null(f.DG(2, 1))
    End Sub

End Class

''' <summary>
''' The number finder that FrmLottoSP4's Button22 opens: ordering by row is offered only while the
''' search keeps to one sheet.
''' </summary>
Public Class FormFindNumberTests

    <Fact>
    Public Sub OrderingByRowIsOfferedOnlyForOneSheet()
        Using f As New FormFindNumber
            f.CheckBoxแผ่น.Checked = True
            Assert.True(f.CheckBoxแถว.Enabled)
            f.CheckBoxแถว.Checked = True

            f.CheckBoxแผ่น.Checked = False
            Assert.False(f.CheckBoxแถว.Enabled)
            Assert.False(f.CheckBoxแถว.Checked)
        End Using
    End Sub

End Class
