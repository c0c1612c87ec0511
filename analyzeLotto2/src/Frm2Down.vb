''' <summary>
''' Builds a grid of the hundred two-digit numbers 00 to 99 and adds into each row the amounts from
''' the rows of data_local's tableNUMBER table. It then shows a total, a percentage cut and a net
''' figure. Load reads pay, percen and keep from the first config row and starts Timer1. The first
''' tick stops the timer and, depending on MODE, runs either ยอดรวม (raw sums checked against
''' per-number limits from code_2down) or ยอดส่งออก (only the part of each sum above keep). Both
''' fill methods rely on grid position i holding number i while they add, and both rewrite every
''' column 0 label in a final pass. F1 to F4, reached by keys or buttons, re-sort the grid, print it
''' or hand it to Frm100X100; with PrintOnly set, the tick prints and closes the form by itself.
''' </summary>
Public Class Frm2Down
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const NUMBER_999 As String = "NUMBER_999"
    Private Const PBX_KEYWORD As String = "PBX_KEYWORD"
    Private Const ROUND_HEAD_L As String = "ROUND_HEAD_L"
    Private Const ROUND_HEAD_T As String = "ROUND_HEAD_T"
    Private Const STRAIGHT_KEYWORD As String = "STRAIGHT_KEYWORD"
    Private Const tableNUMBER As String = "tableNUMBER"
    Private Const tableNUMBER_blong As String = "tableNUMBER_blong"
    Private Const tableNUMBER_number As String = "tableNUMBER_number"
    Private Const tableNUMBER_reverse As String = "tableNUMBER_reverse"
    Private Const tableNUMBER_ROUND_HEAD As String = "tableNUMBER_ROUND_HEAD"


    ''' <summary>
    ''' MODE has no declared type, so it holds whatever a caller assigns before showing the form.
    ''' Timer1_Tick and F3 compare it to GetCurrentTime.yyyyMMdd, yyyyMMdd_UP and YYYYMMDD_YODSUAN.
    ''' Left at its default it runs ยอดส่งออก; a value matching none of the three fills nothing and
    ''' leaves the grid empty.
    ''' </summary>
    Public MODE = GetCurrentTime.yyyyMMdd
    ''' <summary>
    ''' When not empty, replaces every "XXX" in the PrintOnly title and in Label1 once the tick has
    ''' filled the grid.
    ''' </summary>
    Public GETCOM As String = ""
    ''' <summary>
    ''' When a caller sets this before the form is shown, the first tick prints the filled grid
    ''' straight away and then closes the form.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' All three are read once in Load from config row 0. per is the percentage taken from the
    ''' total in both fill methods. keep is the default per-number limit in ยอดรวม and the amount
    ''' held back from every number in ยอดส่งออก.
    ''' </summary>
    Private pay As Decimal = 0
    Private per As Decimal = 0
    Private keep As Decimal = 0

    ''' <summary>
    ''' F1 sorts by number, F2 by amount, F3 prints, F4 opens the grid and Escape closes; each is
    ''' reported as handled. Other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.F1) Then
            F1()
            Return True
        ElseIf (keyData = Keys.F2) Then
            F2()
            Return True
        ElseIf (keyData = Keys.F3) Then
            F3()
            Return True
        ElseIf (keyData = Keys.F4) Then
            F4()
            Return True
        ElseIf (keyData = Keys.Escape) Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the first config row is read. An empty config table makes Rows(0) throw before
        ' Timer1 is enabled, so no report is built.
        Dim ds As DataSet = connect("select * from config")
        pay = ds.Tables(0).Rows(0).Item("pay")
        per = ds.Tables(0).Rows(0).Item("percen")
        keep = ds.Tables(0).Rows(0).Item("keep")
        ' The grid is filled from Timer1_Tick rather than here, so the work starts after Load has
        ' returned. The tick turns the timer off again, so the fill runs once per load.
        Timer1.Enabled = True

        'Clear array
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()

    End Sub

    ''' <summary>
    ''' Rebuilds DataKEEP2 from code_2down, one row per table row with its number, tu and ton
    ''' values. Clearing first stops repeated calls from doubling rows. ยอดรวม calls this first,
    ''' then matches each grid number against tu to take ton as that number's limit.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("select * from code_2down")
        For h As Integer = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(h).Item("number"), ds.Tables(0).Rows(h).Item("tu"), ds.Tables(0).Rows(h).Item("ton"))
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid, adds each qualifying tableNUMBER row's amounts into the cells it covers,
    ''' colours every row whose sum reaches its limit and fills the three total boxes. The title
    ''' only sets Label1; Timer1_Tick passes its own text for the yyyyMMdd_UP and YYYYMMDD_YODSUAN
    ''' modes.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวล่าง")
        load_load_keep2()
        PanelEx1.Text = "กำลังโหลดข้อมูล..."
        PanelEx1.Visible = True
        Label1.Text = title
        ' BeginUpdate here and EndUpdate at the end hold back redrawing while the hundred rows
        ' change. DoEvents lets the loading panel paint before the work starts.
        ListViewEx1.BeginUpdate()

        ListViewEx1.Items.Clear()
        System.Windows.Forms.Application.DoEvents()

        ' Rows are added in order 0 to 99, so item i holds number i, and every later
        ' Items(CType(x, Integer)) lookup depends on that. Column 0 is the label, 1 is blank, 2 is
        ' the running sum kept as text, and 3 is the zero-padded number that F1 sorts on and the
        ' limit lookup matches.
        For i As Integer = 0 To 99
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format(i, "00") & "⇒")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(i, "00"))
            End With
        Next

        With data_local
            For i As Integer = 0 To .Tables(tableNUMBER).Rows.Count - 1
                Dim v As String = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number)
                Dim v2 As String = ""
                Dim cash_blong As Decimal = 0
                Dim cash_reverse As Decimal = 0
                ' Each amount is read only when its text is not empty, so a blank cell counts as 0
                ' instead of failing the Decimal conversion.
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_blong).ToString <> "") Then
                    cash_blong = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_blong)
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse).ToString <> "") Then
                    cash_reverse = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse)
                End If
                ' A row is skipped if its number is not exactly two characters long or if its
                ' round-head value is neither ROUND_HEAD_T nor ROUND_HEAD_L.
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString.Length <> 2) Then
                    Continue For
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString <> ROUND_HEAD_T) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString <> ROUND_HEAD_L) Then
                    Continue For
                End If
                ' A ROUND_HEAD_L row is kept only when its number is the literal "9?". For that
                ' row the reverse amount takes the place of the main amount, and the reverse
                ' amount becomes 0.
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString = ROUND_HEAD_L) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString <> "9?") Then
                    Continue For
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString = ROUND_HEAD_L) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString = "9?") Then
                    cash_blong = cash_reverse
                    cash_reverse = 0
                End If
                ' v2 is the number with its two characters swapped, e.g. "42" gives "24". It is
                ' built only when the row has a reverse amount and the number holds neither
                ' keyword, and it receives cash_reverse at the end. For "44", v2 equals the
                ' number, so both amounts land in the same cell.
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse).ToString <> "") And (v.IndexOf(PBX_KEYWORD) = -1) And (v.IndexOf(STRAIGHT_KEYWORD) = -1) Then
                    v2 = v.Substring(1, 1) & v.Substring(0, 1)
                End If
                Dim number As String = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString
                ' The branches are tried in order and at most one runs. A NUMBER_999 match adds
                ' cash_blong to cells 00 to 09, PBX_KEYWORD at position 0 or 1 adds it to ten
                ' cells, STRAIGHT_KEYWORD adds it to nineteen, and a plain numeric string adds it
                ' to its own cell.
                If (number = NUMBER_999) Then
                    Dim group_head As New ArrayList
                    group_head.Add(format(0, "00"))
                    group_head.Add(format(1, "00"))
                    group_head.Add(format(2, "00"))
                    group_head.Add(format(3, "00"))
                    group_head.Add(format(4, "00"))
                    group_head.Add(format(5, "00"))
                    group_head.Add(format(6, "00"))
                    group_head.Add(format(7, "00"))
                    group_head.Add(format(8, "00"))
                    group_head.Add(format(9, "00"))
                    For h As Integer = 0 To group_head.Count - 1
                        ' CType turns "00" to "09" into indexes 0 to 9. The label written next
                        ' drops the leading zero ("5⇒…"), but the final pass rewrites every label
                        ' from column 3.
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(PBX_KEYWORD) = 0) Then 'หัวโป
                    Dim group_head As New ArrayList
                    group_head.Add(format(0, "0") & number.Substring(1, 1))
                    group_head.Add(format(1, "0") & number.Substring(1, 1))
                    group_head.Add(format(2, "0") & number.Substring(1, 1))
                    group_head.Add(format(3, "0") & number.Substring(1, 1))
                    group_head.Add(format(4, "0") & number.Substring(1, 1))
                    group_head.Add(format(5, "0") & number.Substring(1, 1))
                    group_head.Add(format(6, "0") & number.Substring(1, 1))
                    group_head.Add(format(7, "0") & number.Substring(1, 1))
                    group_head.Add(format(8, "0") & number.Substring(1, 1))
                    group_head.Add(format(9, "0") & number.Substring(1, 1))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(PBX_KEYWORD) = 1) Then 'ท้ายโป
                    Dim group_head As New ArrayList
                    group_head.Add(number.Substring(0, 1) & format(0, "0"))
                    group_head.Add(number.Substring(0, 1) & format(1, "0"))
                    group_head.Add(number.Substring(0, 1) & format(2, "0"))
                    group_head.Add(number.Substring(0, 1) & format(3, "0"))
                    group_head.Add(number.Substring(0, 1) & format(4, "0"))
                    group_head.Add(number.Substring(0, 1) & format(5, "0"))
                    group_head.Add(number.Substring(0, 1) & format(6, "0"))
                    group_head.Add(number.Substring(0, 1) & format(7, "0"))
                    group_head.Add(number.Substring(0, 1) & format(8, "0"))
                    group_head.Add(number.Substring(0, 1) & format(9, "0"))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(STRAIGHT_KEYWORD) <> -1) Then 'ตรง
                    Dim group_head As New ArrayList
                    group_head.Add(number.Substring(0, 1) & format(0, "0"))
                    group_head.Add(number.Substring(0, 1) & format(1, "0"))
                    group_head.Add(number.Substring(0, 1) & format(2, "0"))
                    group_head.Add(number.Substring(0, 1) & format(3, "0"))
                    group_head.Add(number.Substring(0, 1) & format(4, "0"))
                    group_head.Add(number.Substring(0, 1) & format(5, "0"))
                    group_head.Add(number.Substring(0, 1) & format(6, "0"))
                    group_head.Add(number.Substring(0, 1) & format(7, "0"))
                    group_head.Add(number.Substring(0, 1) & format(8, "0"))
                    group_head.Add(number.Substring(0, 1) & format(9, "0"))
                    If (number.Substring(0, 1) <> format(0, "0")) Then group_head.Add(format(0, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(1, "0")) Then group_head.Add(format(1, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(2, "0")) Then group_head.Add(format(2, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(3, "0")) Then group_head.Add(format(3, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(4, "0")) Then group_head.Add(format(4, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(5, "0")) Then group_head.Add(format(5, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(6, "0")) Then group_head.Add(format(6, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(7, "0")) Then group_head.Add(format(7, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(8, "0")) Then group_head.Add(format(8, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(9, "0")) Then group_head.Add(format(9, "0") & number.Substring(0, 1))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf IsNumeric(number) Then
                    ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text, Decimal) + cash_blong
                    ListViewEx1.Items(CType(number, Integer)).SubItems(0).Text = number & "⇒" & ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text
                End If
                If (v2 <> "") Then
                    ' The reverse amount goes to the swapped cell only when that cell's text is
                    ' numeric. For "42" with blong 100 and reverse 50, item 42 gains 100 and item
                    ' 24 gains 50.
                    If (IsNumeric(v2)) Then
                        ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text, Decimal) + cash_reverse
                        ListViewEx1.Items(CType(v2, Integer)).SubItems(0).Text = v2 & "⇒" & ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text
                    End If
                End If
            Next
        End With


        Dim _TOTAL As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            _TOTAL += CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ' Each row's limit starts as keep and becomes the ton of the first DataKEEP2 row whose
            ' tu equals the row's number. A sum equal to or above the limit turns the row fuchsia.
            ' With keep 500 and a code_2down row tu "25", ton 200, a sum of 250 colours 25 but not
            ' 26.
            Dim sum As Decimal = keep
            For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If (ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(j).Item("tu")) Then
                    sum = data_local.DataKEEP2.Rows(j).Item("ton")
                    Exit For
                End If
            Next
            If (CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal) >= sum) Then
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            End If

            ' The spaces after the arrow depend on the length of the sum text: one character gets
            ' three spaces, two get two, three get one, and four to eight get none. A longer text
            ' keeps the label written during the fill.
            If (ListViewEx1.Items(i).SubItems(2).Text.Length = 1) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒   " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 2) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒  " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 3) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒ " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 4) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 5) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 6) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 7) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 8) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            End If
        Next
        ' The "#,###,###" pattern prints nothing at all for 0, so a report with no amounts leaves
        ' all three boxes blank.
        Ttotal.Text = Format(_TOTAL, "#,###,###")
        ' The cut is total × per / 100, rounded by Convert.ToInt32, which sends halves to the even
        ' integer. A total of 12,345 with per 10 gives 1,234.5, a cut of 1,234 and a net of
        ' 11,111.
        Dim _PER As Integer = Convert.ToInt32((_TOTAL * per) / 100)
        Tper.Text = Format(_PER, "#,###,###")
        Tnet.Text = Format(_TOTAL - _PER, "#,###,###")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Fills the grid with exactly the same row filters and branch rules as ยอดรวม, then replaces
    ''' every sum with the part above keep and totals those remainders. It does not reload
    ''' DataKEEP2, so the one keep value applies to all hundred numbers.
    ''' </summary>
    Public Sub ยอดส่งออก()
        PanelEx1.Text = "กำลังโหลดข้อมูล..."
        PanelEx1.Visible = True
        ' keep is shown with the same pattern as the totals, so a keep of 0 leaves the figure
        ' empty in the title.
        Label1.Text = "ยอดส่งออก " & Format(keep, "#,###,###") & "/เลข"
        ListViewEx1.BeginUpdate()

        ListViewEx1.Items.Clear()
        System.Windows.Forms.Application.DoEvents()
        ' Clearing again after DoEvents makes sure the grid is empty before rows 0 to 99 are
        ' added, whatever ran during DoEvents.
        ListViewEx1.Items.Clear()


        ' As in ยอดรวม, item i must hold number i for the index lookups in the fill loop below.
        For i As Integer = 0 To 99
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format(i, "00") & "⇒")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(i, "00"))
            End With
        Next
        With data_local
            For i As Integer = 0 To .Tables(tableNUMBER).Rows.Count - 1
                Dim v As String = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number)
                Dim v2 As String = ""
                Dim cash_blong As Decimal = 0
                Dim cash_reverse As Decimal = 0
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_blong).ToString <> "") Then
                    cash_blong = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_blong)
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse).ToString <> "") Then
                    cash_reverse = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse)
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString.Length <> 2) Then
                    Continue For
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString <> ROUND_HEAD_T) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString <> ROUND_HEAD_L) Then
                    Continue For
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString = ROUND_HEAD_L) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString <> "9?") Then
                    Continue For
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_ROUND_HEAD).ToString = ROUND_HEAD_L) And (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString = "9?") Then
                    cash_blong = cash_reverse
                    cash_reverse = 0
                End If
                If (.Tables(tableNUMBER).Rows(i).Item(tableNUMBER_reverse).ToString <> "") And (v.IndexOf(PBX_KEYWORD) = -1) And (v.IndexOf(STRAIGHT_KEYWORD) = -1) Then
                    v2 = v.Substring(1, 1) & v.Substring(0, 1)
                End If
                Dim number As String = .Tables(tableNUMBER).Rows(i).Item(tableNUMBER_number).ToString
                If (number = NUMBER_999) Then
                    Dim group_head As New ArrayList
                    group_head.Add(format(0, "00"))
                    group_head.Add(format(1, "00"))
                    group_head.Add(format(2, "00"))
                    group_head.Add(format(3, "00"))
                    group_head.Add(format(4, "00"))
                    group_head.Add(format(5, "00"))
                    group_head.Add(format(6, "00"))
                    group_head.Add(format(7, "00"))
                    group_head.Add(format(8, "00"))
                    group_head.Add(format(9, "00"))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(PBX_KEYWORD) = 0) Then 'หัวโป
                    Dim group_head As New ArrayList
                    group_head.Add(format(0, "0") & number.Substring(1, 1))
                    group_head.Add(format(1, "0") & number.Substring(1, 1))
                    group_head.Add(format(2, "0") & number.Substring(1, 1))
                    group_head.Add(format(3, "0") & number.Substring(1, 1))
                    group_head.Add(format(4, "0") & number.Substring(1, 1))
                    group_head.Add(format(5, "0") & number.Substring(1, 1))
                    group_head.Add(format(6, "0") & number.Substring(1, 1))
                    group_head.Add(format(7, "0") & number.Substring(1, 1))
                    group_head.Add(format(8, "0") & number.Substring(1, 1))
                    group_head.Add(format(9, "0") & number.Substring(1, 1))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(PBX_KEYWORD) = 1) Then 'ท้ายโป
                    Dim group_head As New ArrayList
                    group_head.Add(number.Substring(0, 1) & format(0, "0"))
                    group_head.Add(number.Substring(0, 1) & format(1, "0"))
                    group_head.Add(number.Substring(0, 1) & format(2, "0"))
                    group_head.Add(number.Substring(0, 1) & format(3, "0"))
                    group_head.Add(number.Substring(0, 1) & format(4, "0"))
                    group_head.Add(number.Substring(0, 1) & format(5, "0"))
                    group_head.Add(number.Substring(0, 1) & format(6, "0"))
                    group_head.Add(number.Substring(0, 1) & format(7, "0"))
                    group_head.Add(number.Substring(0, 1) & format(8, "0"))
                    group_head.Add(number.Substring(0, 1) & format(9, "0"))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf (number.IndexOf(STRAIGHT_KEYWORD) <> -1) Then 'ตรง
                    Dim group_head As New ArrayList
                    group_head.Add(number.Substring(0, 1) & format(0, "0"))
                    group_head.Add(number.Substring(0, 1) & format(1, "0"))
                    group_head.Add(number.Substring(0, 1) & format(2, "0"))
                    group_head.Add(number.Substring(0, 1) & format(3, "0"))
                    group_head.Add(number.Substring(0, 1) & format(4, "0"))
                    group_head.Add(number.Substring(0, 1) & format(5, "0"))
                    group_head.Add(number.Substring(0, 1) & format(6, "0"))
                    group_head.Add(number.Substring(0, 1) & format(7, "0"))
                    group_head.Add(number.Substring(0, 1) & format(8, "0"))
                    group_head.Add(number.Substring(0, 1) & format(9, "0"))
                    If (number.Substring(0, 1) <> format(0, "0")) Then group_head.Add(format(0, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(1, "0")) Then group_head.Add(format(1, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(2, "0")) Then group_head.Add(format(2, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(3, "0")) Then group_head.Add(format(3, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(4, "0")) Then group_head.Add(format(4, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(5, "0")) Then group_head.Add(format(5, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(6, "0")) Then group_head.Add(format(6, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(7, "0")) Then group_head.Add(format(7, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(8, "0")) Then group_head.Add(format(8, "0") & number.Substring(0, 1))
                    If (number.Substring(0, 1) <> format(9, "0")) Then group_head.Add(format(9, "0") & number.Substring(0, 1))
                    For h As Integer = 0 To group_head.Count - 1
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text, Decimal) + cash_blong
                        ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(0).Text = CType(group_head(h), Integer) & "⇒" & ListViewEx1.Items(CType(group_head(h), Integer)).SubItems(2).Text
                    Next
                ElseIf IsNumeric(number) Then
                    ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text, Decimal) + cash_blong
                    ListViewEx1.Items(CType(number, Integer)).SubItems(0).Text = number & "⇒" & ListViewEx1.Items(CType(number, Integer)).SubItems(2).Text
                End If
                If (v2 <> "") Then
                    If (IsNumeric(v2)) Then
                        ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text = CType(ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text, Decimal) + cash_reverse
                        ListViewEx1.Items(CType(v2, Integer)).SubItems(0).Text = v2 & "⇒" & ListViewEx1.Items(CType(v2, Integer)).SubItems(2).Text
                    End If
                End If
            Next
        End With
        Dim _TOTAL As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' The test is strictly greater than keep. With keep 500, a sum of 750 becomes 250 and
            ' turns fuchsia, while a sum of exactly 500, or anything lower, becomes 0 and turns
            ' lime green.
            If (CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal) > keep) Then
                ListViewEx1.Items(i).SubItems(2).Text = CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = CType(0, String)
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If
            If (ListViewEx1.Items(i).SubItems(2).Text.Length = 1) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒   " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 2) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒  " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 3) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒ " & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 4) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 5) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 6) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 7) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 8) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "⇒" & CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
            End If
            ' The total is taken after the subtraction, so it counts only amounts above keep. Sums
            ' of 750 and 300 with keep 500 give a total of 250.
            _TOTAL += CType(ListViewEx1.Items(i).SubItems(2).Text, Decimal)
        Next
        Ttotal.Text = Format(_TOTAL, "#,###,###")
        ' Same cut and rounding as in ยอดรวม, but applied to the reduced total.
        Dim _PER As Integer = Convert.ToInt32((_TOTAL * per) / 100)
        Tper.Text = Format(_PER, "#,###,###")
        Tnet.Text = Format(_TOTAL - _PER, "#,###,###")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each button only forwards to F1 to F4, so the keys and the buttons run the same code;
    ''' Button4 and Button5 both reach F4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub

    ''' <summary>
    ''' Passes column 3, the zero-padded number, and Ascending to ListViewComparer, then sorts. The
    ''' sorter stays assigned to the grid after this call.
    ''' </summary>
    Public Sub F1()
        Dim col As ColumnHeader
        Dim sort_ascending As SortOrder
        col = ListViewEx1.Columns(3)
        sort_ascending = Windows.Forms.SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = _
            New ListViewComparer(3, sort_ascending)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Passes column 2, the sum text, and Descending to ListViewComparer. Timer1_Tick also calls
    ''' this in yyyyMMdd_UP mode unless เรียงเลขล่าสุด is true.
    ''' </summary>
    Public Sub F2()
        Dim col As ColumnHeader
        Dim sort_ascending As SortOrder
        col = ListViewEx1.Columns(2)
        sort_ascending = Windows.Forms.SortOrder.Descending
        ListViewEx1.ListViewItemSorter = _
            New ListViewComparer(2, sort_ascending)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Prints the grid in its current order with the three total strings. The title comes from
    ''' Label1, except in yyyyMMdd mode, which uses a fixed title. Here PrintSum sits between
    ''' PrintSumStart and PrintSumEnd(False); the PrintOnly path in Timer1_Tick calls PrintSum
    ''' alone.
    ''' </summary>
    Public Sub F3()
        Dim Title As String = Label1.Text
        If MODE = GetCurrentTime.yyyyMMdd Then
            Title = "ยอดส่งออกแต่ละเลข"
        End If
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(MODE, Title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first keeps this from running again. MODE picks the fill method
        ' and its title. In yyyyMMdd_UP mode, F2 then re-sorts by amount unless เรียงเลขล่าสุด is
        ' set.
        Timer1.Enabled = False
        If MODE = GetCurrentTime.yyyyMMdd Then
            ยอดส่งออก()
        ElseIf MODE = GetCurrentTime.yyyyMMdd_UP Then
            ยอดรวม("ยอดรวมแต่ละตัวของเลขบน 2 ตัว")
            If (Not เรียงเลขล่าสุด) Then
                F2()
            End If
        ElseIf MODE = GetCurrentTime.YYYYMMDD_YODSUAN Then
            ยอดรวม("ยอดรวมของลูกค้า:" & SELECT_CUST & " 2 ตัวบน เหลือรับ")
        End If

        ' The title is rebuilt from MODE instead of read from Label1, so "XXX" is replaced before
        ' printing. A MODE matching none of the three keeps Label1's text. Statements after
        ' Me.Close still run in this call.
        If (PrintOnly) Then
            Dim Title As String = Label1.Text
            If MODE = GetCurrentTime.yyyyMMdd Then
                Title = "ยอดส่งออกแต่ละเลข"
            ElseIf MODE = GetCurrentTime.yyyyMMdd_UP Then
                Title = "ยอดรวมแต่ละตัวของเลขบน 2 ตัว"
            ElseIf MODE = GetCurrentTime.YYYYMMDD_YODSUAN Then
                Title = "ยอดรวมของลูกค้า:" & SELECT_CUST & " 2 ตัวบน เหลือรับ"
            End If
            If (GETCOM <> "") Then
                Title = Title.Replace("XXX", GETCOM)
            End If
            PrintReport.PrintSum(MODE, Title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If

        If (GETCOM <> "") Then
            Label1.Text = Label1.Text.Replace("XXX", GETCOM)
        End If

        ' On a primary screen 768 pixels high or less the form is maximized; taller screens keep
        ' the designed size.
        Dim rect As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        'รองรับความละเอียดจอ 1024x768
        If (rect.Height <= 768) Then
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
    ''' Copies the title, keep and one (number, amount) pair per grid row into Frm100X100, in the
    ''' grid's current display order, then shows it modally. numberArr is cleared first, so repeated
    ''' calls do not pile up pairs. In ยอดส่งออก mode each amount is the remainder above keep.
    ''' </summary>
    Public Sub F4()
        Frm100X100.Text = Label1.Text
        Frm100X100.Label_SET.Text = keep
        Frm100X100.numberArr.Clear()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' value(1) declares two slots, 0 and 1: the number text from column 3 and the amount
            ' text from column 2.
            Dim value(1) As Object
            value(0) = ListViewEx1.Items(i).SubItems(3).Text
            value(1) = ListViewEx1.Items(i).SubItems(2).Text
            Frm100X100.numberArr.Add(value)
        Next
        Frm100X100.ShowDialog()
    End Sub

End Class
