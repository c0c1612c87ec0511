' Adds amounts from the "tb_lotto" rows of data_local onto the running totals in the L2down list,
' then sorts that list. Load2Down reads each row's two-character "ascii_7" code together with its
' "dura" and "dura_tot" amounts, and keeps only rows whose "type2" and "name2" pass the filters. A
' kept row adds "dura" to the item(s) picked by the code or by patterns built from it. For a plain
' numeric code, the row also adds "dura_tot" to the item with the two characters swapped. The list
' items are addressed by integer index, so L2down must already hold an item at every index a row
' can reach before this runs.
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Load2Down()
        ' The caption is set before any totals change, so the panel shows this mode while the list
        ' is being filled.
        PanelEx1.Text = "กลับด้าน"
        ' Inside this block every leading-dot reference means data_local, so all reads come from
        ' its "tb_lotto" table.
        With data_local
            For i As Integer = 0 To .Tables("tb_lotto").Rows.Count - 1
                Dim aa As String = .Tables("tb_lotto").Rows(i).Item("ascii_7")
                Dim aa2 As String = ""
                ' Both amounts default to zero, so a row whose amount column is empty adds nothing
                ' instead of failing on conversion.
                Dim dura_x As Decimal = 0
                Dim dura_tot As Decimal = 0
                ' ToString on a DBNull cell yields an empty string, so this check skips null cells
                ' as well as blank ones.
                If .Tables("tb_lotto").Rows(i).Item("dura").ToString <> "" Then dura_x = .Tables("tb_lotto").Rows(i).Item("dura")
                If .Tables("tb_lotto").Rows(i).Item("dura_tot").ToString <> "" Then dura_tot = .Tables("tb_lotto").Rows(i).Item("dura_tot")
                ' Only codes of exactly two characters are processed; longer or shorter codes skip
                ' all the adding below.
                If (.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.Length = 2) Then
                    ' A row goes on only if its type2 is "17จE", or "17จ" with name2
                    ' "เปิด17จหลังE"; every other row is skipped here or on the next line.
                    If .Tables("tb_lotto").Rows(i).Item("type2").ToString <> "17จE" And .Tables("tb_lotto").Rows(i).Item("type2").ToString <> "17จ" Then Continue For
                    If .Tables("tb_lotto").Rows(i).Item("type2").ToString = "17จ" And .Tables("tb_lotto").Rows(i).Item("name2").ToString <> "เปิด17จหลังE" Then Continue For
                    ' For the "17จ" rows that pass, the total amount becomes the main amount and
                    ' the reversed amount becomes zero. For example, dura_tot 4 ends up with 4
                    ' added to the straight item and 0 added to the swapped one.
                    If .Tables("tb_lotto").Rows(i).Item("type2").ToString = "17จ" And .Tables("tb_lotto").Rows(i).Item("name2").ToString = "เปิด17จหลังE" Then
                        dura_x = dura_tot
                        dura_tot = 0
                    End If
                    ' A swapped code is built only when dura_tot is present and the code has
                    ' neither "z" nor "x". For example, "37" gives aa2 = "73".
                    If .Tables("tb_lotto").Rows(i).Item("dura_tot").ToString() <> "" And .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.IndexOf("z") = -1 And .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.IndexOf("x") = -1 Then
                        aa2 = .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1) & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0)
                    End If
                    If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString = "ติด" Then
                        Dim al As New ArrayList
                        al.Add("11,22,33,44,55,66,77,88,99,133,199,233,244,255,266,277,288,299,299")
                        al.Add("00,11,22,33,44,55,66,77,88,99,100,110,120,130,140,150,160,170,180,190")
                        al.Add("01,11,21,31,41,51,61,71,81,91,101,111,121,131,141,151,161,171,181,191")
                        al.Add("02,11,22,32,42,52,62,72,82,92,102,112,122,132,142,152,162,172,182,192")
                        al.Add("03,11,23,33,43,53,63,73,83,93,103,113,123,133,143,153,163,173,183,193")
                        al.Add("04,14,24,34,44,54,64,74,84,94,104,114,124,134,144,154,164,174,184,194")
                        al.Add("05,15,25,35,45,55,65,75,85,95,105,115,125,135,145,155,165,175,185,195")
                        al.Add("06,16,26,36,46,56,66,76,86,96,106,116,126,136,146,156,166,176,186,196")
                        al.Add("07,17,27,37,47,57,67,77,87,97,107,117,127,137,147,157,167,177,187,197")
                        al.Add("08,18,28,38,48,58,68,78,88,98,108,118,128,138,148,158,168,178,188,198")
                        For j As Integer = 0 To al.Count - 1
                            L2down.Items(CInt(al(j))).SubItems(1).Text += dura_x
                        Next
                    ' A "z" in the first position builds a fixed set of keys from a prefix string
                    ' plus the code's second character. Each key is then used as an item index.
                    ElseIf .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.IndexOf("z") = 0 Then
                        Dim al As New ArrayList
                        al.Add("2j" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2을" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2경" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2급" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2금" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2첮" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2쟣" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2냗" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2탆" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        al.Add("2택" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(1))
                        For j As Integer = 0 To al.Count - 1
                            L2down.Items(CInt(al(j))).SubItems(1).Text += dura_x
                        Next
                    ' A "z" in the second position mirrors the branch above: the code's first
                    ' character is followed by the same fixed strings.
                    ElseIf .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.IndexOf("z") = 1 Then
                        Dim al As New ArrayList
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2j")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2을")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2경")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2급")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2금")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2첮")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2쟣")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2냗")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2탆")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2택")
                        For j As Integer = 0 To al.Count - 1
                            L2down.Items(CInt(al(j))).SubItems(1).Text += dura_x
                        Next
                    ' An "x" anywhere combines both directions. First come ten keys of the first
                    ' character followed by the fixed strings, then keys of each fixed string
                    ' followed by that character.
                    ElseIf .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString.IndexOf("x") <> -1 Then
                        Dim al As New ArrayList
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2j")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2을")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2경")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2급")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2금")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2첮")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2쟣")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2냗")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2탆")
                        al.Add(.Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) & "2택")
                        ' Each prefixed key is added only when this comparison finds the character
                        ' different from the fixed string.
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2j" Then al.Add("2j" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2을" Then al.Add("2을" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2경" Then al.Add("2경" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2급" Then al.Add("2급" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2금" Then al.Add("2금" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2첮" Then al.Add("2첮" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2쟣" Then al.Add("2쟣" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2냗" Then al.Add("2냗" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2탆" Then al.Add("2탆" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        If .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0) <> "2택" Then al.Add("2택" & .Tables("tb_lotto").Rows(i).Item("ascii_7").ToString(0))
                        For j As Integer = 0 To al.Count - 1
                            L2down.Items(CInt(al(j))).SubItems(1).Text += dura_x
                        Next
                    ElseIf IsNumeric(aa) Then
                        L2down.Items(CInt(aa)).SubItems(1).Text += dura_x
                    End If
                    ' The swapped index gets the total amount. For example, for "37" with type2
                    ' "17จE", dura 10 and dura_tot 4, Items(37) gains 10 and Items(73) gains 4.
                    If aa2 <> "" Then If IsNumeric(aa2) Then L2down.Items(CInt(aa2)).SubItems(1).Text += dura_tot
                End If
            Next
        End With
        ' Sort is called once, after every row has been added, so it works on the final totals.
        Sort(L2down)
    End Sub

End Class
