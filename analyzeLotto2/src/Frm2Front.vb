' Shows per-number totals from the TABLE_TRAN_DETAIL table of data_local in a 100-row list, and
' lets the user sort, print, drill into or pass on those totals. Load only sets the keep threshold
' and starts Timer1. The first tick runs ยอดรวม, which fills ListViewEx1 with one row per value 00
' to 99, keeping the number in subitem 3 and the running amount in subitem 2. ยอดส่งออก refills
' the same rows from two-character entries and keeps only the part above keep. Selecting a row
' lists the four-character entries behind it in ListViewEx2, and the F-keys, Esc and buttons sort,
' print, hand the rows to Frm100X100 or close; each of these reads the subitem layout that the two
' fill methods build.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar

Public Class Frm2Front
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const ALEKLAO As String = "ALEKLAO"
    Private Const CHUDLAO As String = "CHUDLAO"
    Private Const FIELD_KEEP_LIMIT As String = "FIELD_KEEP_LIMIT"
    Private Const FIELD_NUMBER As String = "FIELD_NUMBER"
    Private Const FIELD_ONE_TYPE As String = "FIELD_ONE_TYPE"
    Private Const FIELD_PAY As String = "FIELD_PAY"
    Private Const FIELD_PAY_TYPE As String = "FIELD_PAY_TYPE"
    Private Const FIELD_PRICE As String = "FIELD_PRICE"
    Private Const FIELD_PRICE_SPIN As String = "FIELD_PRICE_SPIN"
    Private Const LC As String = "LC"
    Private Const PAY_TYPE_LAO As String = "PAY_TYPE_LAO"
    Private Const PULDEK As String = "PULDEK"
    Private Const TABLE_TRAN_DETAIL As String = "TABLE_TRAN_DETAIL"
    Private Const TAENUAN As String = "TAENUAN"
    Private Const TEXT_2ตัว As String = "TEXT_2ตัว"

    ''' <summary>
    ''' Passed through to PrintSumLaos. When it equals ALEKLAO, F3 prints a fixed title instead of
    ''' Label1's text.
    ''' </summary>
    Public MODE As Object = ALEKLAO
    Public PrintOnly As Boolean = False

    Dim pay As Decimal = 0D
    Dim per As Decimal = 0D
    ''' <summary>
    ''' Threshold for ยอดส่งออก: each row shows only what exceeds it, and Label1 states it. Load
    ''' sets it to 100000, and ยอดรวม uses it as the starting per-row limit.
    ''' </summary>
    Dim keep As Decimal = 0D
    ''' <summary>
    ''' Appended to TEXT_2ตัว to form the title of the first ยอดรวม run, so a caller must set it
    ''' before the first Timer1 tick.
    ''' </summary>
    Public MODE_TEXT As Object = ""

    ''' <summary>
    ''' The F-keys and Esc mirror the buttons and are reported as handled; other keys go on to the
    ''' base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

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


    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load does no list work itself. Enabling Timer1 defers the fill to the first tick, which
        ' runs after Load has returned.
        keep = 100000

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces everything in data_local.DataKEEP2 with every row of LOTA2_KEEP_LIMIT2, passing
    ''' KL2_NAME, KL2_ONE_TYPE and KL2_KEEP_LIMIT in that order. Clearing first keeps repeated calls
    ''' from piling up duplicate rows, and an empty query result leaves the table empty.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()

        Dim sql As New DataSet
        sql = connect("select * from LOTA2_KEEP_LIMIT2")

        For i As Integer = 0 To sql.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(sql.Tables(0).Rows(i).Item("KL2_NAME"), sql.Tables(0).Rows(i).Item("KL2_ONE_TYPE"), sql.Tables(0).Rows(i).Item("KL2_KEEP_LIMIT"))
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds ListViewEx1 from the four-character numeric entries. Each entry is weighted by
    ''' GET_จำนวนชุดลาว of its FIELD_PAY text and added to the row named by its first two digits.
    ''' The title goes to both Label1 and the form caption, and the grand total goes to Tnet.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")

        ' PanelEx1 serves as a progress notice while the rows are built: it shows each row number
        ' as it is added and is hidden at the end.
        PanelEx1.Text = "_runSSS_"
        PanelEx1.Visible = True

        Label1.Text = title
        Me.Text = title

        ' BeginUpdate holds repainting through the 100 adds and every later update, and is paired
        ' with EndUpdate at the end. DoEvents lets pending messages run, so the panel can paint
        ' before the long loops start.
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        Application.DoEvents()

        ' Row layout relied on everywhere: text "NN =", an empty subitem 1, subitem 2 holding the
        ' running amount as text starting at "0", and subitem 3 holding "NN". The Items(index)
        ' lookups below depend on row i holding number i.
        For i = 0 To 99
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format((i), "00") & " =")
                .Items.Item(index).SubItems.Add("")
                .Items.Item(index).SubItems.Add("0")
                .Items.Item(index).SubItems.Add(Format((i), "00"))
            End With
            PanelEx1.Text = "_runSSS_" & Format((i), "00")
        Next

        With data_local
            For i As Integer = 0 To .Tables(TABLE_TRAN_DETAIL).Rows.Count - 1

                Dim head As String = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER)
                Dim spin As String = ""

                Dim head_amt As Decimal = 0
                Dim spin_amt As Decimal = 0

                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE).ToString <> "" Then
                    head_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE)
                End If
                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN).ToString <> "" Then
                    spin_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN)
                End If

                ' Only four-character numbers are counted here; two-character numbers are handled
                ' by ยอดส่งออก instead.
                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.Length <> 4 Then
                    Continue For
                End If


                If IsNumeric(head) = True Then
                    ' Worked example: number "4721" with FIELD_PRICE 10, where GET_จำนวนชุดลาว
                    ' returns 2, adds 20 to row 47. Only the first two characters choose the row.
                    ' The row text becomes "4721 =20" until the second pass rewrites it.
                    Dim paylao As Decimal = GET_จำนวนชุดลาว(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PAY).ToString)
                    Dim iiindex As Integer = CInt(head(0) & head(1))

                    ListViewEx1.Items(iiindex).SubItems(2).Text = CDec(ListViewEx1.Items(iiindex).SubItems(2).Text) + head_amt * paylao
                    ListViewEx1.Items(iiindex).SubItems(0).Text = head & " =" & ListViewEx1.Items(iiindex).SubItems(2).Text
                End If
            Next

            ' Second pass over the 100 rows: it adds up the grand total, trims the amount text,
            ' greys empty rows and rewrites each row's text with spacing chosen by the amount's
            ' length.
            Dim total_sum As Decimal = 0

            For j = 0 To ListViewEx1.Items.Count - 1

                total_sum += CDec(ListViewEx1.Items(j).SubItems(2).Text)

                ' Trims "20.00" to "20". The length-based padding below reads this trimmed text,
                ' so this trim must come first.
                ListViewEx1.Items(j).SubItems(2).Text = ListViewEx1.Items(j).SubItems(2).Text.Replace(",00", "").Replace(".00", "")

                ' pp starts at keep and is replaced by the FIELD_KEEP_LIMIT of the first DataKEEP2
                ' row whose FIELD_ONE_TYPE equals this row's number; the first match wins.
                Dim pp As Decimal = keep
                For ii As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If ListViewEx1.Items(j).SubItems(3).Text = data_local.DataKEEP2.Rows(ii).Item(FIELD_ONE_TYPE) Then
                        pp = data_local.DataKEEP2.Rows(ii).Item(FIELD_KEEP_LIMIT)
                        Exit For
                    End If
                Next

                ' Rows that received nothing are drawn in light grey.
                If CDec(ListViewEx1.Items(j).SubItems(2).Text) = 0 Then ListViewEx1.Items(j).ForeColor = Color.LightGray

                ' Spacing around "=" shrinks as the amount text grows, e.g. "05   =  0" for length
                ' 1 and "47  =  20" for length 2. Lengths 5 to 8 all use " = ", and longer amounts
                ' keep the text set in the first pass.
                If ListViewEx1.Items(j).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "   =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "  =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "=  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                End If
            Next
            ' The Replace calls strip the zero cents from the formatted total, so 250 shows as
            ' "250".
            Tnet.Text = Format((total_sum), "###,###,##0.00").Replace(",00", "").Replace(".00", "")

        End With

        ' Hides the progress panel and ends the update begun at the start, letting the list
        ' repaint.
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()


    End Sub
    ''' <summary>
    ''' Rebuilds the same 100 rows from two-character entries whose FIELD_PAY is CHUDLAO. Each entry
    ''' is spread over one or more rows according to its FIELD_PAY_TYPE and the form of its number.
    ''' Each row's amount is then replaced by the part above keep, and those parts are summed into
    ''' Tnet. For example, a keep of 100000 shows in Label1 as "100,000.00".
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "_runSSS_"
        PanelEx1.Visible = True


        Label1.Text = "ยอดส่งออก = " & Format((keep), "###,###,###.00") & " เท่านั้น"

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        Application.DoEvents()

        For i = 0 To 99
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format((i), "00") & " =")
                .Items.Item(index).SubItems.Add("")
                .Items.Item(index).SubItems.Add("0")
                .Items.Item(index).SubItems.Add(Format((i), "00"))
            End With
        Next

        With data_local
            For i As Integer = 0 To .Tables(TABLE_TRAN_DETAIL).Rows.Count - 1

                Dim head As String = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER)
                Dim spin As String = ""

                Dim head_amt As Decimal = 0D
                Dim spin_amt As Decimal = 0D


                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE).ToString <> "" Then
                    head_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE)
                End If

                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN).ToString <> "" Then
                    spin_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN)
                End If


                ' Entries are skipped unless they have exactly two characters and a FIELD_PAY of
                ' CHUDLAO.
                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.Length <> 2 Then
                    Continue For
                End If

                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PAY).ToString <> CHUDLAO Then
                    Continue For
                End If

                ' For the PAY_TYPE_LAO pay type, the amount goes only to the number's own row,
                ' with no reversed number and no pattern expansion.
                If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PAY_TYPE).ToString = PAY_TYPE_LAO Then

                    If IsNumeric(head) = True Then
                        ListViewEx1.Items(CInt(head)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(head)).SubItems(2).Text) + head_amt
                        ListViewEx1.Items(CInt(head)).SubItems(0).Text = head & " =" & ListViewEx1.Items(CInt(head)).SubItems(2).Text

                    End If

                Else 'ถ้าไม่ใช่ลาว   ก็แส่ว่าเป็นบาท

                    ' The reversed pair gets the spin price, but only when a spin price exists and
                    ' the number contains neither LC nor PULDEK; for example "47" gives spin "74".
                    If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN).ToString <> "" And .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.IndexOf(LC) = -1 And .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.IndexOf(PULDEK) = -1 Then
                        spin = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1) & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0)
                    End If

                    ' The same amount is added to each of rows 00 to 09. CInt drops the trailing
                    ' spaces in "01 " and the rest, so the ten entries map to rows 0 to 9.
                    If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString = TAENUAN Then
                        '*14  ยกแถว 1

                        Dim nums As New ArrayList
                        nums.Add("00")
                        nums.Add("01 ")
                        nums.Add("02 ")
                        nums.Add("03 ")
                        nums.Add("04 ")
                        nums.Add("05 ")
                        nums.Add("06 ")
                        nums.Add("07 ")
                        nums.Add("08 ")
                        nums.Add("09 ")

                        For ii As Integer = 0 To nums.Count - 1
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text) + head_amt
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(0).Text = CInt(nums(ii)) & " =" & ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text
                        Next


                    ' With LC at the start, the character at position 1 becomes the second digit
                    ' and is paired with each first digit from 0 to 9. If that character is "5",
                    ' rows 05, 15, and so on up to 95 each gain the amount.
                    ElseIf .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.IndexOf(LC) = 0 Then
                        'L-1
                        Dim nums As New ArrayList
                        nums.Add("0" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("1" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("2" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("3" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("4" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("5" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("6" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("7" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("8" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))
                        nums.Add("9" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(1))

                        For ii As Integer = 0 To nums.Count - 1
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text) + head_amt
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(0).Text = CInt(nums(ii)) & " =" & ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text

                        Next


                    ' With LC at position 1, the character at position 0 becomes the first digit,
                    ' paired with 0 to 9. A "3" puts the amount on rows 30 to 39.
                    ElseIf .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.IndexOf(LC) = 1 Then
                        'L-11

                        Dim nums As New ArrayList
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "0")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "1")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "2")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "3")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "4")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "5")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "6")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "7")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "8")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "9")

                        For ii As Integer = 0 To nums.Count - 1
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text) + head_amt
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(0).Text = CInt(nums(ii)) & " =" & ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text

                        Next

                    ' Takes ten rows with the first character as the leading digit, plus nine with
                    ' it as the trailing digit. The doubled number is skipped in the second set so
                    ' it is counted once. A "3" gives 30 to 39 and 03, 13, 23, 43 and so on up to
                    ' 93: 19 rows, each gaining the full amount.
                    ElseIf .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.IndexOf(PULDEK) <> -1 Then

                        Dim nums As New ArrayList
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "0")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "1")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "2")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "3")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "4")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "5")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "6")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "7")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "8")
                        nums.Add(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) & "9")

                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "0" Then nums.Add("0" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "1" Then nums.Add("1" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "2" Then nums.Add("2" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "3" Then nums.Add("3" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "4" Then nums.Add("4" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "5" Then nums.Add("5" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "6" Then nums.Add("6" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "7" Then nums.Add("7" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "8" Then nums.Add("8" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))
                        If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0) <> "9" Then nums.Add("9" & .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString(0))


                        For ii As Integer = 0 To nums.Count - 1
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text) + head_amt
                            ListViewEx1.Items(CInt(nums(ii))).SubItems(0).Text = CInt(nums(ii)) & " =" & ListViewEx1.Items(CInt(nums(ii))).SubItems(2).Text
                        Next

                    Else
                        ' A plain numeric number adds its amount to its own row only.
                        If IsNumeric(head) = True Then
                            ListViewEx1.Items(CInt(head)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(head)).SubItems(2).Text) + head_amt
                            ListViewEx1.Items(CInt(head)).SubItems(0).Text = head & " =" & ListViewEx1.Items(CInt(head)).SubItems(2).Text
                        End If
                    End If

                    ' The reversed row gains the spin amount. For a double such as "44" the
                    ' reversed row is the same row, so it receives both amounts.
                    If spin <> "" Then
                        If IsNumeric(spin) = True Then
                            ListViewEx1.Items(CInt(spin)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(spin)).SubItems(2).Text) + spin_amt
                            ListViewEx1.Items(CInt(spin)).SubItems(0).Text = spin & " =" & ListViewEx1.Items(CInt(spin)).SubItems(2).Text

                        End If
                    End If

                End If
            Next

            ' A row above keep shows only its excess, in fuchsia; any other row shows 0 in lime
            ' green. With keep at 100000, a row of 130000 shows 30000 and a row of 80000 shows 0.
            ' The total is summed after this subtraction, so Tnet holds the sum of the excesses.
            Dim total_sum As Decimal = 0

            For j = 0 To ListViewEx1.Items.Count - 1

                If CDec(ListViewEx1.Items(j).SubItems(2).Text) > keep Then
                    ListViewEx1.Items(j).SubItems(2).Text = CDec(ListViewEx1.Items(j).SubItems(2).Text) - keep
                    ListViewEx1.Items(j).ForeColor = Color.Fuchsia
                Else
                    ListViewEx1.Items(j).SubItems(2).Text = 0
                    ListViewEx1.Items(j).ForeColor = Color.LimeGreen
                End If
                ' Uses the same spacing rule as ยอดรวม, but the amount text is not trimmed of zero
                ' cents first.
                If ListViewEx1.Items(j).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "   =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "  =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " =  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & "=  " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                ElseIf ListViewEx1.Items(j).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(j).SubItems(0).Text = ListViewEx1.Items(j).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(j).SubItems(2).Text)
                End If
                total_sum += CDec(ListViewEx1.Items(j).SubItems(2).Text)
            Next
            ' Unlike in ยอดรวม, the ".00" is kept in this total.
            Tnet.Text = Format((total_sum), "###,###,##0.00")

        End With

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub

    ''' <summary>
    ''' Sorts by subitem 3, the number, in ascending order. The sorter stays assigned to the list
    ''' afterwards.
    ''' </summary>
    Public Sub F1()
        Dim i = 3
        Dim col As ColumnHeader = ListViewEx1.Columns(i)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(i, Windows.Forms.SortOrder.Ascending)
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts by subitem 2, the amount, in descending order. The Timer1 tick also calls this to put
    ''' the largest totals first.
    ''' </summary>
    Public Sub F2()
        Dim i = 2
        Dim col As ColumnHeader = ListViewEx1.Columns(i)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(i, Windows.Forms.SortOrder.Descending)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Prints through three calls in order: start, body, end. The body receives the list itself,
    ''' the chosen title, and Tnet.Text in both total positions with 0 between them.
    ''' </summary>
    Public Sub F3()

        Dim tt = Label1.Text

        If MODE = ALEKLAO Then tt = "เก่าละเอียด"

        PrintSumStart()
        PrintSumLaos(MODE, tt, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintSumEnd(False)

    End Sub


    ''' <summary>
    ''' Shared by Esc and Button4 to close the form.
    ''' </summary>
    Public Sub cc()
        Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub
    ''' <summary>
    ''' Disabling the timer first makes the fill run exactly once. Afterwards the rows are re-sorted
    ''' by amount unless เรียงเลขล่าสุด is True, in which case they stay in number order. On a
    ''' primary screen at most 768 pixels tall, the form is maximized.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        ยอดรวม(TEXT_2ตัว & MODE_TEXT)

        If เรียงเลขล่าสุด = False Then
            F2()
        End If

        Dim myRes = Windows.Forms.Screen.PrimaryScreen.Bounds
        If myRes.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized

        End If


    End Sub

    ''' <summary>
    ''' Lists in ListViewEx2 the four-character entries that make up the selected row of
    ''' ListViewEx1, grouped by full number and then sorted by number.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

        Dim selectedRowIndex As Integer = -1

        ' SelectedItems(0) throws when the selection is empty, as on the event raised when an item
        ' is deselected. The catch leaves -1, so ListViewEx2 is left unchanged.
        Try
            selectedRowIndex = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception

        End Try

        If selectedRowIndex <> -1 Then
            ListViewEx2.Items.Clear()

            ListViewEx2.ListViewItemSorter = Nothing

            With data_local

                For i As Integer = 0 To .Tables(TABLE_TRAN_DETAIL).Rows.Count - 1

                    Dim head As String = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER)
                    Dim spin As String = ""

                    Dim head_amt As Decimal = 0D
                    Dim spin_amt As Decimal = 0D

                    If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE).ToString <> "" Then
                        head_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE)
                    End If

                    If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN).ToString <> "" Then
                        spin_amt = .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PRICE_SPIN)
                    End If

                    ' Uses the same filter and GET_จำนวนชุดลาว weighting as ยอดรวม, so the listed
                    ' amounts add up to the amount ยอดรวม gave the selected row.
                    If .Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_NUMBER).ToString.Length <> 4 Then
                        Continue For
                    End If

                    If IsNumeric(head) = True Then
                        Dim paylao As Decimal = GET_จำนวนชุดลาว(.Tables(TABLE_TRAN_DETAIL).Rows(i).Item(FIELD_PAY).ToString)
                        head_amt *= paylao
                        Dim iiindex As Integer = CInt(head(0) & head(1))

                        ' Compares against subitem 3 rather than the selected index, because F1
                        ' and F2 move rows away from index equal to number. "07" here compares
                        ' equal to 7.
                        If iiindex <> ListViewEx1.Items(selectedRowIndex).SubItems(3).Text Then Continue For

                        ' Groups by full number: the first entry adds a row, and later ones add to
                        ' that row's amount. For example, with the selected row 47, entries "4721"
                        ' at 20 and "4721" at 10 give one row, "4721" with 30.
                        Dim xx As Integer = -1
                        For j As Integer = 0 To ListViewEx2.Items.Count - 1
                            If ListViewEx2.Items(j).SubItems(0).Text = head Then
                                xx = j
                                Exit For
                            End If
                        Next

                        If xx = -1 Then
                            ListViewEx2.Items.Add(head)
                            ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(head_amt)


                        Else

                            ListViewEx2.Items(xx).SubItems(1).Text = CDec(ListViewEx2.Items(xx).SubItems(1).Text) + head_amt

                        End If

                    End If
                Next

                ' A fresh sorter orders the breakdown by number once, after all rows are in.
                Dim col As Integer = 0
                Dim col2 As ColumnHeader = ListViewEx2.Columns(col)
                ListViewEx2.ListViewItemSorter = New ListViewComparer(col, SortOrder.Ascending)
                ListViewEx2.Sort()

            End With
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub
    ''' <summary>
    ''' Opens Frm100X100 modally with the title and LAO_PRICE2หน้า shown, handing it every row as a
    ''' number and amount pair.
    ''' </summary>
    Public Sub F4()

        Frm100X100.Text = Label1.Text
        Frm100X100.Label_SET.Text = LAO_PRICE2หน้า

        ' Cleared first so that pairs from an earlier call don't remain.
        Frm100X100.numberArr.Clear()

        For i = 0 To ListViewEx1.Items.Count - 1
            ' Each pair is {number text, amount text}, taken in the list's current display order,
            ' which F1 or F2 may have changed.
            Dim rx() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm100X100.numberArr.Add(rx)
        Next

        Frm100X100.ShowDialog()
    End Sub
End Class
