' Totals a customer's winning bets by bet type and works out how much the customer and the house
' each owe. SUM_WON reads ListView1 rows and adds each row's amount into the matching WIN_ label.
' It multiplies those labels by the PRICE_ labels into the TOTAL_ labels, then sets balance from
' the discounted sales minus the total payout. It then writes that balance onto the selected
' ListView2 row and appends a pink total row to ListView1. All state lives in form controls, so
' every label read with CDec must already hold numeric text.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports System.Drawing

Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub SUM_WON()
        Dim i As Int32 = 0

        ' Column 5 holds the bet type and column 3 the amount; a row whose type matches no branch
        ' adds to no label.
        For i = 0 To ListView1.Items.Count - 1 Step 1
            If ListView1.Items(i).SubItems(5).Text = "4ตัวตรง" Then

                ' Adds to the label's current value, so each WIN_ label needs a numeric starting
                ' value such as "0". The format and Replace calls turn 1500 into "1,500.000" and
                ' then "1,500".
                WIN_4ตรง.Text = Format(CDec(WIN_4ตรง.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "3ตัวโต๊ดหน้า" Then

                WIN_3โต๊ดหน้า.Text = Format(CDec(WIN_3โต๊ดหน้า.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "2ตัวหน้ากลับ" Then

                WIN_2หน้ากลับ.Text = Format(CDec(WIN_2หน้ากลับ.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "2ตัวหลังกลับ" Then

                WIN_2หลังกลับ.Text = Format(CDec(WIN_2หลังกลับ.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "4ตัวโต๊ด" Then

                WIN_4โต๊ด.Text = Format(CDec(WIN_4โต๊ด.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "3ตัวหน้า" Then

                WIN_3หน้า.Text = Format(CDec(WIN_3หน้า.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "3ตัวหลัง" Then

                WIN_3หลัง.Text = Format(CDec(WIN_3หลัง.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "3ตัวโต๊ด" Then

                WIN_3โต๊ด.Text = Format(CDec(WIN_3โต๊ด.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "2ตัวหน้า" Then

                WIN_2หน้า.Text = Format(CDec(WIN_2หน้า.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            ElseIf ListView1.Items(i).SubItems(5).Text = "2ตัวหลัง" Then

                WIN_2หลัง.Text = Format(CDec(WIN_2หลัง.Text) + CDec(ListView1.Items(i).SubItems(3).Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
            End If

        Next
        รวมยอดขาย.Text = Format(CDec(รวมยอด.Text) * CDec(ราคา.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        เหลือยอดขาย.Text = Format(CDec(รวมยอดขาย.Text) - ((CDec(รวมยอดขาย.Text) * CDec(ส่วนลด.Text)) / 100), "#,##0.000").Replace(".000", "").Replace(".00", "")

        ' Each payout is price times winning amount, for example PRICE 500 and WIN 10 give
        ' "5,000".
        TOTAL_4ตรง.Text = Format(CDec(PRICE_4ตรง.Text) * CDec(WIN_4ตรง.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_4โต๊ด.Text = Format(CDec(PRICE_4โต๊ด.Text) * CDec(WIN_4โต๊ด.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_3หน้า.Text = Format(CDec(PRICE_3หน้า.Text) * CDec(WIN_3หน้า.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_3หลัง.Text = Format(CDec(PRICE_3หลัง.Text) * CDec(WIN_3หลัง.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_3โต๊ด.Text = Format(CDec(PRICE_3โต๊ด.Text) * CDec(WIN_3โต๊ด.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_2หน้า.Text = Format(CDec(PRICE_2หน้า.Text) * CDec(WIN_2หน้า.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_2หลัง.Text = Format(CDec(PRICE_2หลัง.Text) * CDec(WIN_2หลัง.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_3โต๊ดหน้า.Text = Format(CDec(PRICE_3โต๊ดหน้า.Text) * CDec(WIN_3โต๊ดหน้า.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_2หน้ากลับ.Text = Format(CDec(PRICE_2หน้ากลับ.Text) * CDec(WIN_2หน้ากลับ.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_2หลังกลับ.Text = Format(CDec(PRICE_2หลังกลับ.Text) * CDec(WIN_2หลังกลับ.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")

        ' WIN_TOTAL sums the ten WIN_ labels and TOTAL_WIN sums the ten TOTAL_ labels.
        WIN_TOTAL.Text = Format(CDec(WIN_3โต๊ดหน้า.Text) + CDec(WIN_2หน้ากลับ.Text) + CDec(WIN_2หลังกลับ.Text) + CDec(WIN_4ตรง.Text) + CDec(WIN_4โต๊ด.Text) + CDec(WIN_3หลัง.Text) + CDec(WIN_3หน้า.Text) + CDec(WIN_3โต๊ด.Text) + CDec(WIN_2หน้า.Text) + CDec(WIN_2หลัง.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")
        TOTAL_WIN.Text = Format(CDec(TOTAL_3โต๊ดหน้า.Text) + CDec(TOTAL_2หน้ากลับ.Text) + CDec(TOTAL_2หลังกลับ.Text) + CDec(TOTAL_4ตรง.Text) + CDec(TOTAL_4โต๊ด.Text) + CDec(TOTAL_3หลัง.Text) + CDec(TOTAL_3หน้า.Text) + CDec(TOTAL_3โต๊ด.Text) + CDec(TOTAL_2หน้า.Text) + CDec(TOTAL_2หลัง.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")

        ส่วนลด.Text = "ส่วนลด " + Format(CDec(รวมยอดขาย.Text) * CDec(ส่วนลด.Text) / 100, "#,##0.000").Replace(".000", "").Replace(".00", "") & " บาท " & ส่วนลด.Text

        ' Net balance is sales after discount minus payouts: 900 sold and 1,200 paid out gives
        ' -300.
        balance.Text = Format(CDec(เหลือยอดขาย.Text) - CDec(TOTAL_WIN.Text), "#,##0.000").Replace(".000", "").Replace(".00", "")

        ' A negative balance turns red and loses its minus sign, so balance.Text always shows a
        ' magnitude.
        If CDec(balance.Text) < 0 Then
            balance.BackColor = Color.Red
            balance.Text = balance.Text.Replace("-", "")
            Labelสรุป.Text = "เหลือยอดให้เจ้ามือ"
            ' With no row selected in ListView2, SelectedItems(0) throws and the catch skips the
            ' row update.
            Try
                ' The selected ListView2 row keeps the sign by adding "-" back in front of the
                ' magnitude.
                ListView2.SelectedItems(0).SubItems(2).Text = "-" & balance.Text
                ListView2.SelectedItems(0).ForeColor = Color.Red
            Catch ex As Exception

            End Try


        Else

            ' A zero or positive balance turns green and is written to the selected row without a
            ' sign.
            Labelสรุป.Text = "เหลือยอดให้สมาชิก"
            balance.BackColor = Color.Green
            Try

                ListView2.SelectedItems(0).SubItems(2).Text = balance.Text
            Catch ex As Exception

            End Try

        End If
        ' A Decimal set to Nothing starts at 0, so this loop sums column 4 across all existing
        ' rows.
        Dim sumwon As Decimal = Nothing
        For index = 0 To ListView1.Items.Count - 1 Step 1
            sumwon = sumwon + CDec(ListView1.Items(index).SubItems(4).Text)
        Next
        ' The total row is added after both loops, so neither loop above includes it.
        ListView1.Items.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ' The fifth cell of the new row, column 4, holds the column 4 total, matching the column
        ' it sums.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(sumwon, "#,##0.000").Replace(".000", "").Replace(".00", ""))
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightPink

        ' savecust and sumListviewAll run after the labels, balance, ListView2 row and total row
        ' are all set.
        savecust()
        sumListviewAll()

    End Sub

End Class
