' Tallies three-digit stakes from the rows of table "aaj" in data_local into running totals per
' number. Each total is a decimal written into the Name of a Panel2 control. The control's
' position in Panel2.Controls is the number itself or, when SUMTOD is 1, the index returned by
' SET_INDEX_TOD. rundata3down handles three-character rows tagged "3UP" or "3 DD", adding RADIO to
' the number and spreading BET over its other digit orderings. rundata3tod handles "T_3UD" and
' "T_3DT" rows, turning each number into a key through SortString, or for longer strings into
' every sorted three-digit pick, with RADIO shared evenly among the picks. Both add to what the
' controls already hold, so each control's Name must already parse as a decimal.
Imports System.Data.SqlClient

Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only rows whose nnn is exactly three characters are used, and a row passes when XXTYPE is
    ''' "3UP" or LIAN is "3 DD"; each amount lands on the control at position CInt(nnn), so "007"
    ''' goes to index 7.
    ''' </summary>
    Sub rundata3down()
        Dim data_aaa As DataSet = data_local
        Dim iii As String
        Dim ddd As String
        Dim rad As Decimal
        Dim bet As Decimal
        Dim ij As Integer
        'รอบเพื่อ
        For i = 0 To data_aaa.Tables("aaj").Rows.Count - 1
            iii = data_aaa.Tables("aaj").Rows(i).Item("nnn").ToString
            ddd = ""
            ' RADIO and BET are reset for every row, so an empty cell adds 0 instead of carrying
            ' the previous row's value.
            rad = 0
            bet = 0
            If data_aaa.Tables("aaj").Rows(i).Item("RADIO").ToString <> "" Then
                rad = data_aaa.Tables("aaj").Rows(i).Item("RADIO")
            End If
            If data_aaa.Tables("aaj").Rows(i).Item("BET").ToString <> "" Then
                bet = data_aaa.Tables("aaj").Rows(i).Item("BET")
            End If
            'แทง 3 ตัว มีขุด = 3 กลับ
            If data_aaa.Tables("aaj").Rows(i).Item("nnn").ToString.Length = 3 Then
                If data_aaa.Tables("aaj").Rows(i).Item("XXTYPE").ToString <> "3UP" Then
                    If data_aaa.Tables("aaj").Rows(i).Item("LIAN").ToString <> "3 DD" Then Continue For
                End If
                ' A "3 DD" row adds RADIO to its own number here and BET to the same control
                ' further down, so both amounts reach one control.
                If IsNumeric(data_aaa.Tables("aaj").Rows(i).Item("nnn")) And data_aaa.Tables("aaj").Rows(i).Item("LIAN").ToString = "3 DD" Then
                    Me.Panel2.Controls.Item(CInt(iii)).Name = CDec(Me.Panel2.Controls.Item(CInt(iii)).Name) + rad
                End If
                If data_aaa.Tables("aaj").Rows(i).Item("LIAN").ToString = "3 D" And bet <> 0 Then
                    Dim aa, bb, cc As String
                    aa = iii.Chars(0)
                    bb = iii.Chars(1)
                    cc = iii.Chars(2)
                    Dim vv As Boolean = False

                    ' A repeated digit means fewer distinct orderings: three for a pair, only one
                    ' when all three digits match.
                    If aa = bb Or aa = cc Or bb = cc Then vv = True
                    Dim list As New ArrayList
                    If vv = True Then ' กรณีมีขุด =2ตัว

                        Dim c As String = ""

                        ' c is rebuilt as the single digit followed by the pair, so the three
                        ' entries below are the distinct orderings; for "121", aa equals cc, c
                        ' becomes "211" and the list is 211, 121, 112.
                        If aa = bb Then
                            c = cc + aa + aa 'CAA
                        ElseIf aa = cc Then
                            c = bb + aa + aa 'BAA
                        ElseIf bb = cc Then
                            c = aa + bb + bb 'ABB
                        End If
                        list.Add(c.Chars(0) + c.Chars(1) + c.Chars(2)) ' ABC
                        list.Add(c.Chars(1) + c.Chars(0) + c.Chars(2)) ' BAC
                        list.Add(c.Chars(2) + c.Chars(1) + c.Chars(0)) ' CBA

                    Else 'กรณีมีขุด =3ตัว
                        ' All digits differ, so all six permutations are listed; for "123" these
                        ' are 123, 132, 213, 231, 312, 321.
                        list.Add(aa + bb + cc) ' ABC
                        list.Add(aa + cc + bb) ' ACB
                        list.Add(bb + aa + cc) ' BAC
                        list.Add(bb + cc + aa) ' BCA
                        list.Add(cc + aa + bb) ' CAB
                        list.Add(cc + bb + aa) ' CBA
                    End If

                    For ij = 0 To list.Count - 1
                        ' The ordering equal to the staked number is skipped, so BET reaches only
                        ' the other orderings: five for "123", two for "121", and none for "111"
                        ' because every entry equals it.
                        If list.Item(ij) = iii Then Continue For
                        Me.Panel2.Controls.Item(CInt(list.Item(ij))).Name = CDec(Me.Panel2.Controls.Item(CInt(list.Item(ij))).Name) + bet
                    Next

                End If

                ' BET on a "3 DD" row goes straight onto the number's own control.
                If data_aaa.Tables("aaj").Rows(i).Item("LIAN").ToString = "3 DD" And bet <> 0 Then
                    Me.Panel2.Controls.Item(CInt(iii)).Name = CDec(Me.Panel2.Controls.Item(CInt(iii)).Name) + bet
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only rows whose XXTYPE is "T_3UD" or "T_3DT" are used; nnn shorter than three characters is
    ''' skipped, exactly three maps to one control, and longer strings are split into three-digit
    ''' picks.
    ''' </summary>
    Sub rundata3tod()
        Dim data_aaa As DataSet = data_local
        Dim iii As String
        Dim ddd As String
        Dim rad As Decimal
        Dim bet As Decimal
        Dim sort3tod As Integer

        Dim sort3 As String
        Dim a As String
        'รอบเพื่อ
        For i = 0 To data_aaa.Tables("aaj").Rows.Count - 1
            iii = data_aaa.Tables("aaj").Rows(i).Item("nnn").ToString
            ddd = ""
            rad = 0
            bet = 0
            If data_aaa.Tables("aaj").Rows(i).Item("RADIO").ToString <> "" Then
                rad = data_aaa.Tables("aaj").Rows(i).Item("RADIO")
            End If
            If data_aaa.Tables("aaj").Rows(i).Item("BET").ToString <> "" Then
                bet = data_aaa.Tables("aaj").Rows(i).Item("BET")
            End If
            'แทง 3 ตัว มีขุด = 3 กลับ
            If data_aaa.Tables("aaj").Rows(i).Item("nnn").ToString.Length < 3 Then
                Continue For
            Else
                If data_aaa.Tables("aaj").Rows(i).Item("XXTYPE").ToString <> "T_3UD" And data_aaa.Tables("aaj").Rows(i).Item("XXTYPE").ToString <> "T_3DT" Then Continue For
                If data_aaa.Tables("aaj").Rows(i).Item("nnn").ToString.Length = 3 Then
                    ' A "T_3DT" row counts only when LIAN is also "T_3DT", and it adds BET; a
                    ' "T_3DT" row with any other LIAN matches neither branch and adds nothing.
                    If data_aaa.Tables("aaj").Rows(i).Item("XXTYPE").ToString = "T_3DT" And data_aaa.Tables("aaj").Rows(i).Item("LIAN").ToString = "T_3DT" Then
                        If IsNumeric(iii) Then
                            ' With SUMTOD equal to 1 the SortString key is looked up in arrtod to
                            ' find the control index; otherwise the key, read as an integer, is
                            ' the index itself.
                            If SUMTOD = 1 Then
                                sort3tod = SET_INDEX_TOD(SortString(iii))
                                Me.Panel2.Controls.Item(sort3tod).Name = CDec(Me.Panel2.Controls.Item(sort3tod).Name) + bet
                            Else
                                sort3 = SortString(iii)
                                Me.Panel2.Controls.Item(CInt(sort3)).Name = CDec(Me.Panel2.Controls.Item(CInt(sort3)).Name) + bet
                            End If
                        End If

                    ElseIf data_aaa.Tables("aaj").Rows(i).Item("XXTYPE").ToString = "T_3UD" Then
                        If IsNumeric(iii) Then
                            If SUMTOD = 1 Then
                                sort3tod = SET_INDEX_TOD(SortString(iii))
                                Me.Panel2.Controls.Item(sort3tod).Name = CDec(Me.Panel2.Controls.Item(sort3tod).Name) + rad
                            Else
                                sort3 = SortString(iii)
                                Me.Panel2.Controls.Item(CInt(sort3)).Name = CDec(Me.Panel2.Controls.Item(CInt(sort3)).Name) + rad
                            End If
                        End If
                    End If

                Else

                    ' For strings longer than three characters, both XXTYPE values add RADIO.
                    If IsNumeric(iii) Then
                        Dim strArray As New ArrayList
                        Dim N_3 As String = iii
                        'เรียงเลข เรียงเลข
                        For N3 = 0 To N_3.Length - 1
                            a = ""
                            For N32 = 0 To N_3.Length - 1
                                a = N3
                                Dim b As Boolean = False
                                For ik = 0 To a.Length - 1
                                    If a.Chars(ik).ToString = N32.ToString Then b = True
                                Next
                                If b = True Then Continue For
                                For N33 = 0 To N_3.Length - 1
                                    a = N3 & N32
                                    Dim b3 As Boolean = False
                                    For ik = 0 To a.Length - 1
                                        If a.Chars(ik).ToString = N33.ToString Then b3 = True
                                    Next
                                    If b3 = True Then Continue For
                                    a = a & N33
                                    ' The position digits are swapped for the characters at those
                                    ' positions. These are then sorted ascending, so every
                                    ' ordering of the same three picks gives one key.
                                    a = N_3.Chars(a.Chars(0).ToString) + N_3.Chars(a.Chars(1).ToString) + N_3.Chars(a.Chars(2).ToString)

                                    Dim a1(2) As String
                                    a1(0) = a.Chars(0)
                                    a1(1) = a.Chars(1)
                                    a1(2) = a.Chars(2)
                                    Array.Sort(a1)
                                    a = ""
                                    For Each N3C In a1
                                        a = a + N3C
                                    Next

                                    ' Keys already in strArray are not added again; for "1123" the
                                    ' twenty-four ordered triples leave only 112, 113 and 123.
                                    Dim bb As Boolean = False
                                    For lll As Integer = 0 To strArray.Count - 1
                                        If strArray.Item(lll) = a Then bb = True
                                    Next
                                    If Not bb = True Then
                                        strArray.Add(a)
                                    End If
                                Next
                            Next
                        Next

                        ' RADIO is split evenly across the entries.
                        If SUMTOD = 1 Then
                            ' With "1123" and RADIO 90, each of the three keys gets 30, and
                            ' SET_INDEX_TOD maps each key to its control.
                            For N3e = 0 To strArray.Count - 1
                                Dim iN3e As String = strArray.Item(N3e)
                                Dim isort3tod = SET_INDEX_TOD(iN3e)
                                Me.Panel2.Controls.Item(isort3tod).Name = CDec(Me.Panel2.Controls.Item(isort3tod).Name) + rad / strArray.Count
                            Next

                        Else
                            ' Without SUMTOD the key itself is the control position, so "113" adds
                            ' to control 113.
                            For N3e = 0 To strArray.Count - 1
                                Dim iN3e As String = strArray.Item(N3e)
                                Me.Panel2.Controls.Item(CInt(iN3e)).Name = CDec(Me.Panel2.Controls.Item(CInt(iN3e)).Name) + rad / strArray.Count
                            Next
                        End If
                    End If

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns the position of the first arrtod item equal to NN, leaving the loop through GoTo on
    ''' the first match; when nothing matches it returns 0, the same as a match on the first item,
    ''' so an unknown key adds to control 0.
    ''' </summary>
    Public Function SET_INDEX_TOD(ByVal NN As String) As Integer
        Dim O As Integer = 0
        For R As Integer = 0 To arrtod.Count - 1
            If arrtod.Item(R) = NN Then
                O = R
                GoTo e
            End If
        Next
e:      Return O
    End Function
End Class
