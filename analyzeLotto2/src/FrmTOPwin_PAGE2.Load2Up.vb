' Totals two-digit amounts from the local "lotto" table into the L2up list view. LOAD2UP walks
' every row and keeps only those whose number is two characters long and whose sale name equals
' one fixed string. For each kept row it adds the "2up" amount to the list item whose index is the
' number's value. For slips not marked "excel" it also adds the "front4" amount to the item for
' the reversed digits. Totals build up in the text of each item's second column and are never
' cleared here, so each call adds onto what is already shown; the list is then passed to Sort.
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LOAD2UP()

        ' Sets the panel caption to a fixed label before any totals are added.
        PanelEx1.Text = "2Ô diéõu"

        Dim i As Integer
        Dim number As String
        Dim TMPnumber2 As String
        Dim val As Decimal = 0
        Dim val2 As Decimal = 0

        ' Every row is read through its index in the shared data_local table, and each test below
        ' reads the "number" column again rather than reusing the local copy.
        For i = 0 To data_local.Tables("lotto").Rows.Count - 1

            number = data_local.Tables("lotto").Rows(i).Item("number")

            TMPnumber2 = ""

            ' Both amounts are reset for every row, so a blank "2up" or "front4" cell counts as
            ' zero instead of carrying over the previous row's amount.
            val = 0
            val2 = 0
            If data_local.Tables("lotto").Rows(i).Item("2up").ToString <> "" Then val = data_local.Tables("lotto").Rows(i).Item("2up")
            If data_local.Tables("lotto").Rows(i).Item("front4").ToString <> "" Then val2 = data_local.Tables("lotto").Rows(i).Item("front4")

            ' Only numbers with exactly two characters are counted; rows of any other length add
            ' nothing.
            If data_local.Tables("lotto").Rows(i).Item("number").ToString.Length = 2 Then

                If data_local.Tables("lotto").Rows(i).Item("salename").ToString = "¢¡èm-paraø°" Then

                    If data_local.Tables("lotto").Rows(i).Item("print slip").ToString = "excel" Then

                        ' For "excel" slips only the "2up" amount is added and no reversed number
                        ' is built. The item index is the numeric value of the number, so "07"
                        ' updates item 7. The cell text is read with CDec, increased and written
                        ' back.
                        If IsNumeric(number) = True Then L2up.Items(CInt(number)).SubItems(1).Text = CDec(L2up.Items(CInt(number)).SubItems(1).Text) + val

                    Else

                        ' A reversed target is prepared only when a "front4" amount is present and
                        ' the number contains neither "again" nor "save".
                        If data_local.Tables("lotto").Rows(i).Item("front4").ToString <> "" And data_local.Tables("lotto").Rows(i).Item("number").ToString.IndexOf("again") = -1 And data_local.Tables("lotto").Rows(i).Item("number").ToString.IndexOf("save") = -1 Then

                            TMPnumber2 = data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1) & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0)

                        End If

                        If data_local.Tables("lotto").Rows(i).Item("number").ToString = "not win down" Then

                            ' Adds the 2up amount to each of the ten numbers ending in zero, from
                            ' 0 to 90.
                            Dim barray As New ArrayList

                            barray.Add("0")
                            barray.Add("10")
                            barray.Add("20")
                            barray.Add("30")
                            barray.Add("40")
                            barray.Add("50")
                            barray.Add("60")
                            barray.Add("70")
                            barray.Add("80")
                            barray.Add("90")

                            For a As Integer = 0 To barray.Count - 1
                                L2up.Items(CInt(barray.Item(a))).SubItems(1).Text = CDec(L2up.Items(CInt(barray.Item(a))).SubItems(1).Text) + val
                            Next

                        ElseIf data_local.Tables("lotto").Rows(i).Item("number").ToString.IndexOf("again") = 0 Then

                            Dim barray As New ArrayList

                            ' Keeps the second character as the units digit and runs the tens
                            ' digit from 0 to 9. If that character is "5", items 05, 15 and so on
                            ' up to 95 each get the amount.
                            barray.Add("0" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("1" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("2" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("3" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("4" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("5" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("6" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("7" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("8" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))
                            barray.Add("9" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(1))

                            For a As Integer = 0 To barray.Count - 1
                                L2up.Items(CInt(barray.Item(a))).SubItems(1).Text = CDec(L2up.Items(CInt(barray.Item(a))).SubItems(1).Text) + val
                            Next

                        ElseIf data_local.Tables("lotto").Rows(i).Item("number").ToString.IndexOf("again") = 1 Then

                            Dim barray As New ArrayList

                            ' Keeps the first character as the tens digit and runs the units digit
                            ' from 0 to 9. If that character is "3", items 30 to 39 each get the
                            ' amount.
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "0")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "1")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "2")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "3")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "4")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "5")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "6")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "7")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "8")
                            barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "9")

                            For a As Integer = 0 To barray.Count - 1
                                L2up.Items(CInt(barray.Item(a))).SubItems(1).Text = CDec(L2up.Items(CInt(barray.Item(a))).SubItems(1).Text) + val
                            Next

                        Else
                            If data_local.Tables("lotto").Rows(i).Item("number").ToString.IndexOf("save") <> -1 Then

                                Dim barray As New ArrayList

                                ' First adds the ten numbers that start with the first character.
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "0")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "1")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "2")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "3")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "4")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "5")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "6")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "7")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "8")
                                barray.Add(data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) & "9")

                                ' Then adds the numbers that end with that character, skipping the
                                ' double digit because it is already in the list. For "4" the list
                                ' is 40 to 49 plus 04, 14, 24, 34, 54, 64, 74, 84 and 94, which is
                                ' 19 items, so 44 gets the amount only once.
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "0" Then barray.Add("0" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "1" Then barray.Add("1" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "2" Then barray.Add("2" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "3" Then barray.Add("3" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "4" Then barray.Add("4" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "5" Then barray.Add("5" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "6" Then barray.Add("6" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "7" Then barray.Add("7" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "8" Then barray.Add("8" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))
                                If data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0) <> "9" Then barray.Add("9" & data_local.Tables("lotto").Rows(i).Item("number").ToString.Chars(0))

                                For a As Integer = 0 To barray.Count - 1
                                    L2up.Items(CInt(barray.Item(a))).SubItems(1).Text = CDec(L2up.Items(CInt(barray.Item(a))).SubItems(1).Text) + val
                                Next

                            Else

                                ' A plain two-digit number adds its 2up amount to its own item.
                                ' The IsNumeric check skips any number that cannot serve as an
                                ' index.
                                If IsNumeric(number) = True Then L2up.Items(CInt(number)).SubItems(1).Text = CDec(L2up.Items(CInt(number)).SubItems(1).Text) + val

                            End If
                        End If

                        If TMPnumber2 <> "" Then

                            If IsNumeric(TMPnumber2) Then L2up.Items(CInt(TMPnumber2)).SubItems(1).Text = CDec(L2up.Items(CInt(TMPnumber2)).SubItems(1).Text) + val2

                        End If

                    End If

                End If

            End If

        Next


        ' Sort runs once, after every row has been added, so it works on the final totals.
        Sort(L2up)

    End Sub


End Class
