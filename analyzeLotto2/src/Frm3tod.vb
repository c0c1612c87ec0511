''' <summary>
''' Builds a table with one row for every three-digit number from 000 to 999, fills each row with
''' amounts summed from the rows of LottoModule.data_local, and shows the grand total, a percentage
''' cut of it and the net. Load reads pay, per and keep from the first company_data row and starts
''' Timer1. Its single tick uses MODE to choose between the full totals view (ยอดรวม) and the view
''' of the part above keep (ยอดส่งออก), then may print and close. Both views use one row layout:
''' column 0 is the display label, 1 is empty, 2 holds the amount as text and 3 holds the
''' three-digit number. Every amount is read back from and written to that text. Function keys and
''' buttons route to F1–F4 and CC, which sort, print, hand the rows to Frm1000X1000 or close the
''' form.
''' </summary>
Public Class Frm3tod
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const C_COL_1 As String = "C_COL_1"
    Private Const C_KEY2 As String = "C_KEY2"
    Private Const C_MONEY_OR_NUMBER As String = "C_MONEY_OR_NUMBER"
    Private Const C_NUM As String = "C_NUM"
    Private Const C_TYPE_VOTE As String = "C_TYPE_VOTE"
    Private Const FORWARD_TYPE As String = "FORWARD_TYPE"
    Private Const LAST_TYPE As String = "LAST_TYPE"
    Private Const UPDOWN_TYPE As String = "UPDOWN_TYPE"


    ''' <summary>
    ''' When True, the timer tick prints the chosen view straight away and closes the form.
    ''' </summary>
    Public PrintOnly As Boolean = False

    ''' <summary>
    ''' Declared without a type, so it is an Object; the comparisons with the mode constants in
    ''' Timer1_Tick and F3 compare its string value.
    ''' </summary>
    Public MODE = FORWARD_TYPE
    ''' <summary>
    ''' Replaces the "{COM}" placeholder in the printed title and in Label1 whenever it is not
    ''' empty.
    ''' </summary>
    Public GETCOM As String = ""

    Private pay As Decimal = 0
    Private per As Decimal = 0
    ''' <summary>
    ''' keep is both the company-wide default threshold for highlighting in ยอดรวม and the amount
    ''' ยอดส่งออก subtracts from each number.
    ''' </summary>
    Private keep As Decimal = 0

    ''' <summary>
    ''' Returning True for F1–F4 and Escape keeps those keys from reaching the focused control;
    ''' every other key goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then
            F1()
            Return True
        ElseIf keyData = Keys.F2 Then
            F2()
            Return True
        ElseIf keyData = Keys.F3 Then
            F3()
            Return True
        ElseIf keyData = Keys.F4 Then
            F4()
            Return True
        ElseIf keyData = Keys.Escape Then
            CC()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm3UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()

        ' Needs at least one row in company_data, because Rows(0) throws on an empty result; only
        ' the first row's pay, per and keep are used.
        Dim temps As DataSet = connect("SELECT * FROM `quabelio`.`company_data` WHERE 1 LIMIT 0 , 1")
        pay = temps.Tables(0).Rows(0)("pay")
        per = temps.Tables(0).Rows(0)("per")
        keep = temps.Tables(0).Rows(0)("keep")

        ' The real work waits for Timer1's tick, which turns the timer off at once, so each load
        ' builds the view a single time.
        Timer1.Enabled = True
    End Sub

    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวโต๊ด")
        ' Reloads DataKEEP2 first so that the per-number threshold lookup further down sees the
        ' current keep2 table.
        load_load_keep2()

        PanelEx1.Text = "กำลังประมวลผลคอมพิวเตอร์ กรุณารอสักครู่.."
        PanelEx1.Visible = True

        Label1.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        ' Row i is created at index i, so CInt of a three-digit key addresses its row directly,
        ' e.g. "045" reaches row 45.
        For i As Integer = 0 To 999
            With ListViewEx1
                Dim index = .Items.Count
                .Items.Add(Format(i, "000") + ".--")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(i, "000"))
            End With
        Next

        Dim DB As DataSet = LottoModule.data_local

        For i As Integer = 0 To DB.Tables(0).Rows.Count - 1

            Dim stx As String = DB.Tables(0).Rows(i)(C_KEY2)
            Dim BBS As String = ""
            Dim BB1 As Decimal = 0
            Dim BB2 As Decimal = 0

            ' An empty BB1 or BB2 leaves that amount at 0 instead of failing the Decimal
            ' conversion.
            If DB.Tables(0).Rows(i)("BB1").ToString <> "" Then BB1 = DB.Tables(0).Rows(i)("BB1")
            If DB.Tables(0).Rows(i)("BB2").ToString <> "" Then BB2 = DB.Tables(0).Rows(i)("BB2")
            ' Keys shorter than three characters add nothing here.
            If DB.Tables(0).Rows(i)(C_KEY2).ToString.Length < 3 Then

            ElseIf DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บน" Or DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บว" Then

                If DB.Tables(0).Rows(i)(C_KEY2).ToString.Length = 3 Then
                    ' A three-character "บว" key adds BB2 only when C_MONEY_OR_NUMBER is "เลข"; a
                    ' "บน" key adds BB1. In both cases the row is the one whose index is CInt of
                    ' SortString's result.
                    If DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บว" And DB.Tables(0).Rows(i)(C_MONEY_OR_NUMBER).ToString = "เลข" Then
                        If IsNumeric(stx) Then
                            Dim DZ = SortString(stx)
                            ListViewEx1.Items(CInt(DZ)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(DZ)).SubItems(2).Text) + BB2
                            ListViewEx1.Items(CInt(DZ)).SubItems(0).Text = stx & ".--" + ListViewEx1.Items(CInt(DZ)).SubItems(2).Text
                        End If
                    ElseIf DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บน" Then
                        If IsNumeric(stx) Then
                            Dim DZ = SortString(stx)
                            ListViewEx1.Items(CInt(DZ)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(DZ)).SubItems(2).Text) + BB1
                            ListViewEx1.Items(CInt(DZ)).SubItems(0).Text = stx & ".--" + ListViewEx1.Items(CInt(DZ)).SubItems(2).Text
                        End If
                    End If
                Else
                    ' Keys longer than three characters, of either type, take this branch. It
                    ' spreads BB1 over every distinct sorted triple of digits the key contains,
                    ' and runs only when the key is numeric and ใช้ระบบ45โต๊ด is False.
                    If IsNumeric(stx) = True And ใช้ระบบ45โต๊ด = False Then
                        Dim BB As New ArrayList

                        ' The three nested loops take every ordered choice of three distinct
                        ' positions jj, j, k. KEY holds them as index digits, and the inner scans
                        ' skip any position already used. Each position is a single character, so
                        ' this only covers keys of up to ten characters.
                        For jj As Integer = 0 To stx.Length - 1
                            Dim KEY As String = ""
                            For j As Integer = 0 To stx.Length - 1
                                KEY = jj
                                Dim ck As Boolean = False
                                For ik As Integer = 0 To KEY.Length - 1
                                    If KEY(ik) = j.ToString Then ck = True
                                Next
                                If ck Then
                                    Continue For
                                End If
                                For k As Integer = 0 To stx.Length - 1
                                    KEY = jj & j
                                    Dim ck2 As Boolean = False
                                    For ik As Integer = 0 To KEY.Length - 1
                                        If KEY(ik) = k.ToString Then ck2 = True
                                    Next
                                    If ck2 Then
                                        Continue For
                                    End If
                                    KEY = KEY & k

                                    ' Each index character is converted implicitly to an Integer
                                    ' to pick a character of stx, which turns the positions into a
                                    ' three-digit string.
                                    KEY = stx(KEY(0).ToString) & stx(KEY(1).ToString) & stx(KEY(2).ToString)

                                    Dim ws() As String = {KEY(0), KEY(1), KEY(2)}

                                    ' Sorting the three digits and then dropping duplicates
                                    ' through BB leaves one entry per combination. For "1234" that
                                    ' gives 123, 124, 134 and 234, so BB.Count is 4.
                                    Array.Sort(ws)

                                    KEY = ""
                                    For Each atom As String In ws
                                        KEY = KEY & atom
                                    Next

                                    Dim ck4 As Boolean = False
                                    For id As Integer = 0 To BB.Count - 1
                                        If BB(id) = KEY Then ck4 = True
                                    Next

                                    If Not ck4 Then
                                        BB.Add(KEY)
                                    End If

                                Next
                            Next
                        Next

                        For i_a As Integer = 0 To BB.Count - 1
                            Dim key_num As String = BB(i_a)
                            ' Each combination gets BB1 divided by the count and rounded by CInt.
                            ' BB1 = 100 over 4 combinations adds 25 to each. Over 6 combinations,
                            ' 16.67 rounds to 17.
                            ListViewEx1.Items(CInt(key_num)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(key_num)).SubItems(2).Text) + CInt(BB1 / BB.Count)
                            ListViewEx1.Items(CInt(key_num)).SubItems(0).Text = stx & ".--" + ListViewEx1.Items(CInt(key_num)).SubItems(2).Text
                        Next

                    End If
                End If

            End If

        Next

        Dim SUM1 As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            SUM1 += CDec(ListViewEx1.Items(i).SubItems(2).Text)

            ' The threshold defaults to the company keep. The first DataKEEP2 row whose C_NUM
            ' equals this row's number text overrides it, and a total at or above the threshold
            ' turns the row Fuchsia.
            Dim x As Decimal = keep
            For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(j)(C_NUM) Then
                    x = CDec(data_local.DataKEEP2.Rows(j)("keep"))
                    Exit For
                End If
            Next

            If CDec(ListViewEx1.Items(i).SubItems(2).Text) >= x Then
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            End If

            ' Pads the label so amounts line up: lengths 1, 2 and 3 get three, two and one spaces.
            ' Lengths 4 to 8 get none, and any longer amount keeps the label written earlier. The
            ' length counts the decimal point, so "12.5" is 4.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".-- " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

        Next

        Ttotal.Text = Format(SUM1, "#,##0.00")
        ' The cut is per percent of the total, rounded to a whole number before formatting. SUM1 =
        ' 1234 with per = 15 gives 185.1, so Tper shows 185.00 and Tnet 1,049.00.
        Tper.Text = Format(CInt(SUM1 * per / 100), "#,##0.00")
        ' Tnet is computed by parsing the formatted Tper text back, so it uses the rounded cut.
        Tnet.Text = Format(SUM1 - (CDec(Tper.Text)), "#,##0.00")

        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()
    End Sub


    ''' <summary>
    ''' Builds the same 1000-row table from three-character keys only, then replaces each total with
    ''' the part above keep.
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "กำลังประมวลผลคอมพิวเตอร์ กรุณารอสักครู่.."
        PanelEx1.Visible = True

        Label1.Text = "(2 ตัวที่รับหลักเกิน " + Format(keep, "#,##0.00") + " บาท)"
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        For i As Integer = 0 To 999
            With ListViewEx1
                Dim index = .Items.Count
                .Items.Add(Format(i, "000") + ".--")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(i, "000"))
            End With
        Next

        Dim DB As DataSet = LottoModule.data_local

        For i As Integer = 0 To DB.Tables(0).Rows.Count - 1

            Dim stx As String = DB.Tables(0).Rows(i)(C_KEY2)
            Dim BBS As String = ""
            Dim BB1 As Decimal = 0
            Dim BB2 As Decimal = 0

            If DB.Tables(0).Rows(i)("BB1").ToString <> "" Then BB1 = DB.Tables(0).Rows(i)("BB1")
            If DB.Tables(0).Rows(i)("BB2").ToString <> "" Then BB2 = DB.Tables(0).Rows(i)("BB2")

            ' Unlike ยอดรวม, any key whose length is not exactly three is skipped, so no
            ' combination spreading happens here.
            If DB.Tables(0).Rows(i)(C_KEY2).ToString.Length <> 3 Then

            ElseIf DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บน" Or DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บว" Then
                If DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บว" And DB.Tables(0).Rows(i)(C_MONEY_OR_NUMBER).ToString = "เลข" Then
                    If IsNumeric(stx) Then
                        ' stx is overwritten with SortString's result, so the label written below
                        ' starts with that value and not with the original key.
                        stx = SortString(stx)
                        ListViewEx1.Items(CInt(stx)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(stx)).SubItems(2).Text) + BB2
                        ListViewEx1.Items(CInt(stx)).SubItems(0).Text = stx & ".--" + ListViewEx1.Items(CInt(stx)).SubItems(2).Text
                    End If
                ElseIf DB.Tables(0).Rows(i)(C_TYPE_VOTE).ToString = "บน" Then
                    If IsNumeric(stx) Then
                        stx = SortString(stx)
                        ListViewEx1.Items(CInt(stx)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(stx)).SubItems(2).Text) + BB1
                        ListViewEx1.Items(CInt(stx)).SubItems(0).Text = stx & ".--" + ListViewEx1.Items(CInt(stx)).SubItems(2).Text
                    End If
                End If
            End If

        Next

        Dim SUM1 As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1

            '/// ตัดตรงนี้
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If

            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".-- " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & ".--" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If
            ' SUM1 is summed after the cut, so Ttotal, Tper and Tnet describe only the amounts
            ' above keep.
            SUM1 += CDec(ListViewEx1.Items(i).SubItems(2).Text)
        Next

        Ttotal.Text = Format(SUM1, "#,##0.00")
        Tper.Text = Format(CInt(SUM1 * per / 100), "#,##0.00")
        Tnet.Text = Format(SUM1 - (CDec(Tper.Text)), "#,##0.00")

        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub

    Public Sub F1()
        ' Sorts by column 3, the three-digit number text, ascending. Columns(column) throws if the
        ' list has fewer than four columns.
        Dim column As Integer = 3
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        Dim order As SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, order)
        ListViewEx1.Sort()
    End Sub

    Public Sub F2()
        ' Sorts by column 2, the amount, with the largest first under ListViewComparer's ordering.
        Dim column As Integer = 2
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        Dim order As SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, order)
        ListViewEx1.Sort()
    End Sub

    Public Sub F3()
        Dim Tx As String = Label1.Text

        ' The forward view always prints the fixed title ยอดส่งออก, while the other modes print
        ' whatever Label1 currently shows.
        If MODE = FORWARD_TYPE Then
            Tx = "ยอดส่งออก"
        End If

        ' PrintSum is bracketed by PrintSumStart and PrintSumEnd here, while the PrintOnly path in
        ' Timer1_Tick calls PrintSum alone.
        PrintSumStart()
        PrintSum(MODE, Tx, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintSumEnd(False)
    End Sub

    Public Sub CC()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        CC()
    End Sub

    Public Sub load_load_keep2()
        ' Clearing first means repeated calls replace the shared DataKEEP2 rows rather than
        ' appending duplicates.
        LottoModule.data_local.DataKEEP2.Rows.Clear()

        Dim db As DataSet = LottoModule.connect("SELECT *  FROM `keep2` WHERE 1")
        For i As Integer = 0 To db.Tables(0).Rows.Count - 1
            ' Each keep2 row adds its C_COL_1, C_NUM and keep values as a DataKEEP2 row. ยอดรวม
            ' later matches C_NUM against the number text and uses keep as that number's
            ' threshold.
            LottoModule.data_local.DataKEEP2.AddDataKEEP2Row(db.Tables(0).Rows(i)(C_COL_1), db.Tables(0).Rows(i)(C_NUM), db.Tables(0).Rows(i)("keep"))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turned off first so the view is built only once per load.
        Timer1.Enabled = False
        If MODE = FORWARD_TYPE Then
            ยอดส่งออก()
        ElseIf MODE = UPDOWN_TYPE Then
            ยอดรวม()
            ' In UPDOWN_TYPE mode, the rows are re-sorted by amount unless เรียงเลขล่าสุด is True.
            If เรียงเลขล่าสุด = False Then
                F2()
            End If
        ElseIf MODE = LAST_TYPE Then
            ยอดรวม("ยอดรวมของ " + SELECT_CUST + " เฉพาะงวดนี้...")
        End If
        ' The print title is rebuilt from MODE here rather than taken from Label1, and GETCOM is
        ' substituted into it before printing.
        If PrintOnly Then
            Dim Tx As String = Label1.Text

            If MODE = FORWARD_TYPE Then
                Tx = "ยอดส่งออก"
            ElseIf MODE = UPDOWN_TYPE Then
                Tx = "ยอดรวมแต่ละตัวของเลข 3 ตัวโต๊ด"
            ElseIf MODE = LAST_TYPE Then
                Tx = "ยอดรวมของ " + SELECT_CUST + " เฉพาะงวดนี้..."
            End If
            If GETCOM <> "" Then
                Tx = Tx.Replace("{COM}", GETCOM)
            End If

            PrintSum(MODE, Tx, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If
        ' Label1 gets the same "{COM}" substitution as the print title, so on-screen and printed
        ' titles match.
        If GETCOM <> "" Then
            Label1.Text = Label1.Text.Replace("{COM}", GETCOM)
        End If

        Dim screenBounds As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens 768 pixels tall or less get a maximized window. Taller screens keep the designed
        ' size.
        If screenBounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub

    ''' <summary>
    ''' Passes Label1's title, keep and one (number text, amount text) pair per row to Frm1000X1000,
    ''' in the list's current order, then shows it modally.
    ''' </summary>
    Public Sub F4()
        Frm1000X1000.Text = Label1.Text
        Frm1000X1000.Label_SET.Text = keep
        ' numberArr is cleared first so rows from an earlier call are not carried over.
        Frm1000X1000.numberArr.Clear()
        For i = 0 To ListViewEx1.Items.Count - 1
            Dim x() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm1000X1000.numberArr.Add(x)
        Next
        Frm1000X1000.ShowDialog()
    End Sub
End Class
