' Builds per-number totals from the local KEEP table in ListViewEx1 and lets the user sort, print,
' drill into or export them. On load a one-shot timer runs ยอดรวม, which makes one row per
' SortStringLaos key of 0000–9999 and adds each four-digit entry's top price, scaled by
' GET_จำนวนชุดลาว, into the row for its key. ยอดส่งออก is a two-digit variant: it spreads
' wildcard, double and reversed entries over rows 00–99, then keeps only the part of each total
' above the holding amount keep. Every row keeps its display text in column 0, its total in column
' 2 and its key in column 3, and F1, F2, F4 and the row-selection handler all rely on that layout.
' The function keys and Buttons 1–5 call the same routines.
Imports PrintableListView
Imports System.Management

Public Class Frm4tod

    ''' <summary>
    ''' F3 compares this with 345592, so while it keeps its initial value the printed title is fixed
    ''' rather than taken from Label1; it is also passed to PrintSumLaos.
    ''' </summary>
    Public MODE = 345592
    Public PrintOnly As Boolean = False
    ' -------------- Function // Sub Keypreview ----------------------
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
     ByVal keyData As Keys) As Boolean

        ' F1–F4 and Escape run their action and are reported as handled; other keys go on to the
        ' base handling.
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

            cc()
            Return True

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Empties the grid as the form closes; both build routines also clear it before filling.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    ''' <summary>
    ''' keep set here is the threshold ยอดส่งออก subtracts. The slow build is left to Timer1 so the
    ''' form can appear first.
    ''' </summary>
    Private Sub Frm2UP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        keep = 100000 ' ยอดที่จะถือ

        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Refreshes DataKEEP2 from the keep2 table, copying รหัส, เลข and ยอดถือ in that order.
    ''' Existing rows are cleared first, so repeated calls do not duplicate entries; ยอดรวม looks
    ''' these rows up by เลข.
    ''' </summary>
    Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim data As DataSet = connect("SELECT * FROM keep2")

        With data
            For i = 0 To .Tables(0).Rows.Count - 1

                data_local.DataKEEP2.AddDataKEEP2Row( _
                                                .Tables(0).Rows(i).Item("รหัส"), _
                                                .Tables(0).Rows(i).Item("เลข"), _
                                                .Tables(0).Rows(i).Item("ยอดถือ") _
                                               )
            Next

        End With

    End Sub


    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    ''' <summary>
    ''' Holding amount: in ยอดส่งออก a row total at or below it becomes 0, and a total above it
    ''' keeps only the excess.
    ''' </summary>
    Dim keep As Decimal = 0


    ''' <summary>
    ''' Rebuilds ListViewEx1 in two passes: it first creates one empty row per key, then adds every
    ''' qualifying KEEP entry to its key's row. After that it normalises each total's text, pads
    ''' column 0 and writes the grand total to Tnet. title replaces both Label1 and the window
    ''' caption.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")

        PanelEx1.Text = "กำลัง...สร้างสูตร"
        PanelEx1.Visible = True


        Label1.Text = title
        Me.Text = title

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        ' Lets PanelEx1 and the new title repaint before the long loops below block the UI thread.
        Application.DoEvents()

        PanelEx1.Text = "กำลังสร้างสูตร"

        ' FindItemWithText does a prefix search over item texts and subitems, so a row is added
        ' only when no existing row begins with this key. Numbers that SortStringLaos maps to the
        ' same key therefore share one row.
        For i As Integer = 0 To 9999

            Dim found As Boolean = False

            Dim Item As ListViewItem = ListViewEx1.FindItemWithText(SortStringLaos(Format(i, "0000")))
            If Item Is Nothing Then

                Dim total As String = SortStringLaos(Format(i, "0000"))
                With ListViewEx1
                    Dim lb As Integer = .Items.Count
                    ' Row layout: text is the key plus padding (rewritten later with the total),
                    ' column 1 is empty, column 2 is the running total starting at "0", and column
                    ' 3 is the key used for matching, sorting and export.
                    .Items.Add(total & "    ")
                    .Items(lb).SubItems.Add("")
                    .Items(lb).SubItems.Add("0")
                    .Items(lb).SubItems.Add(total)
                End With
            End If
        Next


        PanelEx1.Text = "เช็คยอดที่ถือ"

        With data_local
            Application.DoEvents()
            ' Only entries whose เลข has exactly four characters and is numeric contribute; every
            ' other entry jumps to NO_MATCH_PRICE.
            For kk As Integer = 0 To .Tables(TABLE_DATA_local.KEEP).Rows.Count - 1

                Dim num As String = .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("เลข")

                Dim WIN As String = ""
                Dim _TotalWinRate As Decimal = 0
                Dim _TotalWinRateTOD As Decimal = 0
                ' Empty price cells leave the price at 0 instead of failing the conversion.
                If .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("ราคาบน").ToString <> "" Then _TotalWinRate = .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("ราคาบน")
                If .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("ราคาโต๊ด").ToString <> "" Then _TotalWinRateTOD = .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("ราคาโต๊ด")


                If .Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("เลข").ToString.Length <> 4 Then GoTo NO_MATCH_PRICE

                If IsNumeric(num) Then

                    ' Multiplier taken from จำนวนชุด. The amount added to the row is ราคาบน times
                    ' this value; for example, a price of 50 and a rate of 2 add 100.
                    Dim JSON_RATE As Decimal = GET_จำนวนชุดลาว(.Tables(TABLE_DATA_local.KEEP).Rows(kk).Item("จำนวนชุด").ToString)

                    Dim n As Integer
                    ' n is an Integer, so the comparison with the column-3 text below is numeric:
                    ' text "0123" equals 123.
                    n = num(0) & num(1) & num(2) & num(3) : n = SortStringLaos(n)
                    Dim found_index As Integer = 0
                    ' Linear scan for the row whose key equals n.
                    For ix As Integer = 0 To ListViewEx1.Items.Count - 1
                        If ListViewEx1.Items(ix).SubItems(3).Text = n Then
                            found_index = ix
                            Exit For
                        End If
                    Next
                    '-----------------------------
                    ListViewEx1.Items(found_index).SubItems(2).Text = CDec(ListViewEx1.Items(found_index).SubItems(2).Text) + (_TotalWinRate * JSON_RATE)
                    ' --------------------------------

                    ListViewEx1.Items(found_index).SubItems(0).Text = num & "    " & ListViewEx1.Items(found_index).SubItems(2).Text
                End If

