' Adds up amounts from the rows of the "num_2" table in data_local onto the L2down list view. Each
' item's index stands for a two-character number, and its second column holds a running total as
' text. A row's T text decides which items get the B amount. When C is filled, the swapped pair of
' T gets the C amount. The F and G marker columns filter rows, and only rows whose T has exactly
' two characters add anything. Sort is called on the list after all rows are applied.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The list must already hold an item at every index reached, with numeric text in column 1,
    ''' because each addition parses that text with CDec and writes the new sum back as text.
    ''' </summary>
    Public Sub LOAD_SEMI_2Down()
        PanelEx1.Text = "Result สองตัวบน"
        Dim data_temp As DataSet = data_local
        For i As Integer = 0 To data_temp.Tables("num_2").Rows.Count - 1
            ' ID keeps the raw T text; only the plain-number branch uses it as an item index.
            Dim ID As String = data_temp.Tables("num_2").Rows(i)("T")
            Dim E As String = ""
            Dim P1 As Decimal = 0
            Dim P2 As Decimal = 0
            ' An empty B or C leaves that amount at zero, so a row with only one amount still adds
            ' to one side.
            If data_temp.Tables("num_2").Rows(i)("B").ToString <> "" Then P1 = data_temp.Tables("num_2").Rows(i)("B")
            If data_temp.Tables("num_2").Rows(i)("C").ToString <> "" Then P2 = data_temp.Tables("num_2").Rows(i)("C")

            ' Text of any other length falls into the empty Then branch, so the row adds nothing;
            ' E also stays empty, so there is no reverse addition.
            If data_temp.Tables("num_2").Rows(i)("T").ToString.Length <> 2 Then
            Else
                'เลขชุดเดียว
                If data_temp.Tables("num_2").Rows(i)("F").ToString <> "บน" And data_temp.Tables("num_2").Rows(i)("F").ToString <> "บ" Then Continue For
                ' Of the two accepted F markers, "บ" passes only with G "ต"; Continue For also
                ' skips the reverse addition at the end of the loop.
                If data_temp.Tables("num_2").Rows(i)("F").ToString = "บ" And data_temp.Tables("num_2").Rows(i)("G").ToString <> "ต" Then Continue For
                ' For the "บ"/"ต" pair the C amount goes to the straight number and P2 becomes
                ' zero, e.g. T "37" with C 5 adds 5 to item 37 and 0 to item 73.
                If data_temp.Tables("num_2").Rows(i)("F").ToString = "บ" And data_temp.Tables("num_2").Rows(i)("G").ToString = "ต" Then
                    P1 = data_temp.Tables("num_2").Rows(i)("C")
                    P2 = 0
                End If
                ' E is T with its two characters swapped, built only when C is present and T
                ' contains neither marker text; "37" gives "73", while "55" gives "55", so a
                ' double gets both P1 and P2 on one item.
                If data_temp.Tables("num_2").Rows(i)("C").ToString <> "" And data_temp.Tables("num_2").Rows(i)("T").ToString.IndexOf("เต็ง") = -1 And data_temp.Tables("num_2").Rows(i)("T").ToString.IndexOf("ต้น") = -1 Then
                    E = data_temp.Tables("num_2").Rows(i)("T").ToString(1) & data_temp.Tables("num_2").Rows(i)("T").ToString(0)
                End If
                ' A T of "1234" selects the ten doubles instead of a single number.
                If data_temp.Tables("num_2").Rows(i)("T").ToString = "1234" Then
                    'ถ้าเป็นระบบวิ่ง
                    Dim LIST_R As New ArrayList
                    LIST_R.Add("00")
                    LIST_R.Add("11")
                    LIST_R.Add("22")
                    LIST_R.Add("33")
                    LIST_R.Add("44")
                    LIST_R.Add("55")
                    LIST_R.Add("66")
                    LIST_R.Add("77")
                    LIST_R.Add("88")
                    LIST_R.Add("99")
                    For j As Integer = 0 To LIST_R.Count - 1
                        ' CInt turns "00" to "99" into 0, 11, … 99, so each double's list index
                        ' equals its number and receives P1.
                        L2down.Items(CInt(LIST_R(j))).SubItems(1).Text = CDec(L2down.Items(CInt(LIST_R(j))).SubItems(1).Text) + P1
                    Next
                ElseIf data_temp.Tables("num_2").Rows(i)("T").ToString.IndexOf("เต็ง") = 0 Then
                    ' With the marker text at the start of T, ten keys are built by appending T's
                    ' second character to ten fixed texts, and P1 is added at each key's integer
                    ' index.
                    Dim LIST_R As New ArrayList
                    LIST_R.Add("เต๋" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("เด" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("เต" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตง" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตว" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตบ" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตท" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตา" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตส" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    LIST_R.Add("ตณ" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(1)))
                    For j As Integer = 0 To LIST_R.Count - 1
                        L2down.Items(CInt(LIST_R(j))).SubItems(1).Text = CDec(L2down.Items(CInt(LIST_R(j))).SubItems(1).Text) + P1
                    Next
                ElseIf data_temp.Tables("num_2").Rows(i)("T").ToString.IndexOf("เต็ง") = 1 Then
                    ' Mirrors the branch above: T's first character is placed before each of the
                    ' same ten fixed texts.
                    Dim LIST_R As New ArrayList
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เต๋")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เด")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เต")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตง")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตว")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตบ")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตท")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตา")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตส")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตณ")
                    For j As Integer = 0 To LIST_R.Count - 1
                        L2down.Items(CInt(LIST_R(j))).SubItems(1).Text = CDec(L2down.Items(CInt(LIST_R(j))).SubItems(1).Text) + P1
                    Next
                ElseIf data_temp.Tables("num_2").Rows(i)("T").ToString.IndexOf("ต้น") <> -1 Then
                    ' A T containing the other marker builds the same first-character-in-front
                    ' keys, then adds the reverse order below.
                    Dim LIST_R As New ArrayList
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เต๋")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เด")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "เต")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตง")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตว")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตบ")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตท")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตา")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตส")
                    LIST_R.Add(CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) & "ตณ")

                    ' Each check compares T's first character with one fixed text and, when they
                    ' differ, adds that text followed by the character, so LIST_R can hold up to
                    ' twenty keys.
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "เต๋" Then LIST_R.Add("เต๋" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "เด" Then LIST_R.Add("เด" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "เต" Then LIST_R.Add("เต" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตง" Then LIST_R.Add("ตง" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตว" Then LIST_R.Add("ตว" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตบ" Then LIST_R.Add("ตบ" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตท" Then LIST_R.Add("ตท" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตา" Then LIST_R.Add("ตา" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตส" Then LIST_R.Add("ตส" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))
                    If CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)) <> "ตณ" Then LIST_R.Add("ตณ" & CStr(data_temp.Tables("num_2").Rows(i)("T").ToString(0)))

                    ' A key that appears twice in LIST_R gets P1 added once per appearance.
                    For j As Integer = 0 To LIST_R.Count - 1
                        L2down.Items(CInt(LIST_R(j))).SubItems(1).Text = CDec(L2down.Items(CInt(LIST_R(j))).SubItems(1).Text) + P1
                    Next
                Else
                    ' A plain numeric T such as "37" adds P1 to item 37, and "07" goes to item 7;
                    ' non-numeric text adds nothing.
                    If IsNumeric(ID) Then L2down.Items(CInt(ID)).SubItems(1).Text = CDec(L2down.Items(CInt(ID)).SubItems(1).Text) + P1
                End If
            End If
            ' The swapped number is applied after whichever branch ran, using P2; swapped text
            ' that is not numeric is ignored.
            If E <> "" Then
                If IsNumeric(E) Then L2down.Items(CInt(E)).SubItems(1).Text = CDec(L2down.Items(CInt(E)).SubItems(1).Text) + P2
            End If
        Next
        ' Sort is called once, after every row's amounts have been added, not once per row.
        Sort(L2down)
    End Sub

End Class
