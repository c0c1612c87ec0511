' Adds bet amounts into a running total for each three-digit number in the L3up list. Load3UP
' reads each row of the "dbtable" table in data_local and acts only on rows typed "3U" or "3UT".
' It adds the row's thb or thp amount to column 1 of the list item whose index equals the number's
' value. "3U" rows add thb to the exact number; when chat is "3NLP7" and thp is nonzero, they also
' add thp to every other order of its digits. "3UT" rows expand the number into a set of distinct
' three-digit strings, shaped by how many digits were given, and add thb to each string once.
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Column 1 text of each item is used as a decimal running total, so every item it touches must
    ''' already hold numeric text; values are only added to here, never reset.
    ''' </summary>
    Sub Load3UP()

        Me.PanelEx1.Text = "3U"


        Dim ds As DataSet = data_local

        For i1 As Integer = 0 To ds.Tables("dbtable").Rows.Count - 1

            Dim no As String = ds.Tables("dbtable").Rows(i1)("number")
            Dim onTop As String = ""

            ' Both amounts stay 0 unless the row supplies a value, so a missing amount adds
            ' nothing.
            Dim thb As Decimal = 0
            Dim thp As Decimal = 0

            ' An empty or DBNull cell turns into empty text, which leaves the amount at 0 instead
            ' of failing the Decimal conversion.
            If ds.Tables("dbtable").Rows(i1)("thb").ToString <> "" Then thb = ds.Tables("dbtable").Rows(i1)("thb")
            If ds.Tables("dbtable").Rows(i1)("thp").ToString <> "" Then thp = ds.Tables("dbtable").Rows(i1)("thp")

            ' Rows of any other type fall into the empty Then branch and change nothing.
            If ds.Tables("dbtable").Rows(i1)("type").ToString <> "3U" And ds.Tables("dbtable").Rows(i1)("type").ToString <> "3UT" Then
            Else
                If ds.Tables("dbtable").Rows(i1)("type").ToString = "3U" Then

                    ' A "3U" row counts only when its number has exactly three characters; shorter
                    ' or longer numbers are ignored.
                    If ds.Tables("dbtable").Rows(i1)("number").ToString.Length = 3 Then 'เลข 3 ตัว

                        ' The item index is the number's integer value, so "045" updates item 45;
                        ' IsNumeric keeps CInt from throwing on non-digit text.
                        If IsNumeric(ds.Tables("dbtable").Rows(i1)("number")) Then L3up.Items.Item(CInt(no)).SubItems(1).Text = CDec(L3up.Items.Item(CInt(no)).SubItems(1).Text) + thb

                        'ลง 3u นม เฉตเต็ม
                        If ds.Tables("dbtable").Rows(i1)("chat").ToString = "3NLP7" And thp <> 0 Then

                            Dim t_step As Decimal = 0
                            Dim is555 As Boolean = False
                            Dim x1, x2, x3 As String

                            x1 = no(0)
                            x2 = no(1)
                            x3 = no(2)

                            ' is555 is set when any two digits match, which means fewer than six
                            ' distinct orders exist.
                            If x1 = x2 Or x1 = x3 Or x2 = x3 Then is555 = True


                            Dim mlist As New ArrayList
                            If is555 Then
                                Dim con As String = ""

                                ' con puts the odd digit first and the doubled digit after it. For
                                ' example, "112" gives con "211", and the three orders below are
                                ' "211", "121" and "112". A triple such as "111" gives "111" three
                                ' times, and the loop skips all three.
                                If x1 = x2 Then
                                    con = x3 & x1 & x1
                                ElseIf x1 = x3 Then
                                    con = x2 & x1 & x1
                                ElseIf x2 = x3 Then
                                    con = x1 & x2 & x2
                                End If

                                mlist.Add(con(0) & con(1) & con(2))
                                mlist.Add(con(1) & con(0) & con(2))
                                mlist.Add(con(2) & con(1) & con(0))

                            Else
                                ' With three different digits all six orders are distinct; for
                                ' example, "123" gives 123, 132, 213, 231, 312 and 321.
                                mlist.Add(x1 & x2 & x3)
                                mlist.Add(x1 & x3 & x2)
                                mlist.Add(x2 & x1 & x3)
                                mlist.Add(x2 & x3 & x1)
                                mlist.Add(x3 & x1 & x2)
                                mlist.Add(x3 & x2 & x1)
                            End If

                            For i As Integer = 0 To mlist.Count - 1

                                ' The bet number itself already got thb above, so it gets no thp;
                                ' only its other orders do.
                                If mlist(i) = no Then Continue For
                                L3up.Items.Item(CInt(mlist(i))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(mlist(i))).SubItems(1).Text) + thp

                            Next

                        End If
                    End If

                ElseIf ds.Tables("dbtable").Rows(i1)("type").ToString = "3UT" Then

                    ' step3 collects the distinct three-digit strings this row covers. The linear
                    ' searches below keep one entry per string, so each number gets thb only once
                    ' per row.
                    Dim step3 As New ArrayList


                    Dim lenNo As Integer = 0
                    ' If reading the length fails, lenNo stays 0, no branch matches, step3 stays
                    ' empty and the row adds nothing.
                    Try
                        lenNo = ds.Tables("dbtable").Rows(i1)("number").ToString.Length
                    Catch ex As Exception

                    End Try

                    If lenNo = 1 Then
                        'bet_one_digit
                        Dim zno As String = ds.Tables("dbtable").Rows(i1)("number")

                        For i As Integer = 0 To 999
                            ' Every number from 000 to 999 whose text contains the digit
                            ' qualifies; for "7" that is 1000 − 729 = 271 numbers.
                            If Format(i, "000").ToString.IndexOf(zno) = -1 Then Continue For

                            Dim is1 As Boolean = False

                            For i3 As Integer = 0 To step3.Count - 1
                                If step3(i3) = Format(i, "000").ToString Then
                                    is1 = True : Exit For
                                End If
                            Next

                            If is1 = False Then step3.Add(Format(i, "000").ToString)

                        Next

                    ElseIf lenNo = 2 Then


                        Dim zno As String = ds.Tables("dbtable").Rows(i1)("number")
                        Dim is1 As Boolean

                        ' A doubled pair such as "55" fills the patterns ?55, 5?5 and 55?. "555"
                        ' comes up in all three but is stored once, which leaves 28 entries.
                        If zno(0) = zno(1) Then
                            For i As Integer = 0 To 9
                                step3.Add(i & zno)
                            Next
                            For i As Integer = 0 To 9
                                is1 = False

                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno(0) & i & zno(1) Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno(0) & i & zno(1))

                            Next

                            For i As Integer = 0 To 9
                                is1 = False

                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno & i Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno & i)

                            Next

                        Else


                            ' A mixed pair such as "12" fills ?12, 1?2 and 12?, then does the same
                            ' for the reversed pair. Overlaps such as "112", made by both ?12 and
                            ' 1?2 when i is 1, are stored once.
                            For i As Integer = 0 To 9
                                step3.Add(i & zno)
                            Next
                            For i As Integer = 0 To 9
                                is1 = False
                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno(0) & i & zno(1) Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno(0) & i & zno(1))

                            Next

                            For i As Integer = 0 To 9
                                is1 = False
                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno & i Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno & i)

                            Next

                            'กลับ
                            zno = zno(1) & zno(0)

                            ' zno now holds the reversed pair, so the same three patterns repeat
                            ' for "21".
                            For i As Integer = 0 To 9
                                is1 = False
                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = i & zno Then is1 = True
                                Next
                                If is1 = False Then step3.Add(i & zno)

                            Next

                            For i As Integer = 0 To 9
                                is1 = False
                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno(0) & i & zno(1) Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno(0) & i & zno(1))

                            Next

                            For i As Integer = 0 To 9
                                is1 = False
                                For i3 As Integer = 0 To step3.Count - 1
                                    If step3(i3) = zno & i Then is1 = True
                                Next
                                If is1 = False Then step3.Add(zno & i)

                            Next

                        End If

                    ElseIf lenNo = 3 Then

                        Dim zno As String = ds.Tables("dbtable").Rows(i1)("number")

                        ' All six digit orders are tried and repeats are dropped, so "112" ends up
                        ' with three entries and "111" with one.
                        For i As Integer = 1 To 6

                            Dim zno2 As String = ""

                            If i = 1 Then
                                zno2 = zno
                            ElseIf i = 2 Then
                                zno2 = zno(0) & zno(2) & zno(1)
                            ElseIf i = 3 Then
                                zno2 = zno(1) & zno(0) & zno(2)
                            ElseIf i = 4 Then
                                zno2 = zno(1) & zno(2) & zno(0)
                            ElseIf i = 5 Then
                                zno2 = zno(2) & zno(0) & zno(1)
                            ElseIf i = 6 Then
                                zno2 = zno(2) & zno(1) & zno(0)
                            End If

                            Dim is1 As Boolean = False
                            For i3 As Integer = 0 To step3.Count - 1
                                If step3(i3) = zno2 Then is1 = True
                            Next
                            If is1 = False Then step3.Add(zno2)
                        Next

                    ElseIf lenNo >= 4 Then
                        Dim zno As String = ds.Tables("dbtable").Rows(i1)("number")

                        ' For four or more digits, every ordered choice of three different
                        ' positions i, i2 and i4 picks three digits. loop_first holds the chosen
                        ' positions as digit characters. The first check skips i2 when it equals
                        ' i, and the second skips i4 when it equals i or i2.
                        For i As Integer = 0 To zno.Length - 1

                            Dim loop_first As String = ""
                            Dim is1 As Boolean

                            For i2 As Integer = 0 To zno.Length - 1
                                loop_first = i
                                is1 = False

                                For i3 As Integer = 0 To loop_first.Length - 1
                                    If loop_first(i3) = i2.ToString Then is1 = True
                                Next

                                If is1 = True Then Continue For

                                For i4 As Integer = 0 To zno.Length - 1

                                    loop_first = i & i2

                                    Dim is2 As Boolean = False

                                    For i3 As Integer = 0 To loop_first.Length - 1
                                        If loop_first(i3) = i4.ToString Then is2 = True
                                    Next

                                    If is2 = True Then Continue For

                                    loop_first &= i4

                                    ' The position string is replaced by the digits at those
                                    ' positions; for example, "1234" with positions 0, 2 and 3
                                    ' gives "134". "1123" gives "123" from both 0,2,3 and 1,2,3,
                                    ' and it is stored once.
                                    loop_first = zno(CInt(loop_first(0).ToString)) & zno(CInt(loop_first(1).ToString)) & zno(CInt(loop_first(2).ToString))

                                    Dim is3 As Boolean = False
                                    For i3 As Integer = 0 To step3.Count - 1
                                        If step3(i3) = loop_first Then is3 = True
                                    Next
                                    If is3 = False Then step3.Add(loop_first)

                                Next

                            Next
                        Next

                    End If

                    ' Each collected string gets the row's thb once, at the item whose index is
                    ' its integer value.
                    For i2 As Integer = 0 To step3.Count - 1
                        L3up.Items.Item(CInt(step3(i2))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(step3(i2))).SubItems(1).Text) + thb
                    Next

                End If
            End If
        Next

        ' Runs only after the row loop ends, so every index-based update above happens before the
        ' list is sorted.
        Sort(L3up)

    End Sub

End Class
