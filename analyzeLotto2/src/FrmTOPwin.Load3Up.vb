' Totals the stakes on each three-digit number from the rows of LottoModule.data_local's "data"
' table into the L3up list, then passes the list to Sort. Each row's bet type chooses the path. A
' "3 ตัวบน" row adds its "3 หลัก" amount to its own number, and with the "เฉพาะโต๊ดเต็ม" pattern
' it adds its "3 โต๊ด" amount to the other orderings of its digits. A "3 ตัวโต๊ด" row expands its
' ID into a set of three-digit numbers and adds the "3 หลัก" amount to each. L3up is used as a
' table indexed by number, so row n must exist and hold a decimal total in its second column.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports ADODB
Imports System.Management
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds onto whatever totals L3up already shows rather than resetting them, so running it twice
    ''' over the same data counts every bet twice.
    ''' </summary>
    Sub Load3UP()

        PanelEx1.Text = "ตอง 3 หลัก (Loto_3) 100 บาท ยอด 3000 - 4000"

        Dim data_local As System.Data.DataSet = LottoModule.data_local
        For i As Integer = 0 To data_local.Tables("data").Rows.Count() - 1
            Dim D3 As String = CStr(data_local.Tables("data").Rows(i).Item("ID"))
            Dim D4 As String = ""
            Dim D5 As Decimal = 0
            Dim D6 As Decimal = 0
            ' An empty or DBNull cell gives an empty string here, so a missing amount stays 0
            ' instead of reaching CDec.
            If Not data_local.Tables("data").Rows(i).Item("3 หลัก").ToString() = "" Then
                D5 = CDec(data_local.Tables("data").Rows(i).Item("3 หลัก"))
            End If

            If Not data_local.Tables("data").Rows(i).Item("3 โต๊ด").ToString() = "" Then
                D6 = CDec(data_local.Tables("data").Rows(i).Item("3 โต๊ด"))
            End If

            ' Rows of any other bet type fall into this empty branch and add nothing.
            If (Not data_local.Tables("data").Rows(i).Item("ชนิดแทง").ToString() = "3 ตัวบน") And (Not data_local.Tables("data").Rows(i).Item("ชนิดแทง").ToString() = "3 ตัวโต๊ด") Then

            ElseIf data_local.Tables("data").Rows(i).Item("ชนิดแทง").ToString() = "3 ตัวบน" Then


                ' Only a three-character ID is handled under this bet type; shorter or longer IDs
                ' skip both the straight amount and the permutation step below.
                If (data_local.Tables("data").Rows(i).Item("ID").ToString().Length = 3) Then


                    If IsNumeric(data_local.Tables("data").Rows(i).Item("ID")) = True Then

                        ' The ID doubles as the L3up row index, e.g. ID "045" goes to row 45; the
                        ' column text is parsed, increased by D5 and written back.
                        L3up.Items(CInt(D3)).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(D3)).SubItems(1).Text) + D5)
                    End If

                    If data_local.Tables("data").Rows(i).Item("รูปแบบ").ToString() = "เฉพาะโต๊ดเต็ม" And Not (D6 = 0) Then

                        Dim Data As Decimal = 0
                        Dim Ci As Boolean = False
                        Dim ch4 As String = D3(0)
                        Dim ch5 As String = D3(1)
                        Dim ch6 As String = D3(2)

                        ' Ci marks a number with a repeated digit, which has only three distinct
                        ' orderings instead of six.
                        If (ch4 = ch5) Or (ch4 = ch6) Or (ch5 = ch6) Then
                            Ci = True
                        End If

                        ' เรียงเลขโต๊ด
                        ' 123  , 132

                        Dim StrData As New ArrayList

                        If Ci = True Then

                            Dim STR_TEMP As String = ""
                            ' STR_TEMP is put in the form single digit then pair, e.g. "121"
                            ' becomes "211", so the swaps below give the three distinct
                            ' arrangements "211", "121" and "112"; for "111" all three are "111".
                            If ch4 = ch5 Then
                                STR_TEMP = ch6 & ch4 & ch4
                            ElseIf ch4 = ch6 Then
                                STR_TEMP = ch5 & ch4 & ch4
                            ElseIf ch5 = ch6 Then
                                STR_TEMP = ch4 & ch5 & ch5
                            End If

                            Dim DD4 As String = STR_TEMP(0) & STR_TEMP(1) & STR_TEMP(2)
                            Dim DD5 As String = STR_TEMP(1) & STR_TEMP(0) & STR_TEMP(2)
                            Dim DD6 As String = STR_TEMP(2) & STR_TEMP(1) & STR_TEMP(0)
                            StrData.Add(DD4)
                            StrData.Add(DD5)
                            StrData.Add(DD6)
                        Else

                            ' With three different digits all six permutations are listed, the
                            ' bet's own number among them.
                            StrData.Add(ch4 & ch5 & ch6)
                            StrData.Add(ch4 & ch6 & ch5)
                            StrData.Add(ch5 & ch4 & ch6)
                            StrData.Add(ch5 & ch6 & ch4)
                            StrData.Add(ch6 & ch4 & ch5)
                            StrData.Add(ch6 & ch5 & ch4)


                        End If

                        For z As Integer = 0 To StrData.Count - 1

                            ' The bet's own number is skipped because it already received the
                            ' straight amount; for "111" every entry equals D3, so nothing is
                            ' added.
                            If Not StrData(z) = D3 Then
                                L3up.Items(CInt(StrData(z))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(StrData(z))).SubItems(1).Text) + D6)

                            End If

                        Next

                    End If

                End If

            ElseIf data_local.Tables("data").Rows(i).Item("ชนิดแทง").ToString() = "3 ตัวโต๊ด" Then

                Dim StrData As New ArrayList

                Dim x1 As Integer = 0
                ' If reading the ID fails, x1 stays 0, no length branch matches, StrData stays
                ' empty and the row adds nothing.
                Try
                    x1 = data_local.Tables("data").Rows(i).Item("ID").ToString().Length
                Catch ex As Exception

                End Try
                If x1 = 1 Then
                    Dim tod3 As String = CStr(data_local.Tables("data").Rows(i).Item("ID"))

                    ' A single digit covers every number from 000 to 999 that contains it
                    ' anywhere, e.g. "5" gives 1000 - 729 = 271 numbers.
                    For f2 As Integer = 0 To 999

                        If Not Format(f2, "000").ToString.IndexOf(tod3) = -1 Then

                            Dim XXC As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = Format(f2, "000").ToString Then XXC = True : Exit For

                            Next

                            If XXC = False Then StrData.Add(Format(f2, "000").ToString)

                        End If

                    Next
                ElseIf x1 = 2 Then

                    Dim tod3 As String = CStr(data_local.Tables("data").Rows(i).Item("ID"))


                    ' For a doubled pair such as "11", the free digit is placed before, between
                    ' and after it ("d11", "1d1", "11d"), with duplicates dropped, giving 28
                    ' numbers because "111" arises three times.
                    If tod3(0) = tod3(1) Then


                        For ff1 As Integer = 0 To 9
                            StrData.Add(ff1 & tod3)
                        Next

                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3(0) & cc1 & tod3(1)) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3(0) & cc1 & tod3(1))

                        Next

                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3 & cc1) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3 & cc1)

                        Next


                    Else

                        ' For two different digits such as "12", the free digit is placed before,
                        ' between and after "12", then again for its reverse "21"; the linear
                        ' scans drop numbers already listed, such as "112" from both "d12" and
                        ' "1d2".
                        For ff1 As Integer = 0 To 9
                            StrData.Add(ff1 & tod3)
                        Next

                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3(0) & cc1 & tod3(1)) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3(0) & cc1 & tod3(1))

                        Next

                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3 & cc1) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3 & cc1)

                        Next


                        ' The pair is reversed here so the three loops below repeat the placements
                        ' for "21".
                        tod3 = tod3(1) & tod3(0)

                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (cc1 & tod3) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(cc1 & tod3)

                        Next


                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3(0) & cc1 & tod3(1)) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3(0) & cc1 & tod3(1))

                        Next


                        For cc1 As Integer = 0 To 9


                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To StrData.Count - 1

                                If StrData(hh1) = (tod3 & cc1) Then V1 = True

                            Next

                            If V1 = False Then StrData.Add(tod3 & cc1)

                        Next
                    End If
                ElseIf x1 = 3 Then
                    Dim tod3 As String = CStr(data_local.Tables("data").Rows(i).Item("ID"))


                    ' Six fixed index orders build every permutation; the duplicate check means
                    ' "112" yields three numbers and "111" only one.
                    For aa1 As Integer = 1 To 6


                        Dim CH10 As String = ""

                        If aa1 = 1 Then
                            CH10 = tod3
                        ElseIf aa1 = 2 Then

                            CH10 = tod3(0) & tod3(2) & tod3(1)
                        ElseIf aa1 = 3 Then

                            CH10 = tod3(1) & tod3(0) & tod3(2)
                        ElseIf aa1 = 4 Then

                            CH10 = tod3(1) & tod3(2) & tod3(0)
                        ElseIf aa1 = 5 Then

                            CH10 = tod3(2) & tod3(0) & tod3(1)
                        ElseIf aa1 = 6 Then

                            CH10 = tod3(2) & tod3(1) & tod3(0)

                        End If


                        Dim V1 As Boolean = False

                        For hh1 As Integer = 0 To StrData.Count - 1

                            If StrData(hh1) = CH10 Then V1 = True

                        Next

                        If V1 = False Then StrData.Add(CH10)
                    Next
                ElseIf x1 >= 4 Then

                    ' An ID of four or more digits is treated as a pool: numbers are built from
                    ' ordered picks of three different positions, e.g. "1234" gives 24 numbers,
                    ' and repeated digits collapse through the duplicate check.
                    Dim V2 As String = CStr(data_local.Tables("data").Rows(i).Item("ID"))

                    For a1 As Integer = 0 To V2.Length - 1

                        Dim VM1 As String = ""


                        For b1 As Integer = 0 To V2.Length - 1

                            ' Positions already taken are held as digit text in VM1 and compared
                            ' character by character, so a position is never used twice in one
                            ' number.
                            VM1 = CStr(a1)

                            Dim V1 As Boolean = False

                            For hh1 As Integer = 0 To VM1.Length - 1

                                If VM1(hh1) = b1.ToString Then V1 = True

                            Next

                            If V1 = True Then Continue For ' ซ้ำ คือเอาแบบล่ะตัว

                            For cc1 As Integer = 0 To V2.Length - 1

                                VM1 = a1 & b1

                                Dim V11 As Boolean = False

                                For hh1 As Integer = 0 To VM1.Length - 1

                                    If VM1(hh1) = cc1.ToString Then V11 = True

                                Next

                                If V11 = True Then Continue For ' ซ้ำ คือเอาแบบล่ะตัว

                                VM1 = VM1 & cc1

                                ' The three position indices are turned back into the characters
                                ' of V2 at those positions, e.g. positions 2, 0, 3 of "1234" give
                                ' "314".
                                VM1 = V2(CInt((VM1(0)).ToString)) & V2(CInt((VM1(1)).ToString)) & V2(CInt((VM1(2)).ToString))

                                Dim VS1 As Boolean = False

                                For hh1 As Integer = 0 To StrData.Count - 1

                                    If StrData(hh1) = VM1 Then VS1 = True

                                Next

                                If VS1 = False Then StrData.Add(VM1)

                            Next


                        Next

                    Next

                End If

                ' Every expanded number receives the row's "3 หลัก" amount D5, not the "3 โต๊ด"
                ' amount D6.
                For aa1 As Integer = 0 To StrData.Count - 1

                    L3up.Items(CInt(StrData(aa1))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(StrData(aa1))).SubItems(1).Text) + D5)

                Next

            End If



        Next
        ' Sort runs once, after all rows have been added in.
        Sort(L3up)
    End Sub
End Class
