''' <summary>
''' Shows, for each three-digit number from 000 to 999, how much of its total stake is above a cap,
''' and records that excess as cut amounts under a new bill. Load reads the default cap and the
''' per-number caps, and then a one-shot timer calls ยอดรวม. ยอดรวม fills ListViewEx1 with 1000
''' rows, adds the rows of data_local's DataInReport table into them and subtracts each cap.
''' Selecting a row lists, in ListViewEx2, the entries behind that number and how its excess is
''' shared among them. CUT repeats that split for each row with a positive excess, writes each share
''' to keep2 through INSERT_KEEP, and then goes to printing or to FormLaosLine.
''' </summary>
Public Class Frm3UP_CUT
    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    ''' <summary>
    ''' Default cap per number, read from data_pay in Load; a number with its own row in SETONLY
    ''' uses that row's price instead.
    ''' </summary>
    Dim keep As Decimal = 0
    ''' <summary>
    ''' Rows of set_percent_num2, matched on f_num against a row's zero-padded number text; Load
    ''' fills it before the timer runs ยอดรวม, which reads it.
    ''' </summary>
    Dim SETONLY As DataSet = Nothing

    ''' <summary>
    ''' Each shortcut is reported as handled after it runs; other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1 goes through CUT, so it asks the same confirmation as Button1.
        If keyData = Keys.F1 Then

            CUT()
            Return True

        ElseIf keyData = Keys.F2 Then
            เรียงเลข()
            Return True
        ElseIf keyData = Keys.F3 Then
            เรียงเงิน()
            Return True
        ElseIf keyData = Keys.F4 Then
            ปัดขึ้น()
            Return True
        ElseIf keyData = Keys.F5 Then
            ปัดลง()
            Return True
        ElseIf keyData = Keys.Escape Then
            cc()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Public Sub setHead()
        Dim d As DataSet = connect("select * FROM headtext")
        If d.Tables(0).Rows.Count <> 0 Then
            ' + binds tighter than &, so the stored text is raised by one before it is joined: a
            ' stored 41 shows as บิล 42. An empty headtext table gives บิล 1.
            Label1.Text = "บิล " & d.Tables(0).Rows(0)("text") + 1
        Else

            Label1.Text = "บิล 1"

        End If
    End Sub


    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setHead()
        Dim dataset As DataSet
        dataset = connect("select * from data_pay where id_pay='1'")


        ' Rows(0) needs data_pay to hold a row with id_pay 1, otherwise Load throws here.
        keep = CDec(dataset.Tables(0).Rows(0)("totalpay"))


        SETONLY = connect("SELECT * FROM  set_percent_num2")

        TextBoxKeep.Text = keep
        ' The totals are built on the first timer tick, after Load has returned.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Appends each res row to DataInReport with its mul negated, so amounts in res offset the
    ''' stakes when ยอดรวม sums the table.
    ''' </summary>
    Public Sub ลบยอดส่งออก()
        Dim DATA1 As DataSet = connect("SELECT num,mul FROM  res  ")

        For i As Integer = 0 To DATA1.Tables(0).Rows.Count - 1
            data_local.DataInReport.AddDataInReportRow(DATA1.Tables(0).Rows(i).Item("num"), DATA1.Tables(0).Rows(i).Item("mul") * -1, "", "", "0", "", "", "")
        Next
    End Sub
    Public Sub load_load_keep2()
        ' Cleared first so that repeated calls do not double the rows taken from today's keep2
        ' entries of type ตัด.
        data_local.DataKEEP2.Rows.Clear()
        Dim DATA1 As DataSet = connect("SELECT * FROM keep2 where date(sdate)=curdate() and type='ตัด'")
        For i As Integer = 0 To DATA1.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(DATA1.Tables(0).Rows(i).Item("f_num"), DATA1.Tables(0).Rows(i).Item("price"), DATA1.Tables(0).Rows(i).Item("count"))
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds ListViewEx1 from scratch, sums DataInReport into it, and then replaces each amount
    ''' with its excess over that number's cap, leaving the grand total in Tnet.
    ''' </summary>
    Public Sub ยอดรวม(Optional title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "ประมวณ"
        PanelEx1.Visible = True
        Label1.Text = title

        Me.Text = title

        With ListViewEx1

            .BeginUpdate()

            .Items.Clear()
            Application.DoEvents()

            PanelEx1.Text = "เพิ่มเลข"


            ' Rows are added in numeric order, so a row's index equals its number. The summing
            ' loop below relies on this, and it holds because the list is cleared and refilled
            ' before any sort.
            For i As Integer = 0 To 999

                Dim num As Integer = .Items.Count
                .Items.Add(Format(i, "000") & " ชุด")
                ' Sub-items are 0 for the label, 1 left blank, 2 for the amount and 3 for the
                ' padded number text.
                .Items(num).SubItems.Add("")
                .Items(num).SubItems.Add("0")
                .Items(num).SubItems.Add(Format(i, "000"))
            Next

            ลบยอดส่งออก()
            ' data_local now also holds the negative res rows that were just added.
            Dim DATA1 As DataSet = data_local
            PanelEx1.Text = "คำนวณยอด"
            Application.DoEvents()

            Dim count As Integer = DATA1.Tables("DataInReport").Rows.Count

            Dim c2 As String
            Dim m As String

            For j As Integer = 0 To DATA1.Tables("DataInReport").Rows.Count - 1
                c2 = DATA1.Tables("DataInReport").Rows(j).Item("num2")

                m = ""

                Dim p As Decimal = Nothing
                Dim p1 As Decimal = Nothing

                ' Keeps characters 1 to 3 of num2 and drops the first: for example 9047x gives
                ' 047, which goes to row 47.
                c2 = c2(1) & c2(2) & c2(3)

                If DATA1.Tables("DataInReport").Rows(j).Item("price").ToString <> "" Then
                    p = DATA1.Tables("DataInReport").Rows(j).Item("price")

                End If

                If DATA1.Tables("DataInReport").Rows(j).Item("price1").ToString <> "" Then
                    p1 = DATA1.Tables("DataInReport").Rows(j).Item("price1")

                End If

                ' Entries whose num2 is exactly four characters long are left out of the totals.
                If DATA1.Tables("DataInReport").Rows(j).Item("num2").ToString.Length = 4 Then
                    'ถ้าเป็นเลขรอบ
                Else


                    If IsNumeric(c2) Then
                        Dim num1p As Decimal = 0
                        Dim set1 As String = DATA1.Tables("DataInReport").Rows(j).Item("set_").ToString

                        ' The price is scaled by the multiplier that GET_จำนวนชุดลาว returns for
                        ' the entry's set_ value; a price of 20 with a multiplier of 3 adds 60.
                        num1p = GET_จำนวนชุดลาว(set1)

                        p = p * num1p

                        ' CInt(c2) picks the row by index, which is valid only while the rows are
                        ' still in 000 to 999 order.
                        .Items(CInt(c2)).SubItems(2).Text = CDec(.Items(CInt(c2)).SubItems(2).Text) + p

                        .Items(CInt(c2)).SubItems(0).Text = c2 & " ชุด" & .Items(CInt(c2)).SubItems(2).Text


                    End If
                End If
            Next

            Application.DoEvents()

            Dim ii As Decimal = Nothing
            PanelEx1.Text = "รวมยอด"
            For i As Integer = 0 To .Items.Count - 1


                ' The cap for this row is keep by default, replaced by the first SETONLY price
                ' whose f_num equals the padded number; such rows are shaded dark.
                Dim maxMoney As Decimal = keep
                Dim BG As Boolean = False
                For a As Integer = 0 To SETONLY.Tables(0).Rows.Count - 1

                    If SETONLY.Tables(0).Rows(a).Item("f_num") = ListViewEx1.Items(i).SubItems(3).Text Then
                        maxMoney = SETONLY.Tables(0).Rows(a).Item("price")
                        BG = True
                        Exit For
                    End If

                Next


                If BG Then ListViewEx1.Items(i).BackColor = Color.FromArgb(32, 32, 32)

                ' Only the part above the cap is kept. With a cap of 500 and a total of 1200 the
                ' row shows 700 in crimson; a total at or under the cap becomes 0.
                If CDec(ListViewEx1.Items(i).SubItems(2).Text) > maxMoney Then

                    .Items(i).SubItems(2).Text = CDec(.Items(i).SubItems(2).Text) - maxMoney

                    .Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด" & ListViewEx1.Items(i).SubItems(2).Text

                    .Items(i).ForeColor = Color.Crimson
                Else

                    .Items(i).SubItems(2).Text = 0

                    .Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด" & 0

                End If

                ' ii accumulates the excess of every row for Tnet.
                ii = ii + CDec(.Items(i).SubItems(2).Text)

                If CDec(.Items(i).SubItems(2).Text) = 0 Then
                    .Items(i).ForeColor = Color.Green
                End If

                ' Fewer spaces go before longer amounts so the amounts line up in the label.
                ' Amounts longer than eight characters keep the label set above.
                If .Items(i).SubItems(2).Text.Length = 1 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด     " & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 2 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด   " & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 3 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด  " & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 4 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด " & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 5 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด " & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 6 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด" & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 7 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด" & CDec(.Items(i).SubItems(2).Text)
                ElseIf .Items(i).SubItems(2).Text.Length = 8 Then
                    .Items(i).SubItems(0).Text = .Items(i).SubItems(3).Text & " ชุด" & CDec(.Items(i).SubItems(2).Text)
                End If

            Next

            Tnet.Text = Format(ii, "#,##0")

            PanelEx1.Visible = False
            .EndUpdate()

        End With

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CUT()
    End Sub
    ''' <summary>
    ''' Asks for confirmation and refuses when the total excess is 0. It then splits and stores each
    ''' row's excess under one bill number, one timestamp and a count of 1, and finally prints or
    ''' opens FormLaosLine before closing the form.
    ''' </summary>
    Public Sub CUT()
        ' The bill number comes from get_id on report_2up.num_bill and replaces the heading that
        ' setHead showed.
        Dim IDBill As String = get_id("report_2up", "num_bill")
        ' y is True when the user answers No.
        Dim y As Boolean = MessageBox.Show("บิลที่ " & IDBill & " ส่งออกจริง ใช่หรือไม่ ", "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = System.Windows.Forms.DialogResult.No
        If y Then Exit Sub

        ' Compares the formatted text, so only an exact "0" stops here.
        If Tnet.Text = "0" Then
            MessageBox.Show("-_-", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Label1.Text = "บิล " & IDBill

        PanelEx1.Visible = True
        PanelEx1.Text = "ตัด"

        LOG("ตัดเลข 2 บน บิล " & IDBill, True)


        Dim DATA1 As Integer = ListViewEx1.Items.Count
        Dim CHART As String = 1

        ' One timestamp is taken before the loop, so every keep2 row of this bill shares the same
        ' sdate.
        Dim XDATE As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")

        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            PanelEx1.Text = "ตัดเลข " & i + 1 & " ถึง " & DATA1


            ' Rows with no excess are skipped. ตัดยอด3ตัว gets the row index rather than the
            ' number, so it finds the right row whatever sort is in force.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then


                ตัดยอด3ตัว(i, IDBill, CHART, XDATE)

                Application.DoEvents()

            End If

        Next
        PanelEx1.Visible = False

        Formถามส่งออกลาว.ShowDialog()

        ' If REPORT1 is checked, the bill is printed with its heading and total; otherwise the
        ' rows are passed to FormLaosLine.
        If Formถามส่งออกลาว.REPORT1.Checked Then
            Call PrintReport.Print_ส่งออกลาว(CInt(IDBill), Label1.Text, Tnet.Text)
        Else
            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()
        End If

        Me.Close()
    End Sub



    ''' <summary>
    ''' Rebuilds ListViewEx2 with the entries behind one ListViewEx1 row, sorts them, spreads the
    ''' row's excess across them in that order, and stores each share through INSERT_KEEP. It
    ''' follows the same steps as ListViewEx1_SelectedIndexChanged, so ListViewEx2 ends up showing
    ''' the last row processed.
    ''' </summary>
    Public Sub ตัดยอด3ตัว(ByVal inddex As Integer, ByVal idd As Integer, ByVal ชุด As String, ByVal เวลา As String)




        If inddex = -1 Then Exit Sub
        ListViewEx2.Items.Clear()
        ListViewEx2.ListViewItemSorter = Nothing

        With ListViewEx2

            Dim DATA1 As DataSet = data_local

            For i As Integer = 0 To DATA1.Tables("DataInReport").Rows.Count - 1


                ' Unlike in ยอดรวม, c2 stays the full num2 here, so ListViewEx2 keeps one line per
                ' distinct num2 string.
                Dim c2 As String = DATA1.Tables("DataInReport").Rows(i).Item("num2")

                Dim m As String = ""

                Dim p As Decimal = Nothing
                Dim p1 As Decimal = Nothing

                If DATA1.Tables("DataInReport").Rows(i).Item("price").ToString <> "" Then
                    p = DATA1.Tables("DataInReport").Rows(i).Item("price")

                End If

                If DATA1.Tables("DataInReport").Rows(i).Item("price1").ToString <> "" Then
                    p1 = DATA1.Tables("DataInReport").Rows(i).Item("price1")

                End If

                If DATA1.Tables("DataInReport").Rows(i).Item("num2").ToString.Length = 4 Then
                    'ถ้าเป็นเลขรอบ
                Else
                    If IsNumeric(c2) Then

                        Dim num1p As Decimal = 0
                        Dim set1 As String = DATA1.Tables("DataInReport").Rows(i).Item("set_").ToString

                        num1p = GET_จำนวนชุดลาว(set1)

                        p = p * num1p

                        ' The three characters become an Integer, which drops leading zeros, and
                        ' the test below compares numerically, so 047 matches a row whose number
                        ' text is 047.
                        Dim iddddindex As Integer = c2(1) & c2(2) & c2(3)

                        ' Entries for other numbers jump to c, the end of the loop body.
                        If iddddindex <> ListViewEx1.Items(inddex).SubItems(3).Text Then GoTo c

                        Dim s As Integer = -1

                        ' A linear search merges entries that have the same num2 text by adding
                        ' their scaled prices.
                        For j As Integer = 0 To ListViewEx2.Items.Count - 1

                            If ListViewEx2.Items(j).SubItems(0).Text = c2 Then
                                s = j
                                Exit For
                            End If

                        Next

                        If s = -1 Then

                            ListViewEx2.Items.Add(c2)

                            ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(CDec(p))

                            ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")


                        Else
                            ListViewEx2.Items(s).SubItems(1).Text = CDec(ListViewEx2.Items(s).SubItems(1).Text) + p

                        End If
                    End If
                End If
c:

            Next

            Dim rwin As Integer = 0
            Dim o As ColumnHeader = .Columns(rwin)

            ' Column 0 holds the num2 text; RadioButton1 chooses descending order, otherwise the
            ' order is ascending.
            Dim so As SortOrder = If(RadioButton1.Checked, Windows.Forms.SortOrder.Descending, Windows.Forms.SortOrder.Ascending)

            .ListViewItemSorter = New ListViewComparer(rwin, so)

            'Run our sort by calling Sort on the ListView.
            .Sort()

            ' _total starts at the row's excess and is spent down the sorted list.
            Dim _total As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text
            'ตัดยอด ตัวที่ 2 เพื่อคิด
            'ไม่ตัดจะได้
            ' เลข

            For i As Integer = 0 To .Items.Count - 1
                ' Each entry takes the smaller of its own amount and what is left. With 700 left
                ' and entries of 500 and 400, the first takes 500 (pink, its whole amount) and the
                ' second takes 200 (gold, part of it), and the loop stops at 0. Entries after that
                ' keep an empty share.
                If .Items(i).SubItems(1).Text >= _total Then
                    .Items(i).SubItems(2).Text = _total

                    _total = 0
                Else
                    .Items(i).SubItems(2).Text = .Items(i).SubItems(1).Text
                    _total = _total - CDec(.Items(i).SubItems(1).Text)

                End If

                If .Items(i).SubItems(1).Text = .Items(i).SubItems(2).Text Then
                    .Items(i).BackColor = Color.LightPink
                ElseIf .Items(i).SubItems(2).Text <> "" Then
                    .Items(i).BackColor = Color.Gold
                End If

                ' Nothing for a Decimal is 0, so this ends the loop once the excess is used up.
                If _total = Nothing Then Exit For

            Next

            For i As Integer = 0 To .Items.Count - 1

                ' Only entries that received a share are passed on, each tagged ตัด with the bill
                ' id, count and timestamp from CUT.
                If .Items(i).SubItems(2).Text <> "" Then
                    INSERT_KEEP(idd, "ตัด", .Items(i).SubItems(0).Text, .Items(i).SubItems(2).Text, ชุด, เวลา)

                End If

            Next

        End With

    End Sub


    ''' <summary>
    ''' Writes one keep2 row; an empty price, or one not above 0, writes nothing. Each value goes
    ''' through MySqlHelper.EscapeString before it is put into the quoted SQL text.
    ''' </summary>
    Public Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)

        If Sprice = "" Then
            Exit Sub
        Else


            If CDec(Sprice) > 0 Then
                connect("INSERT INTO keep2(id,type,f_num,price,count,sdate) " & _
                       "VALUES ('" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(SID) & "','" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Smode) & "','" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(SNUM) & "','" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Sprice) & "','" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(ccount) & "','" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(ddate) & "')")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sorts ListViewEx1 ascending by the number column (3) through ListViewComparer.
    ''' </summary>
    Public Sub เรียงเลข()

        With ListViewEx1

            Dim ColumnIndex As Integer = 3

            Dim o As ColumnHeader = .Columns(ColumnIndex)

            Dim s As SortOrder = Windows.Forms.SortOrder.Ascending

            .ListViewItemSorter = New ListViewComparer(ColumnIndex, [s])

            'Run our sort by calling Sort on the ListView.
            .Sort()

        End With
    End Sub

    ''' <summary>
    ''' Sorts by the amount column (2), descending; Timer1_Tick calls this once the totals are
    ''' built.
    ''' </summary>
    Public Sub เรียงเงิน()

        With ListViewEx1

            Dim ColumnIndex As Integer = 2

            Dim o As ColumnHeader = .Columns(ColumnIndex)

            Dim s As SortOrder = Windows.Forms.SortOrder.Descending

            .ListViewItemSorter = New ListViewComparer(ColumnIndex, [s])

            'Run our sort by calling Sort on the ListView.
            .Sort()

        End With

    End Sub

    ''' <summary>
    ''' Shared by the Escape key and Button4.
    ''' </summary>
    Public Sub cc()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick run once. It builds the totals with the setHead
        ' heading as the title, sorts by amount, and maximizes the form on screens 768 pixels tall
        ' or less.
        Timer1.Enabled = False
        ยอดรวม(Label1.Text)
        เรียงเงิน()
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เรียงเลข()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        เรียงเงิน()
    End Sub
    ''' <summary>
    ''' Shows in ListViewEx2 how the selected row's excess would be split among its entries. It uses
    ''' the same steps as ตัดยอด3ตัว but stores nothing.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

        Dim inddex As Integer = -1
        ' SelectedItems(0) throws when nothing is selected, as happens when the selection is
        ' cleared. The index then stays -1 and the method returns.
        Try
            inddex = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception

        End Try

        If inddex = -1 Then Exit Sub
        ListViewEx2.Items.Clear()
        ListViewEx2.ListViewItemSorter = Nothing

        With ListViewEx2

            Dim DATA1 As DataSet = data_local

            For i As Integer = 0 To DATA1.Tables("DataInReport").Rows.Count - 1


                Dim c2 As String = DATA1.Tables("DataInReport").Rows(i).Item("num2")

                Dim m As String = ""

                Dim p As Decimal = Nothing
                Dim p1 As Decimal = Nothing

                If DATA1.Tables("DataInReport").Rows(i).Item("price").ToString <> "" Then
                    p = DATA1.Tables("DataInReport").Rows(i).Item("price")

                End If

                If DATA1.Tables("DataInReport").Rows(i).Item("price1").ToString <> "" Then
                    p1 = DATA1.Tables("DataInReport").Rows(i).Item("price1")

                End If

                If DATA1.Tables("DataInReport").Rows(i).Item("num2").ToString.Length = 4 Then
                    'ถ้าเป็นเลขรอบ
                Else

                    If IsNumeric(c2) Then

                        Dim num1p As Decimal = 0
                        Dim set1 As String = DATA1.Tables("DataInReport").Rows(i).Item("set_").ToString

                        num1p = GET_จำนวนชุดลาว(set1)

                        p = p * num1p

                        Dim iddddindex As Integer = c2(1) & c2(2) & c2(3)

                        If iddddindex <> ListViewEx1.Items(inddex).SubItems(3).Text Then GoTo c

                        Dim s As Integer = -1

                        For j As Integer = 0 To ListViewEx2.Items.Count - 1

                            If ListViewEx2.Items(j).SubItems(0).Text = c2 Then
                                s = j
                                Exit For
                            End If

                        Next

                        If s = -1 Then

                            ListViewEx2.Items.Add(c2)

                            ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(CDec(p))

                            ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")


                        Else
                            ListViewEx2.Items(s).SubItems(1).Text = CDec(ListViewEx2.Items(s).SubItems(1).Text) + p

                        End If
                    End If
                End If
c:

            Next

            Dim rwin As Integer = 0
            Dim o As ColumnHeader = .Columns(rwin)

            Dim so As SortOrder = If(RadioButton1.Checked, Windows.Forms.SortOrder.Descending, Windows.Forms.SortOrder.Ascending)

            'Run our sort by calling Sort on the ListView.
            .ListViewItemSorter = New ListViewComparer(rwin, so)
            .Sort()

            Dim _total As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text
            'ตัดยอด ตัวที่ 2 เพื่อคิด
            'ไม่ตัดจะได้
            ' เลข

            For i As Integer = 0 To .Items.Count - 1
                If .Items(i).SubItems(1).Text >= _total Then
                    .Items(i).SubItems(2).Text = _total

                    _total = 0
                Else
                    .Items(i).SubItems(2).Text = .Items(i).SubItems(1).Text
                    _total = _total - CDec(.Items(i).SubItems(1).Text)

                End If

                If .Items(i).SubItems(1).Text = .Items(i).SubItems(2).Text Then
                    .Items(i).BackColor = Color.LightPink
                ElseIf .Items(i).SubItems(2).Text <> "" Then
                    .Items(i).BackColor = Color.Gold
                End If

                If _total = Nothing Then Exit For

            Next
        End With
    End Sub

    ''' <summary>
    ''' Reruns the selection handler so the breakdown is sorted again in the new direction; any
    ''' exception from it is ignored.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            ListViewEx1_SelectedIndexChanged(ListViewEx1, Nothing)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rounds each positive amount up to a whole number, for example 700.25 to 701, then refreshes
    ''' the labels and the total.
    ''' </summary>
    Public Sub ปัดขึ้น()


        For i As Integer = 0 To ListViewEx1.Items.Count - 1


            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then

                ListViewEx1.Items(i).SubItems(2).Text = Math.Ceiling(CDec(ListViewEx1.Items(i).SubItems(2).Text))



            End If


        Next
        รวมยอก()
    End Sub
    ''' <summary>
    ''' Works like ปัดขึ้น but rounds down, for example 700.75 to 700.
    ''' </summary>
    Public Sub ปัดลง()


        For i As Integer = 0 To ListViewEx1.Items.Count - 1


            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then

                ListViewEx1.Items(i).SubItems(2).Text = Math.Floor(CDec(ListViewEx1.Items(i).SubItems(2).Text))



            End If


        Next
        รวมยอก()
    End Sub

    ''' <summary>
    ''' Recomputes every label and the Tnet total from the amount column as it stands, without
    ''' applying the caps again.
    ''' </summary>
    Public Sub รวมยอก()
        Dim ii As Decimal = Nothing


        For i As Integer = 0 To ListViewEx1.Items.Count - 1


            ' Strips _ and * from the amount text before it is measured and converted.
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace("_", "").Replace("*", "")



            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด     " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " ชุด" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

            ' Zero rows turn green; rows above zero keep their current colour.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i).ForeColor = Color.Green
            End If

            ii = ii + CDec(ListViewEx1.Items(i).SubItems(2).Text)

        Next

        Tnet.Text = Format(ii, "#,##0").Replace("_", "").Replace("*", "")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ปัดขึ้น()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ปัดลง()
    End Sub
End Class
