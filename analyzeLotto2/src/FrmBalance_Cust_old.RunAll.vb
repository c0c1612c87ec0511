' Builds a per-customer balance view from purchase rows joined to a second table. runall first
' fills DataGridView1 with one row per whole lotto number, holding that number's total price. It
' then walks the same rows again. Each row that check_num tags goes into ListView1 with a payout
' taken from WIN_ALL, and its price is added to the grid column for that tag. runall ends by
' calling sumgrid, which appends a row of column totals.
Imports DevComponents.DotNetBar

Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Expects CUST_ID to be set and รวมยอด to hold numeric text, because the running total is
    ''' parsed back from that label on every row.
    ''' </summary>
    Sub runall()

        ListView1.Items.Clear()
        ' Backslashes and single quotes in the id are doubled before it goes into the SQL text.
        ' Only rows with a positive price come back, sorted by the numeric value of the first
        ' three characters of lotto_number.
        Dim dsBLL As DataSet = connect("SELECT *  FROM buy_lotto,wingoルotto  where buy_lotto.CUST_ID ='" & Replace(Replace(CUST_ID, "\", "\\"), "'", "''") & "' and buy_lotto.price > 0 and wingoルotto.buy_id=buy_lotto.id " & _
                              "Order by substring(buy_lotto.lotto_number,1,3)+0 ASC ")

        Dim i As Integer = 0
        Dim b As Integer
        Dim pp As String = ""
        Dim con As Integer = 0
        Dim l_count As Integer = 0
        Dim c As Integer = 0
        Dim maxlot As Integer = 0
        Dim g As Integer

        ''หาเลขสุดท้าย''

        For c = 0 To dsBLL.Tables(0).Rows.Count - 1
            ' maxlot ends as the largest whole part of any lotto_number; numbers 7, 12 and 12 give
            ' 12. With no rows it stays 0, and the next loop does not run.
            maxlot = Math.Max(Math.Floor(CDec(dsBLL.Tables(0).Rows(c).Item("lotto_number"))), maxlot)
        Next

        ' Each pass rescans every row. Numbers whose whole part is below 1 never get a grid row.
        For g = 1 To maxlot


            Dim i2 As Integer = g
            Dim a2 As Integer = 0
            Dim r As Integer
            For r = 0 To dsBLL.Tables(0).Rows.Count - 1


                If g = Math.Floor(CDec(dsBLL.Tables(0).Rows(r).Item("lotto_number"))) Then

                    a2 += CInt(dsBLL.Tables(0).Rows(r).Item("price"))

                End If
            Next


            ' Only numbers with a nonzero summed price get a row; two rows for 12 priced 50 and 30
            ' give the row "12", "80".
            If a2 <> 0 Then
                DataGridView1.Rows.Add(1)
                DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = i2
                DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = Format(a2, "#,##0")

            End If
        Next

        For b = 0 To dsBLL.Tables(0).Rows.Count - 1


            ' con is each row's place within a run of rows with the same key. A new key resets it
            ' to 1, and it is incremented after every row, so keys A, A, B give 1, 2, 1.
            If pp <> dsBLL.Tables(0).Rows(b).Item("lotto_number") & "" & dsBLL.Tables(0).Rows(b).Item("lotto_number") Then
                con = 1
            End If


            ' An empty result leaves the row out of ListView1, but its price still counts toward
            ' รวมยอด.
            Dim str12 As String = check_num(dsBLL.Tables(0).Rows(b).Item("pay_type"), b)

            If str12 <> "" Then

                ListView1.Items.Add(dsBLL.Tables(0).Rows(b).Item("lotto_number") & "" & dsBLL.Tables(0).Rows(b).Item("lotto_number"))
                ' l_count is the number of rows skipped so far, so b - l_count is the index of the
                ' item just added. This holds because ListView1 was cleared at the start.
                ListView1.Items(b - l_count).SubItems.Add(con)
                ListView1.Items(b - l_count).SubItems.Add(dsBLL.Tables(0).Rows(b).Item("pay_type"))
                ListView1.Items(b - l_count).SubItems.Add(dsBLL.Tables(0).Rows(b).Item("price"))


                Dim pay1 As Decimal = 0
                Dim k As Integer = 0
                For k = 0 To WIN_ALL.Count - 1
                    ' The first WIN_ALL entry that contains str12 supplies the payout rate from
                    ' up to seven characters before str12. If no entry matches, pay1 stays 0.
                    If WIN_ALL(k).ToString.IndexOf(str12) <> -1 Then
                        Dim rate As String = WIN_ALL(k).ToString
                        Decimal.TryParse(rate.Substring(0, Math.Min(7, rate.IndexOf(str12))), pay1)
                        Exit For
                    End If
                Next

                ' Winnings are the parsed rate times the row price; a rate of 90 on a price of 20
                ' shows 1,800.
                ListView1.Items(b - l_count).SubItems.Add(Format(pay1 * dsBLL.Tables(0).Rows(b).Item("price"), "#,##0"))
                ListView1.Items(b - l_count).SubItems.Add(str12)
                ListView1.Items(b - l_count).SubItems.Add(Format(pay1, "#,##0"))
                ListView1.ForeColor = Color.Red
                Dim kk As Integer = 0
                ' Stops at the first grid row whose number equals this row's whole lotto number. A
                ' number with no grid row adds nothing.
                For kk = 0 To DataGridView1.Rows.Count - 1
                    If CInt(DataGridView1.Item(0, kk).Value) = Math.Floor(CDec(dsBLL.Tables(0).Rows(b).Item("lotto_number"))) Then

                        ' dealtype is the grid column, 2 through 11, that collects this tag's
                        ' prices. A tag not listed keeps -1, and the grid is left unchanged.
                        Dim dealtype As Integer = -1
                        If str12 = "v3 top" Then
                            dealtype = 2
                        ElseIf str12 = "v3 toad" Then
                            dealtype = 3
                        ElseIf str12 = "v3 tod" Then
                            dealtype = 4
                        ElseIf str12 = "v2 บน" Then
                            dealtype = 5
                        ElseIf str12 = "v2 ล่าง" Then
                            dealtype = 6
                        ElseIf str12 = "v3 bot" Then
                            dealtype = 7
                        ElseIf str12 = "v3 v" Then
                            dealtype = 8
                        ElseIf str12 = "v3 Nut" Then
                            dealtype = 9
                        ElseIf str12 = "v소 4기둥" Then
                            dealtype = 10
                        ElseIf str12 = "v소 รูด" Then
                            dealtype = 11

                        End If


                        ' The cell's formatted text is read back through Cdec0 and the price is
                        ' added, so rows with the same tag and number accumulate in one cell.
                        If dealtype <> -1 Then
                            DataGridView1.Item(dealtype, kk).Value = Format(Cdec0(DataGridView1.Item(dealtype, kk).Value) + Cdec0(dsBLL.Tables(0).Rows(b).Item("price")), "#,##0")

                        End If


                        Exit For
                    End If


                Next

            Else
                l_count = l_count + 1
            End If



            รวมยอด.Text = Format(CDec(รวมยอด.Text) + dsBLL.Tables(0).Rows(b).Item("price"), "#,##0")
            pp = dsBLL.Tables(0).Rows(b).Item("lotto_number") & "" & dsBLL.Tables(0).Rows(b).Item("lotto_number")
            con = con + 1

        Next
        sumgrid()

    End Sub
    ''' <summary>
    ''' Sums columns 1 to 11 over every grid row through Cdec2 and appends one row labelled "รวม"
    ''' holding those sums. Calling it twice would count the earlier total row as well.
    ''' </summary>
    Sub sumgrid()
        Dim v2A As Decimal = 0
        Dim v3tod As Decimal = 0
        Dim v3toad As Decimal = 0
        Dim v3top As Decimal = 0
        Dim v2Top As Decimal = 0
        Dim v2Bot As Decimal = 0
        Dim S4gel As Decimal = 0
        Dim SRUT4gel As Decimal = 0
        Dim SV3bot As Decimal = 0
        Dim Sv3v As Decimal = 0
        Dim Nut As Decimal = 0
        Dim kk As Integer = 0

        For kk = 0 To DataGridView1.Rows.Count - 1
            v2A += Cdec2(DataGridView1.Item(1, kk).Value, False)
            v3tod += Cdec2(DataGridView1.Item(2, kk).Value, False)
            v3toad += Cdec2(DataGridView1.Item(3, kk).Value, False)
            v3top += Cdec2(DataGridView1.Item(4, kk).Value, False)
            v2Top += Cdec2(DataGridView1.Item(5, kk).Value, False)
            v2Bot += Cdec2(DataGridView1.Item(6, kk).Value, False)
            S4gel += Cdec2(DataGridView1.Item(7, kk).Value, False)
            SRUT4gel += Cdec2(DataGridView1.Item(8, kk).Value, False)
            SV3bot += Cdec2(DataGridView1.Item(9, kk).Value, False)
            Sv3v += Cdec2(DataGridView1.Item(10, kk).Value, False)
            Nut += Cdec2(DataGridView1.Item(11, kk).Value, False)
        Next

        DataGridView1.Rows.Add(1)
        DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = "รวม"
        ' A zero column total leaves its cell blank instead of showing 0.
        If v2A <> 0 Then DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = Format(v2A, "#,##0")
        If v3tod <> 0 Then DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = Format(v3tod, "#,##0")
        If v3toad <> 0 Then DataGridView1.Item(3, DataGridView1.Rows.Count - 1).Value = Format(v3toad, "#,##0")
        If v3top <> 0 Then DataGridView1.Item(4, DataGridView1.Rows.Count - 1).Value = Format(v3top, "#,##0")
        If v2Top <> 0 Then DataGridView1.Item(5, DataGridView1.Rows.Count - 1).Value = Format(v2Top, "#,##0")
        If v2Bot <> 0 Then DataGridView1.Item(6, DataGridView1.Rows.Count - 1).Value = Format(v2Bot, "#,##0")
        If S4gel <> 0 Then DataGridView1.Item(7, DataGridView1.Rows.Count - 1).Value = Format(S4gel, "#,##0")
        If SRUT4gel <> 0 Then DataGridView1.Item(8, DataGridView1.Rows.Count - 1).Value = Format(SRUT4gel, "#,##0")
        If SV3bot <> 0 Then DataGridView1.Item(9, DataGridView1.Rows.Count - 1).Value = Format(SV3bot, "#,##0")
        If Sv3v <> 0 Then DataGridView1.Item(10, DataGridView1.Rows.Count - 1).Value = Format(Sv3v, "#,##0")
        If Nut <> 0 Then DataGridView1.Item(11, DataGridView1.Rows.Count - 1).Value = Format(Nut, "#,##0")

    End Sub

End Class
