' Settles one draw result against the stakes shown on the form. SumALL first applies each
' category's percentage discount to its bought amount. It then reads one result row through
' connect and turns its digit fields into item positions. In every list it marks those positions
' yellow and deletes all other items, sums the stakes that remain, multiplies each sum by its
' payout rate and compares payouts with discounted amounts category by category. The signed sum of
' those comparisons drives the profit-or-loss labels and the two grand totals; strSql is the
' argument passed to connect.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Imports System.Math
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form
    Private ReadOnly strSql As String = NameOf(strSql)

    ''' <summary>
    ''' The steps must run in this order. The DISPER boxes are written first because the comparisons
    ''' near the end read them back as text. The lists are pruned before they are summed, so only
    ''' marked items count. Non-numeric box text, or a list shorter than a marked position, throws,
    ''' and the exception passes to the caller.
    ''' </summary>
    Sub SumALL()
        Dim DA As DataSet

        ' Each category's net amount is the bought amount less the percentage in its PER box, with
        ' any percent sign stripped. CInt rounds the discount to a whole number before it is
        ' subtracted. For example, Buy 1001 and PER "15%" give 1001 - CInt(150.15) = 1001 - 150 =
        ' 851. CInt rounds halves to even, so a discount of 150.5 becomes 150.
        DISPER2Up.Text = CDec(Buy2Up.Text) - CInt((CDec(Buy2Up.Text) * CDec(PER2Up.Text.Replace("%", ""))) / 100)
        DISPER2Down.Text = CDec(Buy2Down.Text) - CInt((CDec(Buy2Down.Text) * CDec(PER2Down.Text.Replace("%", ""))) / 100)
        DISPER3Up.Text = CDec(Buy3Up.Text) - CInt((CDec(Buy3Up.Text) * CDec(PER3Up.Text.Replace("%", ""))) / 100)
        DISPER3Down.Text = CDec(Buy3Down.Text) - CInt((CDec(Buy3Down.Text) * CDec(PER3Down.Text.Replace("%", ""))) / 100)
        DISPER2tod.Text = CDec(Buy2tod.Text) - CInt((CDec(Buy2tod.Text) * CDec(PER2tod.Text.Replace("%", ""))) / 100)
        DISPER3tod.Text = CDec(Buy3tod.Text) - CInt((CDec(Buy3tod.Text) * CDec(PER3tod.Text.Replace("%", ""))) / 100)
        DISPERrunUp.Text = CDec(BuyrunUp.Text) - CInt((CDec(BuyrunUp.Text) * CDec(PERrunUp.Text.Replace("%", ""))) / 100)
        DISPERrunDown.Text = CDec(BuyrunDown.Text) - CInt((CDec(BuyrunDown.Text) * CDec(PERrunDown.Text.Replace("%", ""))) / 100)
        Dim Diffs As Integer


        ' Only the first row of the first table is read, so connect must return at least one row.
        ' The digit fields below are trimmed and indexed by character, so L2TUP must hold at least
        ' three characters and L2Down at least two.
        DA = connect(strSql)
        ' The two-digit key is the second and third characters of L2TUP; for a field value "123"
        ' this gives "23".
        Dim L2TUP As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2)
        Dim L2DownNum, L3toND, L2toone, LR2TOD, R3toND, R4toND, R5toND As String

        ' L3TUP takes the whole trimmed L2TUP value rather than the L3UP column, so with "123" the
        ' item marked in L3up is position 123.
        Dim L3TUP As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))

        L2DownNum = Trim(DA.Tables(0).Rows(0).Item("L2Down"))

        Dim L3DownNum As String = Trim(DA.Tables(0).Rows(0).Item("L3Down"))
        Dim L3UpNum As String = Trim(DA.Tables(0).Rows(0).Item("L3UP"))

        Dim TL3TUP As String = ""
        Dim Tl3TDown As String = ""

        ' The extra three-digit values are kept only when StrNum is True. Otherwise they stay
        ' empty, and the marking step for L3down skips them.
        If DA.Tables(0).Rows(0).Item("StrNum") = True Then

            TL3TUP = Trim(DA.Tables(0).Rows(0).Item("TL3TUP"))
            Tl3TDown = Trim(DA.Tables(0).Rows(0).Item("Tl3TDown"))

        End If
        Dim TL3TUPAll As String = Trim(DA.Tables(0).Rows(0).Item("TL3TUP"))
        Dim Tl3TDownAll As String = Trim(DA.Tables(0).Rows(0).Item("Tl3TDown"))



        ' These six pairs cover every ordered pair of distinct positions in L2TUP. With "123" they
        ' are "12", "13", "23", "31", "21" and "32"; LR2TOD repeats the L2TUP key.
        L3toND = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1)
        L2toone = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2)

        LR2TOD = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2)
        R3toND = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0)
        R4toND = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1)
        R5toND = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0)


        Dim LR3toND As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))
        ' Together with LR3toND these are all six orderings of the three characters. With "123"
        ' they are "123", "132", "213", "231", "312" and "321". Repeated digits produce
        ' duplicates, which only mark the same item twice.
        Dim R3toNDone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1)
        Dim R4toNDone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2)
        Dim R5toNDone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0)
        Dim R5toNDoneone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1)
        Dim R6toNDone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1) & Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0)

        ' These are single characters, of L2TUP for the run-up list and of L2Down for the run-down
        ' list. With L2TUP "123" and L2Down "45" they are 1, 2, 3 and 4, 5.
        Dim L3toNDone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(0)
        Dim R3toNDoneone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(1)
        Dim R4toNDoneone As String = Trim(DA.Tables(0).Rows(0).Item("L2TUP"))(2)

        Dim ZENDUP As String = Trim(DA.Tables(0).Rows(0).Item("L2Down"))(0)
        Dim ZENDONE As String = Trim(DA.Tables(0).Rows(0).Item("L2Down"))(1)

        Diffs = 0
        ' The number is used directly as an item position, so item N of the list must stand for
        ' number N. CInt turns "23" into 23, and a position past the end throws.
        L2up.Items.Item(CInt(L2TUP)).ForeColor = Color.Yellow
        Diffs = 0
        ' The loop bound is taken once from the starting count, so the loop runs exactly that many
        ' times. Diffs is the current position. Removing an item shifts the next one into the same
        ' position, so Diffs advances only past kept items. Each pass either removes or advances,
        ' so every original item is checked once. Items still yellow from an earlier call are kept
        ' too.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L2up.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next

        L3up.Items.Item(CInt(L3TUP)).ForeColor = Color.Yellow
        Diffs = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L3up.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        L2down.Items.Item(CInt(L2DownNum)).ForeColor = Color.Yellow
        Diffs = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L2down.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        ' L3down keeps up to four marks: the L3Down and L3UP values, plus the two extra values
        ' when StrNum was True.
        L3down.Items.Item(CInt(L3DownNum)).ForeColor = Color.Yellow
        L3down.Items.Item(CInt(L3UpNum)).ForeColor = Color.Yellow

        If TL3TUP <> "" Then
            L3down.Items.Item(CInt(TL3TUP)).ForeColor = Color.Yellow
            L3down.Items.Item(CInt(Tl3TDown)).ForeColor = Color.Yellow
        End If

        Diffs = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L3down.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        ' Six two-digit arrangements are marked, so up to six items survive in L2tod, and fewer if
        ' digits repeat.
        L2tod.Items.Item(CInt(L3toND)).ForeColor = Color.Yellow
        L2tod.Items.Item(CInt(L2toone)).ForeColor = Color.Yellow
        L2tod.Items.Item(CInt(LR2TOD)).ForeColor = Color.Yellow
        L2tod.Items.Item(CInt(R3toND)).ForeColor = Color.Yellow
        L2tod.Items.Item(CInt(R4toND)).ForeColor = Color.Yellow
        L2tod.Items.Item(CInt(R5toND)).ForeColor = Color.Yellow
        Diffs = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L2tod.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        L3tod.Items.Item(CInt(LR3toND)).ForeColor = Color.Yellow
        L3tod.Items.Item(CInt(R3toNDone)).ForeColor = Color.Yellow
        L3tod.Items.Item(CInt(R4toNDone)).ForeColor = Color.Yellow
        L3tod.Items.Item(CInt(R5toNDone)).ForeColor = Color.Yellow
        L3tod.Items.Item(CInt(R5toNDoneone)).ForeColor = Color.Yellow
        L3tod.Items.Item(CInt(R6toNDone)).ForeColor = Color.Yellow

        Diffs = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                L3tod.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        ' Each run list keeps one item per distinct digit, so at most three survive in LrunUp and
        ' at most two in LrunDown.
        LrunUp.Items.Item(CInt(L3toNDone)).ForeColor = Color.Yellow
        LrunUp.Items.Item(CInt(R3toNDoneone)).ForeColor = Color.Yellow
        LrunUp.Items.Item(CInt(R4toNDoneone)).ForeColor = Color.Yellow
        Diffs = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                LrunUp.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next

        LrunDown.Items.Item(CInt(ZENDUP)).ForeColor = Color.Yellow
        LrunDown.Items.Item(CInt(ZENDONE)).ForeColor = Color.Yellow
        Diffs = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(Diffs).ForeColor <> Color.Yellow Then
                LrunDown.Items.Item(Diffs).Remove()
            Else
                Diffs += 1
            End If

        Next
        PanelEx1.Text = "ก่อนหาร"

        ' These are running stake totals per category. They start at zero, so a list emptied by
        ' pruning yields 0.
        Dim L2Up1 As Decimal = 0
        Dim L2Down1 As Decimal = 0
        Dim L3Up1 As Decimal = 0
        Dim L3Down1 As Decimal = 0
        Dim L2tod1 As Decimal = 0
        Dim L3tod1 As Decimal = 0
        Dim LrunUp1 As Decimal = 0
        Dim LrunDown1 As Decimal = 0
        ' Only surviving items with a non-empty first column are counted, and the second column is
        ' the stake. CDec throws on non-numeric text.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L2Up1 += CDec(L2up.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next

        For i = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L2Down1 += CDec(L2down.Items.Item(i).SubItems.Item(1).Text)


            End If
        Next

        For i = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L3Up1 += CDec(L3up.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next

        For i = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L3Down1 += CDec(L3down.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L2tod1 += CDec(L2tod.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next

        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(i).SubItems.Item(0).Text <> "" Then
                L3tod1 += CDec(L3tod.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next


        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(i).SubItems.Item(0).Text <> "" Then
                LrunUp1 += CDec(LrunUp.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next

        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(i).SubItems.Item(0).Text <> "" Then
                LrunDown1 += CDec(LrunDown.Items.Item(i).SubItems.Item(1).Text)

            End If
        Next


        ' The raw stake totals are shown before any payout rate is applied.
        T2Up.Text = L2Up1
        T2Down.Text = L2Down1
        T3Up.Text = L3Up1
        T3Down.Text = L3Down1
        T2tod.Text = L2tod1
        T3tod.Text = L3tod1
        TrunUp.Text = LrunUp1
        TrunDown.Text = LrunDown1

        ' The payout per category is the summed stake times that category's rate box; for example,
        ' stake 40 at rate 70 gives 2800.
        To2Up.Text = CDec(L2Up1) * CDec(P2Up.Text)
        To2Down.Text = CDec(L2Down1) * CDec(P2Down.Text)
        To3Up.Text = CDec(L3Up1) * CDec(P3Up.Text)
        To3Down.Text = CDec(L3Down1) * CDec(P3Down.Text)
        To2tod.Text = CDec(L2tod1) * CDec(P2tod.Text)
        To3tod.Text = CDec(L3tod1) * CDec(P3tod.Text)
        TorunUp.Text = CDec(LrunUp1) * CDec(PrunUp.Text)
        TorunDown.Text = CDec(LrunDown1) * CDec(PrunDown.Text)

        ' total accumulates signed results. It gains each category where the discounted amount
        ' covers the payout and loses each category where it does not.
        Dim total As Decimal = 0.0

        ' Both sides go through CInt before subtracting, so fractional payouts are rounded first.
        ' The box always shows a non-negative amount, and its colour carries the sign. With DISPER
        ' 850 and payout 1200, the box shows 350 in red and total drops by 350. The same pattern
        ' repeats for the seven other categories.
        If CInt(DISPER2Up.Text) - CInt(To2Up.Text) >= 0 Then
            TTOTAL2Up.Text = CInt(DISPER2Up.Text) - CInt(To2Up.Text)
            TTOTAL2Up.BackColor = Color.Green
            total += CInt(TTOTAL2Up.Text)
        Else
            TTOTAL2Up.Text = Math.Abs(CInt(DISPER2Up.Text) - CInt(To2Up.Text))
            TTOTAL2Up.BackColor = Color.Red
            total -= CInt(TTOTAL2Up.Text)
        End If
        If CInt(DISPER2Down.Text) - CInt(To2Down.Text) >= 0 Then
            TTOTAL2Down.Text = CInt(DISPER2Down.Text) - CInt(To2Down.Text)
            TTOTAL2Down.BackColor = Color.Green
            total += CInt(TTOTAL2Down.Text)
        Else
            TTOTAL2Down.Text = Math.Abs(CInt(DISPER2Down.Text) - CInt(To2Down.Text))
            TTOTAL2Down.BackColor = Color.Red
            total -= CInt(TTOTAL2Down.Text)
        End If
        If CInt(DISPER3Up.Text) - CInt(To3Up.Text) >= 0 Then
            TTOTAL3Up.Text = CInt(DISPER3Up.Text) - CInt(To3Up.Text)
            TTOTAL3Up.BackColor = Color.Green
            total += CInt(TTOTAL3Up.Text)
        Else
            TTOTAL3Up.Text = Math.Abs(CInt(DISPER3Up.Text) - CInt(To3Up.Text))
            TTOTAL3Up.BackColor = Color.Red
            total -= CInt(TTOTAL3Up.Text)
        End If
        If CInt(DISPER3Down.Text) - CInt(To3Down.Text) >= 0 Then
            TTOTAL3Down.Text = CInt(DISPER3Down.Text) - CInt(To3Down.Text)
            TTOTAL3Down.BackColor = Color.Green
            total += CInt(TTOTAL3Down.Text)
        Else
            TTOTAL3Down.Text = Math.Abs(CInt(DISPER3Down.Text) - CInt(To3Down.Text))
            TTOTAL3Down.BackColor = Color.Red
            total -= CInt(TTOTAL3Down.Text)
        End If
        If CInt(DISPER2tod.Text) - CInt(To2tod.Text) >= 0 Then
            TTOTAL2tod.Text = CInt(DISPER2tod.Text) - CInt(To2tod.Text)
            TTOTAL2tod.BackColor = Color.Green
            total += CInt(TTOTAL2tod.Text)
        Else
            TTOTAL2tod.Text = Math.Abs(CInt(DISPER2tod.Text) - CInt(To2tod.Text))
            TTOTAL2tod.BackColor = Color.Red
            total -= CInt(TTOTAL2tod.Text)
        End If
        If CInt(DISPER3tod.Text) - CInt(To3tod.Text) >= 0 Then
            TTOTAL3tod.Text = CInt(DISPER3tod.Text) - CInt(To3tod.Text)
            TTOTAL3tod.BackColor = Color.Green
            total += CInt(TTOTAL3tod.Text)
        Else
            TTOTAL3tod.Text = Math.Abs(CInt(DISPER3tod.Text) - CInt(To3tod.Text))
            TTOTAL3tod.BackColor = Color.Red
            total -= CInt(TTOTAL3tod.Text)
        End If
        If CInt(DISPERrunUp.Text) - CInt(TorunUp.Text) >= 0 Then
            TTOTALrunUp.Text = CInt(DISPERrunUp.Text) - CInt(TorunUp.Text)
            TTOTALrunUp.BackColor = Color.Green
            total += CInt(TTOTALrunUp.Text)
        Else
            TTOTALrunUp.Text = Math.Abs(CInt(DISPERrunUp.Text) - CInt(TorunUp.Text))
            TTOTALrunUp.BackColor = Color.Red
            total -= CInt(TTOTALrunUp.Text)
        End If
        If CInt(DISPERrunDown.Text) - CInt(TorunDown.Text) >= 0 Then
            TTOTALrunDown.Text = CInt(DISPERrunDown.Text) - CInt(TorunDown.Text)
            TTOTALrunDown.BackColor = Color.Green
            total += CInt(TTOTALrunDown.Text)
        Else
            TTOTALrunDown.Text = Math.Abs(CInt(DISPERrunDown.Text) - CInt(TorunDown.Text))
            TTOTALrunDown.BackColor = Color.Red
            total -= CInt(TTOTALrunDown.Text)
        End If
        ' Zero counts as the green case. The amount label always shows the absolute value with
        ' thousands separators and two decimals, so a total of -1234 shows as 1,234.00 in red.
        If total >= 0 Then
            LabelN1.Text = "คุณได้กำไร"
            LabelN1.BackColor = Color.Green
            LabelN3.ForeColor = Color.Green
            LabelN2.Text = Format(total, "##,###,##0.00")
            LabelN2.ForeColor = Color.Green
        Else
            LabelN1.Text = "คุณขาดทุน"
            LabelN1.BackColor = Color.Red
            LabelN3.ForeColor = Color.Red
            LabelN2.Text = Format(Math.Abs(total), "##,###,##0.00")
            LabelN2.ForeColor = Color.Red
        End If
        ' These are grand totals of all eight rounded payouts and all eight discounted amounts,
        ' read back from the boxes filled above.
        Total_WIN.Text = CInt(To2Up.Text) + CInt(To2Down.Text) + CInt(To3Up.Text) + CInt(To3Down.Text) + CInt(To2tod.Text) + CInt(To3tod.Text) + CInt(TorunUp.Text) + CInt(TorunDown.Text)
        Total_Buy.Text = CInt(DISPER2Up.Text) + CInt(DISPER2Down.Text) + CInt(DISPER3Up.Text) + CInt(DISPER3Down.Text) + CInt(DISPER2tod.Text) + CInt(DISPER3tod.Text) + CInt(DISPERrunUp.Text) + CInt(DISPERrunDown.Text)


        ' This forces an immediate repaint, so the pruned lists and recoloured boxes appear at
        ' once.
        Me.Refresh()


    End Sub
End Class
