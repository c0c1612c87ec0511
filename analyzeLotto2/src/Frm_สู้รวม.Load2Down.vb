' Adds amounts from the my_lotto table of the shared data_local dataset to the second column of
' the L2down list, whose items are found by position, so the item at index 37 belongs to the
' number 37. Load2Down walks every row and keeps only rows whose TYPE_NUMBER has two characters
' and whose TYPE is L2DS, or L3DS with LOT_DESC ลอย. It adds the UNDERWIN amount to the item for
' the number itself, and when AWAYWIN is filled it adds the AWAYWIN amount to the item for the
' reversed digits. L2down must already hold an item at every index reached, with numeric text in
' its second column, because each update converts that text to Decimal before adding to it. Sort
' is called on L2down once, after all rows have been added.
Imports DevComponents.DotNetBar
Imports System.ServiceProcess
Imports System.Management
Imports MySql.Data.MySqlClient

Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Load2Down()
        PanelEx1.Text = "2 ตัวล่าง"
        ' Rows are read in table order, and each one only adds to totals, so running this twice on
        ' the same list counts every amount twice.
        For i As Integer = 0 To data_local.Tables("my_lotto").Rows.Count - 1
            Dim show As String = data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER")
            Dim show_Double As String = ""
            Dim show_Win As Decimal = 0
            Dim show_Under As Decimal = 0
            ' ToString of an empty or DBNull cell gives "", so a missing amount leaves show_Win or
            ' show_Under at 0 rather than failing in CDec.
            If data_local.Tables("my_lotto").Rows(i)("UNDERWIN").ToString() <> "" Then

                show_Win = CDec(data_local.Tables("my_lotto").Rows(i)("UNDERWIN"))
            End If
            If data_local.Tables("my_lotto").Rows(i)("AWAYWIN").ToString() <> "" Then
                show_Under = CDec(data_local.Tables("my_lotto").Rows(i)("AWAYWIN"))
            End If

            ' Rows whose TYPE_NUMBER does not have exactly two characters add nothing at all.
            If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().Length = 2 Then

                ' Only L2DS and L3DS rows go on; every other TYPE is skipped.
                If data_local.Tables("my_lotto").Rows(i)("TYPE").ToString() <> "L2DS" And data_local.Tables("my_lotto").Rows(i)("TYPE").ToString() <> "L3DS" Then
                    Continue For
                End If
                ' An L3DS row counts only when LOT_DESC is ลอย.
                If data_local.Tables("my_lotto").Rows(i)("TYPE").ToString() = "L3DS" And data_local.Tables("my_lotto").Rows(i)("LOT_DESC").ToString() <> "ลอย" Then
                    Continue For
                End If
                ' For an L3DS ลอย row the AWAYWIN amount becomes the straight amount and nothing
                ' is left for the reversed number, so a reversed key built below adds 0.
                If data_local.Tables("my_lotto").Rows(i)("TYPE").ToString() = "L3DS" And data_local.Tables("my_lotto").Rows(i)("LOT_DESC").ToString() = "ลอย" Then
                    show_Win = show_Under
                    show_Under = 0
                End If


                ' A reversed key is built only when AWAYWIN has a value and the text holds neither
                ' บน nor กลับ.
                If data_local.Tables("my_lotto").Rows(i)("AWAYWIN").ToString() <> "" And data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().IndexOf("บน") = -1 And data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().IndexOf("กลับ") = -1 Then
                    ' The two characters are swapped, character 1 and then character 0, so "37"
                    ' gives "73" and "55" gives "55", which adds the AWAYWIN amount to the same
                    ' item again.
                    show_Double = data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1) & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0)
                End If
                If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString() = "วิ่งบน" Then
                    ' CInt reads "3." as 3, so this list stands for the ten items at indexes 0 to
                    ' 9.
                    Dim arr As ArrayList = New ArrayList
                    arr.Add("0.")
                    arr.Add("1.")
                    arr.Add("2.")
                    arr.Add("3.")
                    arr.Add("4.")
                    arr.Add("5.")
                    arr.Add("6.")
                    arr.Add("7.")
                    arr.Add("8.")
                    arr.Add("9.")

                    For a As Integer = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(a))).SubItems(1).Text = CType(L2down.Items(CInt(arr(a))).SubItems(1).Text, Decimal) + show_Win
                    Next

                ElseIf data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().IndexOf("บน") = 0 Then
                    ' Keys here put a fixed prefix before character 1 of TYPE_NUMBER.
                    Dim arr As ArrayList = New ArrayList
                    arr.Add("บน" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("บ" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("บนเต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("บนโต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("เต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("โต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("3โต๊" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("6โต๊" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("ปักเต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    arr.Add("ปักโต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(1))
                    For a As Integer = 0 To arr.Count - 1
                        ' The IsNumeric check keeps CInt away from keys that are not numbers, so
                        ' only keys that read as a number add show_Win.
                        If IsNumeric(arr(a)) Then
                            L2down.Items(CInt(arr(a))).SubItems(1).Text = CType(L2down.Items(CInt(arr(a))).SubItems(1).Text, Decimal) + show_Win
                        End If
                    Next
                ElseIf data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().IndexOf("บน") = 1 Then
                    ' Keys here put character 0 of TYPE_NUMBER before each fixed suffix.
                    Dim arr As ArrayList = New ArrayList
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บน")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บ")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บนเต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บนโต๊ด")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "เต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "โต๊ด")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "3โต๊")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "6โต๊")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "ปักเต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "ปักโต๊ด")
                    For a As Integer = 0 To arr.Count - 1
                        ' There is no IsNumeric check here, unlike the prefix branch, so CInt
                        ' needs every key to read as an integer.
                        L2down.Items(CInt(arr(a))).SubItems(1).Text = CType(L2down.Items(CInt(arr(a))).SubItems(1).Text, Decimal) + show_Win
                    Next

                ElseIf data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString().IndexOf("กลับ") <> -1 Then

                    ' The first ten keys match the suffix branch above, and the checks below add
                    ' the same prefixes in front of character 0.
                    Dim arr As ArrayList = New ArrayList
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บน")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บ")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บนเต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "บนโต๊ด")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "เต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "โต๊ด")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "3โต๊")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "6โต๊")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "ปักเต็ง")
                    arr.Add(data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) & "ปักโต๊ด")
                    ' A single Char is compared with each prefix as text, so a prefixed key is
                    ' left out only when character 0 is the same text as that prefix, which with
                    ' one character can happen only for บ.
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "บน" Then
                        arr.Add("บน" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "บ" Then
                        arr.Add("บ" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "บนเต็ง" Then
                        arr.Add("บนเต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "บนโต๊ด" Then
                        arr.Add("บนโต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "เต็ง" Then
                        arr.Add("เต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "โต๊ด" Then
                        arr.Add("โต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "3โต๊" Then
                        arr.Add("3โต๊" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "6โต๊" Then
                        arr.Add("6โต๊" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "ปักเต็ง" Then
                        arr.Add("ปักเต็ง" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    If data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0) <> "ปักโต๊ด" Then
                        arr.Add("ปักโต๊ด" & data_local.Tables("my_lotto").Rows(i)("TYPE_NUMBER").ToString()(0))
                    End If
                    ' Each key built above is passed to CInt with no IsNumeric check, the same as
                    ' in the suffix branch.
                    For a As Integer = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(a))).SubItems(1).Text = CType(L2down.Items(CInt(arr(a))).SubItems(1).Text, Decimal) + show_Win
                    Next

                Else
                    ' A plain number takes this path: for "37" with UNDERWIN 50, item 37 gains 50;
                    ' "05" reads as 5, so numbers with a leading zero land on items 0 to 9.
                    If IsNumeric(show) Then
                        L2down.Items(CType(show, Integer)).SubItems(1).Text = CType(L2down.Items(CType(show, Integer)).SubItems(1).Text, Decimal) + show_Win

                    End If
                End If


                ' If "37" also has AWAYWIN 20, show_Double is "73" and item 73 gains 20; for L3DS
                ' ลอย rows show_Under was set to 0, so that item gains nothing.
                If show_Double <> "" Then
                    If IsNumeric(show_Double) Then
                        L2down.Items(CType(show_Double, Integer)).SubItems(1).Text = CType(L2down.Items(CType(show_Double, Integer)).SubItems(1).Text, Decimal) + show_Under
                    End If
                End If
            End If
        Next
        ' Every update above finds items by position, so if Sort reorders L2down, running it
        ' inside the loop would break that lookup; here it runs once, after all rows.
        Call Sort(L2down)


    End Sub
End Class
