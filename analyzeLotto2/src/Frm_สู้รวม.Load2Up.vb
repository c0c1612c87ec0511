' Adds amounts per two-digit number into the second column of the L2up list, reading each row of
' table tb_temp from LottoModule.data_local. The ตัวบน text of a row picks the target numbers: the
' ชุด number, a fixed set of ten for "ชน", ten numbers sharing one digit for the "ดับ" forms, or
' both directions for "เบิ้ล". The ล่าง amount goes to each target, and the ล่าง3ตัว amount goes
' to the reversed pair. Totals live as text in SubItems(1) and are re-parsed on each addition, and
' Sort(L2up) runs once at the end.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls
Imports System.Data.SqlClient
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every target reaches L2up through CInt on a two-character string, so "07" becomes item 7.
    ''' The method therefore relies on item n being the entry for number n, and on each SubItems(1)
    ''' text converting to Decimal.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "ผลรวม 2 ตัวบน"
        Dim lotto_set As DataSet

        lotto_set = LottoModule.data_local
        Dim i, n As Integer
        Dim st_var, st_var2 As String
        Dim cl2, cl3 As Decimal
        ' Nothing here clears SubItems(1) first, so amounts add onto whatever the cells already
        ' hold. Calling this twice without resetting them counts every row twice.
        For n = 0 To lotto_set.Tables("tb_temp").Rows.Count - 1
            st_var = lotto_set.Tables("tb_temp").Rows(n).Item("ชุด")
            st_var2 = ""

            ' Reset for each row so that a blank cell adds zero instead of carrying the previous
            ' row's amount forward.
            cl2 = 0
            cl3 = 0
            ' A DBNull cell gives "" from ToString, so null and empty cells both leave the amount
            ' at 0.
            If lotto_set.Tables("tb_temp").Rows(n).Item("ล่าง").ToString <> "" Then
                cl2 = lotto_set.Tables("tb_temp").Rows(n).Item("ล่าง")
            End If
            If lotto_set.Tables("tb_temp").Rows(n).Item("ล่าง3ตัว").ToString <> "" Then
                cl3 = lotto_set.Tables("tb_temp").Rows(n).Item("ล่าง3ตัว")
            End If


            ' Rows whose ตัวบน is not exactly two characters, or is anything other than "รูด",
            ' land in the two empty branches and add nothing.
            If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.Length <> 2 Then

            ElseIf lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString <> "รูด" Then
            ElseIf lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString = "กลับ" Then
                ' For "กลับ" the ล่าง amount goes only to the ชุด number, and only when ชุด is
                ' numeric.
                If IsNumeric(st_var) Then L2up.Items(CInt(st_var)).SubItems(1).Text = CDec(L2up.Items(CInt(st_var)).SubItems(1).Text) + cl2
            Else
                ' The two characters of ตัวบน are swapped to give the pair that later receives the
                ' ล่าง3ตัว amount; "37" gives "73". No swap happens when ล่าง3ตัว is blank or the
                ' text holds "ดับ" or "เบิ้ล".
                If lotto_set.Tables("tb_temp").Rows(n).Item("ล่าง3ตัว").ToString <> "" And lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.IndexOf("ดับ") = -1 And lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.IndexOf("เบิ้ล") = -1 Then
                    st_var2 = lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1) & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0)
                End If

                ' "ชน" adds the ล่าง amount to each of these ten fixed numbers, whatever ชุด
                ' holds.
                If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString = "ชน" Then
                    Dim l As New ArrayList
                    l.Add("02")
                    l.Add("19")
                    l.Add("28")
                    l.Add("37")
                    l.Add("46")
                    l.Add("55")
                    l.Add("64")
                    l.Add("73")
                    l.Add("82")
                    l.Add("91")
                    For i = 0 To l.Count - 1
                        L2up.Items(CInt(l(i))).SubItems(1).Text = CDec(L2up.Items(CInt(l(i))).SubItems(1).Text) + cl2
                    Next
                ElseIf lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.IndexOf("ดับ") = 0 Then
                    ' When "ดับ" starts the text, each digit 0 to 9 is put in front of the
                    ' character at position 1, giving ten targets that end with that character.
                    Dim l As New ArrayList
                    l.Add("1" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("4" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("5" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("6" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("7" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("2" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("3" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("9" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("8" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    l.Add("0" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(1))
                    For i = 0 To l.Count - 1
                        L2up.Items(CInt(l(i))).SubItems(1).Text = CDec(L2up.Items(CInt(l(i))).SubItems(1).Text) + cl2
                    Next
                ElseIf lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.IndexOf("ดับ") = 1 Then

                    ' When "ดับ" starts at position 1, the first character is followed by each
                    ' digit; a leading "3" gives 30 through 39.
                    Dim l As New ArrayList
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "1")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "4")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "5")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "6")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "7")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "2")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "3")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "9")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "8")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "0")
                    For i = 0 To l.Count - 1
                        L2up.Items(CInt(l(i))).SubItems(1).Text = CDec(L2up.Items(CInt(l(i))).SubItems(1).Text) + cl2
                    Next

                ElseIf lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString.IndexOf("เบิ้ล") >= 0 Then
                    ' "เบิ้ล" first takes the ten numbers that start with the first character,
                    ' then the numbers that end with it.
                    Dim l As New ArrayList
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "1")

                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "4")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "5")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "6")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "7")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "2")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "3")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "9")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "8")
                    l.Add(lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) & "0")


                    ' A digit equal to the first character is skipped so the double is not listed
                    ' twice. For "4" the list is 40 to 49 plus 04, 14 through 94 except 44, which
                    ' makes 19 entries, and 44 gets the amount once.
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "1" Then l.Add("1" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "4" Then l.Add("4" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "5" Then l.Add("5" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "6" Then l.Add("6" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "7" Then l.Add("7" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "2" Then l.Add("2" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "3" Then l.Add("3" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "9" Then l.Add("9" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "8" Then l.Add("8" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))
                    If lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0) <> "0" Then l.Add("0" & lotto_set.Tables("tb_temp").Rows(n).Item("ตัวบน").ToString(0))

                    For i = 0 To l.Count - 1
                        L2up.Items(CInt(l(i))).SubItems(1).Text = CDec(L2up.Items(CInt(l(i))).SubItems(1).Text) + cl2
                    Next
                Else
                    ' Any other text sends the ล่าง amount to the ชุด number alone, skipped when
                    ' ชุด is not numeric.
                    If IsNumeric(st_var) Then L2up.Items(CInt(st_var)).SubItems(1).Text = CDec(L2up.Items(CInt(st_var)).SubItems(1).Text) + cl2
                End If
                ' st_var2 is set only by the swap above, so this adds ล่าง3ตัว to the reversed
                ' pair just for those rows.
                If st_var2 <> "" Then
                    If IsNumeric(st_var2) Then L2up.Items(CInt(st_var2)).SubItems(1).Text = CDec(L2up.Items(CInt(st_var2)).SubItems(1).Text) + cl3
                End If
            End If
        Next
        ' Called once, after every row has been added, so it sees the finished totals.
        Sort(L2up)

    End Sub
End Class
