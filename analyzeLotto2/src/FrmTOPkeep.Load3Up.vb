' Adds prices from the rows of the "v_lotto" table to a running total for each three-digit number
' in the L3up list. Only rows whose SPECIAL value is "เลขซ่าน" or "เลขเบิ้ล" count. Load3UP reads
' each row's number and two prices, then turns the number into a set of three-digit targets: the
' number and its orderings, or every number built from the digits given. Each total is kept as
' text in SubItems(1) of the list item whose index equals the number. That text is parsed,
' increased and written back, so each call adds to whatever totals the list already shows.
Imports System.io
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Expects data_local to hold "v_lotto" with the columns TOP3UP, TOP3PF1, TOP2PF1, SPECIAL and
    ''' SPECIAL_TYPE. L3up must already have items 0 to 999 in order, each with numeric text in
    ''' SubItems(1), because a number is used directly as its item index.
    ''' </summary>
    Public Sub Load3UP()
        PanelEx1.Text = "3 ตัวบน"
        ' Assigning a DataSet copies only the reference, so data_le reads the same tables as
        ' data_local.
        Dim data_le As DataSet = data_local
        ' j and k are shared counters that several separate nested loops below reuse.
        Dim i, j, k As Integer
        For i = 0 To data_le.Tables("v_lotto").Rows.Count - 1
            ' num3 keeps the raw text, so a leading zero survives: "042" stays three characters
            ' long, and CInt later turns it into item index 42.
            Dim num3 As String = data_le.Tables("v_lotto").Rows.Item(i).Item("TOP3UP")
            Dim num2 As String = ""
            ' _p3f1 is credited to the entered number itself and to every number produced for
            ' "เลขเบิ้ล". _p3f2 only goes to the other orderings of a "ชุด" set. Each price stays
            ' zero when its column's text is empty.
            Dim _p3f1, _p3f2 As Decimal
            _p3f1 = 0
            _p3f2 = 0
            If data_le.Tables("v_lotto").Rows(i).Item("TOP3PF1").ToString() <> "" Then
                _p3f1 = data_le.Tables("v_lotto").Rows(i).Item("TOP3PF1") ' ราคาบน
            End If
            If data_le.Tables("v_lotto").Rows(i).Item("TOP2PF1").ToString() <> "" Then
                _p3f2 = data_le.Tables("v_lotto").Rows(i).Item("TOP2PF1") ' ราคาโต๊ด
            End If
            ' A row whose SPECIAL is neither value falls into the empty Then branch and adds
            ' nothing.
            If data_le.Tables("v_lotto").Rows(i).Item("SPECIAL").ToString <> "เลขซ่าน" And data_le.Tables("v_lotto").Rows(i).Item("SPECIAL").ToString <> "เลขเบิ้ล" Then
            Else
                If data_le.Tables("v_lotto").Rows(i).Item("SPECIAL").ToString = "เลขซ่าน" Then
                    ' Requiring exactly three characters guards the Chars(0) to Chars(2) reads in
                    ' the set expansion below.
                    If data_le.Tables("v_lotto").Rows(i).Item("TOP3UP").ToString.Length = 3 Then
                        If IsNumeric(data_le.Tables("v_lotto").Rows(i).Item("TOP3UP")) Then
                            ' The update is a read-modify-write on display text. CDec parses the
                            ' current total, the price is added, and CStr writes the result back.
                            ' For example, "150" plus 20 becomes "170".
                            L3up.Items(CInt(num3)).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(num3)).SubItems(1).Text) + _p3f1)
                        End If

                        ' Only the set type with a nonzero second price spreads money to the other
                        ' orderings of the digits.
                        If data_le.Tables("v_lotto").Rows(i).Item("SPECIAL_TYPE").ToString = "ชุด" And _p3f2 <> 0 Then
                            Dim pprice As Decimal = 0
                            Dim pp3bt As Boolean = False
                            Dim _ca1 As String = num3.Chars(0)
                            Dim _ca2 As String = num3.Chars(1)
                            Dim _ca3 As String = num3.Chars(2)
                            ' With any repeated digit there are only three distinct orderings, so
                            ' the six-way permutation is replaced.
                            If _ca1 = _ca2 Or _ca1 = _ca3 Or _ca2 = _ca3 Then
                                pp3bt = True
                            End If
                            Dim arry As ArrayList = New ArrayList
                            If pp3bt = True Then
                                Dim _numin As String = ""
                                ' Normalises the number so the odd digit comes first and the pair
                                ' follows. For example, "212" matches _ca1 = _ca3, so _numin = "1"
                                ' + "2" + "2" = "122".
                                If _ca1 = _ca2 Then
                                    _numin = _ca3 + _ca1 + _ca1
                                ElseIf _ca1 = _ca3 Then
                                    _numin = _ca2 + _ca1 + _ca1
                                ElseIf _ca2 = _ca3 Then
                                    _numin = _ca1 + _ca2 + _ca2
                                End If
                                ' From "122", these three lines give 122, 212 and 221, placing the
                                ' odd digit once in each position. For "111" all three results
                                ' equal num3, so the loop below credits nothing.
                                arry.Add(_numin.Chars(0) + _numin.Chars(1) + _numin.Chars(2))
                                arry.Add(_numin.Chars(1) + _numin.Chars(0) + _numin.Chars(2))
                                arry.Add(_numin.Chars(2) + _numin.Chars(1) + _numin.Chars(0))
                            Else
                                ' With three distinct digits all six permutations are distinct,
                                ' for example 123, 132, 213, 231, 312 and 321.
                                arry.Add(_ca1 + _ca2 + _ca3)
                                arry.Add(_ca1 + _ca3 + _ca2)
                                arry.Add(_ca2 + _ca1 + _ca3)
                                arry.Add(_ca2 + _ca3 + _ca1)
                                arry.Add(_ca3 + _ca1 + _ca2)
                                arry.Add(_ca3 + _ca2 + _ca1)
                            End If
                            ' The entered number is skipped because it already received _p3f1
                            ' above. Example: "123" with _p3f1 10 and _p3f2 5 gives 123 +10 and
                            ' each of the other five orderings +5.
                            For t As Integer = 0 To arry.Count - 1
                                If arry.Item(t) = num3 Then
                                Else
                                    L3up.Items(CInt(arry.Item(t))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(arry.Item(t))).SubItems(1).Text) + _p3f2)
                                End If
                            Next
                        End If

                    End If

                Else
                    If data_le.Tables("v_lotto").Rows(i).Item("SPECIAL").ToString = "เลขเบิ้ล" Then
                        ' arryTOP4UP collects the target numbers as strings. Every add is preceded
                        ' by a linear scan for the same string, so each number is credited with
                        ' _p3f1 once per row.
                        Dim arryTOP4UP As ArrayList = New ArrayList
                        Dim lenchar As Integer = 0
                        Try
                            ' If the length is 0, none of the branches below run and the list
                            ' stays empty, so the row adds nothing.
                            lenchar = data_le.Tables("v_lotto").Rows(i).Item("TOP3UP").ToString.Length
                        Catch ex As Exception
                        End Try
                        If lenchar = 1 Then
                            Dim _chin As String = data_le.Tables("v_lotto").Rows(i).Item("TOP3UP")
                            Dim ii As Integer = 0
                            While ii < 1000
                                ' The test pads to three digits, so any digit, zero too, matches
                                ' the 271 numbers from 000 to 999 that contain it. The list keeps
                                ' four digits, and CInt later drops the extra zero, so "0042"
                                ' still lands on item 42.
                                If Format(ii, "000").ToString().IndexOf(_chin) <> -1 Then
                                    Dim pp3bt As Boolean = False
                                    For j = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(j) = Format(ii, "0000").ToString Then
                                            pp3bt = True
                                            Exit For
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(Format(ii, "0000").ToString)
                                    End If
                                End If
                                ii += 1
                            End While
                        ElseIf lenchar = 2 Then
                            Dim _chin As String = data_le.Tables("v_lotto").Rows(i).Item("TOP3UP")
                            ' A doubled pair is placed last, split around a middle digit, and
                            ' first. For "11" this gives 011 to 911 (10 numbers), 101 to 191
                            ' without 111 (9), and 110 to 119 without 111 (9), which is 28
                            ' numbers.
                            If _chin.Chars(0) = _chin.Chars(1) Then
                                For j = 0 To 9
                                    ' The strings come out as "011" and so on, three characters
                                    ' each, which CInt reads as index 11.
                                    arryTOP4UP.Add(j & _chin)
                                Next
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = _chin.Chars(0) & j & _chin.Chars(1) Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin.Chars(0) & j & _chin.Chars(1))
                                    End If
                                Next
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = _chin & j Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin & j)
                                    End If
                                Next
                            Else
                                ' A pair of distinct digits gets the same three placements, first
                                ' in the entered order and then in reverse after the swap below.
                                For j = 0 To 9
                                    arryTOP4UP.Add(j & _chin)
                                Next
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        ' This scan drops overlaps with the previous step. For
                                        ' "12", j = 1 gives "112", which the first loop already
                                        ' added.
                                        If arryTOP4UP.Item(k) = _chin.Chars(0) & j & _chin.Chars(1) Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin.Chars(0) & j & _chin.Chars(1))
                                    End If
                                Next

                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = _chin & j Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin & j)
                                    End If
                                Next


                                'สลับเลข
                                _chin = _chin.Chars(1) + _chin.Chars(0)

                                ' With the reversed pair, placements that repeat earlier numbers
                                ' are skipped: for "12", "121" already came from the 12X loop.
                                ' "12" ends with 54 distinct numbers.
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = j & _chin Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(j & _chin)
                                    End If
                                Next
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = _chin.Chars(0) & j & _chin.Chars(1) Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin.Chars(0) & j & _chin.Chars(1))
                                    End If
                                Next
                                For j = 0 To 9
                                    Dim pp3bt As Boolean = False
                                    For k = 0 To arryTOP4UP.Count - 1
                                        If arryTOP4UP.Item(k) = _chin & j Then
                                            pp3bt = True
                                        End If
                                    Next
                                    If pp3bt = False Then
                                        arryTOP4UP.Add(_chin & j)
                                    End If
                                Next


                            End If
                        ElseIf lenchar = 3 Then
                            Dim _chin As String = data_le.Tables("v_lotto").Rows(i).Item("TOP3UP")
                            ' _dy picks one of six fixed orderings of the three characters. The
                            ' duplicate scan means "112" yields only 112, 121 and 211, while "123"
                            ' yields all six.
                            Dim _dy As Integer = 1
                            Dim lengcard As String = ""
                            While _dy <= 6
                                lengcard = ""
                                If _dy = 1 Then
                                    lengcard = _chin
                                ElseIf _dy = 2 Then
                                    lengcard = _chin.Chars(0) & _chin.Chars(2) & _chin.Chars(1)
                                ElseIf _dy = 3 Then
                                    lengcard = _chin.Chars(1) & _chin.Chars(0) & _chin.Chars(2)
                                ElseIf _dy = 4 Then
                                    lengcard = _chin.Chars(1) & _chin.Chars(2) & _chin.Chars(0)
                                ElseIf _dy = 5 Then
                                    lengcard = _chin.Chars(2) & _chin.Chars(0) & _chin.Chars(1)
                                ElseIf _dy = 6 Then
                                    lengcard = _chin.Chars(2) & _chin.Chars(1) & _chin.Chars(0)
                                End If

                                Dim pp3bt As Boolean = False
                                For k = 0 To arryTOP4UP.Count - 1
                                    If arryTOP4UP.Item(k) = lengcard Then
                                        pp3bt = True
                                    End If
                                Next
                                If pp3bt = False Then
                                    arryTOP4UP.Add(lengcard)
                                End If
                                _dy += 1
                            End While

                        ElseIf lenchar >= 4 Then
                            Dim _chin As String = data_le.Tables("v_lotto").Rows(i).Item("TOP3UP")
                            ' Three nested loops choose positions dy, x and y of _chin that are
                            ' all different. They build an index string such as "201" and then
                            ' read the digits at those positions. For "1234" this gives 4 × 3 × 2
                            ' = 24 numbers; repeated digits, as in "1123", collapse through the
                            ' duplicate scan.
                            For dy As Integer = 0 To _chin.Length - 1
                                Dim lengcard As String = "" ' เลขใหม่
                                For x As Integer = 0 To _chin.Length - 1
                                    lengcard = dy
                                    Dim _bixa As Boolean = False
                                    For _b1 As Integer = 0 To lengcard.Length - 1
                                        ' Positions are compared one character at a time against
                                        ' the index string. The check therefore treats each
                                        ' position as a single digit, which fits inputs of up to
                                        ' ten characters.
                                        If lengcard.Chars(_b1) = x.ToString Then
                                            _bixa = True
                                        End If
                                    Next
                                    If _bixa = True Then
                                    Else
                                        For y As Integer = 0 To _chin.Length - 1
                                            lengcard = dy & x
                                            Dim _bixa2 As Boolean = False
                                            For _b1 As Integer = 0 To lengcard.Length - 1
                                                If lengcard.Chars(_b1) = y.ToString Then
                                                    _bixa2 = True
                                                End If
                                            Next
                                            If _bixa2 = True Then

                                            Else
                                                lengcard = lengcard & y

                                                ' The index string is turned into digits. For "1234"
                                                ' and index string "201", this gives Chars(2) &
                                                ' Chars(0) & Chars(1) = "312".
                                                lengcard = _chin.Chars(CInt(lengcard.Chars(0).ToString)) & _chin.Chars(CInt(lengcard.Chars(1).ToString)) & _chin.Chars(CInt(lengcard.Chars(2).ToString))
                                                Dim pp3bt As Boolean = False
                                                For k = 0 To arryTOP4UP.Count - 1
                                                    If arryTOP4UP.Item(k) = lengcard Then
                                                        pp3bt = True
                                                    End If
                                                Next
                                                If pp3bt = False Then
                                                    arryTOP4UP.Add(lengcard)
                                                End If
                                            End If
                                        Next
                                    End If

                                Next
                            Next
                        End If

                        ' CInt drops leading zeros, so "0042" and "042" both reach item 42. Each
                        ' collected number then has _p3f1 added to its total.
                        For xb As Integer = 0 To arryTOP4UP.Count - 1
                            L3up.Items(CInt(arryTOP4UP.Item(xb))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(arryTOP4UP.Item(xb))).SubItems(1).Text) + _p3f1)
                        Next

                    End If
                End If
            End If

        Next
    End Sub

End Class
