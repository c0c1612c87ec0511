' Works out a settlement summary for FrmBalance in SUM_WON, writing each result into a form
' control's text and reading earlier results back from those texts. First it adds ListView1 rows
' into ten WIN_ labels by category. It then derives discounted sales, per-category TOTAL_ payouts,
' the SEND_NET figure and its direction, and the final balance. Lastly it appends a coloured
' totals row to ListView1 and to ListView2. Every number passes through the same Format pattern
' and two Replace removals, and later steps parse those texts again with CDec, so that formatting
' must stay parseable.
Imports tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO
Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds onto whatever the WIN_ labels already hold, so each must contain a number before the
    ''' call; calling again without resetting them counts the rows twice.
    ''' </summary>
    Sub SUM_WON()
        Dim ii As Integer = 0
        For i As Integer = ii To ListView1.Items.Count - 1
            ' Only the first matching key applies; a row whose sub-item 5 matches none of the ten
            ' keys adds to no label.
            If ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515176) Then
                ' Each branch adds the row's sub-item 3 to its own WIN_ label and writes the sum
                ' back as formatted text, e.g. 20 plus a row of 5 gives 25.
                WIN_4ตรง.Text = Format(CDec(WIN_4ตรง.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515194) Then
                WIN_4โต๊ด.Text = Format(CDec(WIN_4โต๊ด.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515214) Then
                WIN_3หน้า.Text = Format(CDec(WIN_3หน้า.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515234) Then
                WIN_3หลัง.Text = Format(CDec(WIN_3หลัง.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515254) Then
                WIN_3โต๊ด.Text = Format(CDec(WIN_3โต๊ด.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515274) Then
                WIN_2หน้า.Text = Format(CDec(WIN_2หน้า.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515294) Then
                WIN_2หลัง.Text = Format(CDec(WIN_2หลัง.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515314) Then
                WIN_3โต๊ดหน้า.Text = Format(CDec(WIN_3โต๊ดหน้า.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515342) Then
                WIN_2หน้ากลับ.Text = Format(CDec(WIN_2หน้ากลับ.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            ElseIf ListView1.Items.Item(i).SubItems(5).Text = RKjsGMCY9(515370) Then
                WIN_2หลังกลับ.Text = Format(CDec(WIN_2หลังกลับ.Text) + CDec(ListView1.Items.Item(i).SubItems(3).Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
            End If
        Next
        รวมยอดขาย.Text = Format(ShownAmount(รวมยอด.Text) * ShownAmount(ราคา.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        เหลือยอดขาย.Text = Format(CDec(รวมยอดขาย.Text) - (CDec(รวมยอดขาย.Text) * ShownAmount(ส่วนลด.Text) / 100), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")

        ' Each TOTAL_ is that category's PRICE_ times its accumulated WIN_, e.g. PRICE 500 × WIN
        ' 10 = 5000, so these lines must follow the row loop.
        TOTAL_4ตรง.Text = Format(CDec(PRICE_4ตรง.Text) * CDec(WIN_4ตรง.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_4โต๊ด.Text = Format(CDec(PRICE_4โต๊ด.Text) * CDec(WIN_4โต๊ด.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_3หลัง.Text = Format(CDec(PRICE_3หลัง.Text) * CDec(WIN_3หลัง.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_3หน้า.Text = Format(CDec(PRICE_3หน้า.Text) * CDec(WIN_3หน้า.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_3โต๊ด.Text = Format(CDec(PRICE_3โต๊ด.Text) * CDec(WIN_3โต๊ด.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_2หน้า.Text = Format(CDec(PRICE_2หน้า.Text) * CDec(WIN_2หน้า.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_2หลัง.Text = Format(CDec(PRICE_2หลัง.Text) * CDec(WIN_2หลัง.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_3โต๊ดหน้า.Text = Format(CDec(PRICE_3โต๊ดหน้า.Text) * CDec(WIN_3โต๊ดหน้า.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_2หน้ากลับ.Text = Format(CDec(PRICE_2หน้ากลับ.Text) * CDec(WIN_2หน้ากลับ.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_2หลังกลับ.Text = Format(CDec(PRICE_2หลังกลับ.Text) * CDec(WIN_2หลังกลับ.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")

        ' WIN_TOTAL and TOTAL_WIN each sum the same ten categories that the loop and the TOTAL_
        ' lines fill.
        WIN_TOTAL.Text = Format(CDec(WIN_3โต๊ดหน้า.Text) + CDec(WIN_2หน้ากลับ.Text) + CDec(WIN_2หลังกลับ.Text) + CDec(WIN_4ตรง.Text) + CDec(WIN_4โต๊ด.Text) + CDec(WIN_3หลัง.Text) + CDec(WIN_3หน้า.Text) + CDec(WIN_3โต๊ด.Text) + CDec(WIN_2หน้า.Text) + CDec(WIN_2หลัง.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        TOTAL_WIN.Text = Format(CDec(TOTAL_3โต๊ดหน้า.Text) + CDec(TOTAL_2หน้ากลับ.Text) + CDec(TOTAL_2หลังกลับ.Text) + CDec(TOTAL_4ตรง.Text) + CDec(TOTAL_4โต๊ด.Text) + CDec(TOTAL_3หลัง.Text) + CDec(TOTAL_3หน้า.Text) + CDec(TOTAL_3โต๊ด.Text) + CDec(TOTAL_2หน้า.Text) + CDec(TOTAL_2หลัง.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")

        ' SEND_NET = SEND_DIS_PRICE - SEND_WIN, e.g. 300 - 500 = -200.
        SEND_NET.Text = Format(ShownAmount(SEND_DIS_PRICE.Text) - ShownAmount(SEND_WIN.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        ' Zero or negative results take the green label text and are stored as their absolute
        ' value (the -200 becomes 200), so SEND_NET is never negative after this block and its
        ' sign lives only in Label69 and the colour.
        If CDec(SEND_NET.Text) <= 0 Then
            Label69.Text = RKjsGMCY9(515398)
            SEND_NET.BackColor = Color.DarkGreen
            SEND_NET.Text = Format(Math.Abs(CDec(SEND_NET.Text)), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        Else
            Label69.Text = RKjsGMCY9(515440)
            SEND_NET.BackColor = Color.DarkRed
        End If

        ' Tests the label text set just above rather than the number, because SEND_NET has already
        ' lost its sign.
        If Label69.Text = RKjsGMCY9(515398) Then
            ' With เหลือยอดขาย 8000, TOTAL_WIN 5000 and SEND_NET 200, the green case gives 8000 -
            ' 5000 + 200 = 3200.
            balance.Text = Format((CDec(เหลือยอดขาย.Text) - CDec(TOTAL_WIN.Text)) + CDec(SEND_NET.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        Else
            ' The same figures in the red case give 8000 - 5000 - 200 = 2800.
            balance.Text = Format(CDec(เหลือยอดขาย.Text) - CDec(TOTAL_WIN.Text) - CDec(SEND_NET.Text), RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "")
        End If

        ส่วนลด.Text = RKjsGMCY9(124494) & Format((CDec(รวมยอดขาย.Text) * ShownAmount(ส่วนลด.Text)) / 100, RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "") & RKjsGMCY9(234384) & ส่วนลด.Text
        ' Applies the same rebuild to SEND_PER, taking its percentage of SEND_PRICE_TOTAL.
        SEND_PER.Text = RKjsGMCY9(124494) & Format((ShownAmount(SEND_PRICE_TOTAL.Text) * ShownAmount(SEND_PER.Text)) / 100, RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), "") & RKjsGMCY9(234384) & SEND_PER.Text

        ' There is no Else, so this only turns the balance red and never sets it back to another
        ' colour.
        If CDec(balance.Text) < 0 Then balance.BackColor = Color.Red

        Dim tot As Decimal = 0
        ' Sums sub-item 4 of every ListView1 row, a different column from the sub-item 3 used for
        ' the WIN_ sums.
        For i As Integer = 0 To ListView1.Items.Count - 1
            tot += ShownAmount(ListView1.Items(i).SubItems(4).Text)
        Next
        ' The totals row goes in after the WIN_ loop, so that loop never sees it.
        ListView1.Items.Add(RKjsGMCY9(5332))
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ' The fourth added sub-item lands at index 4, so the total sits under the column it was
        ' summed from.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(tot, RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), ""))
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ' The pink background sets the totals row apart from the data rows.
        ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightPink

        tot = 0
        ' ListView2 is totalled from sub-item 3.
        For i As Integer = 0 To ListView2.Items.Count - 1
            tot += ShownAmount(ListView2.Items(i).SubItems(3).Text)
        Next
        ListView2.Items.Add(RKjsGMCY9(5332))
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add("")
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add("")
        ' The third added sub-item is index 3, which lines the total up with the summed column.
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add(Format(tot, RKjsGMCY9(505680)).Replace(RKjsGMCY9(487068), "").Replace(RKjsGMCY9(507106), ""))
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add("")
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add("")
        ' ListView2's totals row gets a green background.
        ListView2.Items(ListView2.Items.Count - 1).BackColor = Color.LightGreen
    End Sub


End Class
