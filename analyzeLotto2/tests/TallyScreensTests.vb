Imports analyze_Lotto2

''' <summary>
''' The tally screens of the two- and three-digit numbers (CUST_Frm*, Frm3Front): their lists and
''' grids as the user sees them after the totals are built.
''' </summary>
Public Class TallyScreensTests

    ' The entries of the period, as the three-digit screens read them from data_local.
    Private Shared Function H1(ByVal ParamArray rows As String()()) As LocalEntries
        ' Wraps the period's entries as table H1; each row gives num, pay, pay_10334, num_rate and
        ' num_mode_2, in that order.
        Return New LocalEntries("H1", {"num", "pay", "pay_10334", "num_rate", "num_mode_2"}, rows)
    End Function

    <Fact>
    Public Sub TheFilterOfACustomerTallyDropsEmptyRowsAndHidesAPeriodWithNoAmounts()
        Using f As New CUST_Frm2Tod()
            ' The list as ยอดรวม leaves it: a column per period, the totals row last, zeros blank.
            Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
            ' The columns are replaced by a heading column, two period columns and a last one, so
            ' the second period is blank on every row.
            list.Columns.Clear()
            For Each header In {"งวด", "1 / 01/12/2026", "2 / 16/12/2026", "ความ"}
                list.Columns.Add(header, 80)
            Next
            ' Row 00 has amounts, row 01 is blank in every period, and the ความ row holds the
            ' totals.
            For Each row In {({"00", "50", "", "50"}), ({"01", "", "", ""}), ({"ความ", "50", "", "50"})}
                list.Items.Add(New ListViewItem(row))
            Next

            ' The button is clicked as the user would, without showing the form (its Load reads the database).
            FrmLottoSP4Tests.Raise(f.Controls.Find("Button1", True)(0), "OnClick", EventArgs.Empty)

            Dim grid = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
            ' Row 01, with no amount in any period, is dropped; 00 and the totals row stay.
            Assert.Equal({"00", "ความ"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
            ' Only the column of the second period, blank on all three rows, is hidden; the
            ' heading and last columns stay shown.
            Assert.Equal({True, True, False, True}, grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Visible).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TheMembersTwoUpTallyCreditsEachStakeToTheMembersOwnRowAndNoneToAMemberWithoutARow()
        Using db As New TestDatabase(), closer As New DialogCloser()
            ' The screen lists the members by a Level that no code makes; the rows are "Level:name".
            LottoModule.connect("ALTER TABLE member ADD Level VARCHAR(10)")
            ' With Levels 1 and 11, a stake of 11 credited to 1 as well would give row 1 70
            ' instead of 50.
            LottoModule.connect("INSERT INTO member (Level, name) VALUES ('1', 'Som'), ('11', 'Dang')")
            ' Member 7 has no row in member, so its 30 is credited to nobody.
            Using New LocalEntries("data", {"member", "num", "sum", "sum_tod", "type", "Available"},
                                   {"1", "37", "50", "", "คู่บน", ""}, {"11", "37", "20", "", "คู่บน", ""}, {"7", "37", "30", "", "คู่บน", ""})
                Using f As New CUST_Frm2UP_NEW()
                    f.ยอดรวม()

                    Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                    ' Each item reads Level:name, and column 38 holds its credited stake: 50 and
                    ' 20.
                    Assert.Equal({"1:Som|50", "11:Dang|20"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(38).Text).ToArray())
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheMembersTwoDownTallyCreditsNothingToTheFirstMemberForAMemberWithoutAColumn()
        Using db As New TestDatabase(), closer As New DialogCloser()
            ' No code makes the member list; it holds the columns the screen names.
            LottoModule.connect("CREATE TABLE list_member (mem_name VARCHAR(50), rate VARCHAR(20))")
            ' Only Som and Dang are listed, Som first, so column 1 is Som's and column 2 Dang's.
            LottoModule.connect("INSERT INTO list_member VALUES ('Som', '70'), ('Dang', '80')")
            Using New LocalEntries("ACT_Detail_tb", {"mem_name", "num", "price", "price_", "head", "rate_name"},
                                   {"Dang", "37", "20", "", "Rate_name_2ล่าง", ""}, {"Noi", "37", "30", "", "Rate_name_2ล่าง", ""})
                Using f As New CUST_Frm2Down()
                    f.ยอดรวม()

                    Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                    ' Item 37 is number 37; Noi, with no column, adds nothing, so Som's column
                    ' stays blank and Dang's holds 20.
                    Assert.Equal({"", "20"}, {list.Items(37).SubItems(1).Text, list.Items(37).SubItems(2).Text})
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheAgentsThreeDigitTallyCreditsNothingToTheFirstAgentForACustomerWithoutAColumn()
        Using db As New TestDatabase(), closer As New DialogCloser()
            ' No code makes the agents' list; it holds the columns the screen names.
            LottoModule.connect("CREATE TABLE setnumber (data VARCHAR(50), name VARCHAR(50))")
            ' Agent A1 comes first and C3 second, giving columns 1 and 2.
            LottoModule.connect("INSERT INTO setnumber VALUES ('A1', 'Som'), ('C3', 'Dang')")
            Using New LocalEntries("thedata", {"customer", "number", "3g_money", "3t_money", "type", "type3"},
                                   {"C3", "123", "20", "", "3", ""}, {"B2", "123", "30", "", "3", ""})
                Using f As New CUST_Frm3Down()
                    f.ยอดรวม()

                    Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                    ' Customer B2 has no column; its 30 lands nowhere, leaving column 1 blank and
                    ' C3's column at 20.
                    Assert.Equal({"", "20"}, {list.Items(123).SubItems(1).Text, list.Items(123).SubItems(2).Text})
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheSellersThreeDigitTallyCreditsNothingToTheFirstSellerForAVendorWithoutAColumn()
        Using db As New TestDatabase(), closer As New DialogCloser()
            ' No code makes the sellers' tickets table; it holds the columns the screen names.
            LottoModule.connect("CREATE TABLE user_pay_ticket (user_name VARCHAR(50), groupTicket VARCHAR(20))")
            ' Som's row comes first, so Dang's amounts go to column 2.
            LottoModule.connect("INSERT INTO user_pay_ticket VALUES ('Som', '3บน'), ('Dang', '3บน')")
            Using New LocalEntries("user_pay_ticket", {"vendor", "number", "amount", "amount_kamra", "groupTicket", "type"},
                                   {"Dang", "123", "20", "", "3บน", ""}, {"Noi", "123", "30", "", "3บน", ""})
                Using f As New CUST_Frm3Tod()
                    f.ยอดรวม()

                    Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                    ' Vendor Noi has no column, so its 30 is dropped rather than given to Som in
                    ' column 1.
                    Assert.Equal({"", "20"}, {list.Items(123).SubItems(1).Text, list.Items(123).SubItems(2).Text})
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheFrontThreeDigitTilesAddTheirNumbersAndPassOverTwoDigitOnes()
        ' Entries of three, two and five digits, all with rate label สอง.
        Using H1({"123", "50", "", "สอง", ""}, {"12", "20", "", "สอง", ""}, {"12345", "30", "", "สอง", ""})
            Using f As New Frm3Front()
                f.ยอดรวม()

                Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                ' The 50 of 123 and the 30 of 12345 both land on item 123: 50 + 30 = 80.
                Assert.Equal("80", list.Items(123).SubItems(2).Text)
                ' The two-digit 12 is passed over, so its 20 reaches neither item 12 nor the
                ' total.
                Assert.Equal("0", list.Items(12).SubItems(2).Text)
                Assert.Equal("80", f.Tnet.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheFrontExportCountsTheRateFPairsAndTheirReversesAndPassesOverThreeDigitNumbers()
        ' 37 carries pay 40 and pay_10334 10 under rate F; 456 has three digits.
        Using H1({"37", "40", "10", "F", ""}, {"456", "30", "", "F", ""})
            Using f As New Frm3Front()
                f.ยอดส่งออก()

                Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                ' The pay goes to 37 and the pay_10334 to its reverse, 73.
                Assert.Equal({"40", "10"}, {list.Items(37).SubItems(2).Text, list.Items(73).SubItems(2).Text})
                ' Tnet is 40 + 10 = 50; the 30 of 456 is not counted.
                Assert.Equal("50", f.Tnet.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AThreeDigitPermutedBetWithNoThreeDigitTopRowIsPassedOnWhole()
        Using f As New Frm_สู้รวม()
            ' A keep of 1 for permuted three-digit bets.
            f.Keep3tod.Text = "1"
            ' Number 123 with 10, and no three-digit top row.
            f.L3tod.Items.Add("123").SubItems.Add("10")

            f.เก็บ3ตัวโต๊ด()

            ' The kept row reads number 123, kept 0 and the whole 10 passed on.
            Assert.Equal({"123", "0", "10"}, f.L3tod_KEEP.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(c) c.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TheTwoDigitTodExportAddsAFloatingEntryToEachOfTheTenDoubles()
        ' A ลอย entry of 100 and an entry of 30 on 12, both with rate โต๊ด.
        Using New LocalEntries("TABLE_MEMBER3", {"c0", "c1", "c2", "number", "price1", "price2", "rate", "rate1"},
                               {"", "", "", "ลอย", "100", "", "โต๊ด", ""}, {"", "", "", "12", "30", "", "โต๊ด", ""})
            Using f As New Frm3Backtod()
                ' Not shown, so its Load leaves keep at 0 and every total is shown whole.
                f.ยอดส่งออก()

                Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
                ' Each double, 00 to 99, gets the floating 100; 12 gets 30, and 10, neither a
                ' double nor entered, stays 0.
                Assert.Equal({"100", "100", "30", "0"}, {list.Items(0).SubItems(2).Text, list.Items(99).SubItems(2).Text, list.Items(12).SubItems(2).Text, list.Items(10).SubItems(2).Text})
                ' Ten doubles of 100 plus 30 give 1030, shown with a group separator and two
                ' decimals.
                Assert.Equal("1,030.00", f.Tnet.Text)
            End Using
        End Using
    End Sub

End Class
