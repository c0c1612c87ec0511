' Totals the stakes from the rows of the "show" table into the second column of the L2up list,
' where an item's position equals the two-digit number it stands for. Each row must be two
' characters long and carry one of the two marker texts in "down remainder" before it adds
' anything. Its Pay1 goes to the number itself, or is spread over a generated set of related
' numbers. Its Pay2 can go to the number with its digits swapped. The list is sorted only after
' every row has been added, so the order reflects the final totals.
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds to whatever text each L2up item already holds and never resets it, so calling this
    ''' twice counts every row twice; the items must hold numeric text before the first call.
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = "2"
        ' Last row index, so an empty table gives -1, the loop body never runs, and Sort still
        ' runs on the unchanged list.
        Dim countall As Integer = (data_local.Tables("show").Rows.Count - 1)
        For i1 As Integer = 0 To countall
            Dim LottoNumber As String = data_local.Tables("show").Rows(i1)("LottoNumber")

            Dim pluse As String = ""
            ' Both stakes default to zero and are read only when the cell's text is non-empty, so
            ' a blank Pay1 or Pay2 adds 0 rather than failing the decimal conversion.
            Dim pay1 As Decimal = 0
            Dim pay2 As Decimal = 0
            If data_local.Tables("show").Rows(i1)("Pay1").ToString <> "" Then
                pay1 = data_local.Tables("show").Rows(i1)("Pay1")
            End If
            If data_local.Tables("show").Rows(i1)("Pay2").ToString <> "" Then
                pay2 = data_local.Tables("show").Rows(i1)("Pay2")
            End If
            ' Only two-character numbers whose "down remainder" equals one of the two marker
            ' texts reach the stake logic. Every other row adds nothing, because pluse also stays
            ' empty for them.
            If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Length <> 2 Then

            ElseIf data_local.Tables("show").Rows(i1)("down remainder").ToString <> "เลขเบิ้ล" AndAlso data_local.Tables("show").Rows(i1)("down remainder").ToString <> "หน้า2" Then

            ElseIf data_local.Tables("show").Rows(i1)("down remainder").ToString = "หน้า2" Then
                ' The number is used directly as a list position, so "07" becomes CInt 7 and
                ' updates the eighth item; the guard skips any value that is not numeric.
                If IsNumeric(LottoNumber) Then
                    ' The subitem text is parsed as a decimal, the stake is added and the sum is
                    ' stored back as text, so "150" with a Pay1 of 50 becomes "200".
                    L2up.Items(CInt(LottoNumber)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(LottoNumber)).SubItems(1).Text) + pay1)
                End If
            Else

                If (data_local.Tables("show").Rows(i1)("Pay2").ToString <> "") And (data_local.Tables("show").Rows(i1)("LottoNumber").ToString.IndexOf("") = -1) And (data_local.Tables("show").Rows(i1)("LottoNumber").ToString.IndexOf("x") = -1) Then
                    ' Swaps the two characters, so "37" yields "73"; the reversed number receives
                    ' Pay2 after the Pay1 branches below have run.
                    pluse = data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1) & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0)
                End If

                ' A row holding exactly this literal spreads its Pay1 over the fixed key list
                ' below, adding the same amount once to each key.
                If data_local.Tables("show").Rows(i1)("LottoNumber").ToString = "12ม.กมา21" Then
                    Dim Listover As New ArrayList
                    Listover.Add("24")
                    Listover.Add("-----")
                    Listover.Add("42")
                    Listover.Add("45")
                    Listover.Add("54")
                    Listover.Add("46")
                    Listover.Add("64")
                    Listover.Add("56")
                    Listover.Add("65")
                    Listover.Add("57")
                    For iover As Integer = 0 To Listover.Count - 1
                        ' Each key is converted with CInt and used as the item position, so every
                        ' key must convert to an index that exists in L2up.
                        L2up.Items(CInt(Listover(iover))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(Listover(iover))).SubItems(1).Text) + pay1)
                    Next
                ElseIf data_local.Tables("show").Rows(i1)("LottoNumber").ToString.IndexOf("") = 0 Then
                    ' Builds ten keys by placing fixed prefixes in front of the row's second
                    ' character, and each key then receives the full Pay1, not a share of it.
                    Dim Listover As New ArrayList
                    Listover.Add("//" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("---" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("/" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("1" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("2" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("3" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("4" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("7" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("8" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    Listover.Add("9" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(1))
                    For iover As Integer = 0 To Listover.Count - 1
                        L2up.Items(CInt(Listover(iover))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(Listover(iover))).SubItems(1).Text) + pay1)
                    Next
                ElseIf data_local.Tables("show").Rows(i1)("LottoNumber").ToString.IndexOf("") = 1 Then
                    ' Mirror of the previous branch: the row's first character leads and the fixed
                    ' texts follow it, giving ten keys that each get Pay1.
                    Dim Listover As New ArrayList
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "//")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "---")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "/")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "1")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "2")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "3")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "4")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "7")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "8")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "9")
                    For iover As Integer = 0 To Listover.Count - 1
                        L2up.Items(CInt(Listover(iover))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(Listover(iover))).SubItems(1).Text) + pay1)
                    Next
                ElseIf data_local.Tables("show").Rows(i1)("LottoNumber").ToString.IndexOf("x") <> -1 Then
                    ' Combines both patterns for the first character, first as the leading digit,
                    ' then as the trailing one.
                    Dim Listover As New ArrayList
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "//")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "---")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "/")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "1")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "2")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "3")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "4")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "7")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "8")
                    Listover.Add(data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) & "9")
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "//" Then
                        Listover.Add("//" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "---" Then
                        Listover.Add("---" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "/" Then
                        Listover.Add("/" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    ' Each guard skips the key whose prefix equals the first character, because
                    ' that double number was already added in the first half; for a first
                    ' character of "3", "33" is added once by the earlier suffix list, so the
                    ' check here keeps it from receiving Pay1 twice.
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "1" Then
                        Listover.Add("1" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "2" Then
                        Listover.Add("2" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "3" Then
                        Listover.Add("3" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "4" Then
                        Listover.Add("4" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "7" Then
                        Listover.Add("7" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "8" Then
                        Listover.Add("8" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    If data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0) <> "9" Then
                        Listover.Add("9" & data_local.Tables("show").Rows(i1)("LottoNumber").ToString.Chars(0))
                    End If
                    For iover As Integer = 0 To Listover.Count - 1
                        ' Same accumulation as above, applied to every key collected for this row,
                        ' including the ones added by the guarded second half.
                        L2up.Items(CInt(Listover(iover))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(Listover(iover))).SubItems(1).Text) + pay1)
                    Next
                Else
                    ' Fallback for a plain two-character number: Pay1 goes only to that number's
                    ' own item.
                    If IsNumeric(LottoNumber) Then
                        L2up.Items(CInt(LottoNumber)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(LottoNumber)).SubItems(1).Text) + pay1)
                    End If
                End If
            End If
            ' Pay2 is applied separately from Pay1, so one row can raise both its own number and
            ' the reversed number, for example 50 to "37" and 30 to "73".
            If pluse <> "" Then
                If IsNumeric(pluse) Then
                    L2up.Items(CInt(pluse)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(pluse)).SubItems(1).Text) + pay2)
                End If
            End If
        Next
        ' Sorting runs once after the loop; sorting inside it would reorder items while later rows
        ' still look them up by position.
        Sort(L2up)

    End Sub

End Class
