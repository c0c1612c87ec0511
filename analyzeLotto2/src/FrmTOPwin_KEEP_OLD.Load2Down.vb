' Totals the stakes of two-character bets from the "Lottery" table in data_local into column 1 of
' the L2down list view, then sorts that view. Each row is kept only if it is a two-character
' number of type "2บน", or of type "2บนกลับ" marked "เฉพาะเลข". For each kept row, the code builds
' the item keys the number covers and adds the row's first stake to each of them. A second stake,
' from column 4, goes to the number with its two characters swapped. data_local and L2down are
' shared form state, so the table must be loaded and L2down must hold an item for every key used
' before this runs.
Imports MySql.Data.MySqlClient
Imports ay = System.Threading
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each call adds onto whatever column 1 already holds, so running it twice without resetting
    ''' those cells doubles every total.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = "2บน"

        With data_local
            ' Column layout read below: 0 is the bet type, 1 the sub type, 2 the number, 3 the
            ' first stake and 4 the second stake.
            For i = 0 To .Tables("Lottery").Rows.Count - 1 ' Data Grid
                ' Only the plain-number branch at the end reads this copy of column 2.
                Dim LotV As String = .Tables("Lottery").Rows(i)(2)
                Dim tmpXL As String = "" ' เลขกลับ อันที่สองที่กลับแล้ว
                Dim addmon1 As Decimal = 0 ' เดิมพันตัวบน
                Dim addmon2 As Decimal = 0 ' เดิมพันตัวล่าง
                ' An empty stake cell leaves its amount at zero instead of being converted.
                If .Tables("Lottery").Rows(i)(3).ToString <> "" Then addmon1 = .Tables("Lottery").Rows(i)(3)
                If .Tables("Lottery").Rows(i)(4).ToString <> "" Then addmon2 = .Tables("Lottery").Rows(i)(4)
                ' Rows whose number is not exactly two characters are skipped entirely, so they
                ' never reach the reversed-number step either.
                If .Tables("Lottery").Rows(i)(2).ToString.Length = 2 Then
                    If .Tables("Lottery").Rows(i)(0).ToString <> "2บน" And .Tables("Lottery").Rows(i)(0).ToString <> "2บนกลับ" Then Continue For ' 2บน,2บนกลับ
                    ' A "2บนกลับ" row counts only when its sub type is "เฉพาะเลข"; every other sub
                    ' type is dropped here.
                    If .Tables("Lottery").Rows(i)(0).ToString = "2บนกลับ" And .Tables("Lottery").Rows(i)(1).ToString <> "เฉพาะเลข" Then Continue For
                    ' For such a row, the column 4 stake becomes the main amount and the reversed
                    ' stake is cleared; e.g. number 12 with 30 in column 4 adds 30 to item 12 and
                    ' 0 to item 21.
                    If .Tables("Lottery").Rows(i)(0).ToString = "2บนกลับ" And .Tables("Lottery").Rows(i)(1).ToString = "เฉพาะเลข" Then 'เฉพาะเลข
                        addmon1 = addmon2
                        addmon2 = 0
                    End If
                    ' Builds the reversed number only when column 4 has a value and the number
                    ' holds neither "x" nor "X"; e.g. "12" gives "21", while "1x" leaves tmpXL
                    ' empty.
                    If .Tables("Lottery").Rows(i)(4).ToString <> "" And .Tables("Lottery").Rows(i)(2).ToString.IndexOf("x") = -1 And .Tables("Lottery").Rows(i)(2).ToString.IndexOf("X") = -1 Then tmpXL = .Tables("Lottery").Rows(i)(2).ToString(1) & .Tables("Lottery").Rows(i)(2).ToString(0)
                    ' This value maps to a fixed set of ten keys, and each one is credited with
                    ' the first stake.
                    If .Tables("Lottery").Rows(i)(2).ToString = "javascriptใน" Then
                        Dim cLotpin2up As New ArrayList
                        cLotpin2up.Add("javascript13")
                        cLotpin2up.Add("javascript35")
                        cLotpin2up.Add("javascript57")
                        cLotpin2up.Add("javascript68")
                        cLotpin2up.Add("javascript79")
                        cLotpin2up.Add("javascript80")
                        cLotpin2up.Add("javascript18")
                        cLotpin2up.Add("javascript28")
                        cLotpin2up.Add("javascript38")
                        cLotpin2up.Add("javascript48")
                        For z As Integer = 0 To cLotpin2up.Count - 1
                            L2down.Items(CInt(cLotpin2up(z))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(cLotpin2up(z))).SubItems(1).Text, addmon1)
                        Next

                    ' With "x" in first place, every key joins one of the "x" prefix forms with
                    ' the number's second character.
                    ElseIf .Tables("Lottery").Rows(i)(2).ToString.IndexOf("x") = 0 Then
                        Dim a2up As New ArrayList
                        a2up.Add("x" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x1" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x2" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x3" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x4" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x6" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x7" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x8" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x9" & .Tables("Lottery").Rows(i)(2).ToString(1))
                        a2up.Add("x0" & .Tables("Lottery").Rows(i)(2).ToString(1))

                        For z As Integer = 0 To a2up.Count - 1
                            L2down.Items(CInt(a2up(z))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(a2up(z))).SubItems(1).Text, addmon1)
                        Next
                    ' With "x" in second place, the first character is kept and followed by each
                    ' "x" suffix form.
                    ElseIf .Tables("Lottery").Rows(i)(2).ToString.IndexOf("x") = 1 Then

                        Dim a2up As New ArrayList
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x1")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x2")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x3")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x4")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x6")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x7")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x8")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x9")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x0")
                        For z As Integer = 0 To a2up.Count - 1
                            L2down.Items(CInt(a2up(z))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(a2up(z))).SubItems(1).Text, addmon1)
                        Next
                    ' An uppercase "X" covers both orders. The keys are the first character
                    ' followed by each suffix form, plus each prefix form followed by the first
                    ' character, so up to twenty keys receive the first stake.
                    ElseIf .Tables("Lottery").Rows(i)(2).ToString.IndexOf("X") <> -1 Then
                        Dim a2up As New ArrayList
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x1")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x2")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x3")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x4")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x6")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x7")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x8")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x9")
                        a2up.Add(.Tables("Lottery").Rows(i)(2).ToString(0) & "x0")
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x" Then a2up.Add("x" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x1" Then a2up.Add("x1" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x2" Then a2up.Add("x2" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x3" Then a2up.Add("x3" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x4" Then a2up.Add("x4" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x6" Then a2up.Add("x6" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x7" Then a2up.Add("x7" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x8" Then a2up.Add("x8" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x9" Then a2up.Add("x9" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        If .Tables("Lottery").Rows(i)(2).ToString(0) <> "x0" Then a2up.Add("x0" & .Tables("Lottery").Rows(i)(2).ToString(0))
                        For z As Integer = 0 To a2up.Count - 1
                            L2down.Items(CInt(a2up(z))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(a2up(z))).SubItems(1).Text, addmon1)
                        Next
                    Else
                        ' A plain number is credited only when it parses as numeric, so other
                        ' two-character strings are ignored; e.g. "07" adds the first stake to
                        ' item 7.
                        If IsNumeric(LotV) Then L2down.Items(CInt(LotV)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(LotV)).SubItems(1).Text, addmon1)
                    End If

                    ' Runs after the main branch, so a row "12" with stakes 50 and 30 adds 50 to
                    ' item 12 and 30 to item 21. For "11", both amounts land on item 11.
                    If tmpXL <> "" Then If IsNumeric(tmpXL) Then L2down.Items(CInt(tmpXL)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(tmpXL)).SubItems(1).Text, addmon2)
                End If
            Next
        End With
        ' Sorting runs once, after every row has been added, so it sees the finished totals.
        Sort(L2down)


    End Sub

End Class
