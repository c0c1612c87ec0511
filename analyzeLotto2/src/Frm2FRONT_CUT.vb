' Computes, for each two-digit number 00 to 99, how much of the combined stake in the local
' DataInReport table goes over a holding limit, and books that excess into the keep2 table under a
' document number. Loading reads the default limit and per-number overrides from config_set and
' starts a one-shot timer. The timer's tick builds the totals in ListViewEx1 through ยอดรวม and
' sorts them by amount. Selecting a number previews in ListViewEx2 how its excess is spread over
' the full numbers sharing that prefix. CUT repeats that spread for each number with an excess and
' writes the shares with INSERT_KEEP, while the rounding commands rewrite the amounts and
' recompute the total in Tnet.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports System.Data.DataRowView
Imports System.Data.Odbc
Public Class Frm2FRONT_CUT
    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    ''' <summary>
    ''' Default limit per two-digit number, read from the keep2 column of the first config_set row;
    ''' only the part of a total above it is kept as the amount to cut.
    ''' </summary>
    Dim keep As Decimal = 0
    ''' <summary>
    ''' Whole config_set table kept for per-number overrides: a row whose num matches an item's
    ''' two-digit key replaces keep with that row's pay for that key.
    ''' </summary>
    Dim SETONLY As DataSet = Nothing
    ''' <summary>
    ''' A shortcut is reported as handled after it runs; other keys go on to the base handling. F4
    ''' and F5 round up and down, matching the two rounding buttons.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' F1 books the cut, F2 sorts by number, F3 sorts by amount and Escape closes the form.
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
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, _
ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ListViewEx1.Items.Clear()

    End Sub
    ''' <summary>
    ''' Shows the next document number, one more than doc_no in the first config_head row, or a
    ''' notice when the table has no row. The timer later passes this label text to ยอดรวม as its
    ''' title.
    ''' </summary>
    Public Sub setHead()
        Dim ds As DataSet = LottoModule.connect("select * from config_head")


        If ds.Tables(0).Rows.Count <> 0 Then
            Label1.Text = "เลขที่ " & ds.Tables(0).Rows(0).Item("doc_no") + 1
        Else
            Label1.Text = "ยังไม่ได้ตั้ง เลขที่เอกสาร"
        End If


    End Sub
    ''' <summary>
    ''' The analysis is not run here; it runs on Timer1's first tick, after Load has returned.
    ''' </summary>
    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        setHead()
        Dim ds As DataSet = LottoModule.connect("select * from config_set")
        ' Only the first config_set row is read, so an empty table makes this line throw.
        keep = (ds.Tables(0).Rows(0).Item("keep2"))
        ' The same table is queried again and kept whole for the per-number lookup in ยอดรวม.
        SETONLY = LottoModule.connect("select * from config_set")


        TextBoxKeep.Text = keep
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Appends one DataInReport row for each data_pay row, carrying its number and its pay
    ''' multiplied by -1, ahead of ยอดรวม's summing loop. The added rows stay in the local table, so
    ''' ตัดยอด and the selection preview read them too.
    ''' </summary>
    Public Sub ลบยอดส่งออก()
        Dim dss As DataSet = LottoModule.connect("select * from data_pay")
        For i As Integer = 0 To dss.Tables(0).Rows.Count - 1

            LottoModule.data_local.DataInReport.AddDataInReportRow(dss.Tables(0).Rows(i).Item("number"), dss.Tables(0).Rows(i).Item("pay") * -1, "", "", "2", "", "", "")
        Next

    End Sub

    ''' <summary>
    ''' Replaces the local DataKEEP2 rows with the id, num and pay of every row in keep2, the table
    ''' INSERT_KEEP writes to.
    ''' </summary>
    Public Sub load_load_keep2()

        LottoModule.data_local.DataKEEP2.Rows.Clear()

        Dim ds As DataSet = LottoModule.connect("select * from keep2")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            LottoModule.data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i).Item("id"), ds.Tables(0).Rows(i).Item("num"), ds.Tables(0).Rows(i).Item("pay"))
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the 100-item summary and leaves in column 2 each number's excess over its limit.
    ''' Item columns: 0 is the label "NN : amount", 1 is empty, 2 is the amount, and 3 is the
    ''' two-digit key. Later code matches on column 3 because sorting moves items.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        Me.PanelEx1.Text = "รวม"
        Me.PanelEx1.Visible = True

        Label1.Text = title

        Me.Text = title

        ' BeginUpdate holds repainting until EndUpdate at the end, and each DoEvents lets the
        ' status panel's text show in the meantime.
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        Me.PanelEx1.Text = "เตรียม"



        ' Items are added in order, so right after this loop item i holds number i. The summing
        ' loop below indexes on that and must run before any sort.
        For i As Integer = 0 To 99
            With ListViewEx1
                Dim indexaa As Integer = .Items.Count
                .Items.Add(Format(i, "00") & " : ")
                .Items(indexaa).SubItems.Add("")
                .Items(indexaa).SubItems.Add("0")
                .Items(indexaa).SubItems.Add(Format(i, "00"))
            End With
        Next


        ลบยอดส่งออก()
        Dim LData As DataSet = LottoModule.data_local
        ' From here DataInReport also holds the rows just appended by ลบยอดส่งออก.
        Me.PanelEx1.Text = "กำลังวิเคราะห์"
        Application.DoEvents()

        Dim ccc = LottoModule.data_local.Tables("DataInReport").Rows.Count

        ' Sums per two-digit prefix: column 4 holds the number, column 0 the price, and column 2 a
        ' value that GET_จำนวนชุดลาว turns into a multiplier. Four-character numbers and
        ' non-numeric prefixes are skipped. Example: number 123 with price 50 and multiplier 2
        ' adds 100 to item 12.
        For yyy As Integer = 0 To LottoModule.data_local.Tables("DataInReport").Rows.Count - 1


            Dim Snum As String = LData.Tables("DataInReport").Rows(yyy).Item(4)
            Dim Scount As String = ""

            Dim SpriceBar As Decimal = 0
            Dim SpriceTooth As Decimal = 0
            ' Only the first two characters decide which of the 100 items the row adds to.
            Snum = Snum.Chars(0) & Snum.Chars(1)

            If LData.Tables("DataInReport").Rows(yyy).Item(0).ToString <> "" Then SpriceBar = LData.Tables("DataInReport").Rows(yyy).Item(0)
            If LData.Tables("DataInReport").Rows(yyy).Item(8).ToString <> "" Then SpriceTooth = LData.Tables("DataInReport").Rows(yyy).Item(8)
            If LData.Tables("DataInReport").Rows(yyy).Item(4).ToString.Length = 4 Then
            Else
                If IsNumeric(Snum) = True Then

                    Dim pp As Decimal = LottoModule.GET_จำนวนชุดลาว(LData.Tables("DataInReport").Rows(yyy).Item(2).ToString)

                    SpriceBar = SpriceBar * pp

                    ' CInt(Snum) is used directly as the item index, which holds only in the
                    ' unsorted order set up above.
                    ListViewEx1.Items(CInt(Snum)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(Snum)).SubItems(2).Text) + SpriceBar
                    ListViewEx1.Items(CInt(Snum)).SubItems(0).Text = Snum & " : " & ListViewEx1.Items(CInt(Snum)).SubItems(2).Text

                End If
            End If
        Next

        Application.DoEvents()

        Dim รวม As Decimal = 0
        Me.PanelEx1.Text = "ตรวดสอบ ลงยอด ไม่เกิน จำนวน(กก.)"

        ' Replaces each total with its excess over the limit. Example: keep 500 and a total of
        ' 1200 leave 700, shown in crimson, while a total at or under the limit becomes 0.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1

            Dim myval As Decimal = keep
            Dim PlaySet As Boolean = False

            ' The first matching override wins and marks the item with a dark background.
            For k As Integer = 0 To SETONLY.Tables(0).Rows.Count - 1
                If SETONLY.Tables(0).Rows(k).Item("num") = ListViewEx1.Items(i).SubItems(3).Text Then
                    myval = SETONLY.Tables(0).Rows(k).Item("pay")
                    PlaySet = True
                    Exit For
                End If
            Next

            If PlaySet = True Then ListViewEx1.Items(i).BackColor = Color.FromArgb(32, 32, 32)

            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > myval Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - myval

                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & ListViewEx1.Items(i).SubItems(2).Text
                ListViewEx1.Items(i).ForeColor = Color.Crimson
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & 0
            End If


            รวม += CDec(ListViewEx1.Items(i).SubItems(2).Text)

            ' Zero amounts are shown in green.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i).ForeColor = Color.Green
            End If

            ' The label is rebuilt with as many zeros in front as the amount text has characters,
            ' the one-character case using a zero and a space. Example: amount 700 gives "12 :
            ' 000700" and amount 0 gives "12 : 0 0". Texts longer than eight characters keep the
            ' label set above.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "0 " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "00" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "0000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "00000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "000000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "0000000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " : " & "00000000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If
        Next

        ' The "#,###" format drops decimals and yields an empty string for zero, so CUT checks
        ' Tnet for both an empty string and "0"; any dots are stripped as well.
        Tnet.Text = Format(รวม, "#,###").Replace("..", "").Replace(".", "")


        Me.PanelEx1.Visible = False

        ListViewEx1.EndUpdate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CUT()

    End Sub
    ''' <summary>
    ''' Confirms with the document number from get_id and refuses when the total is empty or 0. It
    ''' then books every number with a positive amount through ตัดยอด, each with count 1 and today's
    ''' date as yyyy-MM-dd. Afterwards a dialog chooses between printing through Print_ส่งออกลาว and
    ''' showing FormLaosLine loaded from the summary, and the form closes.
    ''' </summary>
    Public Sub CUT()

        Dim Dd As String = LottoModule.get_id("select * from config_head", "doc_no")
        If MessageBox.Show("ยืนยันตัด 2 ตัวบน เลขที่เอกสาร " & Dd & " ?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If Tnet.Text = "0" OrElse Tnet.Text = "" Then
            MessageBox.Show("เลือกจ่ายสดเกิน เรียกดูยอดใหม่ แน่ใจไม่?", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Label1.Text = "เลขที่ " & Dd
        Me.PanelEx1.Visible = True

        Me.PanelEx1.Text = "ยืนยันตัด"
        LottoModule.LOG("ยืนยันตัด 2 ตัวบน เลขที่ " & Dd, True)

        Dim c As Integer = ListViewEx1.Items.Count
        Dim count As String = 1
        Dim ddate As String = Format(Date.Now, "yyyy-MM-dd")
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Me.PanelEx1.Text = "ตัดยอด " & (i + 1) & " จาก " & c

            ' CInt rounds the amount text, so an amount that rounds to 0 is not booked. The loop
            ' goes by list position, and ตัดยอด finds entries through column 3, so the current
            ' sort order does not matter.
            If CInt(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ตัดยอด(i, Dd, count, ddate)
                Application.DoEvents()
            End If

        Next

        Me.PanelEx1.Visible = False

        Formถามส่งออกลาว.ShowDialog()

        ' The branch depends on REPORT1's state in the dialog once it has closed.
        If Formถามส่งออกลาว.REPORT1.Checked Then
            Print_ส่งออกลาว(Dd, Label1.Text, Tnet.Text)
        Else
            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()

        End If


        Me.Close()
    End Sub
    ''' <summary>
    ''' Spreads the excess of one summary item across the full numbers sharing its two-digit key and
    ''' inserts each share into keep2 with mode ด่วน; an inddex of -1 does nothing. Its gathering
    ''' and spreading steps repeat ListViewEx1_SelectedIndexChanged, and ListViewEx2 ends showing
    ''' that same preview, so a change to one should be made in both.
    ''' </summary>
    Public Sub ตัดยอด(ByVal inddex As Integer, ByVal idd As Integer, ByVal ชุด As String, ByVal เวลา As String)
        If inddex <> -1 Then
            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing

            Dim LData As DataSet = LottoModule.data_local
            ' Collects distinct full numbers using ยอดรวม's prefix rules, summing their multiplied
            ' prices into column 1. Column 2 starts empty and later receives the share.
            For yyy As Integer = 0 To LData.Tables("DataInReport").Rows.Count - 1


                Dim Snum As String = LData.Tables("DataInReport").Rows(yyy).Item(4)
                Dim Scount As String = ""

                Dim SpriceBar As Decimal = 0
                Dim SpriceTooth As Decimal = 0

                If LData.Tables("DataInReport").Rows(yyy).Item(0).ToString <> "" Then SpriceBar = LData.Tables("DataInReport").Rows(yyy).Item(0)
                If LData.Tables("DataInReport").Rows(yyy).Item(8).ToString <> "" Then SpriceTooth = LData.Tables("DataInReport").Rows(yyy).Item(8)
                If LData.Tables("DataInReport").Rows(yyy).Item(4).ToString.Length = 4 Then
                Else
                    If IsNumeric(Snum) = True Then

                        Dim pp As Decimal = LottoModule.GET_จำนวนชุดลาว(LData.Tables("DataInReport").Rows(yyy).Item(2).ToString)
                        SpriceBar = SpriceBar * pp
                        Dim Sss As Integer = Snum.Chars(0) & Snum.Chars(1)

                        ' Sss is an Integer, so the comparison with the key text is numeric:
                        ' prefix "05" becomes 5 and still matches key "05".
                        If Sss = ListViewEx1.Items(inddex).SubItems(3).Text Then


                            Dim indd As Integer = -1
                            For z As Integer = 0 To ListViewEx2.Items.Count - 1
                                If ListViewEx2.Items(z).SubItems(0).Text = Snum Then
                                    indd = z
                                    Exit For
                                End If
                            Next


                            If indd = -1 Then
                                ListViewEx2.Items.Add(Snum) 'เลข 
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(SpriceBar)
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                            Else
                                ListViewEx2.Items(indd).SubItems(1).Text = CDec(ListViewEx2.Items(indd).SubItems(1).Text) + SpriceBar
                            End If


                        End If

                    End If
                End If
            Next

            Dim cccc As Integer = 0
            Dim cccccccccvcvdd = ListViewEx2.Columns(cccc) ' colum index
            Dim ccccc As SortOrder 'acent

            ' Column 0 is sorted descending when RadioButton1 is checked and ascending otherwise.
            ' This order decides which numbers absorb the excess first.
            If RadioButton1.Checked = True Then
                ccccc = SortOrder.Descending
            Else
                ccccc = SortOrder.Ascending
            End If

            ListViewEx2.ListViewItemSorter = New ListViewComparer(cccc, ccccc)
            ListViewEx2.Sort()

            '------------เรียงเลขเสร็จ-----------------



            Dim ss As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text

            ' Hands out the excess in sorted order. Each number takes its whole total while the
            ' remainder is larger, then the last one takes the remainder and the loop stops.
            ' Example: excess 300 over totals 200 and 150 gives shares 200 (pink, taken whole) and
            ' 100 (gold, partial). Numbers after the stop keep an empty share.
            For zz As Integer = 0 To ListViewEx2.Items.Count - 1

                If ListViewEx2.Items(zz).SubItems(1).Text >= ss Then

                    ListViewEx2.Items(zz).SubItems(2).Text = ss

                    ss = 0


                Else
                    ListViewEx2.Items(zz).SubItems(2).Text = ListViewEx2.Items(zz).SubItems(1).Text


                    ss -= CDec(ListViewEx2.Items(zz).SubItems(1).Text)
                End If
                If ListViewEx2.Items(zz).SubItems(1).Text = ListViewEx2.Items(zz).SubItems(2).Text Then
                    ListViewEx2.Items(zz).BackColor = Color.LightPink
                ElseIf ListViewEx2.Items(zz).SubItems(2).Text <> "" Then
                    ListViewEx2.Items(zz).BackColor = Color.Gold
                End If
                If ss = 0 Then
                    Exit For
                End If
            Next


            ' Only numbers with a share are written. INSERT_KEEP also drops shares of zero or
            ' less, as when the excess was 0 from the start.
            For i As Integer = 0 To ListViewEx2.Items.Count - 1
                If ListViewEx2.Items(i).SubItems(2).Text <> "" Then
                    'แล้วถ้ามี เกิน ค่อยลง
                    INSERT_KEEP(idd, "ด่วน", ListViewEx2.Items(i).SubItems(0).Text, ListViewEx2.Items(i).SubItems(2).Text, ชุด, เวลา)
                End If
            Next


        End If
    End Sub
    ''' <summary>
    ''' Writes one keep2 row and skips an empty or non-positive price. Each value passes through
    ''' SqlText before being placed between single quotes.
    ''' </summary>
    Public Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        If Sprice = "" Then
            Exit Sub
        End If
        If CDec(Sprice) <= 0 Then Exit Sub
        LottoModule.connect("Insert into keep2 (id,mode,num,pay,count,date) values('" & SqlText(SID) & "','" & SqlText(Smode) & "','" & SqlText(SNUM) & "','" & SqlText(Sprice) & "','" & SqlText(ccount) & "','" & SqlText(ddate) & "')")

    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value stays one SQL string literal. Nothing is returned
    ''' unchanged, and &amp; then joins it as an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Sorts the summary by the two-digit key in column 3, ascending. After any sort, item
    ''' positions no longer match numbers, so code must look items up through column 3.
    ''' </summary>
    Public Sub เรียงเลข()
        Dim cccc As Integer = 3
        Dim cccccccccvcvdd = ListViewEx1.Columns(cccc) ' colum index
        Dim ccccc As SortOrder 'acent

        ccccc = SortOrder.Ascending

        ListViewEx1.ListViewItemSorter = New ListViewComparer(cccc, ccccc)
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts by amount in column 2, largest first, using ListViewComparer; the timer calls this
    ''' right after the totals are built.
    ''' </summary>
    Public Sub เรียงเงิน()
        Dim cccc As Integer = 2
        Dim cccccccccvcvdd = ListViewEx1.Columns(cccc) ' colum index
        Dim ccccc As SortOrder 'acent


        ccccc = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(cccc, ccccc)
        ListViewEx1.Sort()
    End Sub
    Public Sub cc()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()

    End Sub


    ''' <summary>
    ''' Disabling the timer first makes the analysis run only once. The title passed is the
    ''' document-number text set by setHead, which ยอดรวม writes back into Label1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ยอดรวม(Label1.Text)
        เรียงเงิน()


        ' Screens 768 pixels high or less get a maximized window.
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
    ''' Previews how the selected item's excess would be spread, without writing anything. With no
    ''' selection, SelectedItems(0) throws, the catch leaves -1, and nothing changes.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        Dim inddexSelect As Integer = -1


        Try
            inddexSelect = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception
        End Try
        Dim inddex As Integer = inddexSelect


        ' From here the steps match ตัดยอด up to the end of its spreading loop.
        If inddex <> -1 Then
            ListViewEx2.Items.Clear()
            ListViewEx2.ListViewItemSorter = Nothing

            Dim LData As DataSet = LottoModule.data_local
            For yyy As Integer = 0 To LData.Tables("DataInReport").Rows.Count - 1


                Dim Snum As String = LData.Tables("DataInReport").Rows(yyy).Item(4)
                Dim Scount As String = ""

                Dim SpriceBar As Decimal = 0
                Dim SpriceTooth As Decimal = 0

                If LData.Tables("DataInReport").Rows(yyy).Item(0).ToString <> "" Then SpriceBar = LData.Tables("DataInReport").Rows(yyy).Item(0)
                If LData.Tables("DataInReport").Rows(yyy).Item(8).ToString <> "" Then SpriceTooth = LData.Tables("DataInReport").Rows(yyy).Item(8)
                If LData.Tables("DataInReport").Rows(yyy).Item(4).ToString.Length = 4 Then
                Else
                    If IsNumeric(Snum) = True Then

                        Dim pp As Decimal = LottoModule.GET_จำนวนชุดลาว(LData.Tables("DataInReport").Rows(yyy).Item(2).ToString)
                        SpriceBar = SpriceBar * pp
                        Dim Sss As Integer = Snum.Chars(0) & Snum.Chars(1)

                        If Sss = ListViewEx1.Items(inddex).SubItems(3).Text Then


                            Dim indd As Integer = -1
                            For z As Integer = 0 To ListViewEx2.Items.Count - 1
                                If ListViewEx2.Items(z).SubItems(0).Text = Snum Then
                                    indd = z
                                    Exit For
                                End If
                            Next


                            If indd = -1 Then
                                ListViewEx2.Items.Add(Snum) 'เลข 
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(SpriceBar)
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add("")
                            Else
                                ListViewEx2.Items(indd).SubItems(1).Text = CDec(ListViewEx2.Items(indd).SubItems(1).Text) + SpriceBar
                            End If


                        End If

                    End If
                End If
            Next

            Dim cccc As Integer = 0
            Dim cccccccccvcvdd = ListViewEx2.Columns(cccc) ' colum index
            Dim ccccc As SortOrder 'acent

            If RadioButton1.Checked = True Then
                ccccc = SortOrder.Descending
            Else
                ccccc = SortOrder.Ascending
            End If

            ListViewEx2.ListViewItemSorter = New ListViewComparer(cccc, ccccc)
            ListViewEx2.Sort()

            '------------เรียงเลขเสร็จ-----------------



            Dim ss As Decimal = ListViewEx1.Items(inddex).SubItems(2).Text

            For zz As Integer = 0 To ListViewEx2.Items.Count - 1

                If ListViewEx2.Items(zz).SubItems(1).Text >= ss Then

                    ListViewEx2.Items(zz).SubItems(2).Text = ss

                    ss = 0


                Else
                    ListViewEx2.Items(zz).SubItems(2).Text = ListViewEx2.Items(zz).SubItems(1).Text


                    ss -= CDec(ListViewEx2.Items(zz).SubItems(1).Text)
                End If
                If ListViewEx2.Items(zz).SubItems(1).Text = ListViewEx2.Items(zz).SubItems(2).Text Then
                    ListViewEx2.Items(zz).BackColor = Color.LightPink
                ElseIf ListViewEx2.Items(zz).SubItems(2).Text <> "" Then
                    ListViewEx2.Items(zz).BackColor = Color.Gold
                End If
                If ss = 0 Then
                    Exit For
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Re-runs the preview when the order choice changes; Nothing is passed as the event args,
    ''' which the handler never reads.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            ListViewEx1_SelectedIndexChanged(ListViewEx1, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rounds each positive amount up to a whole number, then rebuilds the labels and the total.
    ''' </summary>
    Public Sub ปัดขึ้น()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1 ' Count
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ListViewEx1.Items(i).SubItems(2).Text = Math.Ceiling(CDec(ListViewEx1.Items(i).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub

    ''' <summary>
    ''' Rounds each positive amount down to a whole number, then rebuilds the labels and the total.
    ''' </summary>
    Public Sub ปัดลง()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1 ' Count
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                ListViewEx1.Items(i).SubItems(2).Text = Math.Floor(CDec(ListViewEx1.Items(i).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub
    ''' <summary>
    ''' Recomputes Tnet from column 2 and rebuilds each label with ยอดรวม's zero-prefix rule. Dot
    ''' characters are removed from each amount first; here it is only called after rounding to
    ''' whole numbers.
    ''' </summary>
    Public Sub รวมยอก()

        Dim ll As Decimal = 0

        For ee As Integer = 0 To ListViewEx1.Items.Count - 1
            ListViewEx1.Items(ee).SubItems(2).Text = ListViewEx1.Items(ee).SubItems(2).Text.Replace("..", "").Replace(".", "")
            If ListViewEx1.Items(ee).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "0 " & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "00" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "0000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "00000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "000000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "0000000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            ElseIf ListViewEx1.Items(ee).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(ee).SubItems(0).Text = ListViewEx1.Items(ee).SubItems(3).Text & " : " & "00000000" & CDec(ListViewEx1.Items(ee).SubItems(2).Text)
            End If

            If CDec(ListViewEx1.Items(ee).SubItems(2).Text) = 0 Then

                ListViewEx1.Items(ee).ForeColor = Color.Green
            End If
            ll += CDec(ListViewEx1.Items(ee).SubItems(2).Text)
        Next
        ' Uses the same "#,###" format as ยอดรวม, so a zero total leaves Tnet empty and CUT then
        ' refuses to run.
        Tnet.Text = Format(ll, "#,###").Replace("..", "").Replace(".", "")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ปัดขึ้น()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ปัดลง()
    End Sub
End Class
