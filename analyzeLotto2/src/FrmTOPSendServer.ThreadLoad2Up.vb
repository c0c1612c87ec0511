' Accumulates amounts for two-character keys into the shared arr2Up collection and then sets
' ok2Up. Under one CUT_MODE value it only replays the stored key/amount pairs from arr2UPkeep.
' Otherwise it scans every row of one table in data_local, filtering rows by key length and kind.
' Each kept row adds its top amount either to the key it names or to a fixed set of derived keys,
' and a reversed copy of the key may also receive the pott amount. ok2Up becomes True only after
' the additions finish, on both exit paths.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Data

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Every input comes from form-level state (CUT_MODE,
    ''' arr2UPkeep, data_local), and every result is written into arr2Up and ok2Up.
    ''' </summary>
    Sub thLOAD2UP()
        Dim loData As DataSet = data_local
        Dim jj As Integer
        Dim num1, num2 As String
        Dim numRow As Integer
        Dim sNum, sNum2 As String
        Dim sPt, sPP As Decimal
        Dim arr1 As ArrayList
        Dim ii As Integer
        Dim arr2 As ArrayList
        Dim sIndex As Integer
        Dim arr3 As ArrayList
        Dim kk As Integer
        Dim arr4 As ArrayList
        Dim kk1 As Integer

        ' In this mode the table is never read. Each kept entry holds a key at index 0 and an
        ' amount at index 1. The amount is converted by Cdec2 with False before being added, so
        ' repeated keys accumulate.
        If CUT_MODE = "¹Ó·ê" Then
            For jj = 0 To arr2UPkeep.Count - 1
                num1 = arr2UPkeep(jj)(0)
                num2 = arr2UPkeep(jj)(1)
                arr2Up(num1) = CDec(arr2Up(num1)) + Cdec2(num2, False)
            Next
            ok2Up = True
            Return
        End If

        ' Rows are handled independently, so a key named by several rows ends up with the sum of
        ' all their amounts.
        For numRow = 0 To loData.Tables("°°¿¬¿¬").Rows.Count - 1
            sNum = loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R")
            sNum2 = ""
            ' Both amounts are reset for each row, so a blank top or pott cell counts as zero
            ' instead of carrying over the previous row's value.
            sPt = 0
            sPP = 0
            If loData.Tables("°°¿¬¿¬").Rows(numRow)("top").ToString <> "" Then sPt = loData.Tables("°°¿¬¿¬").Rows(numRow)("top")
            If loData.Tables("°°¿¬¿¬").Rows(numRow)("pott").ToString <> "" Then sPP = loData.Tables("°°¿¬¿¬").Rows(numRow)("pott")

            ' Only keys exactly two characters long are counted, which also keeps the ToString(0)
            ' and ToString(1) character reads below in range.
            If loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.Length <> 2 Then Continue For

            ' Rows whose kind differs from this single fixed value are skipped entirely.
            If loData.Tables("°°¿¬¿¬").Rows(numRow)("kind").ToString <> "«Ó±Û" Then Continue For

            ' Rows of this type add only top, only to their own key, and only when that key is
            ' numeric. No reversed key is built for them, so their pott value is ignored.
            If loData.Tables("°°¿¬¿¬").Rows(numRow)("type").ToString = "°½Òºóª¸" Then
                If IsNumeric(sNum) Then arr2Up(sNum) = CDec(arr2Up(sNum)) + sPt
            Else
                ' For a key containing neither marker, sNum2 becomes the key with its two
                ' characters swapped, e.g. "37" gives "73". It stays empty when pott is blank,
                ' which later skips the reversed addition. And evaluates every operand, but each
                ' one only reads the length-checked string.
                If loData.Tables("°°¿¬¿¬").Rows(numRow)("pott").ToString <> "" And loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.IndexOf("¹Ó·å") = -1 And loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.IndexOf("¹Ó·ø") = -1 Then sNum2 = loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1) & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)

                ' This one special key spreads top over a fixed list of ten keys, and each of them
                ' receives the full amount rather than a share.
                If loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString = "ð³½»¢¹Ó" Then
                    arr1 = New ArrayList
                    arr1.Add("°£¨Óóª¸") : arr1.Add("ó¸È") : arr1.Add("Óòóª¸") : arr1.Add("§òóª¸") : arr1.Add("±ðñóª¸")
                    arr1.Add("«ªñóª¸") : arr1.Add("ò¸²óª¸") : arr1.Add("±Øóª¸") : arr1.Add("°»Óóª¸") : arr1.Add("°µÓóª¸")
                    For ii = 0 To arr1.Count - 1
                        arr2Up(arr1(ii)) = CDec(arr2Up(arr1(ii))) + sPt
                    Next
                ElseIf (loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.IndexOf("¹Ó·å")) = 0 Then
                    arr2 = New ArrayList
                    arr2.Add("¹Ó·ç" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹É·Ó" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·æ" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·ê" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·ð" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·ý" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·â" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·í" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·ó" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    arr2.Add("¹Ó·ä" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(1))
                    For sIndex = 0 To arr2.Count - 1
                        arr2Up(arr2(sIndex)) = CDec(arr2Up(arr2(sIndex))) + sPt
                    Next
                ElseIf (loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.IndexOf("¹Ó·å")) = 1 Then
                    arr3 = New ArrayList
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ç")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹É·Ó")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·æ")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ê")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ð")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ý")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·â")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·í")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ó")
                    arr3.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ä")
                    For kk = 0 To arr3.Count - 1
                        arr2Up(arr3(kk)) = CDec(arr2Up(arr3(kk))) + sPt
                    Next

                ElseIf loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString.IndexOf("¹Ó·ø") <> -1 Then
                    arr4 = New ArrayList
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ç")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹É·Ó")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·æ")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ê")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ð")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ý")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·â")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·í")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ó")
                    arr4.Add(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0) & "¹Ó·ä")

                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ç" Then arr4.Add("¹Ó·ç" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹É·Ó" Then arr4.Add("¹É·Ó" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·æ" Then arr4.Add("¹Ó·æ" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ê" Then arr4.Add("¹Ó·ê" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ð" Then arr4.Add("¹Ó·ð" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ý" Then arr4.Add("¹Ó·ý" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·â" Then arr4.Add("¹Ó·â" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·í" Then arr4.Add("¹Ó·í" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ó" Then arr4.Add("¹Ó·ó" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    If CStr(loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0)) <> "¹Ó·ä" Then arr4.Add("¹Ó·ä" & loData.Tables("°°¿¬¿¬").Rows(numRow)("num_R").ToString(0))
                    For kk1 = 0 To arr4.Count - 1
                        arr2Up(arr4(kk1)) = CDec(arr2Up(arr4(kk1))) + sPt
                    Next
                Else
                    ' A plain two-character key adds top to itself. Non-numeric keys that reach
                    ' this point are dropped.
                    If IsNumeric(sNum) Then arr2Up(sNum) = CDec(arr2Up(sNum)) + sPt
                End If

                ' The reversed key receives pott, not top. For "37" with top 10 and pott 5, "37"
                ' gains 10 and "73" gains 5.
                If (sNum2 <> "") Then
                    If IsNumeric(sNum2) Then arr2Up(sNum2) = CDec(arr2Up(sNum2)) + sPP
                End If
            End If

        Next
        ' Reached after the loop, including when the table has no rows, so arr2Up may be left
        ' unchanged while ok2Up still becomes True.
        ok2Up = True
    End Sub

End Class
