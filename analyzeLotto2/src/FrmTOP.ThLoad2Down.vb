' Builds the per-number totals in arr2down from the rows of the data_local table named by
' tbBlockList, then sets ok2down once every row has been read. thLoad2Down keeps only rows whose
' "no" is two characters long and whose no1 and no3 columns match the chrTOPM fields. Each kept
' row's p0 amount is added to one or more two-digit keys, chosen by the pattern in "no". Its p1
' amount can also go to the reversed number.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Must be set before thLoad2Down runs: tbBlockList names the table read from data_local, and
    ''' the other four are compared against the row's no1, no3 and no columns.
    ''' </summary>
    Dim chrTOPM, chrTOPM_2DOWN, chrTOPM_3UP, chrTOPW, tbBlockList As String

    Sub thLoad2Down()
        ' Rows come from the shared data_local DataSet; an empty table skips the loop but ok2down
        ' is still set.
        Dim da As DataSet = data_local
        For i = 0 To da.Tables(tbBlockList).Rows.Count - 1
            Dim no As String = da.Tables(tbBlockList).Rows(i)("no")
            Dim eng As String = ""
            Dim amt0 As Decimal = 0
            Dim amt1 As Decimal = 0

            ' A blank p0, including a DBNull, whose ToString is empty, leaves amt0 at 0 instead of
            ' failing the conversion.
            If da.Tables(tbBlockList).Rows(i)("p0").ToString <> "" Then
                amt0 = da.Tables(tbBlockList).Rows(i)("p0")
            End If

            If da.Tables(tbBlockList).Rows(i)("p1").ToString <> "" Then
                amt1 = da.Tables(tbBlockList).Rows(i)("p1")
            End If


            ' Rows whose number is not exactly two characters add nothing and fall through to
            ' nextP.
            If da.Tables(tbBlockList).Rows(i)("no").ToString.Length = 2 Then

                ' Rows whose no1 matches neither chrTOPM_2DOWN nor chrTOPM are skipped.
                If da.Tables(tbBlockList).Rows(i)("no1").ToString <> chrTOPM_2DOWN And da.Tables(tbBlockList).Rows(i)("no1").ToString <> chrTOPM Then
                    GoTo nextP
                ElseIf da.Tables(tbBlockList).Rows(i)("no1").ToString = chrTOPM And da.Tables(tbBlockList).Rows(i)("no3").ToString <> chrTOPM_3UP Then
                    ' A chrTOPM row is kept only when no3 also equals chrTOPM_3UP.
                    GoTo nextP
                ElseIf da.Tables(tbBlockList).Rows(i)("no1").ToString = chrTOPM And da.Tables(tbBlockList).Rows(i)("no3").ToString = chrTOPM_3UP Then
                    'change price to 3up if include =*?61
                    amt0 = amt1
                    ' The p1 amount moves into amt0 so the branches below add it, and amt1 becomes
                    ' 0 so the reversed-number step adds nothing even though eng may still be set.
                    amt1 = 0

                End If


                'p0 = price top
                'p1 = price down


                If da.Tables(tbBlockList).Rows(i)("p1").ToString <> "" And da.Tables(tbBlockList).Rows(i)("no").ToString.IndexOf("*") = -1 And da.Tables(tbBlockList).Rows(i)("no").ToString.IndexOf("+") = -1 Then
                    ' eng is the two characters swapped, e.g. "12" gives "21", and is built only
                    ' when p1 has a value and "no" has no wildcard.
                    eng = da.Tables(tbBlockList).Rows(i)("no").ToString(1) & da.Tables(tbBlockList).Rows(i)("no").ToString(0)
                End If


                ' When "no" equals chrTOPW, amt0 is added to each of the ten fixed keys listed
                ' below.
                If da.Tables(tbBlockList).Rows(i)("no").ToString = chrTOPW Then
                    'sumW

                    Dim argArr As New ArrayList
                    argArr.Add("0")
                    argArr.Add("55")
                    argArr.Add("56")
                    argArr.Add("57")
                    argArr.Add("58")
                    argArr.Add("59")
                    argArr.Add("66")
                    argArr.Add("67")
                    argArr.Add("68")
                    argArr.Add("69")

                    For b = 0 To argArr.Count - 1
                        arr2down(argArr(b)) += amt0
                    Next

                ElseIf da.Tables(tbBlockList).Rows(i)("no").ToString.IndexOf("*") = 0 Then
                    'sum W1
                    Dim argArr As New ArrayList
                    ' A leading "*" keeps the second digit and varies the first over 0 to 9, e.g.
                    ' "*3" adds amt0 to "53", "63" ... "43", ten keys.
                    argArr.Add("5" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("6" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("7" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("8" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("9" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("0" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("1" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("2" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("3" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))
                    argArr.Add("4" & da.Tables(tbBlockList).Rows(i)("no").ToString(1))

                    For b = 0 To argArr.Count - 1
                        arr2down(argArr(b)) += amt0
                    Next

                ElseIf da.Tables(tbBlockList).Rows(i)("no").ToString.IndexOf("*") = 1 Then
                    'sum W2
                    Dim argArr As New ArrayList
                    ' A trailing "*" keeps the first digit and varies the second, e.g. "3*" adds
                    ' to "35" ... "34".
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "5")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "6")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "7")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "8")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "9")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "0")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "1")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "2")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "3")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "4")

                    For b = 0 To argArr.Count - 1
                        arr2down(argArr(b)) += amt0
                    Next

                ElseIf da.Tables(tbBlockList).Rows(i)("no").ToString.IndexOf("+") <> -1 Then
                    ' For "3+", the first ten keys are "35" ... "34", which include "33".
                    Dim argArr As New ArrayList

                    'chech 2down sum
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "5")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "6")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "7")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "8")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "9")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "0")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "1")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "2")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "3")
                    argArr.Add(da.Tables(tbBlockList).Rows(i)("no").ToString(0) & "4")

                    'check 2up
                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "5" Then argArr.Add("5" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "6" Then argArr.Add("6" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "7" Then argArr.Add("7" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "8" Then argArr.Add("8" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "9" Then argArr.Add("9" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "0" Then argArr.Add("0" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "1" Then argArr.Add("1" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "2" Then argArr.Add("2" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "3" Then argArr.Add("3" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    If da.Tables(tbBlockList).Rows(i)("no").ToString(0) <> "4" Then argArr.Add("4" & da.Tables(tbBlockList).Rows(i)("no").ToString(0))

                    For b = 0 To argArr.Count - 1
                        arr2down(argArr(b)) += amt0
                    Next

                ElseIf IsNumeric(no) Then
                    arr2down(no) += amt0
                End If

                ' The reversed number gets amt1 only if it is numeric, so a swapped pair
                ' containing a letter is ignored.
                If eng <> "" Then
                    If IsNumeric(eng) Then arr2down(eng) += amt1
                End If

            End If

' Skipped rows jump here, leaving arr2down unchanged for that row.
nextP:

        Next
        ' Raised only after the loop has run over every row; an exception thrown inside the loop
        ' leaves it unchanged.
        ok2down = True
    End Sub


End Class
