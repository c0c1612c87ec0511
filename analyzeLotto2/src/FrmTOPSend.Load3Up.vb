' Adds per-number amounts for three-digit numbers into the L3up list, using the rows of the
' VoucherItemList table in data_local. Each row adds its Total_1 amount, and in one case its
' Total_2 amount, to the column-1 text of L3up items. An item's index is the three-digit number
' itself. Rows of the first tested type hit the code itself and, when the Un field matches, the
' code's other digit orderings. Rows of the second tested type expand a code of one or more
' characters into a set of three-digit numbers, rows of any other type are ignored, and L3up is
' passed to Sort once every row has been added.
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Amounts are added onto the existing column-1 text of each item hit, so that text must
    ''' already parse with CDec; nothing here resets it before adding.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "³Ð¼tª÷©M Calculate 3 UP."
        Dim ds As DataSet
        ds = data_local

        Dim i As Integer
        For i = 0 To ds.Tables("VoucherItemList").Rows.Count - 1
            Dim No As String = CType(ds.Tables("VoucherItemList").Rows(i).Item("Code"), String)
            Dim s As String = ""


            ' An empty Total_1 or Total_2 field leaves its amount at zero, so such a row still
            ' runs through the matching below but adds nothing from that field.
            Dim INT As Decimal = 0, TOTLA As Decimal = 0
            If ds.Tables("VoucherItemList").Rows(i).Item("Total_1").ToString <> "" Then
                INT = CDec(ds.Tables("VoucherItemList").Rows(i).Item("Total_1"))
            End If
            If ds.Tables("VoucherItemList").Rows(i).Item("Total_2").ToString <> "" Then
                TOTLA = CDec(ds.Tables("VoucherItemList").Rows(i).Item("Total_2"))
            End If

            ' Only the two type strings tested here do any work; every other type falls into the
            ' empty branch and adds nothing.
            If ds.Tables("VoucherItemList").Rows(i).Item("Type").ToString <> "˶¤¸·Ó" And ds.Tables("VoucherItemList").Rows(i).Item("Type").ToString <> "³sﹳࢢi" Then

            Else
                If ds.Tables("VoucherItemList").Rows(i).Item("Type").ToString = "˶¤¸·Ó" Then
                    ' Codes of the first type must be exactly three characters long; otherwise the
                    ' whole row is skipped, including the Total_2 orderings below.
                    If ds.Tables("VoucherItemList").Rows(i).Item("Code").ToString.Length <> 3 Then
                        Continue For
                    End If
                    If IsNumeric(ds.Tables("VoucherItemList").Rows(i).Item("Code")) Then
                        ' The item index is the code's integer value, so code 047 adds Total_1 to
                        ' the item at index 47.
                        L3up.Items.Item(CInt(No)).SubItems(1).Text = CDec(L3up.Items.Item(CInt(No)).SubItems(1).Text) + INT
                    End If


                    ' Total_2 is spread over the code's other digit orderings only when Un holds
                    ' the tested string and Total_2 is non-zero.
                    If ds.Tables("VoucherItemList").Rows(i).Item("Un").ToString = "¤£ºÎ" And TOTLA <> 0 Then
                        Dim _total As Decimal = 0
                        Dim GetAllLotto As Boolean = False
                        Dim No_1 As String = CType(No(0), String)
                        Dim No_2 As String = CType(No(1), String)
                        Dim No_3 As String = CType(No(2), String)
                        ' A repeated digit means only three distinct orderings exist instead of
                        ' six.
                        If No_1 = No_2 Or No_1 = No_3 Or No_2 = No_3 Then
                            GetAllLotto = True
                        End If

                        Dim ArrList As ArrayList = New ArrayList

                        ' st puts the single digit first and the repeated pair after it, so 112
                        ' gives st 211 and the list 211, 121, 112, while 111 gives 111 three
                        ' times.
                        If GetAllLotto = True Then
                            Dim st As String = ""
                            If No_1 = No_2 Then
                                st = No_3 + No_1 + No_1
                            ElseIf No_1 = No_3 Then
                                st = No_2 + No_1 + No_1
                            ElseIf No_2 = No_3 Then
                                st = No_1 + No_2 + No_2
                            End If
                            ArrList.Add(st(0) + st(1) + st(2))
                            ArrList.Add(st(1) + st(0) + st(2))
                            ArrList.Add(st(2) + st(1) + st(0))
                        Else
                            ArrList.Add(No_1 + No_2 + No_3)
                            ArrList.Add(No_1 + No_3 + No_2)
                            ArrList.Add(No_2 + No_1 + No_3)
                            ArrList.Add(No_2 + No_3 + No_1)
                            ArrList.Add(No_3 + No_1 + No_2)
                            ArrList.Add(No_3 + No_2 + No_1)
                        End If


                        ' The code itself is skipped, so Total_2 goes only to the other orderings:
                        ' 123 adds to five items (132, 213, 231, 312, 321), 112 adds to two (211,
                        ' 121), and 111 adds to none.
                        For j As Integer = 0 To ArrList.Count - 1
                            If ArrList(j) = No Then
                                'Skip
                            Else
                                L3up.Items.Item(CInt(ArrList(j))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(ArrList(j))).SubItems(1).Text) + TOTLA
                            End If
                        Next
                    End If

                ElseIf ds.Tables("VoucherItemList").Rows(i).Item("Type").ToString = "³sﹳࢢi" Then
                    ' ArrList collects the distinct three-digit strings this row covers, and each
                    ' of them later gets Total_1 exactly once.
                    Dim ArrList As ArrayList = New ArrayList
                    Dim LENGTH As Integer = 0
                    ' If reading the length throws, LENGTH stays 0 and no branch below matches, so
                    ' the row adds nothing; an empty code ends the same way.
                    Try
                        LENGTH = ds.Tables("VoucherItemList").Rows(i).Item("Code").ToString.Length

                    Catch ex As Exception

                    End Try


                    If LENGTH = 1 Then

                        Dim STRFM As String = ds.Tables("VoucherItemList").Rows(i).Item("Code")
                        Dim index As Integer = 0
                        ' Every number from 000 to 999 whose three-digit text contains the code is
                        ' kept; for 7 that is 1000 minus the 729 numbers without a 7, so 271
                        ' entries.
                        For index = 0 To 999
                            Dim st As String = Format(index, "000").ToString
                            If st.IndexOf(STRFM) <> -1 Then
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = Format(index, "000").ToString Then
                                        BOO = True
                                        Exit For
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(Format(index, "000").ToString)
                                End If
                            End If
                        Next

                    ElseIf LENGTH = 2 Then

                        Dim STRFM As String = ds.Tables("VoucherItemList").Rows(i).Item("Code")

                        ' For a doubled digit such as 55, the patterns x55, 5x5 and 55x are built;
                        ' 555 turns up in all three but is added once, giving 10 + 9 + 9 = 28
                        ' numbers.
                        If STRFM(0) = STRFM(1) Then
                            For index As Integer = 0 To 9
                                ' Integer & String concatenates, so index 0 with 55 gives 055,
                                ' which keeps the leading zero.
                                ArrList.Add(index & STRFM)
                            Next

                            For a1 As Integer = 0 To 9

                                Dim BOO As Boolean = False

                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM(0) & a1 & STRFM(1) Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(STRFM(0) & a1 & STRFM(1))
                                End If
                            Next

                            For a1 As Integer = 0 To 9

                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM & a1 Then
                                        BOO = True
                                    End If
                                Next

                                If BOO = False Then
                                    ArrList.Add(STRFM & a1)
                                End If
                            Next

                        Else
                            ' For two different digits, the same three patterns are built for the
                            ' code and then for its reverse; each string is checked against
                            ' ArrList, so an overlap such as 112 (from both x12 and 1x2) is added
                            ' once.
                            For index As Integer = 0 To 9
                                ArrList.Add(index & STRFM)
                            Next
                            For a1 As Integer = 0 To 9
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM(0) & a1 & STRFM(1) Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(STRFM(0) & a1 & STRFM(1))
                                End If
                            Next
                            For a1 As Integer = 0 To 9
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM & a1 Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(STRFM & a1)
                                End If
                            Next
                            ' Swapping the two characters lets the next three loops cover x21, 2x1
                            ' and 21x for code 12.
                            STRFM = STRFM(1) + STRFM(0)
                            For a1 As Integer = 0 To 9
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = a1 & STRFM Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(a1 & STRFM)
                                End If
                            Next
                            For a1 As Integer = 0 To 9
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM(0) & a1 & STRFM(1) Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(STRFM(0) & a1 & STRFM(1))
                                End If
                            Next

                            For a1 As Integer = 0 To 9
                                Dim BOO As Boolean = False
                                For Z As Integer = 0 To ArrList.Count - 1
                                    If ArrList(Z) = STRFM & a1 Then
                                        BOO = True
                                    End If
                                Next
                                If BOO = False Then
                                    ArrList.Add(STRFM & a1)
                                End If
                            Next
                        End If
                    ElseIf LENGTH = 3 Then
                        Dim STRFM As String = ds.Tables("VoucherItemList").Rows(i).Item("Code")

                        ' The six orderings of the three characters are tried and repeats are
                        ' dropped, so 123 yields six numbers and 112 yields only 112, 121 and 211.
                        For a1 As Integer = 1 To 6

                            Dim st As String = ""
                            If a1 = 1 Then
                                st = STRFM
                            ElseIf a1 = 2 Then
                                st = STRFM(0) & STRFM(2) & STRFM(1)
                            ElseIf a1 = 3 Then
                                st = STRFM(1) & STRFM(0) & STRFM(2)
                            ElseIf a1 = 4 Then
                                st = STRFM(1) & STRFM(2) & STRFM(0)
                            ElseIf a1 = 5 Then
                                st = STRFM(2) & STRFM(0) & STRFM(1)
                            ElseIf a1 = 6 Then
                                st = STRFM(2) & STRFM(1) & STRFM(0)
                            End If

                            Dim BOO As Boolean = False
                            For Z As Integer = 0 To ArrList.Count - 1
                                If ArrList(Z) = st Then
                                    BOO = True
                                End If
                            Next
                            If BOO = False Then
                                ArrList.Add(st)
                            End If
                        Next
                    ElseIf LENGTH >= 4 Then
                        Dim STRFM As String = ds.Tables("VoucherItemList").Rows(i).Item("Code")
                        ' a1, Z and XXXX walk the code's character positions. The checks against
                        ' the digits of a1, and then of a1 & Z, keep the three positions apart, so
                        ' each ordered pick of three different positions is formed.
                        For a1 As Integer = 0 To STRFM.Length - 1
                            Dim STSEACH As String = ""
                            For Z As Integer = 0 To STRFM.Length - 1
                                STSEACH = a1
                                Dim BOO As Boolean = False
                                For x As Integer = 0 To STSEACH.Length - 1
                                    If STSEACH(x) = Z.ToString Then

                                        BOO = True

                                    End If
                                Next

                                If BOO = False Then
                                    For XXXX As Integer = 0 To STRFM.Length - 1
                                        Dim line As String = a1 & Z
                                        Dim BOOC As Boolean = False
                                        For x As Integer = 0 To line.Length - 1
                                            If line(x) = XXXX.ToString Then
                                                BOOC = True
                                            End If
                                        Next

                                        If BOOC = False Then
                                            line = line & XXXX

                                            ' The position digits collected in line serve as
                                            ' indexes into STRFM: for code 1234, positions 0, 2, 3
                                            ' give 134, and the 24 ordered picks of three
                                            ' positions all differ. A code with repeated
                                            ' characters, such as 1123, produces duplicate
                                            ' strings, which the check below drops.
                                            Dim _temp As String = STRFM(line(0).ToString) & STRFM(line(1).ToString) & STRFM(line(2).ToString)

                                            Dim BOOF As Boolean = False
                                            For F As Integer = 0 To ArrList.Count - 1
                                                If ArrList(F) = _temp Then
                                                    BOOF = True
                                                End If
                                            Next
                                            If BOOF = False Then
                                                ArrList.Add(_temp)
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        Next
                    End If
                    ' Each collected number gets the row's Total_1 once, at the item whose index
                    ' is its integer value.
                    For INdexa As Integer = 0 To ArrList.Count - 1
                        L3up.Items.Item(CInt(ArrList(INdexa))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(ArrList(INdexa))).SubItems(1).Text) + INT
                    Next
                End If
            End If
        Next

        ' L3up is handed to Sort only after every row has been added.
        Sort(L3up)
    End Sub
End Class
