' Adds up stake totals for each three-digit number in the L3up list, using the rows of the
' tb_lotto table in data_local, and sorts the list at the end. Each row gives a number, two price
' columns and a type. A '3 ตัวล่าง' row adds price_top to its own number. When its pay_status
' marks it for reversal, it also adds price_tote to every other order of its digits. A 'สาม ETC'
' row turns a short or long digit string into a set of three-digit numbers with no repeats, and
' each of them gets price_top. Totals are kept as text in the second column of L3up, and items are
' looked up by the number's integer value.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Media
Imports System.Management.ManagementObject
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets
Imports System.Net.Mime
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Makes one pass over every tb_lotto row and adds into the existing L3up totals rather than
    ''' resetting them. L3up must already hold one item per number from 000 to 999, in that order,
    ''' and each second column must start as numeric text.
    ''' </summary>
    Public Sub LOAD_SEMI_3UP()
        PanelEx1.Text = "3 ตัวล่างกลับเบิ้ล"


        ' data_local is read as a whole. Only rows whose type_lotto is one of the two accepted
        ' values affect L3up.
        Dim data_set As DataSet = data_local
        For i As Integer = 0 To data_set.Tables("tb_lotto").Rows.Count - 1
            Dim digit_lotto As String = CStr(data_set.Tables("tb_lotto").Rows(i).Item("number_dg"))
            Dim number_lotto As String = ""

            ' An empty price cell leaves its price at 0, so that row adds nothing through that
            ' column.
            Dim price_top As Decimal = 0
            Dim price_tote As Decimal = 0
            If data_set.Tables("tb_lotto").Rows(i).Item("price_top").ToString <> "" Then
                price_top = data_set.Tables("tb_lotto").Rows(i).Item("price_top")
            End If

            If data_set.Tables("tb_lotto").Rows(i).Item("price_tote").ToString <> "" Then
                price_tote = data_set.Tables("tb_lotto").Rows(i).Item("price_tote")
            End If

            ' GoTo tt2 jumps to the label just before Next, so rows of any other type are skipped,
            ' the same as Continue For.
            If Not (data_set.Tables("tb_lotto").Rows(i).Item("type_lotto").ToString = "3 ตัวล่าง" Or data_set.Tables("tb_lotto").Rows(i).Item("type_lotto").ToString = "สาม ETC") Then
                GoTo tt2
            ElseIf (data_set.Tables("tb_lotto").Rows(i).Item("type_lotto").ToString = "3 ตัวล่าง") Then

                ' A '3 ตัวล่าง' row needs exactly three characters, because the digit indexing
                ' below reads positions 0 to 2.
                If Not data_set.Tables("tb_lotto").Rows(i).Item("number_dg").ToString.Length = 3 Then
                    GoTo tt2
                End If
                If IsNumeric(data_set.Tables("tb_lotto").Rows(i).Item("number_dg")) Then

                    ' The integer value of the number is the item index. For example, '057' goes
                    ' to item 57. Its running total is parsed from text, increased and written
                    ' back.
                    L3up.Items(CInt(digit_lotto)).SubItems(1).Text = CDec(L3up.Items(CInt(digit_lotto)).SubItems(1).Text) + price_top
                End If
                'bot
                If data_set.Tables("tb_lotto").Rows(i).Item("pay_status").ToString = "กลับ" And price_tote <> 0 Then
                    Dim first As String
                    Dim second As String
                    Dim third As String
                    Dim count_same As Decimal = 0
                    Dim bsame As Boolean = False
                    first = digit_lotto(0)
                    second = digit_lotto(1)
                    third = digit_lotto(2)
                    ' Any repeated digit means fewer than six distinct orderings exist, so the
                    ' shorter path builds only three.
                    If first = second Or first = third Or second = third Then
                        bsame = True
                    End If
                    Dim arr_number_suib As New ArrayList
                    ' word always puts the odd digit first and the repeated digit twice after it.
                    ' For example, '212' has first = third, so word becomes second & first &
                    ' first, which is '122'. The three orders added are then '122', '212' and
                    ' '221'. When all three digits match, as in '111', all three entries equal the
                    ' row's own number. They are all skipped, so no price_tote is added.
                    If bsame = True Then
                        Dim word As String = ""
                        If first = second Then
                            word = third & first & first
                        ElseIf first = third Then
                            word = second & first & first
                        ElseIf (second = third) Then
                            word = first & second & second
                        End If
                        arr_number_suib.Add(word(0) & word(1) & word(2))
                        arr_number_suib.Add(word(1) & word(0) & word(2))
                        arr_number_suib.Add(word(2) & word(1) & word(0))
                    Else
                        ' With three different digits, all six orderings are distinct. For
                        ' example, '123' gives 123, 132, 213, 231, 312 and 321.
                        arr_number_suib.Add(first & second & third)
                        arr_number_suib.Add(first & third & second)
                        arr_number_suib.Add(second & first & third)
                        arr_number_suib.Add(second & third & first)
                        arr_number_suib.Add(third & first & second)
                        arr_number_suib.Add(third & second & first)
                    End If
                    ' The row's own number already received price_top above, so it is skipped.
                    ' Only the other orderings get price_tote.
                    For j As Integer = 0 To arr_number_suib.Count - 1
                        If arr_number_suib(j) = digit_lotto Then
                            Continue For
                        Else
                            L3up.Items(CInt(arr_number_suib(j))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_number_suib(j))).SubItems(1).Text) + price_tote
                        End If
                    Next
                End If
            ElseIf data_set.Tables("tb_lotto").Rows(i).Item("type_lotto").ToString = "สาม ETC" Then
                ' arr_number collects the three-digit strings for this row without repeats. Only
                ' price_top is added to them at the end, and price_tote is not used for this type.
                Dim arr_number As New ArrayList
                Dim int As Integer = 0
                ' If the length cannot be read, int stays 0. No branch below matches, so the row
                ' adds nothing.
                Try
                    int = data_set.Tables("tb_lotto").Rows(i).Item("number_dg").ToString.Length
                Catch ex As Exception
                End Try
                ' One digit matches every number from 000 to 999 that contains it in any position.
                ' For example, '7' gives 1000 − 729 = 271 numbers.
                If int = 1 Then
                    Dim [single] As String = data_set.Tables("tb_lotto").Rows(i).Item("number_dg")
                    For j As Integer = 0 To 999
                        If Format(j, "000").ToString.IndexOf([single]) <> -1 Then
                            Dim bfound As Boolean = False
                            For k As Integer = 0 To arr_number.Count - 1
                                If arr_number(k) = Format(j, "000").ToString Then
                                    bfound = True
                                    Exit For
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(Format(j, "000").ToString)
                            End If
                        End If
                    Next
                ElseIf int = 2 Then
                    Dim three_current As String = data_set.Tables("tb_lotto").Rows(i).Item("number_dg")
                    ' A doubled pair such as '55' is put into each of the three positions around a
                    ' free digit k: k55, 5k5 and 55k. The overlapping 555 is kept once, giving 10
                    ' + 9 + 9 = 28 numbers.
                    If three_current(0) = three_current(1) Then
                        For k As Integer = 0 To 9
                            arr_number.Add(k & three_current)
                        Next

                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current(0) & k & three_current(1) Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current(0) & k & three_current(1))
                            End If
                        Next
                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current & k Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current & k)
                            End If
                        Next
                    Else
                        ' Two different digits are placed the same way in both orders: first as
                        ' given, then swapped. For '12' this covers k12, 1k2, 12k, k21, 2k1 and
                        ' 21k. After repeats are dropped, that is every three-digit number
                        ' containing both 1 and 2, which comes to 54.
                        For k As Integer = 0 To 9
                            arr_number.Add(k & three_current)
                        Next
                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current(0) & k & three_current(1) Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current(0) & k & three_current(1))
                            End If
                        Next

                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current & k Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current & k)
                            End If
                        Next
                        ' The pair is swapped here so that the next three loops repeat the
                        ' placements for the reversed order.
                        three_current = three_current(1) & three_current(0)
                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = k & three_current Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(k & three_current)
                            End If
                        Next
                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current(0) & k & three_current(1) Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current(0) & k & three_current(1))
                            End If
                        Next

                        For k As Integer = 0 To 9
                            Dim bfound As Boolean = False
                            For l As Integer = 0 To arr_number.Count - 1
                                If arr_number(l) = three_current & k Then
                                    bfound = True
                                End If
                            Next
                            If Not bfound Then
                                arr_number.Add(three_current & k)
                            End If
                        Next
                    End If
                ElseIf int = 3 Then
                    Dim three_current As String = data_set.Tables("tb_lotto").Rows(i).Item("number_dg")
                    ' The k values 1 to 6 list every ordering of the three characters. The
                    ' duplicate check keeps only distinct ones, so '122' adds 3 numbers and '123'
                    ' adds 6.
                    For k As Integer = 1 To 6
                        Dim word As String = ""
                        If k = 1 Then
                            word = three_current
                        ElseIf k = 2 Then
                            word = three_current(0) & three_current(2) & three_current(1)
                        ElseIf k = 3 Then
                            word = three_current(1) & three_current(0) & three_current(2)
                        ElseIf k = 4 Then
                            word = three_current(1) & three_current(2) & three_current(0)
                        ElseIf k = 5 Then
                            word = three_current(2) & three_current(0) & three_current(1)
                        ElseIf k = 6 Then
                            word = three_current(2) & three_current(1) & three_current(0)
                        End If
                        Dim bfound As Boolean = False
                        For l As Integer = 0 To arr_number.Count - 1
                            If arr_number(l) = word Then
                                bfound = True
                            End If
                        Next
                        If Not bfound Then
                            arr_number.Add(word)
                        End If
                    Next
                ElseIf int >= 4 Then
                    ' For four or more characters, every ordered choice of three different
                    ' positions l, j and k gives one number. For example, '1234' gives 4 × 3 × 2 =
                    ' 24 numbers, and a string with repeated characters gives fewer after
                    ' duplicates are dropped.
                    Dim three_current As String = data_set.Tables("tb_lotto").Rows(i).Item("number_dg")
                    For l As Integer = 0 To three_current.Length - 1
                        Dim tmpst As String = ""
                        For j As Integer = 0 To three_current.Length - 1
                            ' Positions are tracked as decimal text. tmpst holds the positions
                            ' already chosen, so a position appearing in tmpst is not picked
                            ' again.
                            tmpst = l
                            Dim bhas As Boolean = False
                            For k As Integer = 0 To tmpst.Length - 1
                                If tmpst(k) = j.ToString Then
                                    bhas = True
                                End If
                            Next
                            If bhas = True Then
                                Continue For
                            Else
                                For k As Integer = 0 To three_current.Length - 1
                                    tmpst = l & j
                                    Dim bhas2 As Boolean = False
                                    For n As Integer = 0 To tmpst.Length - 1
                                        If tmpst(n) = k.ToString Then
                                            bhas2 = True
                                        End If
                                    Next
                                    If bhas2 Then
                                        Continue For
                                    Else
                                        tmpst &= k
                                        ' Each character of tmpst is a position written as a
                                        ' digit. It is turned back into an index so the character
                                        ' at that position of the original string can be read,
                                        ' building the three-character number.
                                        tmpst = three_current.Chars(tmpst(0).ToString) & three_current.Chars(tmpst(1).ToString) & three_current.Chars(tmpst(2).ToString)
                                        Dim bfound As Boolean = False
                                        For n As Integer = 0 To arr_number.Count - 1
                                            If arr_number(n) = tmpst Then
                                                bfound = True
                                            End If
                                        Next
                                        If bfound Then
                                            Continue For
                                        Else
                                            arr_number.Add(tmpst)
                                        End If
                                    End If

                                Next
                            End If
                        Next
                    Next
                End If
                ' Each number collected for this row gets the row's price_top added to its total.
                ' An empty arr_number, such as when int is 0, changes nothing.
                For l As Integer = 0 To arr_number.Count - 1
                    L3up.Items(CInt(arr_number(l))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_number(l))).SubItems(1).Text) + price_top
                Next
            End If
tt2:
        Next


        ' Sort runs only once, after every row has been added into L3up.
        Sort(L3up)
    End Sub
End Class