' GoTo target for skipped entries; control goes on to the next KEEP row.
NO_MATCH_PRICE:

            Next
        End With

        ' Second pass over all rows: sum the totals, strip their text, grey out rows at zero and
        ' rebuild column 0.
        Dim sum1 As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Summed before stripping, while the text still parses as a Decimal.
            sum1 = sum1 + CDec(ListViewEx1.Items(i).SubItems(2).Text)

            ' Decimal arithmetic leaves text such as "150.00"; dropping commas and ".00" gives
            ' "150", and the length tests below depend on that shorter form.
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace(",", "").Replace(".00", "")


            Dim kp As Decimal = keep

            For _i As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1


                If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(_i).Item("เลข") Then
                    kp = data_local.DataKEEP2.Rows(_i).Item("ยอดถือ")
                    Exit For
                End If


            Next

            ' Rows whose total is zero are drawn light grey.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then ListViewEx1.Items(i).ForeColor = Color.LightGray

            ' Padding shrinks as the total gets longer so the amounts line up: "150" (length 3)
            ' gives key, two spaces, then 150. Totals of 5–8 characters get a single "#", "$", "%"
            ' or "-" marker instead, and longer totals keep the text from the first pass.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "    " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "#" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "$" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "%" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "-" & CDec(ListViewEx1.Items(i).SubItems(2).Text)

        Next

        ' Formatted with "0,000" and then stripped of commas, so 1234567 shows as "1234567" and 0
        ' shows as "0000".
        Tnet.Text = Format(sum1, "0,000").Replace(",", "").Replace(".00", "")
        PanelEx1.Visible = False

        ' Repaints the grid once after all the edits.
        ListViewEx1.EndUpdate()

    End Sub


    '-------------------------
    Sub ยอดส่งออก()

        ' Two-digit version: fills rows 00–99 from qualifying KEEP entries, expands wildcard
        ' entries, then reduces each total to the amount above keep and writes the sum of those
        ' excesses to Tnet.
        PanelEx1.Text = "กำลัง...สร้างสูตร"
        PanelEx1.Visible = True



        ' The title shows the holding amount, formatted with "000".
        Label1.Text = "ยอดส่งออก จบละ " & Format(keep, "000") & ""

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        Application.DoEvents()


        ' Rows are added in numeric order, so a row's index equals its two-digit number and later
        ' code reaches it with CInt(number).
        For i As Integer = 0 To 99
            With ListViewEx1
                Dim lb As Integer = .Items.Count
                .Items.Add(Format(i, "00") & "    ")
                .Items(lb).SubItems.Add("")
                .Items(lb).SubItems.Add("0")
                .Items(lb).SubItems.Add(Format(i, "00"))
            End With
        Next


        With data_local

            ' Only two-character entries whose จำนวนชุด is "เครดิตแบบ" are counted; all others are
            ' skipped.
            For i As Integer = 0 To .Tables(TABLE_DATA_local.KEEP).Rows.Count - 1


                Dim num As String = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข")
                Dim numConvert As String = ""
                Dim _TotalWinRate As Decimal = 0
                Dim _TotalWinRateTOD As Decimal = 0
                If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาบน").ToString <> "" Then
                    _TotalWinRate = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาบน")
                End If
                If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาโต๊ด").ToString <> "" Then
                    _TotalWinRateTOD = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาโต๊ด")
                End If

                If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Length <> 2 Then GoTo NO_MATCH_PRICE


                If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("จำนวนชุด").ToString <> "เครดิตแบบ" Then GoTo NO_MATCH_PRICE
                ' "แพ็คเก็ต" entries add the top price straight to their own number, with no
                ' expansion or reversal.
                If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ชุด").ToString = "แพ็คเก็ต" Then

                    If IsNumeric(num) Then

                        ListViewEx1.Items(CInt(num)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num)).SubItems(2).Text) + _TotalWinRate
                        ListViewEx1.Items(CInt(num)).SubItems(0).Text = num & "    " & ListViewEx1.Items(CInt(num)).SubItems(2).Text
                    End If

                Else

                    ' numConvert holds the reversed digits, and only when a tod price exists and
                    ' เลข has no "X" or "."; for example, "37" gives "73", which later receives
                    ' ราคาโต๊ด.
                    If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาโต๊ด").ToString <> "" And .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.IndexOf("X") = -1 And .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.IndexOf(".") = -1 Then
                        numConvert = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1) & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0)
                    End If

                    ' "บน" has two characters, so it passes the length check; it spreads the top
                    ' price over the ten doubles, and CInt("00") = 0 picks the row.
                    If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString = "บน" Then
                        Dim array_listString As New ArrayList

                        array_listString.Add("00")
                        array_listString.Add("11")
                        array_listString.Add("22")
                        array_listString.Add("33")
                        array_listString.Add("44")
                        array_listString.Add("55")
                        array_listString.Add("66")
                        array_listString.Add("77")
                        array_listString.Add("88")
                        array_listString.Add("99")

                        For ii = 0 To array_listString.Count - 1
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text) + _TotalWinRate
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(0).Text = CInt(array_listString(ii)) & "    " & ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text

                        Next

                    ' X in the first position keeps the second digit fixed and varies the first:
                    ' "X5" hits 05, 15, … 95.
                    ElseIf .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.IndexOf("X") = 0 Then

                        Dim array_listString As New ArrayList

                        array_listString.Add("0" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("1" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("2" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("3" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("4" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("5" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("6" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("7" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("8" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))
                        array_listString.Add("9" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(1))

                        For ii = 0 To array_listString.Count - 1
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text) + _TotalWinRate
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(0).Text = CInt(array_listString(ii)) & "    " & ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text

                        Next
                    ' X in the second position keeps the first digit fixed: "5X" hits 50 through
                    ' 59.
                    ElseIf .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.IndexOf("X") = 1 Then
                        Dim array_listString As New ArrayList


                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "0")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "1")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "2")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "3")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "4")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "5")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "6")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "7")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "8")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "9")

                        For ii = 0 To array_listString.Count - 1
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text) + _TotalWinRate
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(0).Text = CInt(array_listString(ii)) & "    " & ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text

                        Next

                    ' A dot covers both positions: "5." hits 50–59 and then 05, 15, … 95, so 19
                    ' rows each receive the price once.
                    ElseIf .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.IndexOf(".") <> -1 Then

                        Dim array_listString As New ArrayList

                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "0")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "1")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "2")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "3")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "4")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "5")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "6")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "7")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "8")
                        array_listString.Add(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) & "9")

                        ' The double (55 in the example) is already in the first ten, so it is
                        ' skipped here to avoid counting it twice.
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "0" Then array_listString.Add("0" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "1" Then array_listString.Add("1" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "2" Then array_listString.Add("2" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "3" Then array_listString.Add("3" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "4" Then array_listString.Add("4" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "5" Then array_listString.Add("5" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "6" Then array_listString.Add("6" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "7" Then array_listString.Add("7" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "8" Then array_listString.Add("8" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))
                        If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0) <> "9" Then array_listString.Add("9" & .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Chars(0))

                        For ii = 0 To array_listString.Count - 1
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text) + _TotalWinRate
                            ListViewEx1.Items(CInt(array_listString(ii))).SubItems(0).Text = CInt(array_listString(ii)) & "    " & ListViewEx1.Items(CInt(array_listString(ii))).SubItems(2).Text

                        Next

                    ElseIf IsNumeric(num) Then

                        ' A plain numeric entry goes to its own row.
                        ListViewEx1.Items(CInt(num)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num)).SubItems(2).Text) + _TotalWinRate
                        ListViewEx1.Items(CInt(num)).SubItems(0).Text = num & "    " & ListViewEx1.Items(CInt(num)).SubItems(2).Text

                    End If

                    ' For "บน" the reversed text is not numeric, so IsNumeric keeps it out. For a
                    ' double such as "33" the reversal is the same row, which then receives both
                    ' prices.
                    If numConvert <> "" Then

                        If IsNumeric(numConvert) Then

                            ListViewEx1.Items(CInt(numConvert)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(numConvert)).SubItems(2).Text) + _TotalWinRateTOD
                            ListViewEx1.Items(CInt(numConvert)).SubItems(0).Text = numConvert & "    " & ListViewEx1.Items(CInt(numConvert)).SubItems(2).Text

                        End If
                    End If

                End If

' GoTo target for skipped entries.
NO_MATCH_PRICE:
            Next
        End With

        Dim sum1 As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Example with keep = 100000: a total of 130000 becomes 30000 and turns fuchsia, while
            ' 80000 becomes 0 and turns lime green.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If

            ' Same padding rule as ยอดรวม, applied to the reduced amount.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "    " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "#" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "$" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "%" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "-" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

            ' Summed after the reduction, so Tnet is the total above keep across all rows.
            sum1 = sum1 + CDec(ListViewEx1.Items(i).SubItems(2).Text)
        Next

        ' Unlike ยอดรวม, the thousands separators are kept here.
        Tnet.Text = Format(sum1, "0,000")
        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Buttons 1–5 call the same routines as F1, F2, F3, Escape and F4.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        F1()


    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        F2()

    End Sub
    ''' <summary>
    ''' Sorts by the key column (3) in ascending order; the sorter set here stays on the grid.
    ''' </summary>
    Sub F1()

        Dim columnSort As Integer = 3
        Dim ColumnHeader_ As ColumnHeader = ListViewEx1.Columns(columnSort)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(columnSort, SortOrder.Ascending)
        ListViewEx1.Sort()


    End Sub
    ''' <summary>
    ''' Sorts by the total column (2) in descending order.
    ''' </summary>
    Sub F2()

        Dim columnSort As Integer = 2
        Dim ColumnHeader_ As ColumnHeader = ListViewEx1.Columns(columnSort)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(columnSort, SortOrder.Descending)
        ListViewEx1.Sort()


    End Sub

    ''' <summary>
    ''' Prints the grid via PrintReport, calling PrintSumStart, PrintSumLaos and PrintSumEnd in that
    ''' order. Tnet's text is passed twice with 0 between them.
    ''' </summary>
    Sub F3()

        Dim title As String = Label1.Text

        ' While MODE keeps its initial value, the fixed title "ชลบุรี" replaces the one taken from
        ' Label1.
        If MODE = 345592 Then
            title = "ชลบุรี"
        End If


        PrintReport.PrintSumStart()
        PrintReport.PrintSumLaos(MODE, title, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintReport.PrintSumEnd(False)


    End Sub
    ''' <summary>
    ''' Closes the form; shared by Escape and Button4.
    ''' </summary>
    Sub cc()
        Me.Close()


    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        cc()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        F3()


    End Sub

    ''' <summary>
    ''' One-shot: the timer is disabled first so the long build is not repeated on later ticks.
    ''' Afterwards the grid is sorted by total unless เรียงเลขล่าสุด is True, and the form is
    ''' maximised on screens 768 pixels tall or less.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ยอดรวม("ยอดรวมแต่ละตัวของเลข 4 ตัวโต๊ด " & MODE_TEXT)
        If เรียงเลขล่าสุด = False Then F2()

        If Screen.PrimaryScreen.Bounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Read at the first tick, so a value assigned before the form is shown appears in the title.
    ''' </summary>
    Public MODE_TEXT = ""
    ''' <summary>
    ''' Removes rows whose total text is exactly "0". i counts removals, so ix - i points at the
    ''' same row after the earlier ones have shifted down. For totals 0, 5, 0: ix 0 removes the
    ''' first row (i = 1), ix 1 checks index 0 (the 5) and keeps it, and ix 2 removes index 1.
    ''' </summary>
    Sub clear0()

        Dim i As Integer = 0
        For ix As Integer = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(ix - i).SubItems(2).Text = "0" Then
                ListViewEx1.Items(ix - i).Remove()
                i = i + 1
            End If
        Next
    End Sub
    Private Sub ListViewEx1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewEx1.SelectedIndexChanged
        Dim SELECTED As Integer = -1
        ' SelectedItems(0) throws when the selection becomes empty, which also raises this event;
        ' SELECTED then stays -1 and ListViewEx2 is left unchanged.
        Try
            SELECTED = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception

        End Try

        If SELECTED <> -1 Then

            ListViewEx2.Items.Clear()
            ' Without a sorter, new items are appended at the end, which the Count - 1 index on
            ' the next Add relies on.
            ListViewEx2.ListViewItemSorter = Nothing


            With data_local
                For i As Integer = 0 To .Tables(TABLE_DATA_local.KEEP).Rows.Count - 1

                    Dim num As String = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข")
                    Dim WIN As String = ""
                    Dim _TotalWinRate As Decimal = 0
                    Dim _TotalWinRateTOD As Decimal = 0
                    If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาบน").ToString <> "" Then
                        _TotalWinRate = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาบน")
                    End If
                    If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาโต๊ด").ToString <> "" Then
                        _TotalWinRateTOD = .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("ราคาโต๊ด")
                    End If

                    ' Same filter, rate and key rule as ยอดรวม, so ListViewEx2 breaks down exactly
                    ' the amount added to the selected row.
                    If .Tables(TABLE_DATA_local.KEEP).Rows(i).Item("เลข").ToString.Length <> 4 Then GoTo NO_MATCH_PRICE

                    If IsNumeric(num) Then

                        Dim JSON_RATE As Decimal = GET_จำนวนชุดลาว(.Tables(TABLE_DATA_local.KEEP).Rows(i).Item("จำนวนชุด").ToString)
                        _TotalWinRate = _TotalWinRate * JSON_RATE

                        '----------------------------------------------------------------------------------------
                        Dim n As Integer = num(0) & num(1) & num(2) & num(3)
                        n = SortStringLaos(n)
                        ' Numeric comparison of the key with the selected row's column-3 text.
                        If n = ListViewEx1.Items(SELECTED).SubItems(3).Text Then


                            ' One line per exact number: different numbers sharing the selected
                            ' key get separate lines, and repeats of the same number are summed.
                            Dim _FoundFind As Integer = -1
                            For ix As Integer = 0 To ListViewEx2.Items.Count - 1
                                If ListViewEx2.Items(ix).SubItems(0).Text = num Then
                                    _FoundFind = ix
                                    Exit For
                                End If
                            Next

                            If _FoundFind = -1 Then
                                ListViewEx2.Items.Add(num)
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(CStr(_TotalWinRate))
                            Else
                                '----------------------------------------------------------------------------------------
                                ListViewEx2.Items(_FoundFind).SubItems(1).Text = CDec(ListViewEx2.Items(_FoundFind).SubItems(1).Text) + _TotalWinRate
                            End If
                            ' --------------------------------

                        End If
                    End If

NO_MATCH_PRICE:
                Next
            End With

            ' Sorted by number in ascending order once the list is complete.
            Dim columnSort As Integer = 0
            Dim ColumnHeader_ As ColumnHeader = ListViewEx2.Columns(columnSort)
            ListViewEx2.ListViewItemSorter = New ListViewComparer(columnSort, SortOrder.Ascending)
            ListViewEx2.Sort()

        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        F4()
    End Sub
    ''' <summary>
    ''' Hands the grid to Frm10000X10000 and shows it modally; this returns only after that dialog
    ''' closes.
    ''' </summary>
    Sub F4()

        Frm10000X10000.Text = Label1.Text
        ' Label_SET and numberArr are reset before filling, so earlier calls leave no entries
        ' behind.
        Frm10000X10000.Label_SET.Text = 0
        Frm10000X10000.numberArr.Clear()

        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Each row is sent as {key, total}, both taken as display text.
            Dim ROW As Object() = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm10000X10000.numberArr.Add(ROW)
        Next

        Frm10000X10000.ShowDialog()

    End Sub

End Class
