' Sums amounts from the rows of a table in LottoModule.data_local into the second column of the
' L3up list, then passes the list to Sort. Each row carries a number, two amounts and a type
' value, and the type chooses how the money is spread. For the first type, a three-character
' number gets its own amount, and when a further column matches a set value its second amount goes
' to each other ordering of its digits. For the second type, the number is widened into a set of
' three-digit strings whose shape depends on its length, and the first amount is added to each of
' them. L3up items are looked up by using CInt of the three-digit string as the item index.
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows are read in table order and each row only adds to the existing totals, so the result is
    ''' the sum over all rows; every subitem text that is touched must already parse with CDec.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = StringDecoder.Decode(374766)
        ' The loop walks one table of ds, looked up by its decoded name on every access.
        Dim ds As DataSet = LottoModule.data_local

        Dim i As Integer
        For i = 0 To ds.Tables(StringDecoder.Decode(2554)).Rows.Count - 1

            Dim no As String = (ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792)))

            Dim sday_of_no As String = ""
            Dim mn_set As Decimal = 0
            Dim mn_tote As Decimal = 0
            ' A blank or DBNull cell gives an empty string here, so that amount stays 0 instead of
            ' failing the conversion; the second amount below is read the same way.
            If ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4800)).ToString <> "" Then
                mn_set = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4800))

            End If
            If ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4828)).ToString <> "" Then
                mn_tote = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4828))

            End If
            ' Rows whose type matches neither value fall into this empty branch and add nothing.
            If ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(311168)).ToString <> StringDecoder.Decode(158676) And ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(311168)).ToString <> StringDecoder.Decode(158738) Then

            ElseIf ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(311168)).ToString = StringDecoder.Decode(158676) Then
                ' Only numbers of exactly three characters count for this type; any other length
                ' skips the whole row, including the permutation step below.
                If ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792)).ToString.Length <> 3 Then
                    Continue For
                End If
                ' The numeric check guards CInt(no); the cell text is parsed with CDec, the amount
                ' is added, and the sum is written back as text.
                If IsNumeric(ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792))) = True Then

                    L3up.Items(CInt(no)).SubItems(1).Text = CDec(L3up.Items(CInt(no)).SubItems(1).Text) + mn_set
                End If

                ' The second amount is spread only when this column holds the set value and the
                ' amount is non-zero.
                If ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(345980)).ToString = StringDecoder.Decode(346514) And mn_tote <> 0 Then
                    Dim s_done As Decimal = 0
                    Dim isDone As Boolean = False
                    Dim num1 As String
                    Dim num2 As String
                    Dim num3 As String
                    num1 = no(0)
                    num2 = no(1)
                    num3 = no(2)

                    ' A shared digit means the number has at most three distinct orderings, so the
                    ' shorter list is built.
                    If num1 = num2 Or num1 = num3 Or num2 = num3 Then
                        isDone = True

                    End If
                    Dim arrlistNo As New ArrayList
                    If isDone = True Then
                        Dim dontNum As String = ""
                        ' dontNum is laid out as the single digit followed by the pair, so "112"
                        ' and "121" both give "211", and the three swaps below yield 211, 121 and
                        ' 112 in that order; "111" gives "111" three times.
                        If num1 = num2 Then
                            dontNum = num3 & num1 & num1
                        ElseIf num1 = num3 Then
                            dontNum = num2 & num1 & num1
                        ElseIf num2 = num3 Then
                            dontNum = num1 & num2 & num2
                        End If

                        arrlistNo.Add(dontNum(0) & dontNum(1) & dontNum(2))
                        arrlistNo.Add(dontNum(1) & dontNum(0) & dontNum(2))
                        arrlistNo.Add(dontNum(2) & dontNum(1) & dontNum(0))
                    Else
                        ' With three different digits all six orders are listed, e.g. "123" gives
                        ' 123, 132, 213, 231, 312 and 321.
                        arrlistNo.Add(num1 & num2 & num3)
                        arrlistNo.Add(num1 & num3 & num2)

                        arrlistNo.Add(num2 & num1 & num3)
                        arrlistNo.Add(num2 & num3 & num1)


                        arrlistNo.Add(num3 & num1 & num2)
                        arrlistNo.Add(num3 & num2 & num1)
                    End If


                    For j As Integer = 0 To arrlistNo.Count - 1
                        ' The number itself is skipped because it already received the first
                        ' amount above; "123" adds the second amount to its five other orders, and
                        ' "111" adds it to none.
                        If arrlistNo(j) = no Then

                        Else
                            L3up.Items(CInt(arrlistNo(j))).SubItems(1).Text = CDec(L3up.Items(CInt(arrlistNo(j))).SubItems(1).Text) + mn_tote

                        End If

                    Next

                End If
                'FOR TOTE
            ElseIf ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(311168)).ToString = StringDecoder.Decode(158738) Then
                Dim arrlistNo As New ArrayList

                ' If reading the length throws, txtNo_M stays 0, no branch below matches, and the
                ' row adds nothing.
                Dim txtNo_M As Integer = 0
                Try
                    txtNo_M = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792)).ToString.Length

                Catch ex As Exception

                End Try
                If txtNo_M = 1 Then
                    Dim first_D As String = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792))
                    ' A one-character number marks every j from 0 to 999 whose text, in the
                    ' decoded format, contains that character; the list check keeps each text
                    ' once.
                    For j As Integer = 0 To 999

                        If (Format(j, StringDecoder.Decode(141286))).ToString.IndexOf(first_D) <> -1 Then

                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = (Format(j, StringDecoder.Decode(141286))).ToString Then
                                    ischeck = True
                                    Exit For
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add((Format(j, StringDecoder.Decode(141286))).ToString)

                            End If
                        End If


                    Next

                ElseIf txtNo_M = 2 Then
                    Dim first_D As String = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792))
                    ' For a doubled pair such as "55" the pair is placed as x55, 5x5 and 55x for x
                    ' from 0 to 9; 555 is produced three times but kept once, so 28 strings
                    ' result.
                    If first_D(0) = first_D(1) Then
                        For j As Integer = 0 To 9
                            arrlistNo.Add(j & first_D)
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D(0) & j & first_D(1) Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D(0) & j & first_D(1))

                            End If
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D & j Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D & j)

                            End If
                        Next

                    Else
                        ' For two different characters such as "12" the pair is placed as x12, 1x2
                        ' and 12x, and each string is added only if it is new, so 112, reached by
                        ' both x12 and 1x2, appears once.
                        For j As Integer = 0 To 9
                            arrlistNo.Add(j & first_D)
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D(0) & j & first_D(1) Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D(0) & j & first_D(1))

                            End If
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D & j Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D & j)

                            End If
                        Next

                        ' Swapping the pair makes the next three loops add x21, 2x1 and 21x, again
                        ' skipping strings already present.
                        first_D = first_D(1) & first_D(0)
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = j & first_D Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(j & first_D)

                            End If
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D(0) & j & first_D(1) Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D(0) & j & first_D(1))

                            End If
                        Next
                        For j As Integer = 0 To 9
                            Dim ischeck As Boolean = False
                            For To_c As Integer = 0 To arrlistNo.Count - 1
                                If arrlistNo(To_c) = first_D & j Then
                                    ischeck = True
                                End If

                            Next

                            If ischeck = False Then
                                arrlistNo.Add(first_D & j)

                            End If
                        Next

                    End If


                ElseIf txtNo_M = 3 Then
                    Dim first_D As String = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792))
                    ' A three-character number yields its six orderings with repeats dropped, e.g.
                    ' "112" gives 112, 121 and 211.
                    For j As Integer = 1 To 6
                        Dim txtNO_D As String = ""
                        If j = 1 Then
                            txtNO_D = first_D
                        ElseIf j = 2 Then
                            txtNO_D = first_D(0) & first_D(2) & first_D(1)

                        ElseIf j = 3 Then
                            txtNO_D = first_D(1) & first_D(0) & first_D(2)

                        ElseIf j = 4 Then
                            txtNO_D = first_D(1) & first_D(2) & first_D(0)

                        ElseIf j = 5 Then
                            txtNO_D = first_D(2) & first_D(0) & first_D(1)

                        ElseIf j = 6 Then
                            txtNO_D = first_D(2) & first_D(1) & first_D(0)

                        End If

                        Dim ischeck As Boolean = False
                        For To_c As Integer = 0 To arrlistNo.Count - 1
                            If arrlistNo(To_c) = txtNO_D Then
                                ischeck = True
                            End If
                        Next

                        If ischeck = False Then
                            arrlistNo.Add(txtNO_D)

                        End If

                    Next

                ElseIf txtNo_M >= 4 Then
                    Dim first_D As String = ds.Tables(StringDecoder.Decode(2554)).Rows(i).Item(StringDecoder.Decode(4792))
                    ' For four or more characters, j, I_D and Y walk over positions of first_D;
                    ' the checks on s skip a position already chosen, so each ordered triple of
                    ' distinct positions forms one string.
                    For j As Integer = 0 To first_D.Length - 1
                        Dim s As String = ""
                        For I_D As Integer = 0 To first_D.Length - 1
                            s = j
                            Dim ischeck As Boolean = False

                            ' s holds the chosen positions as text, and a match of I_D against any
                            ' of its characters means this position is already taken.
                            For Ic As Integer = 0 To s.Length - 1
                                If s(Ic) = I_D.ToString Then
                                    ischeck = True
                                End If

                            Next
                            If ischeck = True Then

                            Else
                                For Y As Integer = 0 To first_D.Length - 1
                                    s = j & I_D
                                    Dim ischeck_Y As Boolean = False
                                    For Ic As Integer = 0 To s.Length - 1
                                        If s(Ic) = Y.ToString Then
                                            ischeck_Y = True
                                        End If

                                    Next
                                    If ischeck_Y = True Then

                                    Else

                                        s &= Y
                                        ' The three position characters are read back as indexes
                                        ' into first_D; for "1234" with positions 0, 2 and 3 the
                                        ' string is "134".
                                        s = first_D(CInt(s(0).ToString)) & first_D(CInt(s(1).ToString)) & first_D(CInt(s(2).ToString))
                                        Dim isAdd As Boolean = False
                                        For ic_add As Integer = 0 To arrlistNo.Count - 1
                                            If arrlistNo(ic_add) = s Then
                                                isAdd = True
                                            End If

                                        Next
                                        ' Repeated characters in the input can give equal strings,
                                        ' so only new ones are added; "1234" gives 24 strings and
                                        ' "1123" fewer.
                                        If isAdd = False Then
                                            arrlistNo.Add(s)
                                        End If
                                    End If

                                Next

                            End If

                        Next

                    Next


                End If
                ' Every collected string gets the first amount, not the second; an empty list, as
                ' for a blank number, adds nothing.
                For k As Integer = 0 To arrlistNo.Count - 1
                    L3up.Items(CInt(arrlistNo(k))).SubItems(1).Text = CDec(L3up.Items(CInt(arrlistNo(k))).SubItems(1).Text) + mn_set

                Next
            End If
        Next
        ' Sort is called once, after every row has been added by index.
        Sort(L3up)
    End Sub
End Class
