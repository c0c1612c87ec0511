' Tallies two-digit amounts from the rows of the first table in data_local into the L2down list,
' whose item at index n stands for the number n and whose second column holds a running decimal
' total kept as text. Load2Down reads each row's du pattern and its mb_d2 and mb_r2 amounts. It
' expands the pattern into the numbers it covers, adds the mb_d2 amount to each of them and adds
' the mb_r2 amount to the reversed number. It calls Sort on the list once every row is in. Before
' the call, L2down must hold at least 100 items with numeric text in the second column, because
' totals are read back with CDec and added to.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Totals build on whatever L2down already shows, so running this twice without resetting the
    ''' list counts each row twice.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = "สถิติสองตัวล่าง"
        ' Rows are handled in table order, and each one can add to several items; nothing is
        ' cleared between rows.
        For i As Integer = 0 To data_local.Tables(0).Rows.Count - 1
            ' CStr gives the raw pattern used only by the final exact-number branch; the branches
            ' above read du from the row again.
            Dim _2che As String = CStr(data_local.Tables(0).Rows(i).Item("du"))
            Dim _2la As String = ""
            ' Both amounts start at zero, so an empty mb_d2 or mb_r2 column adds nothing; a
            ' non-empty value is converted implicitly to Decimal.
            Dim mny_2_top As Decimal = 0, mny_2_low As Decimal = 0
            If data_local.Tables(0).Rows(i).Item("mb_d2").ToString <> "" Then
                mny_2_top = data_local.Tables(0).Rows(i).Item("mb_d2")
            End If
            If data_local.Tables(0).Rows(i).Item("mb_r2").ToString <> "" Then
                mny_2_low = data_local.Tables(0).Rows(i).Item("mb_r2")
            End If

            ' Only two-character patterns count, and of those only rows whose typelotto_id is 780
            ' or 424; any other row leaves _2la empty and so adds nothing at all.
            If data_local.Tables(0).Rows(i).Item("du").ToString.Length <> 2 Then
            ElseIf data_local.Tables(0).Rows(i).Item("typelotto_id").ToString = "780" Or data_local.Tables(0).Rows(i).Item("typelotto_id").ToString = "424" Then
                ' For type 424 only playtype_id 966 is counted, and the other play types of that
                ' type are skipped.
                If data_local.Tables(0).Rows(i).Item("typelotto_id").ToString = "424" And data_local.Tables(0).Rows(i).Item("playtype_id").ToString <> "966" Then
                Else
                    ' For 424 with play type 966 the mb_r2 amount moves into the top amount and
                    ' the low amount becomes zero, so it lands on the pattern's own numbers. For
                    ' example, du 37 with mb_r2 50 adds 50 to item 37 and 0 to item 73.
                    If data_local.Tables(0).Rows(i).Item("typelotto_id").ToString = "424" And data_local.Tables(0).Rows(i).Item("playtype_id").ToString = "966" Then
                        mny_2_top = mny_2_low
                        mny_2_low = 0
                    End If
                    ' The reversed number is set only when mb_r2 has a value and du holds neither
                    ' a lowercase x nor a comma. For du 37 it becomes 73, and a double such as 44
                    ' reverses to itself, so that item gets both amounts.
                    If data_local.Tables(0).Rows(i).Item("mb_r2").ToString <> "" And data_local.Tables(0).Rows(i).Item("du").ToString.IndexOf("x") = -1 And data_local.Tables(0).Rows(i).Item("du").ToString.IndexOf(",") = -1 Then
                        _2la = data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1) & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)
                    End If
                    ' The pattern XY is expanded to the ten doubles 00, 11 and so on up to 99,
                    ' each getting the top amount.
                    If data_local.Tables(0).Rows(i).Item("du").ToString = "XY" Then
                        Dim _list2down As New ArrayList
                        _list2down.Add("00")
                        _list2down.Add("11")
                        _list2down.Add("22")
                        _list2down.Add("33")
                        _list2down.Add("44")
                        _list2down.Add("55")
                        _list2down.Add("66")
                        _list2down.Add("77")
                        _list2down.Add("88")
                        _list2down.Add("99")
                        For a As Integer = 0 To _list2down.Count - 1
                            ' CInt turns a two-digit string such as 07 into index 7, which is why
                            ' item n of L2down must be the row for number n.
                            L2down.Items(CInt(_list2down(a))).SubItems(1).Text = CDec(L2down.Items(CInt(_list2down(a))).SubItems(1).Text) + mny_2_top
                        Next
                    ElseIf data_local.Tables(0).Rows(i).Item("du").ToString.IndexOf("x") = 0 Then
                        ' An x in first place fixes the units digit and varies the tens. For
                        ' example, x5 gives 85, 95, 05, 15 through 75, ten numbers in all;
                        ' starting at 8 only sets the order of the additions.
                        Dim _list2down As New ArrayList
                        _list2down.Add("8" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("9" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("0" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("1" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("2" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("3" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("4" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("5" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("6" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        _list2down.Add("7" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(1))
                        For a As Integer = 0 To _list2down.Count - 1
                            L2down.Items(CInt(_list2down(a))).SubItems(1).Text = CDec(L2down.Items(CInt(_list2down(a))).SubItems(1).Text) + mny_2_top
                        Next
                    ElseIf data_local.Tables(0).Rows(i).Item("du").ToString.IndexOf("x") = 1 Then
                        ' An x in second place fixes the tens digit instead, so 5x gives 58, 59
                        ' and 50 through 57, which is every number from 50 to 59.
                        Dim _list2down As New ArrayList
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "8")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "9")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "0")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "1")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "2")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "3")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "4")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "5")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "6")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "7")
                        For a As Integer = 0 To _list2down.Count - 1
                            L2down.Items(CInt(_list2down(a))).SubItems(1).Text = CDec(L2down.Items(CInt(_list2down(a))).SubItems(1).Text) + mny_2_top
                        Next
                    ElseIf data_local.Tables(0).Rows(i).Item("du").ToString.IndexOf(",") <> -1 Then
                        ' A comma makes the first character count in either place: the ten numbers
                        ' starting with it come first, and the numbers ending with it are added
                        ' below.
                        Dim _list2down As New ArrayList
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "8")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "9")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "0")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "1")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "2")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "3")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "4")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "5")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "6")
                        _list2down.Add(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0) & "7")

                        ' Each check below skips the entry that the first list already added, so
                        ' the double is counted once. For example, "3," covers 30 to 39, then 03,
                        ' 13, 23, 43 to 93, and 33 only once.
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "8" Then
                            _list2down.Add("8" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "9" Then
                            _list2down.Add("9" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "0" Then
                            _list2down.Add("0" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "1" Then
                            _list2down.Add("1" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "2" Then
                            _list2down.Add("2" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "3" Then
                            _list2down.Add("3" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "4" Then
                            _list2down.Add("4" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "5" Then
                            _list2down.Add("5" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "6" Then
                            _list2down.Add("6" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If
                        If CStr(data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0)) <> "7" Then
                            _list2down.Add("7" & data_local.Tables(0).Rows(i).Item("du").ToString.Chars(0))
                        End If

                        ' Each covered number appears once in the list, so each gets the top
                        ' amount once.
                        For a As Integer = 0 To _list2down.Count - 1
                            L2down.Items(CInt(_list2down(a))).SubItems(1).Text = CDec(L2down.Items(CInt(_list2down(a))).SubItems(1).Text) + mny_2_top
                        Next
                    Else
                        ' Any other two-character pattern is taken as one exact number, and a
                        ' pattern that is not numeric adds nothing.
                        If IsNumeric(_2che) Then
                            L2down.Items(CInt(_2che)).SubItems(1).Text = CDec(L2down.Items(CInt(_2che)).SubItems(1).Text) + mny_2_top
                        End If
                    End If
                End If
            End If

            ' The reversed number gets the low amount after the pattern's own numbers have their
            ' top amount; an empty or non-numeric _2la, such as YX from the XY pattern, is
            ' skipped.
            If _2la <> "" Then
                If IsNumeric(_2la) Then L2down.Items(CInt(_2la)).SubItems(1).Text = CDec(L2down.Items(CInt(_2la)).SubItems(1).Text) + mny_2_low
            End If
        Next
        ' Sort runs only after every row is totalled, because the updates above find each number
        ' by its position and rely on L2down still being in numeric order while they run.
        Sort(L2down)
    End Sub

End Class
