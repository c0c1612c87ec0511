' Builds three running-total views (three-digit bottom, two-digit tod and three-digit tod) from
' the rows of the "data" table in data_local, each time writing into a list view whose item index
' equals the numeric value of the bet number. Each Load method sets the panel caption, walks every
' row once, picks rows by number length, group_number_id and name, and adds a price to the total
' text in SubItems(1) of the matching item. The list must already hold a parseable number in that
' column for every index reached, because each addition reads it back with CDec. Each method
' finishes by passing its list to Sort.
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' These markers hold their own names as text and are compared with the group_number_id and
    ''' name columns to choose how a row is priced.
    ''' </summary>
    Private ReadOnly special_three_fantay As String = NameOf(special_three_fantay)
    Private ReadOnly special_three_left As String = NameOf(special_three_left)
    Private ReadOnly special_three_silp As String = NameOf(special_three_silp)
    Private ReadOnly special_three_two_silp_crystal As String = NameOf(special_three_two_silp_crystal)
    Private ReadOnly special_two_silp As String = NameOf(special_two_silp)

    Public Sub Load3Down()

        PanelEx1.Text = "ล่าง 3 ตัว"

        Dim dataCenter As DataSet = data_local
        For i As Integer = 0 To dataCenter.Tables("data").Rows.Count - 1
            Dim number As String = dataCenter.Tables("data").Rows(i).Item("number")
            Dim total As String = ""
            Dim price3 As Decimal = 0, price2 As Decimal = 0
            ' A null column gives an empty string from ToString, so a missing price stays 0
            ' instead of failing the conversion.
            If dataCenter.Tables("data").Rows(i).Item("price3").ToString <> "" Then price3 = dataCenter.Tables("data").Rows(i).Item("price3")
            If dataCenter.Tables("data").Rows(i).Item("price2").ToString <> "" Then price2 = dataCenter.Tables("data").Rows(i).Item("price2")
            'ถ้าไม่ใช่ 3 ตัว
            If dataCenter.Tables("data").Rows(i).Item("number").ToString.Length <> 3 Then
            Else
                ' A three-digit row goes on only if its group is special_three_left or its name is
                ' special_three_fantay. All other rows are skipped.
                If dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString <> special_three_left Then
                    If dataCenter.Tables("data").Rows(i).Item("name").ToString <> special_three_fantay Then Continue For
                End If

                If IsNumeric(dataCenter.Tables("data").Rows(i).Item("number")) And dataCenter.Tables("data").Rows(i).Item("name").ToString <> special_three_fantay Then
                    ' Rows other than the fantay kind add price3 to their own number, for example
                    ' "045" adds to item 45.
                    L3down.Items(CInt(number)).SubItems(1).Text = CDec(L3down.Items(CInt(number)).SubItems(1).Text) + price3
                End If

                ' For a silp row with a nonzero price2, price2 is spread to the other arrangements
                ' of the same three digits.
                If IsNumeric(number) And dataCenter.Tables("data").Rows(i).Item("name").ToString = special_three_silp And price2 <> 0 Then
                    Dim c, c1, c2 As String

                    Dim sct As Boolean = False

                    c = number(0) : c1 = number(1) : c2 = number(2)

                    ' Any repeated digit means there are only three distinct arrangements instead
                    ' of six.
                    If c = c1 Or c = c2 Or c1 = c2 Then sct = True

                    Dim groups As New ArrayList
                    If sct = True Then 'ต้องชุด 2 ซ้อน
                        Dim dd As String = ""
                        'หาเลขซ้ำ
                        If c = c1 Then
                            ' dd is rebuilt as the odd digit followed by the pair, so the three
                            ' swaps below give every arrangement once, for example "121" gives dd
                            ' "211" and then 211, 121 and 112.
                            dd = c2 & c & c
                        ElseIf c = c2 Then
                            dd = c1 & c & c
                        ElseIf c1 = c2 Then
                            dd = c & c1 & c1
                        End If
                        groups.Add(dd(0) & dd(1) & dd(2))
                        groups.Add(dd(1) & dd(0) & dd(2))
                        groups.Add(dd(2) & dd(1) & dd(0))
                    Else 'ชุดหก

                        ' With three different digits, all six orderings are listed, for example
                        ' "123" gives 123, 132, 213, 231, 312 and 321.
                        groups.Add(c & c1 & c2)
                        groups.Add(c & c2 & c1)
                        groups.Add(c1 & c & c2)
                        groups.Add(c1 & c2 & c)
                        groups.Add(c2 & c & c1)
                        groups.Add(c2 & c1 & c)

                    End If

                    For j As Integer = 0 To groups.Count - 1
                        ' The number itself is skipped because it already received price3 above.
                        ' For "777", all entries equal the number, so nothing is added.
                        If groups(j) = number Then
                        Else
                            L3down.Items(CInt(groups(j))).SubItems(1).Text = CDec(L3down.Items(CInt(groups(j))).SubItems(1).Text) + price2
                        End If
                    Next
                End If

                ' Fantay rows never take price3. Instead they add price2 to their own number.
                If IsNumeric(number) And dataCenter.Tables("data").Rows(i).Item("name").ToString = special_three_fantay And price2 <> 0 Then L3down.Items(CInt(number)).SubItems(1).Text = CDec(L3down.Items(CInt(number)).SubItems(1).Text) + price2
            End If
        Next
        Sort(L3down)

    End Sub
    Public Sub Load2Tod()

        PanelEx1.Text = "2 ตัว"
        Dim dataCenter As DataSet = data_local
        For i As Integer = 0 To dataCenter.Tables("data").Rows.Count - 1
            Dim number As String = dataCenter.Tables("data").Rows(i).Item("number")
            Dim total As String = ""
            Dim price As Decimal = 0, price_2sub As Decimal = 0
            If dataCenter.Tables("data").Rows(i).Item("price3").ToString <> "" Then price = dataCenter.Tables("data").Rows(i).Item("price3")
            If dataCenter.Tables("data").Rows(i).Item("price2").ToString <> "" Then price_2sub = dataCenter.Tables("data").Rows(i).Item("price2")
            'ถ้าไม่ใช่ 2ตัว
            If dataCenter.Tables("data").Rows(i).Item("number").ToString.Length <> 2 Then
            Else
                'ถ้าเลขชุดนี้
                If dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString <> special_two_silp Then
                ElseIf IsNumeric(number) Then
                    ' The two-digit number is passed through SortString before it is used as the
                    ' item index. The amount added comes from the price3 column.
                    number = SortString(number)
                    L2tod.Items(CInt(number)).SubItems(1).Text = CDec(L2tod.Items(CInt(number)).SubItems(1).Text) + price
                End If


            End If
        Next
        Sort(L2tod)

    End Sub
    Public Sub Load3Tod()

        PanelEx1.Text = "3 ตัว"
        Dim dataCenter As DataSet = data_local
        For i As Integer = 0 To dataCenter.Tables("data").Rows.Count - 1
            Dim number As String = dataCenter.Tables("data").Rows(i).Item("number")
            Dim total As String = ""
            Dim price As Decimal = 0, price_2sub As Decimal = 0
            If dataCenter.Tables("data").Rows(i).Item("price3").ToString <> "" Then price = dataCenter.Tables("data").Rows(i).Item("price3")
            If dataCenter.Tables("data").Rows(i).Item("price2").ToString <> "" Then price_2sub = dataCenter.Tables("data").Rows(i).Item("price2")
            'ถ้าไม่ใช่ 3ตัว
            If dataCenter.Tables("data").Rows(i).Item("number").ToString.Length < 3 Then
            Else
                'ถ้าเลขชุดนี้ 
                If dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString <> special_two_silp And dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString <> special_three_two_silp_crystal Then
                ElseIf dataCenter.Tables("data").Rows(i).Item("number").ToString.Length = 3 Then
                    'แถม ถ้าเลข ชุดมังกรคริสตัล
                    If dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString = special_three_two_silp_crystal And dataCenter.Tables("data").Rows(i).Item("name").ToString = "ตรง" Then
                        ' A crystal row named "ตรง" adds the price2 column to its item, not
                        ' price3.
                        If IsNumeric(number) Then
                            number = SortString(number)
                            L3tod.Items(CInt(number)).SubItems(1).Text = CDec(L3tod.Items(CInt(number)).SubItems(1).Text) + price_2sub
                        End If
                    Else
                        ' A three-digit special_two_silp row adds the price3 column instead.
                        If dataCenter.Tables("data").Rows(i).Item("group_number_id").ToString = special_two_silp Then
                            If IsNumeric(number) Then
                                number = SortString(number)
                                L3tod.Items(CInt(number)).SubItems(1).Text = CDec(L3tod.Items(CInt(number)).SubItems(1).Text) + price
                            End If
                        End If
                    End If
                ElseIf IsNumeric(number) Then
                    ' Numbers longer than three digits are split into every three-digit choice of
                    ' their positions. Each choice has its digits sorted and is kept once.
                    Dim groups As New ArrayList
                    Dim str As String = number

                    For j As Integer = 0 To str.Length - 1
                        Dim tmp As String = ""
                        For k As Integer = 0 To str.Length - 1
                            ' tmp holds the positions used so far as digit characters, so k is
                            ' accepted only when it differs from j.
                            tmp = j
                            Dim eq As Boolean = False
                            For l As Integer = 0 To tmp.Length - 1
                                If tmp(l) = k.ToString Then eq = True
                            Next

                            If eq = False Then
                                For m As Integer = 0 To str.Length - 1
                                    ' The same test on j and k picks a third position m different
                                    ' from both.
                                    tmp = j & k
                                    Dim eq2 As Boolean = False
                                    For l As Integer = 0 To tmp.Length - 1
                                        If tmp(l) = m.ToString Then eq2 = True
                                    Next

                                    If eq2 = False Then
                                        tmp = tmp & m
                                        ' The three position digits are turned back into indexes
                                        ' into str to pick the actual digits.
                                        tmp = str(tmp(0).ToString) & str(tmp(1).ToString) & str(tmp(2).ToString)
                                        Dim ff(2) As String
                                        ff(0) = tmp(0) : ff(1) = tmp(1) : ff(2) = tmp(2)
                                        ' Sorting the digits makes arrangements of the same digits
                                        ' produce the same key, so they collapse into one group.
                                        Array.Sort(ff)
                                        tmp = ""
                                        For Each x In ff
                                            tmp = tmp & x
                                        Next
                                        Dim bb As Boolean = False
                                        ' A linear scan keeps groups free of duplicates. For
                                        ' "1123" the four position triples give 112, 113, 123 and
                                        ' 123 again, so three groups remain.
                                        For v As Integer = 0 To groups.Count - 1
                                            If groups(v) = tmp Then
                                                bb = True
                                            End If
                                        Next
                                        If bb = False Then
                                            groups.Add(tmp)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next
                    For k As Integer = 0 To groups.Count - 1
                        Dim No As String = groups(k)
                        ' The price is divided evenly across the groups and rounded to a whole
                        ' number by Convert.ToInt32. For "1234" with price 10, the four groups
                        ' each get 10/4 = 2.5, which rounds to 2, so 8 in total is added.
                        L3tod.Items(CInt(No)).SubItems(1).Text = CDec(L3tod.Items(CInt(No)).SubItems(1).Text) + Convert.ToInt32(price / groups.Count)
                    Next
                End If
            End If
        Next
        Sort(L3tod)
    End Sub

End Class
