''' <summary>
''' Builds a total stake for every key from 0 to 999 out of the shared data_local DataAll rows,
''' subtracts a per-key holding limit, and shows each leftover amount in ListViewEx1, with the grand
''' leftover in Tnet. Load reads the default limit and the per-key overrides, then a one-shot timer
''' runs ยอดรวม and sorts the list by amount. Selecting a row previews in ListViewEx2 how that row's
''' leftover is spread over the original four-character entries that map to its key. CUT repeats the
''' same spread for every row with a positive leftover and writes each share to the KEEP table
''' through INSERT_KEEP. Rounding, sorting and cutting can also be run from the function keys.
''' </summary>
Public Class Frm3TOD_CUT

    ''' <summary>
    ''' Each handled key is reported as handled; other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1 cuts, F2 sorts by number, F3 sorts by amount, F4 rounds up, F5 rounds down and Escape
        ' closes, each calling the same method as its button.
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
        ' Empties the totals list as the form closes.
        ListViewEx1.Items.Clear()
    End Sub
    Public Sub setHead()
        ' The label shows the next set number, head.count plus one, so a stored count of 4 gives
        ' set 5; with no head row it shows a plain title.
        Dim ds As DataSet = connect("SELECT *  FROM head ")
        If ds.Tables(0).Rows.Count <> 0 Then
            Label1.Text = "เลข  3  ตัว ชุดที่ " & ds.Tables(0).Rows(0)("count") + 1
        Else
            Label1.Text = "เลข 3 ตัว"
        End If
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        setHead()

        Dim ds As DataSet = connect("SELECT *  FROM KEEP")
        ' The default limit per key comes from the first KEEP row, so the table must hold a row or
        ' Rows(0) throws.
        keep = ds.Tables(0).Rows(0)("KEEP")
        ' KEEP2 rows (number, PRICE) override that limit for single keys in ยอดรวม.
        SETONLY = connect("SELECT *  FROM KEEP2")
        TextBoxKeep.Text = keep
        ' Totals are computed on the first timer tick rather than inside Load.
        Timer1.Enabled = True
    End Sub
    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    ''' <summary>
    ''' Default holding limit per key, copied from KEEP on load and shown in TextBoxKeep.
    ''' </summary>
    Dim keep As Decimal = 0
    ''' <summary>
    ''' KEEP2 rows read on load; any number listed there uses its own PRICE as its limit instead of
    ''' keep.
    ''' </summary>
    Dim SETONLY As DataSet = Nothing
    Public Sub ลบยอดส่งออก()
        ' Sums PRICE per TELCODE over the rows with the export status and adds each sum, negated,
        ' as a report row, so 1200 exported for a code becomes -1200.
        Dim ds As DataSet = connect("SELECT TELCODE,SUM(`PRICE`) FROM DataAll WHERE STATUS='ส่งออก' GROUP BY  TELCODE ")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataInReport.AddDataInReportRow(ds.Tables(0).Rows(i)("TELCODE"), ds.Tables(0).Rows(i)("SUM(`PRICE`)") * -1, "", "", "-", "", "", "")

        Next
    End Sub

    Public Sub load_load_keep2()
        ' Clears first so that repeated calls do not stack duplicate rows.
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("SELECT *  FROM KEEP2")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i)("id"), ds.Tables(0).Rows(i)("number"), ds.Tables(0).Rows(i)("PRICE"))

        Next
    End Sub
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        ' indexss holds the position of the item just added, so its sub-items go to that item.
        Dim indexss As Integer
        PanelEx1.Text = "โหลดข้อมูล"
        PanelEx1.Visible = True

        Label1.Text = title
        Me.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        PanelEx1.Text = "กำลังป้อนเลข"


        ' Adds one item per key 0..999 in order, so item index n holds key n; the later
        ' Items(CInt(numm)) lookups depend on that order. The columns are text "key|", empty,
        ' running total "0", and key text. Format "00" gives "07" for 7 and "123" for 123.
        For i = 0 To 999
            With ListViewEx1
                indexss = .Items.Count
                .Items.Add(Format(i, "00") & "|")
                .Items(indexss).SubItems.Add("")
                .Items(indexss).SubItems.Add("0")
                .Items(indexss).SubItems.Add(Format(i, "00"))


            End With
        Next

        ลบยอดส่งออก()

        With data_local

            PanelEx1.Text = "ลบยอดออก"
            Application.DoEvents()
            Dim svlnm = .Tables("DataAll").Rows.Count
            For i As Integer = 0 To .Tables("DataAll").Rows.Count - 1
                Dim numm As String = .Tables("DataAll").Rows(i)("NUM")
                Dim type As String = ""
                Dim pay As Decimal = 0
                Dim per As Decimal = 0


                ' A four-character NUM is reduced to its last three characters and passed through
                ' SortStringLaos; the result picks the list row.
                If numm.Length = 4 Then numm = SortStringLaos(numm(1) & numm(2) & numm(3))

                If .Tables("DataAll").Rows(i)("PAY").ToString <> "" Then pay = .Tables("DataAll").Rows(i)("PAY")
                If .Tables("DataAll").Rows(i)("PER").ToString <> "" Then per = .Tables("DataAll").Rows(i)("PER")
                If .Tables("DataAll").Rows(i)("NUM").ToString.Length = 4 Then
                    If IsNumeric(numm) Then

                        ' The stake is multiplied by the set count that GET_จำนวนชุดลาว returns
                        ' for the row's SET value before it is added.
                        Dim setNum As Decimal = GET_จำนวนชุดลาว(.Tables("DataAll").Rows(i)("SET").ToString)
                        pay = pay * setNum  'จำนวนชุด



                        ' Adds the stake to the running total of the row whose index equals the
                        ' key, then rewrites the label as "key|total".
                        ListViewEx1.Items(CInt(numm)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(numm)).SubItems(2).Text) + pay
                        ListViewEx1.Items(CInt(numm)).SubItems(0).Text = numm & "|" & ListViewEx1.Items(CInt(numm)).SubItems(2).Text
                    End If
                End If
            Next

            Application.DoEvents()
            Dim ddtttt As Decimal = 0

            PanelEx1.Text = "ลบ KEEP"

            ' The second pass turns each total into the amount above that key's limit.
            For i As Integer = 0 To ListViewEx1.Items.Count - 1
                Dim logكين As Decimal

                ' Starts from the default limit; a matching KEEP2 number replaces it and marks the
                ' row with a dark background.
                logكين = keep
                Dim pans As Boolean = False
                For s As Integer = 0 To SETONLY.Tables(0).Rows.Count - 1 'ถ้ามีกำหนด ให้ใช้กำหนด
                    ' The match compares the KEEP2 number with the key text, such as "05".
                    If SETONLY.Tables(0).Rows(s)("number") = ListViewEx1.Items(i).SubItems(3).Text Then
                        logكين = SETONLY.Tables(0).Rows(s)("PRICE")
                        pans = True
                        Exit For
                    End If
                Next
                If pans Then ListViewEx1.Items(i).BackColor = Color.FromArgb(32, 32, 32)
                ' Example with a limit of 1000: a total of 1500 leaves 500, shown in red; a total
                ' of 800 is held in full and becomes 0, shown in green. With a KEEP2 price of 200,
                ' a total of 500 leaves 300.
                If CDec(ListViewEx1.Items(i).SubItems(2).Text) > (logكين) Then
                    ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - (logكين)
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & ListViewEx1.Items(i).SubItems(2).Text
                    ListViewEx1.Items(i).ForeColor = Color.Crimson
                Else
                    ListViewEx1.Items(i).SubItems(2).Text = 0 : ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & 0
                End If
                ' ddtttt adds up the leftovers for Tnet.
                ddtttt = ddtttt + CDec(ListViewEx1.Items(i).SubItems(2).Text)
                If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then ListViewEx1.Items(i).ForeColor = Color.Green

                ' Pads the label according to the length of the leftover text: one character gets
                ' four spaces, two characters get two, and longer values get none. Lengths above 8
                ' keep the label set just above.
                If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "    |" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  |" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                End If
            Next
            ' "#,##0" shows a whole number with thousands separators, so 12345 shows as 12,345.
            Tnet.Text = Format(ddtttt, "#,##0").Replace(".00", "").Replace(".50", "")
        End With


        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CUT()
    End Sub


    Public Sub CUT()
        Dim iddd As String = get_id("head", "count")
        ' Answering No stops the cut before anything is written.
        If MessageBox.Show("ต้องการ ตัดยอดให้กับชุดที่ " & iddd & " หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
        ' A grand leftover of zero means there is nothing to cut.
        If Tnet.Text = "0" Then MessageBox.Show("ยอดรีบเป็น 0", "?", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        Label1.Text = "เลข  3  ตัว ชุดที่ " & iddd
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังตัดยอด"
        LOG("ทำการตัดยอด3ตัว ชุดที่ " & iddd, True)


        ' The progress text counts through all rows, but only rows with a positive leftover are
        ' cut.
        Dim lastindexcount As Integer = ListViewEx1.Items.Count
        Dim ชุด As String = 1
        ' The time stamp is taken once, so every KEEP row from this cut carries the same time and
        ' the same set value "1".
        Dim เวลา = Format(DateTime.Now, "yyyy/MM/dd HH:mm")
        For i = 0 To ListViewEx1.Items.Count - 1
            PanelEx1.Text = "กำลังตัดยอด" & (i + 1) & "/" & lastindexcount
            ' Rows held in full (leftover 0) write nothing.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ตัดยอด3ตัว(i, iddd, ชุด, เวลา)
                Application.DoEvents()
            End If
        Next
        PanelEx1.Visible = False


        ' After the cut, the dialog choice decides between printing the export report and loading
        ' the list into FormLaosLine; the form then closes.
        Formถามส่งออกลาว.ShowDialog()
        If Formถามส่งออกลาว.REPORT1.Checked Then
            PrintReport.Print_ส่งออกลาว(iddd, Label1.Text, Tnet.Text)
        Else
            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' For one key row, gathers the four-character entries that map to it, spreads the row's
    ''' leftover over them in sorted order, and saves each share; an index of -1 does nothing.
    ''' </summary>
    Public Sub ตัดยอด3ตัว(ByVal inddex As Integer, ByVal idd As Integer, ByVal ชุด As String, ByVal เวลา As String)
        If Not inddex = -1 Then


            ' ListViewEx2 is scratch space rebuilt on each call; removing the sorter keeps new
            ' items in insertion order until the sort below.
            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing


            With data_local
                Dim pay As Decimal = 0
                Dim per As Decimal = 0
                Dim type As String = ""

                For i As Integer = 0 To .Tables("DataAll").Rows.Count - 1
                    ' numm keeps the full four-character value, so shares are grouped by original
                    ' entry, while idxx is the reduced key used only to match the row.
                    Dim numm As String = .Tables("DataAll").Rows(i)("NUM")
                    type = ""
                    pay = 0 : per = 0
                    If .Tables("DataAll").Rows(i)("PAY").ToString <> "" Then pay = .Tables("DataAll").Rows(i)("PAY")
                    If .Tables("DataAll").Rows(i)("PER").ToString <> "" Then per = .Tables("DataAll").Rows(i)("PER")


                    If .Tables("DataAll").Rows(i)("NUM").ToString.Length = 4 Then
                        If IsNumeric(numm) Then
                            Dim setNum As Decimal = GET_จำนวนชุดลาว(.Tables("DataAll").Rows(i)("SET").ToString)
                            pay = pay * setNum  'จำนวนชุด
                            Dim idxx As Integer = SortStringLaos(numm(1) & numm(2) & numm(3))

                            ' Comparing an Integer with a String is numeric, so key text "05"
                            ' matches 5.
                            If idxx = ListViewEx1.Items(inddex).SubItems(3).Text Then
                                Dim indexItm As Integer = -1

                                ' A linear search merges repeated entries into one line by adding
                                ' up their stakes.
                                For iiii = 0 To ListViewEx2.Items.Count - 1
                                    If ListViewEx2.Items(iiii).SubItems(0).Text = numm Then
                                        indexItm = iiii : Exit For
                                    End If
                                Next
                                If indexItm = -1 Then
                                    ListViewEx2.Items.Add(numm)
                                    ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(pay)
                                    ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                                Else
                                    ListViewEx2.Items(indexItm).SubItems(1).Text = CDec(ListViewEx2.Items(indexItm).SubItems(1).Text) + pay

                                End If
                            End If
                        End If
                    End If


                Next


                Dim indd As Integer = 0
                Dim column As ColumnHeader = ListViewEx2.Columns.Item(indd)
                Dim sort As SortOrder
                ' With RadioButton1 checked, entries are sorted by number descending, otherwise
                ' ascending; this order decides which entries receive the leftover first.
                If RadioButton1.Checked Then
                    sort = SortOrder.Descending
                Else
                    sort = SortOrder.Ascending
                End If
                ListViewEx2.ListViewItemSorter = New ListViewComparer(indd, sort)
                ' bn is the leftover still to be placed.
                Dim bn As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text
                ListViewEx2.Sort()

                ' Example with bn 500 and entries of 300 then 400: the first takes all 300 and
                ' turns pink, leaving bn at 200; the second takes 200 and turns gold; bn is now 0,
                ' so the loop stops and any later entries keep an empty share.
                For s = 0 To ListViewEx2.Items.Count - 1
                    If CDbl(ListViewEx2.Items(s).SubItems(1).Text) >= bn Then
                        ListViewEx2.Items(s).SubItems(2).Text = bn : bn = 0
                    Else
                        ListViewEx2.Items(s).SubItems(2).Text = ListViewEx2.Items(s).SubItems(1).Text
                        bn = bn - CDec(ListViewEx2.Items(s).SubItems(1).Text)
                    End If
                    If ListViewEx2.Items(s).SubItems(1).Text = ListViewEx2.Items(s).SubItems(2).Text Then
                        ListViewEx2.Items(s).BackColor = Color.LightPink
                    ElseIf ListViewEx2.Items(s).SubItems(2).Text <> "" Then
                        ListViewEx2.Items(s).BackColor = Color.Gold
                    End If
                    If bn = 0 Then Exit For
                Next

                'INSERT

                For cccc = 0 To ListViewEx2.Items.Count - 1
                    ' Only entries that received a share are written, under mode "3โต๊ด", with the
                    ' set value and time of this cut.
                    If ListViewEx2.Items(cccc).SubItems(2).Text <> "" Then
                        INSERT_KEEP(idd, "3โต๊ด", ListViewEx2.Items(cccc).SubItems(0).Text, ListViewEx2.Items(cccc).SubItems(2).Text, ชุด, เวลา)
                    End If
                Next

            End With
        End If


    End Sub
    ''' <summary>
    ''' Writes one KEEP row as id, mode, number, price, set and time; an empty or non-positive price
    ''' writes nothing.
    ''' </summary>
    Public Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        If Sprice = "" Then
        ElseIf CDec(Sprice) > 0 Then
            ' Each value has its single quotes doubled before it is placed in the SQL text.
            Dim strsq1 = "INSERT INTO `KEEP` VALUES " & _
                        "('" & Replace(SID, "'", "''") & "','" & Replace(Smode, "'", "''") & "','" & Replace(SNUM, "'", "''") & "','" & Replace(Sprice, "'", "''") & "','" & Replace(ccount, "'", "''") & "','" & Replace(ddate, "'", "''") & "')"
            connect(strsq1)


        End If
    End Sub
    ''' <summary>
    ''' Sorts the list by key text (column 3) in ascending order using ListViewComparer.
    ''' </summary>
    Public Sub เรียงเลข()

        Dim indd As Integer = 3

        Dim column As ColumnHeader = ListViewEx1.Columns.Item(indd)

        Dim sort As SortOrder

        sort = SortOrder.Ascending

        ListViewEx1.ListViewItemSorter = New ListViewComparer(indd, sort)


        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts by leftover (column 2) in descending order, largest first.
    ''' </summary>
    Public Sub เรียงเงิน()

        Dim indd As Integer = 2

        Dim column As ColumnHeader = ListViewEx1.Columns.Item(indd)

        Dim sort As SortOrder

        sort = SortOrder.Descending

        ListViewEx1.ListViewItemSorter = New ListViewComparer(indd, sort)


        ListViewEx1.Sort()
    End Sub
    Public Sub cc()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the tick runs only once; it builds the totals with the
        ' current label as title, sorts by amount, and maximizes the form on screens up to 768
        ' pixels high.
        Timer1.Enabled = False
        ยอดรวม(Label1.Text)
        เรียงเงิน()

        If Screen.PrimaryScreen.Bounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized

    End Sub


    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เรียงเลข()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        เรียงเงิน()
    End Sub


    ''' <summary>
    ''' Previews the same spread that ตัดยอด3ตัว performs for the selected row, without writing
    ''' anything.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        Dim indexss As Integer = -1
        Try
            ' With no selection Item(0) throws; the catch leaves the index at -1, so nothing runs.
            indexss = ListViewEx1.SelectedItems.Item(0).Index
        Catch ex As Exception

        End Try
        If Not indexss = -1 Then


            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing


            With data_local
                Dim pay As Decimal = 0
                Dim per As Decimal = 0
                Dim type As String = ""

                For i As Integer = 0 To .Tables("DataAll").Rows.Count - 1
                    Dim numm As String = .Tables("DataAll").Rows(i)("NUM")
                    type = ""
                    pay = 0 : per = 0
                    If .Tables("DataAll").Rows(i)("PAY").ToString <> "" Then pay = .Tables("DataAll").Rows(i)("PAY")
                    If .Tables("DataAll").Rows(i)("PER").ToString <> "" Then per = .Tables("DataAll").Rows(i)("PER")


                    If .Tables("DataAll").Rows(i)("NUM").ToString.Length = 4 Then
                        If IsNumeric(numm) Then
                            Dim setNum As Decimal = GET_จำนวนชุดลาว(.Tables("DataAll").Rows(i)("SET").ToString)
                            pay = pay * setNum  'จำนวนชุด
                            Dim idxx As Integer = SortStringLaos(numm(1) & numm(2) & numm(3))

                            If idxx = ListViewEx1.Items(indexss).SubItems(3).Text Then
                                Dim indexItm As Integer = -1

                                For iiii = 0 To ListViewEx2.Items.Count - 1
                                    If ListViewEx2.Items(iiii).SubItems(0).Text = numm Then
                                        indexItm = iiii : Exit For
                                    End If
                                Next
                                If indexItm = -1 Then
                                    ListViewEx2.Items.Add(numm)
                                    ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(pay)
                                    ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                                Else
                                    ListViewEx2.Items(indexItm).SubItems(1).Text = CDec(ListViewEx2.Items(indexItm).SubItems(1).Text) + pay

                                End If
                            End If
                        End If
                    End If


                Next


                Dim indd As Integer = 0
                Dim column As ColumnHeader = ListViewEx2.Columns.Item(indd)
                Dim sort As SortOrder
                If RadioButton1.Checked Then
                    sort = SortOrder.Descending
                Else
                    sort = SortOrder.Ascending
                End If
                ListViewEx2.ListViewItemSorter = New ListViewComparer(indd, sort)
                Dim bn As Decimal = ListViewEx1.Items(indexss).SubItems(2).Text
                ListViewEx2.Sort()

                ' Uses the same spreading rule as the cut.
                For s = 0 To ListViewEx2.Items.Count - 1
                    If CDbl(ListViewEx2.Items(s).SubItems(1).Text) >= bn Then
                        ListViewEx2.Items(s).SubItems(2).Text = bn : bn = 0
                    Else
                        ListViewEx2.Items(s).SubItems(2).Text = ListViewEx2.Items(s).SubItems(1).Text
                        bn = bn - CDec(ListViewEx2.Items(s).SubItems(1).Text)
                    End If
                    If ListViewEx2.Items(s).SubItems(1).Text = ListViewEx2.Items(s).SubItems(2).Text Then
                        ListViewEx2.Items(s).BackColor = Color.LightPink
                    ElseIf ListViewEx2.Items(s).SubItems(2).Text <> "" Then
                        ListViewEx2.Items(s).BackColor = Color.Gold
                    End If
                    If bn = 0 Then Exit For
                Next


            End With
        End If
    End Sub

    ''' <summary>
    ''' Changing the order re-runs the preview so the shares follow the new order; any error is
    ''' ignored.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            ListViewEx1_SelectedIndexChanged(ListViewEx1, Nothing)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ปัดขึ้น()
    End Sub

    ''' <summary>
    ''' Rounds each positive leftover up to a whole number, such as 12.5 to 13, then recomputes the
    ''' labels and total.
    ''' </summary>
    Public Sub ปัดขึ้น()

        For icc = 0 To ListViewEx1.Items.Count - 1
            If (CDec(ListViewEx1.Items(icc).SubItems(2).Text)) > 0 Then
                ListViewEx1.Items(icc).SubItems(2).Text = Math.Ceiling(CDec(ListViewEx1.Items(icc).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub
    ''' <summary>
    ''' Rounds each positive leftover down, such as 12.5 to 12, then recomputes the labels and
    ''' total.
    ''' </summary>
    Public Sub ปัดลง()
        For icc = 0 To ListViewEx1.Items.Count - 1
            If (CDec(ListViewEx1.Items(icc).SubItems(2).Text)) > 0 Then
                ListViewEx1.Items(icc).SubItems(2).Text = Math.Floor(CDec(ListViewEx1.Items(icc).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub
    ''' <summary>
    ''' Rebuilds every label and the grand total from the current leftovers.
    ''' </summary>
    Public Sub รวมยอก()
        Dim xxdd As Decimal = 0
        For s = 0 To ListViewEx1.Items.Count - 1

            ' A trailing ".00" or ".50" is removed from the text before its length sets the
            ' padding, so "12.00" becomes "12".
            ListViewEx1.Items(s).SubItems(2).Text = ListViewEx1.Items(s).SubItems(2).Text.Replace(".00", "").Replace(".50", "")

            If ListViewEx1.Items(s).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "    |" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "  |" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            ElseIf ListViewEx1.Items(s).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(s).SubItems(0).Text = ListViewEx1.Items(s).SubItems(3).Text & "|" & CDec(ListViewEx1.Items(s).SubItems(2).Text)
            End If
            ' Rows at zero turn green; all other rows keep their current color.
            If CDec(ListViewEx1.Items(s).SubItems(2).Text) = 0 Then ListViewEx1.Items(s).ForeColor = Color.Green
            xxdd = xxdd + CDec(ListViewEx1.Items(s).SubItems(2).Text)
        Next
        Tnet.Text = Format(xxdd, "#,##0").Replace(".00", "").Replace(".50", "")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ปัดลง()
    End Sub

End Class
