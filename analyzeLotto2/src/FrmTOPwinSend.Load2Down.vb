' Totals the two-digit stakes from the rows of the DataIxvoNo table in data_local into the L2down
' list, where the item at index n holds the running total for the number n. Each row that
' qualifies adds its first stake (numfirst_top) to the number in typeTotal_top, or to every number
' an x or X pattern matches. It adds its second stake (numlast_top) to the reversed number. Totals
' are kept as text in the second column and reparsed with CDec on each addition, so L2down must
' already hold numeric text in an item for each number a row can name, up to 99. Sort runs once,
' after every row is summed.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Only adds to the totals and never resets them, so calling it twice without reloading L2down
    ''' counts each row twice.
    ''' </summary>
    Sub Load2Down()
        ' Sets the notice shown on the panel; it has no effect on the totals.
        PanelEx1.Text = "ประกาศ!! ระบบเฉพาะเรียกยอดล่าสุดเท่านั้น การปิดส่วนเลขอั้นปิดส่วนเลขอั้นเท่านั้น  ไม่นำโพย ไม่ปิดหน้าเกิน ไม่ปิดเกินตัว  ยอดสรุปทุกอย่างพิจารณาเลขอั้นไปใส่บน 9 อย่างเปิดมาได้  สามารถกำหนดเองได้  หากต้องการกำหนดอะไรเพิ่มเติมต้องโทเรียกยอวะ(ต้น  555 01234) ดู ..."
        With data_local

            ' Each row only adds to a total, so the order of the rows does not change the sums
            ' that reach the sort.
            For j = 0 To .Tables("DataIxvoNo").Rows.Count - 1

                Dim I As String = .Tables("DataIxvoNo").Rows(j)("typeTotal_top") 'AS หวย 2 ตัว

                Dim Inv As String = ""
                ' Xv is the stake added to the pattern's own numbers, and Xy is the stake added to
                ' the reversed number.
                Dim Xv As Decimal = Decimal.Zero
                Dim Xy As Decimal = Decimal.Zero

                ' An empty cell leaves its stake at zero. A row with no first stake still adds its
                ' second stake to the reversed number.
                If Not .Tables("DataIxvoNo").Rows(j)("numfirst_top").ToString = "" Then Xv = .Tables("DataIxvoNo").Rows(j)("numfirst_top")
                If Not .Tables("DataIxvoNo").Rows(j)("numlast_top").ToString = "" Then Xy = .Tables("DataIxvoNo").Rows(j)("numlast_top")

                ' Only two-character patterns count here. Any other row is passed over whole,
                ' stakes included.
                If .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.Length = 2 Then

                    ' Only rows whose send_data is "2L" or "2" belong in this list.
                    If Not .Tables("DataIxvoNo").Rows(j)("send_data").ToString = "2L" And
                            Not .Tables("DataIxvoNo").Rows(j)("send_data").ToString = "2" Then
                        Continue For
                    End If
                    ' A "2" row counts only when its type_number is "digit".
                    If .Tables("DataIxvoNo").Rows(j)("send_data").ToString = "2" And Not .Tables("DataIxvoNo").Rows(j)("type_number").ToString = "digit" Then
                        Continue For
                    End If
                    ' For such a row the second stake becomes the only stake. For "45" with stakes
                    ' 10 and 20, 20 goes to 45 and 0 goes to 54.
                    If .Tables("DataIxvoNo").Rows(j)("send_data").ToString = "2" And .Tables("DataIxvoNo").Rows(j)("type_number").ToString = "digit" Then
                        Xv = Xy
                        Xy = Decimal.Zero
                    End If

                    ' Reverses plain numbers for the second stake, for example "37" gives "73".
                    ' Patterns with an "x" or an "X" get no reversed entry.
                    If Not .Tables("DataIxvoNo").Rows(j)("numlast_top").ToString = "" And .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.IndexOf("x") = -1 And .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.IndexOf("X") = -1 Then Inv = .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1) & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0)

                    If .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString = "ลาก" Then
                        Dim ListNumber1 As ArrayList = New ArrayList
                        ListNumber1.Add("00")
                        ListNumber1.Add("01")
                        ListNumber1.Add("02")
                        ListNumber1.Add("03")
                        ListNumber1.Add("04")
                        ListNumber1.Add("05")
                        ListNumber1.Add("06")
                        ListNumber1.Add("07")
                        ListNumber1.Add("08")
                        ListNumber1.Add("09")
                        For n = 0 To ListNumber1.Count - 1
                            L2down.Items(CInt(ListNumber1.Item(n))).SubItems(1).Text = CDec(L2down.Items(CInt(ListNumber1.Item(n))).SubItems(1).Text) + Xv
                        Next

                    ' An "x" in first place runs through every tens digit: "x7" adds the first
                    ' stake to 07, 17 and so on up to 97.
                    ElseIf .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.IndexOf("x") = 0 Then
                        Dim ListNumber2 As ArrayList = New ArrayList
                        ListNumber2.Add("0" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("1" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("2" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("3" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("4" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("5" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("6" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("7" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("8" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ListNumber2.Add("9" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(1))
                        ' CInt turns "07" into 7, which is the item index for that number.
                        For n = 0 To ListNumber2.Count - 1
                            L2down.Items(CInt(ListNumber2.Item(n))).SubItems(1).Text = CDec(L2down.Items(CInt(ListNumber2.Item(n))).SubItems(1).Text) + Xv
                        Next
                    ' An "x" in second place runs through every units digit: "3x" adds the first
                    ' stake to 30 through 39.
                    ElseIf .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.IndexOf("x") = 1 Then

                        Dim ListNumber2 As ArrayList = New ArrayList
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "0")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "1")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "2")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "3")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "4")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "5")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "6")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "7")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "8")
                        ListNumber2.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "9")
                        For n = 0 To ListNumber2.Count - 1
                            L2down.Items(CInt(ListNumber2.Item(n))).SubItems(1).Text = CDec(L2down.Items(CInt(ListNumber2.Item(n))).SubItems(1).Text) + Xv
                        Next

                    ElseIf Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString.IndexOf("X") = -1 Then
                        ' An "X" after a digit, such as "5X", spreads over the 19 numbers holding it.
                        ' The digit in first place gives ten numbers, d0 to d9.
                        Dim Listn As ArrayList = New ArrayList
                        ' These ten entries put the digit first. The block below adds the ten with
                        ' the digit second.
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "0")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "1")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "2")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "3")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "4")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "5")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "6")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "7")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "8")
                        Listn.Add(.Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) & "9")

                        ' Each check skips the double, such as 55 for "5X", so it is counted once
                        ' and not twice.
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "0" Then Listn.Add("0" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "1" Then Listn.Add("1" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "2" Then Listn.Add("2" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "3" Then Listn.Add("3" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "4" Then Listn.Add("4" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "5" Then Listn.Add("5" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "6" Then Listn.Add("6" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "7" Then Listn.Add("7" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "8" Then Listn.Add("8" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        If Not .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0) = "9" Then Listn.Add("9" & .Tables("DataIxvoNo").Rows(j)("typeTotal_top").ToString()(0))
                        ' The first stake goes once to each collected number. Because the pattern
                        ' holds an X, Inv stays empty and the second stake is not used.
                        For n = 0 To Listn.Count - 1
                            L2down.Items(CInt(Listn.Item(n))).SubItems(1).Text = CDec(L2down.Items(CInt(Listn.Item(n))).SubItems(1).Text) + Xv
                        Next

                    Else
                        ' A plain pair such as "07" goes to item 7. A pair that is not numeric is
                        ' skipped by the IsNumeric check.
                        If IsNumeric(I) Then L2down.Items(CInt(I)).SubItems(1).Text = CDec(L2down.Items(CInt(I)).SubItems(1).Text) + Xv
                    End If

                    ' Inv is set only for plain pairs that have a second stake. A double such as
                    ' "33" reverses to itself, so both stakes land on item 33.
                    If Not Inv = "" Then
                        If IsNumeric(Inv) Then
                            L2down.Items(CInt(Inv)).SubItems(1).Text = CDec(L2down.Items(CInt(Inv)).SubItems(1).Text) + Xy
                        End If
                    End If

                End If

            Next
        End With
        ' Sorting follows the whole loop so that it works on the final totals.
        Sort(L2down)
    End Sub
End Class
