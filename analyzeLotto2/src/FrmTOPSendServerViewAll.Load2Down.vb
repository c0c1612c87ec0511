' Adds up the two-character stakes from one table of data_local into the second column of the
' L2down list. List items are found by position, using the integer value of each key. Load2Down
' walks every row, reads the number text into a2 and two amount cells into Numss and NumsKee, and
' skips rows whose type columns fail the decoded checks. It then spreads Numss over one or more
' positions according to the marker characters in the number, and sends NumsKee to the reversed
' number b2 when one is built. It only adds to the text already in each subitem, so every subitem
' must hold text CDec can parse before the call, and a second call adds the same totals again.
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Only reads the table; the sole writes are the panel caption and the subitem text in L2down.
    ''' </summary>
    Sub Load2Down()
        ' The caption is set before the loop, so it changes even when the table has no rows and no
        ' totals change.
        PanelEx1.Text = EncStrings.Decoder.Decode(374704)

        With data_local
            Dim i, Count As Integer
            Dim a2, b2 As String
            ' Numss is the amount spread over the number's positions and NumsKee the amount for
            ' its reversed form. Both are Decimal so that they add directly to the CDec value of
            ' the list text.
            Dim Numss, NumsKee As Decimal
            ' Rows are visited in table order, but every step only adds, so the final totals do
            ' not depend on that order.
            For i = 0 To .Tables(EncStrings.Decoder.Decode(2554)).Rows.Count - 1 'ลองวนดูในตารางทั้งหมดก่อน
                a2 = .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)) 'เลขที่เช็ค
                b2 = ""
                ' Both amounts are reset for each row, so a blank cell adds zero rather than the
                ' previous row's value.
                Numss = 0 : NumsKee = 0
                ' The cell is read only when its text is non-empty. DBNull gives empty text and
                ' leaves 0, while a non-empty value that cannot convert to Decimal throws.
                If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4800)).ToString <> "" Then Numss = .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4800)) 'ยอดบน
                If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4828)).ToString <> "" Then NumsKee = .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4828)) 'บอดเต็ง บน

                ' Only numbers of exactly two characters are handled. For any other length b2
                ' stays empty, so the row adds nothing at all, and Chars(0) and Chars(1) below are
                ' always in range.
                If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Length = 2 Then        ' 2 ตัว
                    ' A row whose type column matches neither decoded value is dropped entirely,
                    ' its reversed amount included.
                    If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(311168)).ToString <> EncStrings.Decoder.Decode(158684) And .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(311168)).ToString <> EncStrings.Decoder.Decode(158676) Then
                        Continue For
                    ' For the second type value, the row is kept only when the other column
                    ' matches its decoded value.
                    ElseIf .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(311168)).ToString = EncStrings.Decoder.Decode(158676) And .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(345980)).ToString <> EncStrings.Decoder.Decode(345992) Then
                        Continue For
                    ElseIf .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(311168)).ToString = EncStrings.Decoder.Decode(158676) And .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(345980)).ToString = EncStrings.Decoder.Decode(345992) Then
                        ' For such rows the second stake column becomes the main amount and the
                        ' swapped stake is zeroed. b2 may still be built below, but it then adds
                        ' 0.
                        ' A blank second stake left NumsKee at 0, so the cell is read only when it
                        ' holds one.
                        Numss = 0
                        ' In a single-line If, both statements after Then run only when the
                        ' condition holds; when NumsKee is already 0 the outcome is the same.
                        If NumsKee <> 0 Then Numss = .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4828)) : NumsKee = 0
                    End If

                    ' b2 is built only when the second stake cell is non-empty and the number has
                    ' neither decoded marker, so a marked number never passes NumsKee on.
                    If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4828)).ToString <> "" And .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.IndexOf(EncStrings.Decoder.Decode(118380)) = -1 And .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.IndexOf(EncStrings.Decoder.Decode(115112)) = -1 Then 'ถ้าไม่มีตัวรวม
                        ' Swaps the two characters: a2 "42" gives b2 "24". A doubled number such
                        ' as "33" gives itself, so its position receives both Numss and NumsKee.
                        b2 = .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0)
                    End If

                    ' A number equal to this decoded value adds Numss once to each of the ten
                    ' positions listed in kee.
                    If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString = EncStrings.Decoder.Decode(345998) Then   ' ถ้าเลขวน
                        Dim kee As New ArrayList : kee.Add(EncStrings.Decoder.Decode(345448)) : kee.Add(EncStrings.Decoder.Decode(180154)) : kee.Add(EncStrings.Decoder.Decode(346006)) : kee.Add(EncStrings.Decoder.Decode(346014)) : kee.Add(EncStrings.Decoder.Decode(346022)) : kee.Add(EncStrings.Decoder.Decode(346030)) : kee.Add(EncStrings.Decoder.Decode(346038)) : kee.Add(EncStrings.Decoder.Decode(346046)) : kee.Add(EncStrings.Decoder.Decode(346054)) : kee.Add(EncStrings.Decoder.Decode(346062))
                        For Count = 0 To kee.Count - 1          'ถ้าเลขวน ... เมื่อเข้าแล้วลูปL2down 0 ถึง 9
                            ' Example: with Numss 50 and a subitem reading "100", CDec gives 100
                            ' and the sum 150 is written back as text. Subitem text that CDec
                            ' cannot parse throws and stops the whole load.
                            Me.L2down.Items(CInt(kee(Count))).SubItems(1).Text = CDec(Me.L2down.Items(CInt(kee(Count))).SubItems(1).Text) + Numss         ' ยอดเต็ง ใส่วน 0-9
                        Next
                    ' Marker in the first place: the second character is kept at the end, and each
                    ' of the ten decoded values is put before it, giving ten keys.
                    ElseIf .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.IndexOf(EncStrings.Decoder.Decode(118380)) = 0 Then                  ' ถ้าเลข Ex.$42
                        Dim newkee As New ArrayList
                        newkee.Add(EncStrings.Decoder.Decode(118374) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(109746) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118344) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118350) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118356) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118314) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118308) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118320) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118362) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1)) : newkee.Add(EncStrings.Decoder.Decode(118368) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(1))

                        ' The loop bound comes from the list's own count, so adding or removing
                        ' keys needs no other change.
                        For j = 0 To newkee.Count - 1
                            Me.L2down.Items(CInt(newkee(j))).SubItems(1).Text = CDec(Me.L2down.Items(CInt(newkee(j))).SubItems(1).Text) + Numss
                        Next
                    ' Marker in the second place: the mirror case, which keeps the first character
                    ' and appends each of the ten decoded values.
                    ElseIf .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.IndexOf(EncStrings.Decoder.Decode(118380)) = 1 Then
                        Dim newkee2 As New ArrayList
                        newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118374)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(109746)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118344)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118350)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118356)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118314)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118308)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118320)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118362)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118368))
                        For j = 0 To newkee2.Count - 1
                            Me.L2down.Items(CInt(newkee2(j))).SubItems(1).Text = CDec(Me.L2down.Items(CInt(newkee2(j))).SubItems(1).Text) + Numss
                        Next
                    ' The second marker anywhere in the number: the first character is combined
                    ' both ways. It is placed before each of the ten values, and then each value
                    ' that differs from it is placed before it.
                    ElseIf .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.IndexOf(EncStrings.Decoder.Decode(115112)) <> -1 Then
                        Dim newkee2 As New ArrayList
                        newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118374)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(109746)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118344)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118350)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118356)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118314)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118308)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118320)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118362)) : newkee2.Add(.Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) & EncStrings.Decoder.Decode(118368))
                        ' Skipping the value equal to the first character keeps the doubled key,
                        ' already among the first ten, from being added twice. When the first
                        ' character equals one of the ten values, the list ends with 19 keys and
                        ' that doubled position gets Numss once.
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118374) Then newkee2.Add(EncStrings.Decoder.Decode(118374) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(109746) Then newkee2.Add(EncStrings.Decoder.Decode(109746) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118344) Then newkee2.Add(EncStrings.Decoder.Decode(118344) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118350) Then newkee2.Add(EncStrings.Decoder.Decode(118350) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118356) Then newkee2.Add(EncStrings.Decoder.Decode(118356) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118314) Then newkee2.Add(EncStrings.Decoder.Decode(118314) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118308) Then newkee2.Add(EncStrings.Decoder.Decode(118308) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118320) Then newkee2.Add(EncStrings.Decoder.Decode(118320) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118362) Then newkee2.Add(EncStrings.Decoder.Decode(118362) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        If .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0) <> EncStrings.Decoder.Decode(118368) Then newkee2.Add(EncStrings.Decoder.Decode(118368) & .Tables(EncStrings.Decoder.Decode(2554)).Rows(i)(EncStrings.Decoder.Decode(4792)).ToString.Chars(0))
                        ' Every listed position, in both orders of each pair, receives the full
                        ' Numss, not a share of it.
                        For j = 0 To newkee2.Count - 1
                            Me.L2down.Items(CInt(newkee2(j))).SubItems(1).Text = CDec(Me.L2down.Items(CInt(newkee2(j))).SubItems(1).Text) + Numss
                        Next
                    ElseIf IsNumeric(a2) Then
                        ' A number with no marker adds Numss to its own position only; text that
                        ' is not numeric falls through every branch and adds nothing.
                        Me.L2down.Items(CInt(a2)).SubItems(1).Text = CDec(Me.L2down.Items(CInt(a2)).SubItems(1).Text) + Numss       'เลขปกติ
                    End If
                End If
                ' b2 can be non-empty only after the length and type checks pass. The IsNumeric
                ' test keeps CInt from throwing on reversed text that is not a number.
                If b2 <> "" Then
                    ' Example: a2 "42" with NumsKee 20 adds 20 to position 24. After the swap in
                    ' the third type branch NumsKee is 0, so this line then adds nothing.
                    If IsNumeric(b2) Then Me.L2down.Items(CInt(b2)).SubItems(1).Text = CDec(Me.L2down.Items(CInt(b2)).SubItems(1).Text) + NumsKee
                End If
            Next
        End With
    End Sub
End Class
