' Works out, for each two-digit number 00 to 99, how much of its bet total goes over a keep limit,
' and writes that excess out as LAOGCUT rows. On load, the default limit comes from KEEP2 and
' per-number limits come from t_ONLY. A one-shot timer then runs ยอดรวม, which adds the
' rate-weighted b amounts of data_local's DataReport_ rows into ListViewEx1 and subtracts the
' limit from each number. Selecting a number previews, in ListViewEx2, how its excess is shared
' over its users. CUT applies that same sharing to every number with excess through ตัดยอด and
' INSERT_KEEP. ListViewEx1 columns are: display label, an empty column, the amount as text, and
' the two-digit number.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Public Class Frm2BACK_CUT
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const DataReport_ As String = "DataReport_"

    ''' <summary>
    ''' keep is the default limit per number, read from KEEP2 when the form loads; pay and per are
    ''' not read in this form.
    ''' </summary>
    Dim pay, per, keep As Decimal
    ''' <summary>
    ''' Rows of t_ONLY with a nonzero rate_out; each one replaces keep as the limit for the number
    ''' whose id it carries.
    ''' </summary>
    Dim SETONLY As DataSet = Nothing
    ''' <summary>
    ''' Keyboard shortcuts run the same actions as the buttons: F1 cuts like Button1, F2 and F3 sort
    ''' like Button2 and Button3, F4 and F5 round like Button5 and Button6, and Escape closes like
    ''' Button4.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Each key below is reported as handled after its action; other keys go on to the base
        ' handling.
        If keyData = Keys.F1 Then
            CUT()
            Return True

        ElseIf keyData = Keys.F2 Then
            เรียงเลข()
            Return True
        ElseIf keyData = Keys.F3 Then
            เรียงเงิน()
            Return True

        ElseIf keyData = Keys.Escape Then
            cc()
            Return True
        ElseIf keyData = Keys.F4 Then
            ปัดขึ้น()
            Return True

        ElseIf keyData = Keys.F5 Then
            ปัดลง()
            Return True

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    Public Sub setHead()
        ' Shows the next round by adding 1 to the newest runno row's LAOG.VERSION value; + binds
        ' tighter than &, so a value of 41 displays as 42.
        Dim ds As DataSet = connect("select * from runno order by  id desc")
        If ds.Tables(0).Rows.Count <> 0 Then
            Label1.Text = "รอบ 2 ล่าง ส่งออก งวดที่ " & ds.Tables(0).Rows(0)(LAOG.VERSION) + 1
        Else
            Label1.Text = "รอบส่งออก"
        End If

    End Sub
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setHead()
        ' Rows(0) needs KEEP2 to hold at least one row, or loading fails here.
        Dim ds As DataSet = connect("select * from KEEP2")
        keep = ds.Tables(0).Rows(0)("ยอกเก็บรวม")
        SETONLY = connect("select *from t_ONLY where rate_out<>0  ")
        TextBoxKeep.Text = keep
        ' The heavy loading is left to Timer1_Tick, so it runs after Load has returned rather than
        ' inside it.
        Timer1.Enabled = True
    End Sub
    Sub ลบยอดส่งออก()
        ' Each LAOGCUT record not yet marked 'cut' becomes a row whose amount is negated, e.g. 200
        ' becomes -200, appended to data_local's DataInReport table under the label
        ' ยอดการเคลื่อนไหว.
        Dim ds1 As DataSet = connect("select *  FROM `LAOGCUT` WHERE `STATUS`<>'cut' order by id asc")
        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1

            data_local.DataInReport.AddDataInReportRow(ds1.Tables(0).Rows(i)("id_user"), ds1.Tables(0).Rows(i)("ยอดเงินย้อนหลัง") * -1, "", "", "ยอดการเคลื่อนไหว", "", "", "")

        Next
    End Sub
    Sub load_load_keep2()
        ' Clears DataKEEP2 first, so each call replaces its contents with one row per
        ' back_cut_budget record rather than adding to them.
        LottoModule.data_local.DataKEEP2.Rows.Clear()
        Dim ds1 As DataSet = LottoModule.connect("select * from back_cut_budget")
        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1

            LottoModule.data_local.DataKEEP2.AddDataKEEP2Row(ds1.Tables(0).Rows(i)("s_id"), ds1.Tables(0).Rows(i)("Smode"), ds1.Tables(0).Rows(i)("Sprice"))

        Next

    End Sub
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")

        PanelEx1.Text = "กำลังโหลดข้อมูล"
        PanelEx1.Visible = True

        Label1.Text = title
        Me.Text = title
        ' BeginUpdate holds back repainting while 100 rows are rebuilt; the matching EndUpdate is
        ' at the end of this method.
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        PanelEx1.Text = "ติดลบ"

        ' Builds rows 00 to 99 in order, so a row's index equals its number; the totalling loop
        ' below depends on this to find a row with CInt(sub_id).
        For i As Integer = 0 To 99

            With ListViewEx1
                Dim r As Integer = .Items.Count
                .Items.Add(Format(i, "00") & ".")
                .Items(r).SubItems.Add("")
                .Items(r).SubItems.Add("0")
                .Items(r).SubItems.Add(Format(i, "00"))
            End With

        Next
        ลบยอดส่งออก()
        Dim ds As DataSet = data_local
        PanelEx1.Text = "ตัดยอด"
        Application.DoEvents()
        Dim rowss As Object = ds.Tables(DataReport_).Rows.Count
        For i As Integer = 0 To ds.Tables(DataReport_).Rows.Count - 1
            Dim sub_id As String = ds.Tables(DataReport_).Rows(i)("id_user")
            Dim ยอดโพย As String = ""
            Dim D1, D2 As Decimal
            D1 = Nothing : D2 = Nothing
            ' Keeps only the third and fourth characters of id_user as the two-digit number, so
            ' id_user must have at least four characters or Chars throws.
            sub_id = sub_id.Chars(2) & sub_id.Chars(3)
            If Not ds.Tables(DataReport_).Rows(i)("b").ToString = "" Then
                D1 = ds.Tables(DataReport_).Rows(i)("b")
            End If
            If Not ds.Tables(DataReport_).Rows(i)("jame").ToString = "" Then
                D2 = ds.Tables(DataReport_).Rows(i)("jame")
            End If

            ' Rows whose id_user is exactly four characters long are skipped; only longer ids are
            ' added into the totals.
            If ds.Tables(DataReport_).Rows(i)("id_user").ToString.Length = 4 Then
                Continue For
            End If
            If IsNumeric(sub_id) Then
                ' The b amount is multiplied by the rate derived from betrate; e.g. b 12.5 at rate
                ' 2 adds 25 to the number's amount column.
                Dim rate As Decimal = GET_จำนวนชุดลาว(ds.Tables(DataReport_).Rows(i)("betrate").ToString)

                D1 *= rate
                ListViewEx1.Items(CInt(sub_id)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(sub_id)).SubItems(2).Text) + D1
                ListViewEx1.Items(CInt(sub_id)).SubItems(0).Text = sub_id & "." & ListViewEx1.Items(CInt(sub_id)).SubItems(2).Text

            End If
        Next
        Application.DoEvents()

        Dim total As Decimal = Nothing
        PanelEx1.Text = "ลบยอดส่งออก"
        For I As Integer = 0 To ListViewEx1.Items.Count - 1

            ' Starts from the default limit keep; a matching t_ONLY row replaces it with its
            ' rate_out, and that number's row is shaded dark.
            Dim คงเหลือ As Decimal
            คงเหลือ = keep
            Dim findi As Boolean = False
            For si As Integer = 0 To SETONLY.Tables(0).Rows.Count - 1
                If SETONLY.Tables(0).Rows(si)("id") = ListViewEx1.Items(I).SubItems(3).Text Then
                    คงเหลือ = SETONLY.Tables(0).Rows(si)("rate_out")
                    findi = True
                    Exit For
                End If


            Next

            If findi Then ListViewEx1.Items(I).BackColor = Color.FromArgb(32, 32, 32)
            ' Only the part above the limit is kept. With limit 500, an amount of 720 becomes 220
            ' and turns crimson, while an amount of 300 becomes 0 and later turns green.
            If CDec(ListViewEx1.Items(I).SubItems(2).Text) > คงเหลือ Then


                ListViewEx1.Items(I).SubItems(2).Text = CDec(ListViewEx1.Items(I).SubItems(2).Text) - คงเหลือ

                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "." & ListViewEx1.Items(I).SubItems(2).Text
                ListViewEx1.Items(I).ForeColor = Color.Crimson
            Else

                ListViewEx1.Items(I).SubItems(2).Text = 0
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "." & 0

            End If

            total += CDec(ListViewEx1.Items(I).SubItems(2).Text)

            If CDec(ListViewEx1.Items(I).SubItems(2).Text) = 0 Then ListViewEx1.Items(I).ForeColor = Color.Green

            ' Pads the label so it narrows as the amount text grows, e.g. 07 with "50" gives "07.
            ' O.O50"; amounts longer than eight characters keep the label set above.
            If ListViewEx1.Items(I).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & ".   O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & ".   O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & ".  O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & ".  O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & " . O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & " O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & ".O.O" & CDec(ListViewEx1.Items(I).SubItems(2).Text)


            End If
        Next
        ' Format with "#,###" gives an empty string for zero, which is why CUT treats both "" and
        ' "0" as nothing to export; the minus signs and commas are removed here.
        Tnet.Text = Format(total, "#,###").Replace("-", "").Replace(",", "")
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CUT()
    End Sub
    Sub CUT()
        ' idd is used for the label, the log entry and the id_user column of every row that is
        ' inserted.
        Dim idd As String = get_id("select * from runno order by id desc", LAOG.VERSION)
        If MessageBox.Show("ยืนยันการ ส่งออกเช็ดรอบที่ " & idd & " ใช่หรือไม่ ?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        ' Stops when the shown net total is exactly "0" or empty.
        If Tnet.Text = "0" OrElse Tnet.Text = "" Then
            MessageBox.Show("ยอดุึรวมเป็น 0 ไม่สามารถทำรายได้", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If
        Label1.Text = "รอบ 2 ล่าง ส่งออก งวดที่ " & idd
        PanelEx1.Visible = True
        PanelEx1.Text = "บันทึกยอด"
        LOG(" ตัดยอดที่ " & idd, True)

        Dim maxid As Integer = ListViewEx1.Items.Count

        Dim ชุด, เวลา As String
        ชุด = 1
        เวลา = Format(DateTime.Now, "HH:mm")
        For I As Integer = 0 To ListViewEx1.Items.Count - 1
            PanelEx1.Text = "ตัดยอด" & I + 1 & " / " & maxid
            ' Only numbers with a positive remaining excess are shared out and written.
            If CDec(ListViewEx1.Items(I).SubItems(2).Text) > 0 Then
                ตัดยอด(I, idd, ชุด, เวลา)

                Application.DoEvents()
            End If

        Next

        PanelEx1.Visible = False
        ' After writing, the dialog's REPORT1 choice decides between printing the export and
        ' handing ListViewEx1 to FormLaosLine; the form then closes either way.
        Formถามส่งออกลาว.ShowDialog()
        If Formถามส่งออกลาว.REPORT1.Checked Then
            PrintReport.Print_ส่งออกลาว(idd, Label1.Text, Tnet.Text)
        Else
            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds in ListViewEx2 the per-user totals for the ListViewEx1 row at inddex, shares that
    ''' row's excess over them, and inserts each share. The string idd passed by CUT is converted to
    ''' Integer here.
    ''' </summary>
    Sub ตัดยอด(ByVal inddex As Integer, ByVal idd As Integer, ByVal ชุด As String, ByVal เวลา As String)
        If Not inddex = -1 Then

            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing
            Dim ds As DataSet = data_local



            For i As Integer = 0 To ds.Tables(DataReport_).Rows.Count - 1
                Dim sub_id As String = ds.Tables(DataReport_).Rows(i)("id_user")
                Dim ยอดโพย As String = ""
                Dim D1, D2 As Decimal
                D1 = Nothing : D2 = Nothing
                If Not ds.Tables(DataReport_).Rows(i)("b").ToString = "" Then
                    D1 = ds.Tables(DataReport_).Rows(i)("b")
                End If
                If Not ds.Tables(DataReport_).Rows(i)("jame").ToString = "" Then
                    D2 = ds.Tables(DataReport_).Rows(i)("jame")
                End If

                If ds.Tables(DataReport_).Rows(i)("id_user").ToString.Length = 4 Then
                    Continue For
                End If

                If IsNumeric(sub_id) Then
                    Dim rate As Decimal = GET_จำนวนชุดลาว(ds.Tables(DataReport_).Rows(i)("betrate").ToString)
                    D1 *= rate

                    ' The number is compared with the column 3 text as a number, so "05" in the
                    ' list matches 5 here.
                    Dim number As Integer = sub_id.Chars(2) & sub_id.Chars(3)
                    If number <> ListViewEx1.Items(inddex).SubItems(3).Text Then

                        Continue For

                    End If

                    Dim idx As Integer = -1
                    ' Rows with the same id_user are merged into one ListViewEx2 entry: column 1
                    ' adds up their weighted amounts, and column 2 later holds the share allocated
                    ' to it.
                    For k As Integer = 0 To ListViewEx2.Items.Count - 1
                        If ListViewEx2.Items(k).SubItems(0).Text = sub_id Then
                            idx = k
                            Exit For

                        End If

                    Next
                    If idx = -1 Then
                        ListViewEx2.Items.Add(sub_id)
                        ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(D1)
                        ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                    Else

                        ListViewEx2.Items(idx).SubItems(1).Text = CDec(ListViewEx2.Items(idx).SubItems(1).Text) + D1
                    End If
                End If

            Next
            Dim index As Integer = 0
            Dim header As ColumnHeader = ListViewEx2.Columns(index)
            Dim Sort_ As SortOrder
            ' RadioButton1 sorts users by id_user descending, and the other choice sorts
            ' ascending; the share goes to users in this order.
            If RadioButton1.Checked Then
                Sort_ = SortOrder.Descending
            Else
                Sort_ = SortOrder.Ascending

            End If

            ListViewEx2.ListViewItemSorter = New ListViewComparer(index, Sort_)

            ListViewEx2.Sort()

            ' Shares the excess in list order. With an excess of 150 and totals 100, 80 and 60,
            ' the first user gets 100 and turns pink, the second gets the remaining 50 and turns
            ' gold, and the third keeps an empty share.
            Dim keep As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text
            For i As Integer = 0 To ListViewEx2.Items.Count - 1
                If ListViewEx2.Items(i).SubItems(1).Text >= Convert.ToDouble(keep) Then

                    ListViewEx2.Items(i).SubItems(2).Text = keep
                    keep = Nothing
                Else
                    ListViewEx2.Items(i).SubItems(2).Text = ListViewEx2.Items(i).SubItems(1).Text
                    keep = keep - CDec(ListViewEx2.Items(i).SubItems(1).Text)
                End If

                If ListViewEx2.Items(i).SubItems(1).Text = ListViewEx2.Items(i).SubItems(2).Text Then
                    ListViewEx2.Items(i).BackColor = Color.LightPink

                ElseIf ListViewEx2.Items(i).SubItems(2).Text <> "" Then

                    ListViewEx2.Items(i).BackColor = Color.Gold
                End If

                ' Stops once the excess is used up, so the users after this one keep column 2
                ' empty.
                If keep = 0 Then Exit For

            Next
            For I As Integer = 0 To ListViewEx2.Items.Count - 1

                ' Only users given a share are inserted; a user with an empty share is skipped.
                If ListViewEx2.Items(I).SubItems(2).Text <> "" Then
                    INSERT_KEEP(idd, "2 ล่าง", ListViewEx2.Items(I).SubItems(0).Text, ListViewEx2.Items(I).SubItems(2).Text, ชุด, เวลา)

                End If


            Next
        End If

    End Sub
    ''' <summary>
    ''' Writes one LAOGCUT row in state เตรียมตัด. SID goes to id_user, SNUM to bet and Sprice to
    ''' betrate; an empty Sprice or one that is not above zero writes nothing.
    ''' </summary>
    Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        If Sprice = "" Then Exit Sub

        If CDec(Sprice) > 0 Then
            connect("INSERT INTO `LAOGCUT` ( `id_user`, `Smode`, `bet`, `betrate`, `ชุด`, `วัน`, `STATUS`) VALUES ('" & SqlText(SID) & "', '" & SqlText(Smode) & "', '" & SqlText(SNUM) & "', '" & SqlText(Sprice) & "', '" & SqlText(ccount) & "', '" & SqlText(ddate) & "', 'เตรียมตัด');")
        End If
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Nothing becomes an empty string; every other value is escaped with
        ' MySqlHelper.EscapeString before it is put into the SQL text.
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    Sub เรียงเลข()
        Dim groupbynumber As Integer = 3


        Dim header As ColumnHeader = ListViewEx1.Columns(groupbynumber)
        Dim Sort_ As SortOrder = SortOrder.Ascending

        ' Sorts by column 3, the two-digit number, in ascending order.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(groupbynumber, Sort_)

        ListViewEx1.Sort()
    End Sub
    Sub เรียงเงิน()
        Dim groupbynumber As Integer = 2


        Dim header As ColumnHeader = ListViewEx1.Columns(groupbynumber)
        Dim Sort_ As SortOrder = SortOrder.Descending

        ' Sorts by column 2, the remaining amount, in descending order.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(groupbynumber, Sort_)

        ListViewEx1.Sort()
    End Sub
    Sub cc()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer is disabled first so the load runs only once.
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
    ''' Shows the same per-user sharing as ตัดยอด for the selected number, without inserting
    ''' anything.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        Dim r As Integer = -1
        Try
            ' SelectedItems(0) throws when nothing is selected; the catch leaves r at -1, so
            ' nothing is redrawn.
            r = ListViewEx1.SelectedItems(0).Index

        Catch ex As Exception
        End Try
        If Not r = -1 Then

            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing
            Dim ds As DataSet = data_local



            For i As Integer = 0 To ds.Tables(DataReport_).Rows.Count - 1
                Dim sub_id As String = ds.Tables(DataReport_).Rows(i)("id_user")
                Dim ยอดโพย As String = ""
                Dim D1, D2 As Decimal
                D1 = Nothing : D2 = Nothing
                If Not ds.Tables(DataReport_).Rows(i)("b").ToString = "" Then
                    D1 = ds.Tables(DataReport_).Rows(i)("b")
                End If
                If Not ds.Tables(DataReport_).Rows(i)("jame").ToString = "" Then
                    D2 = ds.Tables(DataReport_).Rows(i)("jame")
                End If

                If ds.Tables(DataReport_).Rows(i)("id_user").ToString.Length = 4 Then
                    Continue For
                End If

                If IsNumeric(sub_id) Then
                    Dim rate As Decimal = GET_จำนวนชุดลาว(ds.Tables(DataReport_).Rows(i)("betrate").ToString)
                    D1 *= rate

                    Dim number As Integer = sub_id.Chars(2) & sub_id.Chars(3)
                    If number <> ListViewEx1.Items(r).SubItems(3).Text Then

                        Continue For

                    End If

                    Dim idx As Integer = -1
                    For k As Integer = 0 To ListViewEx2.Items.Count - 1
                        If ListViewEx2.Items(k).SubItems(0).Text = sub_id Then
                            idx = k
                            Exit For

                        End If

                    Next
                    If idx = -1 Then
                        ListViewEx2.Items.Add(sub_id)
                        ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(D1)
                        ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                    Else

                        ListViewEx2.Items(idx).SubItems(1).Text = CDec(ListViewEx2.Items(idx).SubItems(1).Text) + D1
                    End If
                End If

            Next
            Dim index As Integer = 0
            Dim header As ColumnHeader = ListViewEx2.Columns(index)
            Dim Sort_ As SortOrder
            If RadioButton1.Checked Then
                Sort_ = SortOrder.Descending
            Else
                Sort_ = SortOrder.Ascending

            End If

            ListViewEx2.ListViewItemSorter = New ListViewComparer(index, Sort_)

            ListViewEx2.Sort()

            Dim keep As Decimal = ListViewEx1.Items(r).SubItems(2).Text
            For i As Integer = 0 To ListViewEx2.Items.Count - 1
                If ListViewEx2.Items(i).SubItems(1).Text >= Convert.ToDouble(keep) Then

                    ListViewEx2.Items(i).SubItems(2).Text = keep
                    keep = Nothing
                Else
                    ListViewEx2.Items(i).SubItems(2).Text = ListViewEx2.Items(i).SubItems(1).Text
                    keep = keep - CDec(ListViewEx2.Items(i).SubItems(1).Text)
                End If

                If ListViewEx2.Items(i).SubItems(1).Text = ListViewEx2.Items(i).SubItems(2).Text Then
                    ListViewEx2.Items(i).BackColor = Color.LightPink

                ElseIf ListViewEx2.Items(i).SubItems(2).Text <> "" Then

                    ListViewEx2.Items(i).BackColor = Color.Gold
                End If

                If keep = 0 Then Exit For

            Next

        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        Try
            ' Redraws the preview so it follows the newly chosen sort order.
            ListViewEx1_SelectedIndexChanged(ListViewEx1, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Sub ปัดขึ้น()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ' Rounds each positive amount up, e.g. 12.3 becomes 13, and then rebuilds labels
                ' and the total.
                ListViewEx1.Items(i).SubItems(2).Text = Math.Ceiling(CDec(ListViewEx1.Items(i).SubItems(2).Text))

            End If
        Next
        รวมยอก()
    End Sub
    Sub ปัดลง()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ' Rounds each positive amount down, e.g. 12.7 becomes 12, and then rebuilds labels
                ' and the total.
                ListViewEx1.Items(i).SubItems(2).Text = Math.Floor(CDec(ListViewEx1.Items(i).SubItems(2).Text))

            End If
        Next
        รวมยอก()
    End Sub

    Sub รวมยอก()
        Dim total As Decimal = Nothing
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Removes minus signs and commas before the text is measured and parsed; the padding
            ' rules match those in ยอดรวม.
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace("-", "").Replace(",", "")
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".   O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".   O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".  O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".  O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " . O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".O.O" & CDec(ListViewEx1.Items(i).SubItems(2).Text)


            End If
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then ListViewEx1.Items(i).ForeColor = Color.Green
            total += CDec(ListViewEx1.Items(i).SubItems(2).Text)

        Next
        ' Unlike ยอดรวม, this total keeps its thousands separators, e.g. 1200 shows as "1,200".
        Tnet.Text = Format(total, "#,###")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ปัดขึ้น()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ปัดลง()
    End Sub
End Class
