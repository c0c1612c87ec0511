' Filters each of eight bet lists down to the amounts that exceed a credit limit, then totals what
' is left. For every row that has a bet number, the limit starts as the form-wide value from the
' matching Keep text box. That limit is replaced by a per-number CreditBet from
' data_local.DataKEEP2 when a row with the same LottoType and BetNumber exists. Amounts above the
' limit are kept and recoloured with the Color2 components, and all others are overwritten with 0,
' so the list views are changed in place. The per-list sums fill the T text boxes, and the six
' non-run categories and the two run categories are formatted into two separate grand totals.
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "[sumALL]"
    Sub SumALL()
        ' Only updates the status panel text; nothing below reads it.
        PanelEx1.Text = "STEP : 7 SUMMARY TOTAL PAID..."
        ' The totals are Decimal, but every addend comes from CInt, so they only ever hold whole
        ' numbers.
        Dim TotalL2up As Decimal = 0
        Dim TotalL2down As Decimal = 0
        Dim TotalL3up As Decimal = 0
        Dim TotalL3down As Decimal = 0
        Dim TotalL2tod As Decimal = 0
        Dim TotalL3tod As Decimal = 0
        Dim TotalLrunUP As Decimal = 0
        Dim TotalLrunDOWN As Decimal = 0
        ' Credit is shared by all eight loops. It is reset to the list's default at the start of
        ' every non-empty row, so an override found for one number never carries over to the next.
        Dim Credit As Decimal = 0
        For i = 0 To L2up.Items.Count - 1
            ' Rows with an empty bet number are skipped entirely: their amount is neither checked,
            ' zeroed nor counted in the total.
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' CDec throws if the text box is empty or not numeric, and that aborts the whole
                ' summary before any total is written.
                Credit = CDec(KEEP2Up.Text)
                ' Linear scan of the whole table for each row. The first row matching both type
                ' and number wins, and any later duplicate for the same number is ignored.
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "2UP" Then
                        ' Concatenating with "" turns a DBNull BetNumber into an empty string, so
                        ' null cells simply fail to match. Matching is exact text, so "05" and "5"
                        ' count as different numbers.
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L2up.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next

                ' The comparison is strictly greater. With a limit of 100, an amount of 150 is
                ' kept as 150 (the whole amount, not the 50 above the limit), while exactly 100
                ' becomes 0. CInt rounds halves to even, so "100.5" counts as 100 and is zeroed.
                ' Non-numeric amount text throws.
                If CInt(L2up.Items(i).SubItems(1).Text) > Credit Then
                    ' Writing the value back through CInt normalises the cell to an integer
                    ' string, so the displayed amount equals what is added to the total.
                    L2up.Items(i).SubItems(1).Text = CInt(L2up.Items(i).SubItems(1).Text)
                    L2up.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    ' Amounts at or under the limit are zeroed in the list itself, so anything
                    ' reading these items afterwards sees 0 rather than the original amount.
                    L2up.Items(i).SubItems(1).Text = 0
                End If

                ' Reads the cell back after it was rewritten, so the total adds either the kept
                ' integer or 0.
                TotalL2up += CInt(L2up.Items(i).SubItems(1).Text)
            End If
        Next
        '---
        For i = 0 To L2down.Items.Count - 1
            ' Same procedure as the 2UP list, with KEEP2Down as the default limit and "2DOWN" rows
            ' as overrides.
            If L2down.Items(i).SubItems(0).Text <> "" Then
                Credit = CDec(KEEP2Down.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "2DOWN" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L2down.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(L2down.Items(i).SubItems(1).Text) > Credit Then
                    L2down.Items(i).SubItems(1).Text = CInt(L2down.Items(i).SubItems(1).Text)
                    L2down.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2down.Items(i).SubItems(1).Text = 0
                End If
                TotalL2down += CInt(L2down.Items(i).SubItems(1).Text)
            End If
        Next
        ' Same procedure for the 3UP list, with KEEP3Up as the default limit and "3UP" rows as
        ' overrides.
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                Credit = CDec(KEEP3Up.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "3UP" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L3up.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3up.Items(i).SubItems(1).Text) > Credit Then
                    L3up.Items(i).SubItems(1).Text = CInt(L3up.Items(i).SubItems(1).Text)
                    L3up.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3up.Items(i).SubItems(1).Text = 0
                End If
                TotalL3up += CInt(L3up.Items(i).SubItems(1).Text)
            End If
        Next


        ' Same procedure for the 3DOWN list, with KEEP3Down as the default limit.
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then

                Credit = CDec(KEEP3Down.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "3DOWN" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L3down.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3down.Items(i).SubItems(1).Text) > Credit Then
                    L3down.Items(i).SubItems(1).Text = CInt(L3down.Items(i).SubItems(1).Text)
                    L3down.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3down.Items(i).SubItems(1).Text = 0
                End If
                TotalL3down += CInt(L3down.Items(i).SubItems(1).Text)
            End If
        Next


        ' Same procedure for the 2TOD list, with Keep2tod as the default limit and "2TOD" rows as
        ' overrides.
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then

                Credit = CDec(Keep2tod.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "2TOD" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L2tod.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(L2tod.Items(i).SubItems(1).Text) > Credit Then
                    L2tod.Items(i).SubItems(1).Text = CInt(L2tod.Items(i).SubItems(1).Text)
                    L2tod.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2tod.Items(i).SubItems(1).Text = 0
                End If
                TotalL2tod += CInt(L2tod.Items(i).SubItems(1).Text)
            End If
        Next

        ' Same procedure for the 3TOD list, with Keep3tod as the default limit.
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then

                Credit = CDec(Keep3tod.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "3TOD" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = L3tod.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3tod.Items(i).SubItems(1).Text) > Credit Then
                    L3tod.Items(i).SubItems(1).Text = CInt(L3tod.Items(i).SubItems(1).Text)
                    L3tod.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3tod.Items(i).SubItems(1).Text = 0
                End If

                TotalL3tod += CInt(L3tod.Items(i).SubItems(1).Text)
            End If
        Next

        ' The run lists use the same filter. Their override rows are typed "1RUN_UP" here.
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                Credit = CDec(KeepRunUp.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "1RUN_UP" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = LrunUp.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(LrunUp.Items(i).SubItems(1).Text) > Credit Then
                    LrunUp.Items(i).SubItems(1).Text = CInt(LrunUp.Items(i).SubItems(1).Text)
                    LrunUp.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunUp.Items(i).SubItems(1).Text = 0
                End If
                TotalLrunUP += CInt(LrunUp.Items(i).SubItems(1).Text)
            End If
        Next

        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                Credit = CDec(KeepRunDown.Text)
                For A = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' The down-run type code is spelled "1RUN_DW", not "1RUN_DOWN", so per-number
                    ' overrides for this list only apply when stored under that exact string.
                    If data_local.DataKEEP2.Rows(A).Item("LottoType") = "1RUN_DW" Then
                        If data_local.DataKEEP2.Rows(A).Item("BetNumber") & "" = LrunDown.Items(i).SubItems(0).Text Then
                            Credit = data_local.DataKEEP2.Rows(A).Item("CreditBet")
                            Exit For
                        End If
                    End If
                Next
                If CInt(LrunDown.Items(i).SubItems(1).Text) > Credit Then
                    LrunDown.Items(i).SubItems(1).Text = CInt(LrunDown.Items(i).SubItems(1).Text)
                    LrunDown.Items(i).SubItems(0).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(i).SubItems(1).ForeColor = Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunDown.Items(i).SubItems(1).Text = 0
                End If
                TotalLrunDOWN += CInt(LrunDown.Items(i).SubItems(1).Text)
            End If
        Next

        ' The per-category totals are written unformatted through implicit conversion to string,
        ' for example "150" with no decimals or separators.
        T2Up.Text = TotalL2up
        T2Down.Text = TotalL2down
        T3Up.Text = TotalL3up
        T3Down.Text = TotalL3down
        T2tod.Text = TotalL2tod
        T3tod.Text = TotalL3tod
        TrunUp.Text = TotalLrunUP
        TrunDown.Text = TotalLrunDOWN
        ' T1 combines only the six two- and three-digit categories. For example, 2UP 300 plus 3UP
        ' 1500 with all others 0 shows "1,800.00" followed by the literal suffix in the format
        ' string. The pattern groups thousands with commas and always shows two decimals.
        T1.Text = Format(TotalL2up + TotalL2down + TotalL3up + TotalL3down + TotalL2tod + TotalL3tod, _
                           "###,###,###,###,##0.00 บ.")
        ' The two run categories are summed separately into TRUN, so they never appear in T1.
        TRUN.Text = Format(TotalLrunUP + TotalLrunDOWN, _
                           "###,###,###,###,##0.00 บ.")


    End Sub



#End Region


End Class
