' Tallies the downward two-digit amounts from the rows of the "data" table in data_local into the
' L2down list view, then sorts that list. Each row's twod text selects which list items receive
' money: the number itself, its reversed pair, or a fixed or generated set of entries. The d_top1
' and d_tod1 columns supply the amounts, and the last and pass_btn columns decide whether a row
' counts and which amount goes where. Items are looked up by position, so L2down must already be
' filled with items whose position matches the number and whose second column holds a decimal
' total.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "เลขกลับชุด"


    ''' <summary>
    ''' Adds to the running totals in L2down.Items(n).SubItems(1).Text instead of replacing them, so
    ''' the caller must reset those texts (for example to "0") before calling, or totals from an
    ''' earlier run remain.
    ''' </summary>
    Public Sub LOAD_SEMI_2Down()
        PanelEx1.Text = "กลับเลข 2 ตัว"
        Dim p As Integer
        Dim re As String
        Dim co As String
        Dim coli As Decimal
        ' coli is the amount credited to the straight number and cok the amount credited to its
        ' reversed pair.
        Dim cok As Decimal

        Dim ar As ArrayList
        Dim z As Integer
        ' Every row is visited once, and amounts from rows with the same number add up on the same
        ' list item.
        For p = 0 To data_local.Tables("data").Rows.Count - 1

            re = data_local.Tables("data").Rows(p).Item("twod")
            ' Reset for each row so that a row with empty amount cells, or one that builds no
            ' reversed pair, adds zero and never reuses the previous row's values.
            co = ""
            coli = 0
            cok = 0
            ' An empty cell leaves the amount at 0; otherwise the cell value is converted to
            ' Decimal implicitly because Option Strict is Off.
            If data_local.Tables("data").Rows(p).Item("d_top1").ToString <> "" Then
                coli = data_local.Tables("data").Rows(p).Item("d_top1")
            End If
            If data_local.Tables("data").Rows(p).Item("d_tod1").ToString <> "" Then
                cok = data_local.Tables("data").Rows(p).Item("d_tod1")
            End If
            ' Only rows whose twod text is exactly two characters long are tallied; every other
            ' row falls into the empty Then branch and is skipped.
            If data_local.Tables("data").Rows(p).Item("twod").ToString.Length <> 2 Then
            Else
                ' Rows count only when last is "ไม่กลับ" or "2ตัว"; any other value moves straight
                ' to the next row.
                If data_local.Tables("data").Rows(p).Item("last").ToString <> "ไม่กลับ" And data_local.Tables("data").Rows(p).Item("last").ToString <> "2ตัว" Then Continue For
                ' A "2ตัว" row counts only when pass_btn is exactly "ไม่เปิด".
                If data_local.Tables("data").Rows(p).Item("last").ToString = "2ตัว" And data_local.Tables("data").Rows(p).Item("pass_btn").ToString <> "ไม่เปิด" Then Continue For
                ' For such a row, the tod amount is moved onto the straight number and the
                ' reversed pair gets nothing. For example, twod "12" with d_top1 10 and d_tod1 5
                ' credits item 12 with 5 and item 21 with 0, whereas under "ไม่กลับ" it credits
                ' item 12 with 10 and item 21 with 5.
                If data_local.Tables("data").Rows(p).Item("last").ToString = "2ตัว" And data_local.Tables("data").Rows(p).Item("pass_btn").ToString = "ไม่เปิด" Then
                    coli = cok
                    cok = 0
                End If
                ' The reversed pair is built only when d_tod1 has a value and twod carries neither
                ' the "ขลับ" nor the "2ชุด" marker.
                If data_local.Tables("data").Rows(p).Item("d_tod1").ToString <> "" And data_local.Tables("data").Rows(p).Item("twod").ToString.IndexOf("ขลับ") = -1 And data_local.Tables("data").Rows(p).Item("twod").ToString.IndexOf("2ชุด") = -1 Then
                    ' Swaps the two characters, so "12" gives "21" and a double such as "33" gives
                    ' "33" again. In that case both coli and cok land on item 33.
                    co = data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1) & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0)
                End If
                ' An exact "ท.ทหาร" text credits coli to each of the ten fixed entries listed
                ' below.
                If data_local.Tables("data").Rows(p).Item("twod").ToString = "ท.ทหาร" Then

                    ar = New ArrayList
                    ar.Add("ท่ารถไร่")
                    ar.Add("ท้ายพราว")
                    ar.Add("ท่าหมาก")
                    ar.Add("ท่าสาป")
                    ar.Add("ท่าเสน")
                    ar.Add("ท่านา")
                    ar.Add("ท่าน้ำ")
                    ar.Add("บัวท่าหลวง")
                    ar.Add("บางน้ำดิบ")
                    ar.Add("ทวายคิงค์")
                    For z = 0 To ar.Count - 1

                        L2down.Items(CInt(ar(z))).SubItems(1).Text = CDec(L2down.Items(CInt(ar(z))).SubItems(1).Text) + coli
                    Next
                ElseIf data_local.Tables("data").Rows(p).Item("twod").ToString.IndexOf("ขลับ") = 0 Then
                    ' "ขลับ" at the start of the text builds ten entries, each a doubled digit 00
                    ' to 99 followed by the text's second character, and credits coli to each.
                    ar = New ArrayList
                    ar.Add("00" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("11" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("22" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("33" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("44" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("55" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("66" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("77" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("88" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    ar.Add("99" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(1))
                    For z = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(z))).SubItems(1).Text = CDec(L2down.Items(CInt(ar(z))).SubItems(1).Text) + coli
                    Next
                ElseIf data_local.Tables("data").Rows(p).Item("twod").ToString.IndexOf("ขลับ") = 1 Then
                    ' "ขลับ" at position 1 builds ten entries, each the text's first character
                    ' followed by a doubled digit 00 to 99, and credits coli to each.
                    ar = New ArrayList
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "00")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "11")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "22")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "33")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "44")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "55")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "66")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "77")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "88")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "99")
                    For z = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(z))).SubItems(1).Text = CDec(L2down.Items(CInt(ar(z))).SubItems(1).Text) + coli
                    Next
                ElseIf data_local.Tables("data").Rows(p).Item("twod").ToString.IndexOf("2ชุด") <> -1 Then
                    ' The "2ชุด" marker builds entries with the first character as prefix and then
                    ' entries with it as suffix, and credits coli to every entry collected.
                    ar = New ArrayList
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "00")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "11")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "22")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "33")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "44")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "55")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "66")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "77")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "88")
                    ar.Add(data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) & "99")
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "00" Then ar.Add("00" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "11" Then ar.Add("11" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "22" Then ar.Add("22" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "33" Then ar.Add("33" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "44" Then ar.Add("44" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "55" Then ar.Add("55" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "66" Then ar.Add("66" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "77" Then ar.Add("77" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "88" Then ar.Add("88" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))
                    If data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0) <> "99" Then ar.Add("99" & data_local.Tables("data").Rows(p).Item("twod").ToString.Chars(0))

                    For z = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(z))).SubItems(1).Text = CDec(L2down.Items(CInt(ar(z))).SubItems(1).Text) + coli
                    Next
                Else
                    ' A plain number is credited to its own position. For example, "07" becomes
                    ' index 7. Text that is not numeric adds nothing.
                    If IsNumeric(re) Then
                        ' Reads the current total with CDec, adds the amount and writes the sum
                        ' back as text, so the item text must always hold a parsable number.
                        L2down.Items(CInt(re)).SubItems(1).Text = CDec(L2down.Items(CInt(re)).SubItems(1).Text) + coli
                    End If
                End If
                ' co stays empty unless the reversed pair was built above, so this step only runs
                ' for rows that carry a tod amount.
                If co <> "" Then
                    If IsNumeric(co) Then
                        L2down.Items(CInt(co)).SubItems(1).Text = CDec(L2down.Items(CInt(co)).SubItems(1).Text) + cok
                    End If
                End If
            End If
        Next
        ' Sort is called only after every row has been added, so each lookup inside the loop still
        ' finds items at their original positions.
        Sort(L2down)


    End Sub

#End Region


End Class
