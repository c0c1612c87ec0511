Imports LotThai
Imports analyze_Lotto2.LottoModule
Imports Microsoft.Win32

Partial Public Class FrmTOPSendServer
  Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds two-digit stake amounts into L2up's running totals, one row per number 00 to 99, and
    ''' moves the shared progress bar on by one of eight steps. In CUT_MODE "3" the amounts come
    ''' from Frm_สู้รวม.L2UP_KEEP. Otherwise they come from the tb_result table of data_local. Rows
    ''' are filtered first, then each name is expanded to the rows it covers: a plain number, the
    ''' fixed "19" set, or a ten-row family for a name with "*" in one position. An rl2s amount is
    ''' also added to the digit-swapped number. Each total is read back from L2up's text and
    ''' rewritten, so L2up must already hold the 100 numeric rows Run builds, and a second call adds
    ''' everything again.
    ''' </summary>
    Sub LOAD2UP()

        PanelEx1.Text = "2 ตัวบน"
        ' data_local is the shared DataSet from LottoModule, the same one Load2Down reads; only
        ' its tb_result table is used here, and only when CUT_MODE is not "3".
        Dim dset2 As DataSet = data_local
        ' Like Load2Down, this sets the bar to eight steps and advances it by one, so each step
        ' routine called in turn fills one eighth of it.
        ProgressBarX1.Maximum = 8
        ProgressBarX1.Value += 1
        ' len is reused as the counter of every loop below, including the inner loops over each
        ' expansion list, so none of those loops may be nested inside another that also uses it.
        Dim len As Integer
        ' Mode "3" takes totals kept on Frm_สู้รวม (number in column 0, amount in column 2) and
        ' ignores the stored result rows.
        If CUT_MODE = "3" Then
            ' Every KEEP item is added to its row; an empty KEEP list leaves L2up unchanged.
            For len = 0 To Frm_สู้รวม.L2UP_KEEP.Items.Count - 1
                Dim n1 As String
                Dim n2 As String
                n1 = Frm_สู้รวม.L2UP_KEEP.Items(len).SubItems(0).Text
                ' The sum is turned back into text on assignment, so a row Run filled with
                ' "0000000000" and an n2 of "150" ends up showing "150" instead of the padded
                ' zeros.
                n2 = Frm_สู้รวม.L2UP_KEEP.Items(len).SubItems(2).Text
                ' Each L2up row index equals its two-digit number, so L2up must hold rows 00 to 99
                ' in order. Every subitem 1 must parse as a decimal, because the running total is
                ' read from the text and written back as text.
                L2up.Items(CInt(n1)).SubItems(1).Text = CDec(L2up.Items(CInt(n1)).SubItems(1).Text) + Cdec2(n2, False)
            Next
        Else

            Dim i As Integer
            ' Every write below is an addition, so the order of rows in tb_result does not change
            ' the final totals; an empty table adds nothing.
            For i = 0 To dset2.Tables("tb_result").Rows.Count - 1
                Dim str_name, in_or_st As String
                Dim dec_total_2up_re, dec_total_2up_st As Decimal
                str_name = dset2.Tables("tb_result").Rows(i).Item("no_r")
                in_or_st = ""
                ' Both totals reset to 0 for every row. An empty or DBNull cell (ToString gives
                ' "") counts as 0 rather than failing the Decimal conversion.
                dec_total_2up_re = 0
                dec_total_2up_st = 0
                If dset2.Tables("tb_result").Rows(i).Item("rl2r").ToString <> "" Then
                    ' An rl2r value that is not numeric text makes the conversion to Decimal
                    ' throw, which stops the routine partway with the earlier rows already added.
                    dec_total_2up_re = dset2.Tables("tb_result").Rows(i).Item("rl2r")
                End If
                If dset2.Tables("tb_result").Rows(i).Item("rl2s").ToString <> "" Then
                    dec_total_2up_st = dset2.Tables("tb_result").Rows(i).Item("rl2s")
                End If

                ' Only two-character names are handled. A skipped row adds nothing, not even its
                ' swapped amount.
                If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.Length <> 2 Then
                    GoTo next_row
                End If
                ' A second filter on another column drops any row that does not hold the expected
                ' value, again before its own or swapped amount is added.
                If dset2.Tables("tb_result").Rows(i).Item("COLUMN_PLACEHOLDER").ToString <> "VALUE_PLACEHOLDER" Then
                    GoTo next_row
                End If
                ' Rows of this type add only rl2r to their own number. in_or_st stays "", so their
                ' rl2s is never counted.
                If dset2.Tables("tb_result").Rows(i).Item("type_r").ToString = "หวยรัฐบาล" Then

                    If IsNumeric(str_name) Then
                        ' In this branch a name such as "*7" fails IsNumeric and adds nothing,
                        ' because the "*" expansions exist only in the other branch.
                        L2up.Items(CInt(str_name)).SubItems(1).Text = CDec(L2up.Items(CInt(str_name)).SubItems(1).Text) + dec_total_2up_re
                    End If
                Else
                    ' A plain number with an rl2s amount also credits its digit-swapped number,
                    ' e.g. "37" gives "73". For "55" the swap is "55" again, so rl2r and rl2s both
                    ' land on row 55.
                    If dset2.Tables("tb_result").Rows(i).Item("rl2s").ToString <> "" And dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.IndexOf("*") = -1 And dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.IndexOf("**") = -1 Then
                        ' The swap takes character 1 and then character 0, which is safe to index
                        ' only because the length check above already guaranteed exactly two
                        ' characters.
                        in_or_st = dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1) & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0)
                    End If

                    ' "19" spreads its rl2r over the ten numbers below. Each one receives the full
                    ' amount, not a tenth: 100 on "19" adds 100 to each of the ten rows, 1000 in
                    ' total.
                    If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString = "19" Then
                        ' The exact name "19" is tested before the "*" cases and the plain-number
                        ' case, so it never reaches them; its list holds ten distinct rows, and
                        ' row 19 is one of them.
                        Dim str_19 As New ArrayList
                        str_19.Add("10")
                        str_19.Add("91")
                        str_19.Add("19")
                        str_19.Add("28")
                        str_19.Add("37")
                        str_19.Add("46")
                        str_19.Add("55")
                        str_19.Add("64")
                        str_19.Add("73")
                        str_19.Add("82")
                        For len = 0 To str_19.Count - 1
                            L2up.Items(CInt(str_19(len))).SubItems(1).Text = CDec(L2up.Items(CInt(str_19(len))).SubItems(1).Text) + dec_total_2up_re
                        Next
                    ElseIf dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.IndexOf("*") = 0 Then
                        ' A name with "*" first keeps its second digit and varies the first, so
                        ' "*7" credits 07, 17, and so on up to 97, and CInt turns "07" into row
                        ' index 7.
                        Dim str_19 As New ArrayList
                        str_19.Add("0" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("1" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("2" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("3" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("4" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("5" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("6" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("7" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("8" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        str_19.Add("9" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(1))
                        For len = 0 To str_19.Count - 1
                            L2up.Items(CInt(str_19(len))).SubItems(1).Text = CDec(L2up.Items(CInt(str_19(len))).SubItems(1).Text) + dec_total_2up_re
                        Next
                    ElseIf dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.IndexOf("*") = 1 Then
                        ' A name with "*" second keeps its first digit and varies the second, so
                        ' "3*" credits rows 30 to 39, each with the full rl2r amount.
                        Dim str_19 As New ArrayList
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "0")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "1")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "2")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "3")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "4")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "5")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "6")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "7")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "8")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "9")
                        For len = 0 To str_19.Count - 1
                            L2up.Items(CInt(str_19(len))).SubItems(1).Text = CDec(L2up.Items(CInt(str_19(len))).SubItems(1).Text) + dec_total_2up_re
                        Next
                    ElseIf dset2.Tables("tb_result").Rows(i).Item("no_r").ToString.IndexOf("**") <> -1 Then
                        Dim str_19 As New ArrayList
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "*")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "1")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "2")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "3")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "4")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "5")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "6")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "7")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "8")
                        str_19.Add(dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) & "9")
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "*" Then
                            str_19.Add("*" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "1" Then
                            str_19.Add("1" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "2" Then
                            str_19.Add("2" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "3" Then
                            str_19.Add("3" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "4" Then
                            str_19.Add("4" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "5" Then
                            str_19.Add("5" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "6" Then
                            str_19.Add("6" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "7" Then
                            str_19.Add("7" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "8" Then
                            str_19.Add("8" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If
                        If dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0) <> "9" Then
                            str_19.Add("9" & dset2.Tables("tb_result").Rows(i).Item("no_r").ToString(0))
                        End If

                        For len = 0 To str_19.Count - 1
                            L2up.Items(CInt(str_19(len))).SubItems(1).Text = CDec(L2up.Items(CInt(str_19(len))).SubItems(1).Text) + dec_total_2up_re
                        Next
                    Else
                        ' The IsNumeric check keeps any name that is not a number from being used
                        ' as a row index.
                        If IsNumeric(str_name) Then
                            L2up.Items(CInt(str_name)).SubItems(1).Text = CDec(L2up.Items(CInt(str_name)).SubItems(1).Text) + dec_total_2up_re
                        End If
                    End If
                End If
                ' The swapped amount is added after the row's own amount. It only ever comes from
                ' rl2s, never from rl2r.
                If in_or_st <> "" Then
                    If IsNumeric(in_or_st) Then
                        L2up.Items(CInt(in_or_st)).SubItems(1).Text = CDec(L2up.Items(CInt(in_or_st)).SubItems(1).Text) + dec_total_2up_st
                    End If
                End If
next_row:
            Next
        End If
    End Sub

End Class
