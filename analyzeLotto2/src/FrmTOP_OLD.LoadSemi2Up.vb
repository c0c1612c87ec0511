' Adds each row's amounts from the "SEMI2" table of data_local onto the second column of the L2up
' list, which is looked up by using a number's integer value as the item index, and then calls
' Sort on that list. The type_lotto text of each row chooses which list items receive awayamt2,
' and in some cases a reversed number also receives awayamt5. Rows are skipped when type_lotto is
' not exactly two characters long, or when userName matches neither of two fixed names. L2up must
' already hold items whose subitem 1 text parses as a decimal. The method only adds and never
' resets, so running it twice doubles every total.
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    'แทงหวยต่อ
    Public Sub LOAD_SEMI_2UP()
        ' The panel caption is set before the loop, so it shows even when the table has no rows.
        PanelEx1.Text = "สองตัวบน"
        ' Walks every row once and keeps totals on L2up itself, so values already in the list
        ' carry into the sums.
        For i As Integer = 0 To data_local.Tables("SEMI2").Rows.Count - 1
            Dim tt As String = data_local.Tables("SEMI2").Rows(i)("type_lotto")
            Dim tt2 As String = ""
            ' Both amounts start at zero, so an empty cell adds nothing instead of failing the
            ' later sums.
            Dim awayamt2 As Decimal = Decimal.Zero
            Dim awayamt5 As Decimal = Decimal.Zero
            ' A DBNull cell turns into an empty string through ToString, so this check keeps
            ' awayamt2 at zero for null cells. The same applies to awayamt5 below.
            If (data_local.Tables("SEMI2").Rows(i)("awayamt2").ToString()) <> "" Then
                awayamt2 = data_local.Tables("SEMI2").Rows(i)("awayamt2")
            End If
            If (data_local.Tables("SEMI2").Rows(i)("awayamt5").ToString()) <> "" Then
                awayamt5 = data_local.Tables("SEMI2").Rows(i)("awayamt5")
            End If

            ' The length must be exactly 2. For example, "123" or "5" falls into this empty branch
            ' and the row is ignored.
            If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString.Length() <> 2) Then
                'Comment or not interes คอมเมนต์หรืออืน
            ElseIf (data_local.Tables("SEMI2").Rows(i)("userName").ToString() <> "วิชัย") And (data_local.Tables("SEMI2").Rows(i)("userName").ToString() <> "มานพ") Then
                'check with condition เช็ค USER และ หมายเลข
            ElseIf (data_local.Tables("SEMI2").Rows(i)("userName").ToString() = "มานพ") Then
                '1.ตัวเดียงหน้า จะต้องมีค่าคอม
                If IsNumeric(tt) Then
                    ' For this user only the plain numeric case is handled, and awayamt5 is
                    ' ignored. For example, tt "07" gives item 7, so a text of "100" with awayamt2
                    ' 50 becomes "150". The decimal sum is written back as text.
                    L2up.Items(CInt(tt)).SubItems(1).Text = CDec(L2up.Items(CInt(tt)).SubItems(1).Text) + awayamt2
                End If
            Else
                'any thing other
                '-----------------------------

                If (data_local.Tables("SEMI2").Rows(i)("awayamt5").ToString() <> "") And (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString().IndexOf("จ") = -1) And (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString().IndexOf("แ") = -1) Then
                    'ไม่มีเลข 4 ตัว ให้แทน ออกหน้าเอง   
                    tt2 = data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1) & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0)
                End If

                ' Whole-text match. The loop below passes each listed key through CInt and adds
                ' awayamt2 to the item at that index.
                If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString() = "กลับ") Then
                    '-- เจ้แก้ให้กลับได้ 10 วิแล้ว ตัวไม่ว่า-วันนี้ (09/10/2555 : เวลา 09:00)
                    Dim ll As ArrayList = New ArrayList
                    ll.Add("1714")
                    ll.Add("เต็ง")
                    ll.Add("บน")
                    ll.Add("ล่าง")
                    ll.Add("น้าบน")
                    ll.Add("น้าล่าง")
                    ll.Add("น้าหน้า")
                    ll.Add("น้าหลัง")
                    ll.Add("น้าแก้เหนื่อย")
                    ll.Add("น้าพี่น้อง")

                    ' Every key in ll gets the same awayamt2, once per entry. A key listed twice
                    ' would be added twice.
                    For index = 0 To ll.Count - 1
                        L2up.Items(CInt(ll.Item(index))).SubItems(1).Text = CDec(L2up.Items(CInt(ll.Item(index))).SubItems(1).Text) + awayamt2
                    Next


                ElseIf data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString().IndexOf("จ") = 0 Then
                    '------หน้า
                    Dim jj As ArrayList = New ArrayList
                    ' This applies when "จ" is the first character. The second character of
                    ' type_lotto is appended after each word, and each result is then used as an
                    ' item index through CInt.
                    jj.Add("1714" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("เต็ง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("บน" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("ล่าง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าบน" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าล่าง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าหน้า" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าหลัง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าแก้เหนื่อย" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    jj.Add("น้าพี่น้อง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(1))
                    For index = 0 To jj.Count - 1
                        ' Same add as the other loops: parse the current text, add awayamt2, and
                        ' store the sum back as text.
                        L2up.Items(CInt(jj.Item(index))).SubItems(1).Text = CDec(L2up.Items(CInt(jj.Item(index))).SubItems(1).Text) + awayamt2
                    Next

                ElseIf data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString().IndexOf("จ") = 1 Then
                    '------หลัง
                    Dim jj As ArrayList = New ArrayList
                    ' This applies when "จ" is the second character. The first character is put in
                    ' front of each word, which mirrors the branch above.
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "1714")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "เต็ง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "บน")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "ล่าง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าบน")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าล่าง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าหน้า")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าหลัง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าแก้เหนื่อย")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าพี่น้อง")
                    For index = 0 To jj.Count - 1
                        L2up.Items(CInt(jj.Item(index))).SubItems(1).Text = CDec(L2up.Items(CInt(jj.Item(index))).SubItems(1).Text) + awayamt2
                    Next

                ElseIf data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString().IndexOf("แ") <> -1 Then
                    '' For items other
                    Dim jj As ArrayList = New ArrayList
                    '1.หน้า
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "1714")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "เต็ง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "บน")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "ล่าง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าบน")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าล่าง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าหน้า")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าหลัง")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าแก้เหนื่อย")
                    jj.Add(data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) & "น้าพี่น้อง")

                    '-หลัง
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "1714") Then
                        jj.Add("1714" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "เต็ง") Then
                        jj.Add("เต็ง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "บน") Then
                        jj.Add("บน" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "ล่าง") Then
                        jj.Add("ล่าง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าบน") Then
                        jj.Add("น้าบน" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าล่าง") Then
                        jj.Add("น้าล่าง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าหน้า") Then
                        jj.Add("น้าหน้า" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าหลัง") Then
                        jj.Add("น้าหลัง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าแก้เหนื่อย") Then
                        jj.Add("น้าแก้เหนื่อย" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If
                    If (data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0) <> "น้าพี่น้อง") Then
                        jj.Add("น้าพี่น้อง" & data_local.Tables("SEMI2").Rows(i)("type_lotto").ToString()(0))
                    End If

                    ' Each collected key gets awayamt2 added, in the order it was added to jj.
                    For index = 0 To jj.Count - 1
                        L2up.Items(CInt(jj.Item(index))).SubItems(1).Text = CDec(L2up.Items(CInt(jj.Item(index))).SubItems(1).Text) + awayamt2
                    Next

                Else
                    ' Fallback for plain numbers. A non-numeric two-character code matching no
                    ' branch is passed over silently.
                    If IsNumeric(tt) Then
                        L2up.Items(CInt(tt)).SubItems(1).Text = CDec(L2up.Items(CInt(tt)).SubItems(1).Text) + awayamt2
                    End If
                End If

                ' tt2 is set only in this user's branch, and only when awayamt5 is present and
                ' type_lotto holds neither marker. For example, "12" with awayamt5 30 gives tt2
                ' "21", so item 21 gains 30 and item 12 gains awayamt2. For "11" the reversal is
                ' the same number, so item 11 receives both amounts.
                If tt2 <> "" Then
                    ' A reversed code that is not numeric is skipped instead of failing in CInt.
                    If IsNumeric(tt2) Then
                        L2up.Items(CInt(tt2)).SubItems(1).Text = CDec(L2up.Items(CInt(tt2)).SubItems(1).Text) + awayamt5
                    End If
                End If
            End If
        Next

        ' Sort is called once, after every row has been added. Any reordering it does therefore
        ' cannot disturb the index-based item lookups in the loop above.
        Sort(L2up)
    End Sub

End Class
