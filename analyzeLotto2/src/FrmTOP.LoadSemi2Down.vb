' Totals the stakes of two-character bill codes from the rows of data_local's Table1 into the
' L2down list, where the item at index n holds the running total for number n in SubItems(1). Each
' counted row's vmoney amount goes to the number as written, and its vmoney2 amount goes to the
' number reversed. A filter on the note and SPC05 columns first decides which rows count and which
' amount is used. Codes containing P or R are expanded into several keys instead, and any key that
' is not numeric is passed over. Amounts are added onto the text already in each item, and Sort is
' called on L2down once every row is in.
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sets the panel caption, then makes one pass over Table1. No total is cleared here, so each
    ''' call adds onto whatever SubItems(1) already holds, and that text must parse with CDec.
    ''' </summary>
    Sub LOAD_SEMI_2Down()
        PanelEx1.Text = "รวมยอดเต็ม"
        With data_local
            For i As Integer = 0 To .Tables("Table1").Rows.Count - 1
                ' l1 keeps the raw code, and l2 stays empty unless a reversed number is due. v and
                ' vv stay zero when their column is empty, so such a row adds nothing for that
                ' amount.
                Dim l1 As String = .Tables("Table1").Rows(i)("sbill")
                Dim l2 As String = ""
                Dim v As Decimal = 0
                Dim vv As Decimal = 0
                ' A non-empty value that is not a number makes the Decimal conversion throw, which
                ' ends the whole pass partway through.
                If Not .Tables("Table1").Rows(i)("vmoney").ToString = "" Then
                    v = .Tables("Table1").Rows(i)("vmoney")
                End If
                If Not .Tables("Table1").Rows(i)("vmoney2").ToString = "" Then
                    vv = .Tables("Table1").Rows(i)("vmoney2")
                End If
                ' Only codes exactly two characters long are counted; any other row falls through
                ' with l2 still empty and adds nothing.
                If Not .Tables("Table1").Rows(i)("sbill").ToString.Length = 2 Then
                Else
                    ' Only rows whose note is ระบบ6 or ระบบ7 go on; of the ระบบ7 rows, the next
                    ' check keeps just those whose SPC05 is ระบบ8.
                    If Not .Tables("Table1").Rows(i)("note").ToString = "ระบบ6" And Not .Tables("Table1").Rows(i)("note").ToString = "ระบบ7" Then Continue For
                    'ลบพิเศษ
                    If .Tables("Table1").Rows(i)("note").ToString = "ระบบ7" And Not .Tables("Table1").Rows(i)("SPC05").ToString = "ระบบ8" Then Continue For
                    ' For a kept ระบบ7 row, the second amount is moved onto the straight number
                    ' and the reversed stake is zeroed. For example, code 37 with vmoney2 50 adds
                    ' 50 to item 37 and 0 to item 73, whatever vmoney held.
                    If .Tables("Table1").Rows(i)("note").ToString = "ระบบ7" And .Tables("Table1").Rows(i)("SPC05").ToString = "ระบบ8" Then
                        v = vv
                        vv = 0
                    End If
                    ' A reversed key is made only when vmoney2 has a value and the code holds
                    ' neither P nor R. Code 37 gives l2 = 73, while a doubled code such as 33
                    ' reverses to itself, so item 33 receives both amounts.
                    If Not .Tables("Table1").Rows(i)("vmoney2").ToString = "" And .Tables("Table1").Rows(i)("sbill").ToString.IndexOf("P") = -1 And .Tables("Table1").Rows(i)("sbill").ToString.IndexOf("R") = -1 Then
                        l2 = .Tables("Table1").Rows(i)("sbill").ToString.Chars(1) & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0)
                    End If
                    If .Tables("Table1").Rows(i)("sbill").ToString = "#ชุด" Then
                        Dim ar_head As New ArrayList
                        ar_head.Add("#คู่") '0
                        ar_head.Add("#ค่าย") 'ๅ1
                        ar_head.Add("#เต็ง") 'ๅ2
                        ar_head.Add("#เต็งคู่") 'ๅ3
                        ar_head.Add("#เต็งค่าย") 'ๅ4
                        ar_head.Add("#โต็ด") 'ๅ5
                        ar_head.Add("#โต็ดคู่") 'ๅ6
                        ar_head.Add("#ลอย") 'ๅ7
                        ar_head.Add("#ตอง") 'ๅˆ8
                        ar_head.Add("#ตองคู่") 'ๅ9
                        For j As Integer = 0 To ar_head.Count - 1
                            L2down.Items(CInt(ar_head(j))).SubItems(1).Text = CDec(L2down.Items(CInt(ar_head(j))).SubItems(1).Text) + v
                        Next
                    ' A code starting with P spreads the full stake over ten keys, each letter
                    ' followed by the code's second char. Here and below, a key that is not a
                    ' number names no row of L2down and is skipped.
                    ElseIf .Tables("Table1").Rows(i)("sbill").ToString.IndexOf("P") = 0 Then
                        Dim ar_head_3 As New ArrayList
                        ar_head_3.Add("P" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("C" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("Y" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("O" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("Q" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("X" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("W" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("V" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("Z" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        ar_head_3.Add("S" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(1))
                        For j As Integer = 0 To ar_head_3.Count - 1
                            If IsNumeric(ar_head_3(j)) Then L2down.Items(CInt(ar_head_3(j))).SubItems(1).Text = CDec(L2down.Items(CInt(ar_head_3(j))).SubItems(1).Text) + v
                        Next
                    ' With P as the second char, the first char is followed by each of the ten
                    ' letters, mirroring the branch above.
                    ElseIf .Tables("Table1").Rows(i)("sbill").ToString.IndexOf("P") = 1 Then
                        Dim ar_head_3 As New ArrayList
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "P")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "C")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Y")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "O")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Q")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "X")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "W")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "V")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Z")
                        ar_head_3.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "S")
                        For j As Integer = 0 To ar_head_3.Count - 1
                            If IsNumeric(ar_head_3(j)) Then L2down.Items(CInt(ar_head_3(j))).SubItems(1).Text = CDec(L2down.Items(CInt(ar_head_3(j))).SubItems(1).Text) + v
                        Next
                    ' An R anywhere builds the first char followed by each letter, then each
                    ' letter followed by the first char. The pairing whose letter equals the first
                    ' char is left out of the second group, because that key is already listed in
                    ' the first, so no key is counted twice.
                    ElseIf .Tables("Table1").Rows(i)("sbill").ToString.IndexOf("R") <> -1 Then
                        Dim ar_head_All As New ArrayList
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "P") '0
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "C") 'ๅ1
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Y") 'ๅ2
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "O") 'ๅ3
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Q") 'ๅ4
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "X") 'ๅ5
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "W") 'ๅ6
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "V") 'ๅ7
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "Z") 'ๅˆ8
                        ar_head_All.Add(.Tables("Table1").Rows(i)("sbill").ToString.Chars(0) & "S") 'ๅ9
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "P" Then
                            ar_head_All.Add("P" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "C" Then
                            ar_head_All.Add("C" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "Y" Then
                            ar_head_All.Add("Y" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "O" Then
                            ar_head_All.Add("O" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "Q" Then
                            ar_head_All.Add("Q" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "X" Then
                            ar_head_All.Add("X" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "W" Then
                            ar_head_All.Add("W" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "V" Then
                            ar_head_All.Add("V" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "Z" Then
                            ar_head_All.Add("Z" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        If Not .Tables("Table1").Rows(i)("sbill").ToString.Chars(0) = "S" Then
                            ar_head_All.Add("S" & .Tables("Table1").Rows(i)("sbill").ToString.Chars(0))
                        End If
                        For j As Integer = 0 To ar_head_All.Count - 1
                            If IsNumeric(ar_head_All(j)) Then L2down.Items(CInt(ar_head_All(j))).SubItems(1).Text = CDec(L2down.Items(CInt(ar_head_All(j))).SubItems(1).Text) + v
                        Next
                    ElseIf IsNumeric(l1) Then
                        ' A plain numeric code adds its full vmoney stake to the item whose index
                        ' is the number; for example, code 07 converts to 7 and adds to item 7.
                        L2down.Items(CInt(l1)).SubItems(1).Text = CDec(L2down.Items(CInt(l1)).SubItems(1).Text) + v
                    End If
                End If
                ' The reversed stake is added after the branch above, separately from the direct
                ' one. With code 37, vmoney 100 and vmoney2 50, item 37 gains 100 and item 73
                ' gains 50.
                If Not l2 = "" Then
                    If IsNumeric(l2) Then
                        L2down.Items(CInt(l2)).SubItems(1).Text = CDec(L2down.Items(CInt(l2)).SubItems(1).Text) + vv
                    End If
                End If
            Next
            ' Sort is called only after the loop, so every CInt index lookup above runs against
            ' L2down before the list is passed to Sort.
            Call Sort(L2down)
        End With
    End Sub

End Class
