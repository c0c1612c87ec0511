' Adds up amounts from the rows of one table in data_local into arr2Up, keyed by two-character
' number strings, and then sets ok2Up. thLOAD2UP visits each row and reads a two-character code
' and two amount columns. Depending on two flag columns and on marker strings in the code, it adds
' the first amount to one key, to a fixed set of ten keys, or to ten or more keys built by pairing
' one kept character with ten stored strings. A plain code that also has a value in the second
' amount column sends that amount to the code's reversed form. Each update reads the current entry
' through CDec and writes back the sum, so totals grow across rows; this method never clears
' arr2Up.
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Math
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Makes a single pass over the table named by StringTable entry 2554, so its running time is
    ''' linear in the row count. Rows whose code is not exactly two characters, or whose
    ''' entry-311168 column does not match, add nothing. If the table has no rows, arr2Up is left
    ''' unchanged but ok2Up is still set.
    ''' </summary>
    Sub thLOAD2UP()
        'LOAD TOP UP2 ====================================================================================================
        With data_local
            ' Rows are read by index, and each row is handled on its own. The only state carried
            ' between rows is the total held in arr2Up.
            For i = 0 To .Tables(StringTable.GetString(2554)).Rows.Count - 1
                ' col51 is the raw code. The branches below reread the same cell with ToString and
                ' test it for marker strings and character positions.
                Dim col51 As String = .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792))
                ' res2up is cleared for every row, so a reversed key built for one row cannot
                ' carry over to the next.
                Dim res2up As String = ""
                Dim r_ As Decimal = 0 ' เอา record มาบวกที่เลข 20 เช่น 20*xxx
                Dim _40up_r_ As Decimal = 0
                ' A DBNull cell gives an empty string from ToString, so an empty amount cell
                ' leaves r_ at 0 rather than taking a value.
                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4800)).ToString <> "" Then
                    r_ = .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4800))
                End If
                ' The same empty-cell guard applies to the second amount, which stays 0 when its
                ' cell is blank.
                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4828)).ToString <> "" Then
                    _40up_r_ = .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4828))
                End If

                ' The length test on the code gates all of the work below. Codes of any other
                ' length are skipped, which also keeps the Chars(0) and Chars(1) reads in range.
                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Length = 2 Then '==== 2up -----------
                    If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(311168)).ToString = StringTable.GetString(158676) Then 'เต็ง ถ้าแทงบน
                        ' When this flag matches, the row credits r_ to its own code only. No
                        ' marker expansion or reversal takes place, even if the code contains
                        ' marker strings.
                        If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(345980)).ToString = StringTable.GetString(345992) Then ' เต็ง
                            If IsNumeric(col51) = True Then
                                arr2Up(col51) = CDec(arr2Up(col51)) + r_
                            End If
                        Else
                            ' The reversed key is prepared only when the second amount cell is
                            ' non-empty and the code contains neither marker (entries 118380 and
                            ' 115112). Marker codes therefore never receive _40up_r_.
                            If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4828)).ToString <> "" And Not .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.IndexOf(StringTable.GetString(118380)) <> -1 And Not .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.IndexOf(StringTable.GetString(115112)) <> -1 Then
                                ' Swaps the two characters. For a code of 37, res2up becomes 73.
                                ' For a code such as 33, the reversed key equals the original, so
                                ' that key gets both amounts.
                                res2up = .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0)
                            End If
                            ' When the code equals the whole entry-345998 string, r_ goes to each
                            ' of the ten fixed keys listed next, and the code itself gets nothing.
                            If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString = StringTable.GetString(345998) Then ' บน *
                                Dim arrH As New ArrayList
                                arrH.Add(StringTable.GetString(345448))
                                arrH.Add(StringTable.GetString(180154))
                                arrH.Add(StringTable.GetString(346006))
                                arrH.Add(StringTable.GetString(346014))
                                arrH.Add(StringTable.GetString(346022))
                                arrH.Add(StringTable.GetString(346030))
                                arrH.Add(StringTable.GetString(346038))
                                arrH.Add(StringTable.GetString(346046))
                                arrH.Add(StringTable.GetString(346054))
                                arrH.Add(StringTable.GetString(346062))
                                ' All ten keys receive the same r_. A row with r_ = 20 raises each
                                ' of the ten totals by 20, adding 200 in all.
                                For j1 = 0 To arrH.Count - 1
                                    arr2Up(arrH(j1)) = CDec(arr2Up(arrH(j1))) + r_
                                Next
                            ' The marker is at position 0, so the second character is kept and
                            ' prefixed by each of the ten stored strings, giving ten keys.
                            ElseIf .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.IndexOf(StringTable.GetString(118380)) = 0 Then '*1 *2 *3 *4 *5 * = & / ฯลฯ
                                'คูณหลัง
                                Dim ar As New ArrayList
                                ar.Add(StringTable.GetString(118374) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(109746) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118344) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118350) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118356) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118314) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118308) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118320) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118362) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ar.Add(StringTable.GetString(118368) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(1))
                                ' Adds r_ once to each key in ar. Duplicates in ar would be
                                ' credited more than once, so how the list is built decides the
                                ' total.
                                For j1 = 0 To ar.Count - 1
                                    arr2Up(ar(j1)) = CDec(arr2Up(ar(j1))) + r_
                                Next
                            ' The marker is at position 1, so the first character is kept and
                            ' followed by each of the ten stored strings. This mirrors the
                            ' previous branch.
                            ElseIf .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.IndexOf(StringTable.GetString(118380)) = 1 Then
                                'คูณหน้า
                                Dim ar As New ArrayList
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118374))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(109746))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118344))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118350))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118356))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118314))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118308))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118320))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118362))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118368))
                                For j1 = 0 To ar.Count - 1
                                    arr2Up(ar(j1)) = CDec(arr2Up(ar(j1))) + r_
                                Next
                                'COL51 2UP เลข 18 แทงกลับ-------------------------------------------------------------------------
                            ElseIf Not .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.IndexOf(StringTable.GetString(115112)) = -1 Then
                                Dim ar As New ArrayList
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118374))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(109746))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118344))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118350))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118356))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118314))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118308))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118320))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118362))
                                ar.Add(.Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) & StringTable.GetString(118368))
                                ' A reversed pair is added only when the stored string differs
                                ' from the kept character. Otherwise the doubled key, already
                                ' added above, would be counted twice. A kept character that
                                ' matches one stored string gives 19 keys; otherwise the list has
                                ' 20.
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118374) Then ar.Add(StringTable.GetString(118374) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(109746) Then ar.Add(StringTable.GetString(109746) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118344) Then ar.Add(StringTable.GetString(118344) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118350) Then ar.Add(StringTable.GetString(118350) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118356) Then ar.Add(StringTable.GetString(118356) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118314) Then ar.Add(StringTable.GetString(118314) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118308) Then ar.Add(StringTable.GetString(118308) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118320) Then ar.Add(StringTable.GetString(118320) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118362) Then ar.Add(StringTable.GetString(118362) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                If .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0) <> StringTable.GetString(118368) Then ar.Add(StringTable.GetString(118368) & .Tables(StringTable.GetString(2554)).Rows(i).Item(StringTable.GetString(4792)).ToString.Chars(0))
                                ' Every key collected for this marker row gets the full r_. It is
                                ' added once per key and is not split across the keys.
                                For j1 = 0 To ar.Count - 1
                                    arr2Up(ar(j1)) = CDec(arr2Up(ar(j1))) + r_
                                Next
                            Else
                                ' This is the plain-code path. The IsNumeric check stops a
                                ' non-numeric two-character code from being used as a key.
                                If IsNumeric(col51) = True Then
                                    arr2Up(col51) = CDec(arr2Up(col51)) + r_
                                End If
                            End If
                            ' This runs after whichever branch above was taken. For a digits-only
                            ' code of 37 with r_ = 20 and _40up_r_ = 10, arr2Up at 37 rises by 20
                            ' and arr2Up at 73 rises by 10.
                            If res2up <> "" Then
                                If IsNumeric(res2up) = True Then
                                    arr2Up(res2up) = CDec(arr2Up(res2up)) + _40up_r_
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' The flag is set only after the loop has finished every row. If an exception stops
            ' the loop early, this method leaves the flag unchanged.
            ok2Up = True
        End With
    End Sub
End Class
