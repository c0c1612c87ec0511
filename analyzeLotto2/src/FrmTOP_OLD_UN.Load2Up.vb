' Adds up the "s" and "r" amounts of two-character "LO" rows from the local "list" table into the
' second column of the L2up list view, then hands that list to Sort. Each row's "num" is turned
' into one or more integer keys, and each key is used directly as an item index into L2up, so key
' "37" adds to item 37. Plain numbers add "s" to their own key; non-"N" rows can also add "r" to
' the digit-reversed key. Codes holding "u" or "-" expand into groups of keys that all take the
' row's "s" amount.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Runs a single pass over the table and only ever adds to the existing L2up totals, so any
    ''' reset of those totals has to happen before it is called.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "LO"

        ' Rows are read in table order, and each row's amounts are added independently of every
        ' other row, so duplicate numbers simply accumulate.
        For i As Integer = 0 To data_local.Tables("list").Rows.Count - 1

            Dim lotto As String = data_local.Tables("list").Rows(i)("num")
            Dim _2down As String = ""
            '==============หา 
            Dim mun_s As Decimal = 0, tud_s As Decimal = 0
            ' An empty "s" or "r" leaves the amount at 0, so such a row still passes the filters
            ' below but adds nothing for that side.
            If (data_local.Tables("list").Rows(i)("s").ToString() <> "") Then
                mun_s = data_local.Tables("list").Rows(i)("s")
            End If
            If (data_local.Tables("list").Rows(i)("r").ToString() <> "") Then
                tud_s = data_local.Tables("list").Rows(i)("r")
            End If

            ' Only two-character numbers are handled; wildcard codes like "uL", "u5", "3u" or "3-"
            ' are also two characters long, so they pass this check too.
            If data_local.Tables("list").Rows(i)("num").ToString().Length = 2 Then
                If data_local.Tables("list").Rows(i)("type").ToString() = "LO" Then
                    ' Kind "N" uses only the "s" amount on the exact number and never touches the
                    ' reversed number or the wildcard expansions below.
                    If data_local.Tables("list").Rows(i)("kind").ToString() = "N" Then
                        ' IsNumeric keeps codes with "u" or "-" away from the integer conversion
                        ' of the index; for example "07" converts to 7 and adds to item 7.
                        If (IsNumeric(lotto)) Then
                            L2up.Items(CType(lotto, Integer)).SubItems(1).Text = (CType(L2up.Items(CType(lotto, Integer)).SubItems(1).Text, Decimal) + mun_s)
                        End If
                    Else
                        ' The reversed number is prepared only for plain numbers with a non-empty
                        ' "r", because reversing a code such as "u5" or "3-" would not give a
                        ' number.
                        If (data_local.Tables("list").Rows(i)("r").ToString() <> "") And (data_local.Tables("list").Rows(i)("num").ToString()).IndexOf("u") = -1 And (data_local.Tables("list").Rows(i)("num").ToString()).IndexOf("-") = -1 Then
                            ' Swaps the two characters, so "37" becomes "73"; for "33" the
                            ' reversed key is the same number, so that item gets both "s" and "r".
                            _2down = data_local.Tables("list").Rows(i)("num").ToString()(1) & data_local.Tables("list").Rows(i)("num").ToString()(0)
                        End If

                        ' "uL" must be tested before the general IndexOf("u") = 0 branch, since it
                        ' also begins with "u" and would otherwise be expanded as "u" plus "L".
                        If data_local.Tables("list").Rows(i)("num").ToString() = "uL" Then
                            'up 
                            Dim s_R As New ArrayList
                            ' These ten single-digit strings become item indexes 0 through 9, and
                            ' each of them takes the row's "s" amount.
                            s_R.Add("0")
                            s_R.Add("1")
                            s_R.Add("2")
                            s_R.Add("3")
                            s_R.Add("4")
                            s_R.Add("5")
                            s_R.Add("6")
                            s_R.Add("7")
                            s_R.Add("8")
                            s_R.Add("9")
                            ' The same add-and-write-back step is used in every branch: the
                            ' current subitem text is parsed as Decimal, the amount is added, and
                            ' the sum is stored back as text.
                            For k As Integer = 0 To s_R.Count - 1
                                L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text = (CType(L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text, Decimal) + mun_s)

                            Next

                        ElseIf (data_local.Tables("list").Rows(i)("num").ToString()).IndexOf("u") = 0 Then
                            'ลบ ตัว หน้า u 

                            'down u5
                            Dim s_R As New ArrayList
                            ' With "u" in front, the second character is kept and paired with the
                            ' leading characters u, 5, 4, 3, 2, 1, 6, 7, 8 and 0; for "u5" the
                            ' keys are "u5", "55", "45" through "05".
                            s_R.Add(("u" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("5" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("4" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("3" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("2" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("1" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("6" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("7" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("8" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            s_R.Add(("0" & data_local.Tables("list").Rows(i)("num").ToString()(1)))
                            ' Each key from the list above is converted to an integer and used as
                            ' the L2up index, and the row's "s" amount is added to it.
                            For k As Integer = 0 To s_R.Count - 1
                                L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text = (CType(L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text, Decimal) + mun_s)
                            Next
                        ElseIf (data_local.Tables("list").Rows(i)("num").ToString()).IndexOf("u") = 1 Then
                            'ที่ สองตัวต้น 
                            Dim s_R As New ArrayList


                            ' With "u" second, the first character is kept and paired with the
                            ' same ten trailing characters; for "3u" the keys are "3u", "35", "34"
                            ' through "30".
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "u"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "5"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "4"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "3"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "2"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "1"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "6"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "7"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "8"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "0"))
                            For k As Integer = 0 To s_R.Count - 1
                                L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text = (CType(L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text, Decimal) + mun_s)

                            Next

                        ElseIf (data_local.Tables("list").Rows(i)("num").ToString()).IndexOf("-") <> -1 Then
                            '(-) แทนคำว่าทุกตัว
                            Dim s_R As New ArrayList
                            ' A "-" code covers both positions, and this first group holds the
                            ' first character in front, like the "3u" case.
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "u"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "5"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "4"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "3"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "2"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "1"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "6"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "7"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "8"))
                            s_R.Add((data_local.Tables("list").Rows(i)("num").ToString()(0) & "0"))

                            ' This second group puts the first character at the back; the
                            ' character equal to it is skipped, so for "3-" the key "33" is
                            ' already in the first group and is not added twice, giving 19 keys in
                            ' all.
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "u" Then
                                s_R.Add(("u" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If

                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "5" Then
                                s_R.Add(("5" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "4" Then
                                s_R.Add(("4" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "3" Then
                                s_R.Add(("3" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "2" Then
                                s_R.Add(("2" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "1" Then
                                s_R.Add(("1" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "6" Then
                                s_R.Add(("6" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "7" Then
                                s_R.Add(("7" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "8" Then
                                s_R.Add(("8" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If
                            If (data_local.Tables("list").Rows(i)("num").ToString()(0)) <> "0" Then
                                s_R.Add(("0" & data_local.Tables("list").Rows(i)("num").ToString()(0)))
                            End If

                            ' Every key in the 19-entry list gets the same "s" amount, so one "-"
                            ' row adds its whole "s" value to each of those items.
                            For k As Integer = 0 To s_R.Count - 1
                                L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text = (CType(L2up.Items(CType(s_R(k), Integer)).SubItems(1).Text, Decimal) + mun_s)

                            Next

                        Else
                            ' A non-"N" row without "u" or "-" adds "s" only to its own number
                            ' here, and its "r" amount goes to the reversed number below.
                            If (IsNumeric(lotto)) Then
                                L2up.Items(CType(lotto, Integer)).SubItems(1).Text = (CType(L2up.Items(CType(lotto, Integer)).SubItems(1).Text, Decimal) + mun_s)
                            End If
                        End If

                        ' The reversed key is set only on the plain-number path, so wildcard rows
                        ' and rows with an empty "r" skip this step.
                        If Not (_2down = "") Then
                            If (IsNumeric(_2down)) Then
                                L2up.Items(CType(_2down, Integer)).SubItems(1).Text = (CType(L2up.Items(CType(_2down, Integer)).SubItems(1).Text, Decimal) + tud_s)
                            End If
                        End If
                    End If
                End If

            End If
        Next
        ' Sort is called once, after every row has been added, so it works on the final totals.
        Me.Sort(L2up)


    End Sub
End Class
