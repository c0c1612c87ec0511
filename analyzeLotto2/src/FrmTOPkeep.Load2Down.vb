' Totals the amounts held in rows of data_local's first table onto the second column of the L2down
' list, whose items are addressed by two-digit numbers used as indexes. Each qualifying row names
' a two-character label in column 1 and carries two amounts in columns 2 and 3. The first amount
' goes to the label's own number or to a group of numbers the label stands for, and the second
' goes to the label with its digits swapped. Columns 16 and 18 decide whether a row counts at all.
' Totals are added onto the text already in the list, which is not cleared here, so L2down must
' hold an item for each index reached, with numeric text in its second column.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Walks every row once; rows that fail a check jump to the fbc1 label at the end of the loop
    ''' body and go on to the next row.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = ":)"
        With data_local
            For i = 0 To .Tables(0).Rows.Count - 1
                Dim l_ As String = .Tables(0).Rows(i)(1)
                Dim No As String = ""
                ' xluck1 is the amount for the label itself and xluck2 the amount for its reversed
                ' digits; a blank cell, including a database null whose ToString is empty, leaves
                ' 0.
                Dim xluck1 As Decimal = 0
                Dim xluck2 As Decimal = 0
                If (.Tables(0).Rows(i)(2).ToString <> "") Then
                    xluck1 = .Tables(0).Rows(i)(2)
                End If
                If (.Tables(0).Rows(i)(3).ToString <> "") Then
                    xluck2 = .Tables(0).Rows(i)(3)
                End If
                ' Only labels exactly two characters long are tallied; every other row falls
                ' through with nothing added.
                If .Tables(0).Rows(i)(1).ToString.Length <> 2 Then

                Else
                    ' Column 16 must be "z" or "y". A "y" row counts only when column 18 is "4",
                    ' and then its column-3 amount is moved into xluck1 so it lands on the label
                    ' itself and nothing goes to the reversed number.
                    If .Tables(0).Rows(i)(16).ToString <> "z" And .Tables(0).Rows(i)(16).ToString <> "y" Then

                        GoTo fbc1
                    ElseIf .Tables(0).Rows(i)(16).ToString = "y" And .Tables(0).Rows(i)(18).ToString <> "4" Then
                        GoTo fbc1
                    ElseIf .Tables(0).Rows(i)(16).ToString = "y" And .Tables(0).Rows(i)(18).ToString = "4" Then
                        xluck1 = xluck2
                        xluck2 = 0
                    End If


                    ' The reversed number is formed only when column 3 has a value and the label
                    ' contains neither "00" nor "AA". For "37", No becomes "73"; for "33" it is
                    ' "33" again, so both amounts land on item 33. For a "y" row No is still set,
                    ' but xluck2 is already 0.
                    If (.Tables(0).Rows(i)(3).ToString <> "" And .Tables(0).Rows(i)(1).ToString.IndexOf("00") = -1 And .Tables(0).Rows(i)(1).ToString.IndexOf("AA") = -1) Then
                        No = .Tables(0).Rows(i)(1).ToString.Chars(1) & .Tables(0).Rows(i)(1).ToString.Chars(0)
                    End If

                    ' This literal label is matched as a whole and spreads xluck1 over a fixed set
                    ' of ten items: 10, 11, 31, 13, and 23 through 73 in steps of ten.
                    If .Tables(0).Rows(i)(1).ToString = "ไฟ" Then

                        Dim a As New ArrayList
                        a.Add("10")
                        a.Add("11")
                        a.Add("31")
                        a.Add("13")
                        a.Add("23")
                        a.Add("33")
                        a.Add("43")
                        a.Add("53")
                        a.Add("63")
                        a.Add("73")
                        For i2 = 0 To a.Count - 1
                            ' Each listed string becomes the item index through CInt, and the
                            ' subitem text is read as Decimal, summed and written back as text;
                            ' non-numeric text in that cell makes CDec throw.
                            L2down.Items(CInt(a(i2))).SubItems(1).Text = CDec(L2down.Items(CInt(a(i2))).SubItems(1).Text) + xluck1
                        Next
                    ' A label starting with "00" spreads xluck1 over the ten numbers ending in its
                    ' second character; for "00" that is 00, 10 and so on up to 90, which are
                    ' indexes 0 to 90.
                    ElseIf .Tables(0).Rows(i)(1).ToString.IndexOf("00") = 0 Then
                        Dim a As New ArrayList

                        a.Add("0" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("1" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("2" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("3" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("4" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("5" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("6" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("7" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("8" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        a.Add("9" & .Tables(0).Rows(i)(1).ToString.Chars(1))
                        For i2 = 0 To a.Count - 1
                            L2down.Items(CInt(a(i2))).SubItems(1).Text = CDec(L2down.Items(CInt(a(i2))).SubItems(1).Text) + xluck1
                        Next
                    ' "00" at position 1 instead spreads xluck1 over the ten numbers that start
                    ' with the first character.
                    ElseIf .Tables(0).Rows(i)(1).ToString.IndexOf("00") = 1 Then
                        Dim a As New ArrayList
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "0")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "1")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "2")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "3")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "4")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "5")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "6")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "7")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "8")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "9")
                        For i2 = 0 To a.Count - 1
                            L2down.Items(CInt(a(i2))).SubItems(1).Text = CDec(L2down.Items(CInt(a(i2))).SubItems(1).Text) + xluck1
                        Next
                    ' A label holding "AA" whose first character is a digit d gets d0 to d9 plus
                    ' 0d to 9d. The number dd is left out of the second set so it is counted once.
                    ' For 5 that is 50 to 59 and 05, 15, 25, 35, 45, 65, 75, 85 and 95, 19 items
                    ' in all.
                    ElseIf .Tables(0).Rows(i)(1).ToString.IndexOf("AA") <> -1 And IsNumeric(.Tables(0).Rows(i)(1).ToString.Chars(0)) Then

                        Dim a As New ArrayList
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "0")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "1")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "2")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "3")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "4")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "5")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "6")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "7")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "8")
                        a.Add(.Tables(0).Rows(i)(1).ToString.Chars(0) & "9")
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "0") Then
                            a.Add("0" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "1") Then
                            a.Add("1" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "2") Then
                            a.Add("2" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "3") Then
                            a.Add("3" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "4") Then
                            a.Add("4" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "5") Then
                            a.Add("5" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "6") Then
                            a.Add("6" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "7") Then
                            a.Add("7" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "8") Then
                            a.Add("8" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If
                        If (.Tables(0).Rows(i)(1).ToString.Chars(0) <> "9") Then
                            a.Add("9" & .Tables(0).Rows(i)(1).ToString.Chars(0))
                        End If

                        For i2 = 0 To a.Count - 1
                            L2down.Items(CInt(a(i2))).SubItems(1).Text = CDec(L2down.Items(CInt(a(i2))).SubItems(1).Text) + xluck1
                        Next
                    ElseIf IsNumeric(l_) Then
                        ' Any other numeric label goes to its own item; CInt turns "07" into index
                        ' 7.
                        L2down.Items(CInt(l_)).SubItems(1).Text = CDec(L2down.Items(CInt(l_)).SubItems(1).Text) + xluck1
                    End If


                    ' The reversed number takes xluck2 only when it is numeric, so a label with a
                    ' letter in it adds nothing here.
                    If No <> "" Then
                        If IsNumeric(No) Then

                            L2down.Items(CInt(No)).SubItems(1).Text = CDec(L2down.Items(CInt(No)).SubItems(1).Text) + xluck2
                        End If
                    End If
                End If
' This is the jump target for skipped rows; it sits just before Next so the loop continues with
' the following row.
fbc1:
            Next
        End With
    End Sub

End Class
