' Recomputes every total on the form from the rows of DataGridView1. SUMGRID walks each grid row
' and adds columns 1 to 22 into per-column totals. It writes a row total of columns 1 to 11 into
' column 23 and shows the column totals in the TextB and TextW boxes. Those totals become
' per-column amounts using the rates in p1 to p11 and W1 to W11, which are summed into ยอดซื้อ and
' ยอดถูก. Their difference picks the green or red result in เก็บจ่ายบาท, รวมยอด and คงเหลือ. Each
' later stage reads the previous stage's formatted text back from the controls, so the controls
' carry the data between stages.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal


Imports MySql.Data.MySqlClient




Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The formats of the totals: FORMAT_STRING with two decimals, FORMAT_STRING_NON_CDEC without.
    Private Const FORMAT_STRING As String = "#,##0.00"
    Private Const FORMAT_STRING_NON_CDEC As String = "#,##0"


    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from the grid and the rate and
    ''' payment text boxes, and all output goes to other text boxes, so it can be called again at
    ''' any time to rebuild the totals from scratch.
    ''' </summary>
    Public Sub SUMGRID()
        ' Commits any cell still being edited, so the value the user is typing is part of the
        ' totals; without this, the current cell would still hold its old value while the sums are
        ' taken.
        Me.DataGridView1.EndEdit()
        Dim row_sum1 As Decimal = 0
        Dim row_sum2 As Decimal = 0
        Dim row_sum3 As Decimal = 0
        Dim row_sum4 As Decimal = 0
        Dim row_sum5 As Decimal = 0
        Dim row_sum6 As Decimal = 0
        Dim row_sum7 As Decimal = 0
        Dim row_sum8 As Decimal = 0
        Dim row_sum9 As Decimal = 0

        Dim row_sum10 As Decimal = 0
        Dim row_sum11 As Decimal = 0
        Dim row_sum12 As Decimal = 0
        Dim row_sum13 As Decimal = 0
        Dim row_sum14 As Decimal = 0
        Dim row_sum15 As Decimal = 0
        Dim row_sum16 As Decimal = 0
        Dim row_sum17 As Decimal = 0
        Dim row_sum18 As Decimal = 0
        Dim row_sum19 As Decimal = 0
        Dim row_sum20 As Decimal = 0
        Dim row_sum21 As Decimal = 0
        Dim row_sum22 As Decimal = 0

        ' Running totals over all rows, where sumR n belongs to grid column n; they start at zero,
        ' so an empty grid shows 0.00 everywhere.
        Dim sumR1 As Decimal = 0
        Dim sumR2 As Decimal = 0
        Dim sumR3 As Decimal = 0
        Dim sumR4 As Decimal = 0
        Dim sumR5 As Decimal = 0
        Dim sumR6 As Decimal = 0
        Dim sumR7 As Decimal = 0
        Dim sumR8 As Decimal = 0
        Dim sumR9 As Decimal = 0
        Dim sumR10 As Decimal = 0
        Dim sumR11 As Decimal = 0
        Dim sumR12 As Decimal = 0
        Dim sumR13 As Decimal = 0
        Dim sumR14 As Decimal = 0
        Dim sumR15 As Decimal = 0
        Dim sumR16 As Decimal = 0
        Dim sumR17 As Decimal = 0
        Dim sumR18 As Decimal = 0
        Dim sumR19 As Decimal = 0
        Dim sumR20 As Decimal = 0
        Dim sumR21 As Decimal = 0
        Dim sumR22 As Decimal = 0

        ' Sum of the column 23 values as read back from the cells, shown at the end in ยอดรวมแผ่น
        ' without decimals.
        Dim TotalRow_Paper As Decimal = 0

        ' Rows.Count includes every row the grid holds; a row whose cells are all Nothing adds
        ' only zeros, because CStr of Nothing is an empty string and the guards below skip it.
        For rowSum As Integer = 0 To Me.DataGridView1.Rows.Count - 1

            ' Reset per row, so a blank cell counts as 0 instead of carrying the previous row's
            ' value into this row's sums and its column 23 total.
            row_sum1 = 0
            row_sum2 = 0
            row_sum3 = 0
            row_sum4 = 0
            row_sum5 = 0
            row_sum6 = 0
            row_sum7 = 0
            row_sum8 = 0
            row_sum9 = 0
            row_sum10 = 0
            row_sum11 = 0
            row_sum12 = 0
            row_sum13 = 0
            row_sum14 = 0
            row_sum15 = 0
            row_sum16 = 0
            row_sum17 = 0
            row_sum18 = 0
            row_sum19 = 0
            row_sum20 = 0
            row_sum21 = 0
            row_sum22 = 0

            ' A blank cell is skipped; any other text is converted implicitly to Decimal, so a
            ' non-numeric cell raises a conversion error and stops the whole recalculation.
            If CStr(DataGridView1.Rows(rowSum).Cells(1).Value) <> "" Then
                row_sum1 = DataGridView1.Rows(rowSum).Cells(1).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(2).Value) <> "" Then
                row_sum2 = DataGridView1.Rows(rowSum).Cells(2).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(3).Value) <> "" Then
                row_sum3 = DataGridView1.Rows(rowSum).Cells(3).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(4).Value) <> "" Then
                row_sum4 = DataGridView1.Rows(rowSum).Cells(4).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(5).Value) <> "" Then
                row_sum5 = DataGridView1.Rows(rowSum).Cells(5).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(6).Value) <> "" Then
                row_sum6 = DataGridView1.Rows(rowSum).Cells(6).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(7).Value) <> "" Then
                row_sum7 = DataGridView1.Rows(rowSum).Cells(7).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(8).Value) <> "" Then
                row_sum8 = DataGridView1.Rows(rowSum).Cells(8).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(9).Value) <> "" Then
                row_sum9 = DataGridView1.Rows(rowSum).Cells(9).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(10).Value) <> "" Then
                row_sum10 = DataGridView1.Rows(rowSum).Cells(10).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(11).Value) <> "" Then
                row_sum11 = DataGridView1.Rows(rowSum).Cells(11).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(12).Value) <> "" Then
                row_sum12 = DataGridView1.Rows(rowSum).Cells(12).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(13).Value) <> "" Then
                row_sum13 = DataGridView1.Rows(rowSum).Cells(13).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(14).Value) <> "" Then
                row_sum14 = DataGridView1.Rows(rowSum).Cells(14).Value
            End If


            If CStr(DataGridView1.Rows(rowSum).Cells(15).Value) <> "" Then
                row_sum15 = DataGridView1.Rows(rowSum).Cells(15).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(16).Value) <> "" Then
                row_sum16 = DataGridView1.Rows(rowSum).Cells(16).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(17).Value) <> "" Then
                row_sum17 = DataGridView1.Rows(rowSum).Cells(17).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(18).Value) <> "" Then
                row_sum18 = DataGridView1.Rows(rowSum).Cells(18).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(19).Value) <> "" Then
                row_sum19 = DataGridView1.Rows(rowSum).Cells(19).Value
            End If


            If CStr(DataGridView1.Rows(rowSum).Cells(20).Value) <> "" Then
                row_sum20 = DataGridView1.Rows(rowSum).Cells(20).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(21).Value) <> "" Then
                row_sum21 = DataGridView1.Rows(rowSum).Cells(21).Value
            End If

            If CStr(DataGridView1.Rows(rowSum).Cells(22).Value) <> "" Then
                row_sum22 = DataGridView1.Rows(rowSum).Cells(22).Value
            End If

            sumR1 += row_sum1
            sumR2 += row_sum2
            sumR3 += row_sum3
            sumR4 += row_sum4
            sumR5 += row_sum5
            sumR6 += row_sum6
            sumR7 += row_sum7
            sumR8 += row_sum8
            sumR9 += row_sum9
            sumR10 += row_sum10
            sumR11 += row_sum11
            sumR12 += row_sum12
            sumR13 += row_sum13
            sumR14 += row_sum14
            sumR15 += row_sum15
            sumR16 += row_sum16
            sumR17 += row_sum17
            sumR18 += row_sum18
            sumR19 += row_sum19
            sumR20 += row_sum20
            sumR21 += row_sum21
            sumR22 += row_sum22

            ' The row total takes only columns 1 to 11; columns 12 to 22 go into the column totals
            ' but never into column 23. For example, a row with 10 in column 1, 5 in column 2 and
            ' 100 in column 12 gets Cdec3 of 15.
            DataGridView1.Rows(rowSum).Cells(23).Value = Cdec3(row_sum1 + row_sum2 + row_sum3 + row_sum4 + row_sum5 + row_sum6 + row_sum7 + row_sum8 + row_sum9 + row_sum10 + row_sum11, False)

            ' Reads column 23 back through Cdec2 rather than reusing the raw sum, so the paper
            ' total adds up whatever value Cdec3 stored in each row.
            TotalRow_Paper += Cdec2(DataGridView1.Rows(rowSum).Cells(23).Value, False)
        Next

        '-- รวมบน สถานะต่างๆ เท่ากับ 
        TextB1.Text = Format(sumR1, FORMAT_STRING)
        TextB2.Text = Format(sumR2, FORMAT_STRING)
        TextB3.Text = Format(sumR3, FORMAT_STRING)
        TextB4.Text = Format(sumR4, FORMAT_STRING)
        TextB5.Text = Format(sumR5, FORMAT_STRING)
        TextB6.Text = Format(sumR6, FORMAT_STRING)
        TextB7.Text = Format(sumR7, FORMAT_STRING)
        TextB8.Text = Format(sumR8, FORMAT_STRING)
        TextB9.Text = Format(sumR9, FORMAT_STRING)
        TextB10.Text = Format(sumR10, FORMAT_STRING)
        TextB11.Text = Format(sumR11, FORMAT_STRING)

        ' Columns 12 to 22 go to TextW1 to TextW11 (column n goes to TextW n-11), while columns 1
        ' to 11 went to TextB1 to TextB11 above; the two groups are priced differently below.
        TextW1.Text = Format(sumR12, FORMAT_STRING)
        TextW2.Text = Format(sumR13, FORMAT_STRING)
        TextW3.Text = Format(sumR14, FORMAT_STRING)
        TextW4.Text = Format(sumR15, FORMAT_STRING)
        TextW5.Text = Format(sumR16, FORMAT_STRING)
        TextW6.Text = Format(sumR17, FORMAT_STRING)
        TextW7.Text = Format(sumR18, FORMAT_STRING)
        TextW8.Text = Format(sumR19, FORMAT_STRING)
        TextW9.Text = Format(sumR20, FORMAT_STRING)
        TextW10.Text = Format(sumR21, FORMAT_STRING)
        TextW11.Text = Format(sumR22, FORMAT_STRING)

        If TextB1.Text <> "" Then
            ' Each TextB total is parsed back from its formatted text and passed with the matching
            ' rate from p1 to p11 to Precents_Price. The result is shown with two decimals, and an
            ' empty total clears the amount box.
            P1_AMT.Text = Format(Precents_Price(Cdec2((TextB1.Text), False), Cdec2(p1.Text, False)), FORMAT_STRING)
        Else
            P1_AMT.Text = ""
        End If
        If TextB2.Text <> "" Then
            P2_AMT.Text = Format(Precents_Price(Cdec2((TextB2.Text), False), Cdec2(p2.Text, False)), FORMAT_STRING)
        Else
            P2_AMT.Text = ""
        End If
        If TextB3.Text <> "" Then
            P3_AMT.Text = Format(Precents_Price(Cdec2((TextB3.Text), False), Cdec2(p3.Text, False)), FORMAT_STRING)
        Else
            P3_AMT.Text = ""
        End If
        If TextB4.Text <> "" Then
            P4_AMT.Text = Format(Precents_Price(Cdec2((TextB4.Text), False), Cdec2(p4.Text, False)), FORMAT_STRING)
        Else
            P4_AMT.Text = ""
        End If
        If TextB5.Text <> "" Then
            P5_AMT.Text = Format(Precents_Price(Cdec2((TextB5.Text), False), Cdec2(p5.Text, False)), FORMAT_STRING)
        Else
            P5_AMT.Text = ""
        End If
        If TextB6.Text <> "" Then
            P6_AMT.Text = Format(Precents_Price(Cdec2((TextB6.Text), False), Cdec2(p6.Text, False)), FORMAT_STRING)
        Else
            P6_AMT.Text = ""
        End If
        If TextB7.Text <> "" Then
            P7_AMT.Text = Format(Precents_Price(Cdec2((TextB7.Text), False), Cdec2(p7.Text, False)), FORMAT_STRING)
        Else
            P7_AMT.Text = ""
        End If
        If TextB8.Text <> "" Then
            P8_AMT.Text = Format(Precents_Price(Cdec2((TextB8.Text), False), Cdec2(p8.Text, False)), FORMAT_STRING)
        Else
            P8_AMT.Text = ""
        End If
        If TextB9.Text <> "" Then
            P9_AMT.Text = Format(Precents_Price(Cdec2((TextB9.Text), False), Cdec2(p9.Text, False)), FORMAT_STRING)
        Else
            P9_AMT.Text = ""
        End If

        If TextB10.Text <> "" Then
            P10_AMT.Text = Format(Precents_Price(Cdec2((TextB10.Text), False), Cdec2(p10.Text, False)), FORMAT_STRING)
        Else
            P10_AMT.Text = ""
        End If

        If TextB11.Text <> "" Then
            P11_AMT.Text = Format(Precents_Price(Cdec2((TextB11.Text), False), Cdec2(p11.Text, False)), FORMAT_STRING)
        Else
            P11_AMT.Text = ""
        End If

        If TextW1.Text <> "" Then
            ' The W amounts are a plain product of column total and rate. For example, TextW1
            ' showing 10.00 and W1 holding 90 give W1_AMT 900.00.
            W1_AMT.Text = Format(Cdec2(TextW1.Text, False) * Cdec2(W1.Text, False), FORMAT_STRING)
        Else
            W1_AMT.Text = ""
        End If

        If TextW2.Text <> "" Then
            W2_AMT.Text = Format(Cdec2(TextW2.Text, False) * Cdec2(W2.Text, False), FORMAT_STRING)
        Else
            W2_AMT.Text = ""
        End If

        If TextW3.Text <> "" Then
            W3_AMT.Text = Format(Cdec2(TextW3.Text, False) * Cdec2(W3.Text, False), FORMAT_STRING)
        Else
            W3_AMT.Text = ""
        End If

        If TextW4.Text <> "" Then
            W4_AMT.Text = Format(Cdec2(TextW4.Text, False) * Cdec2(W4.Text, False), FORMAT_STRING)
        Else
            W4_AMT.Text = ""
        End If

        If TextW5.Text <> "" Then
            W5_AMT.Text = Format(Cdec2(TextW5.Text, False) * Cdec2(W5.Text, False), FORMAT_STRING)
        Else
            W5_AMT.Text = ""
        End If

        If TextW6.Text <> "" Then
            W6_AMT.Text = Format(Cdec2(TextW6.Text, False) * Cdec2(W6.Text, False), FORMAT_STRING)
        Else
            W6_AMT.Text = ""
        End If

        If TextW7.Text <> "" Then
            W7_AMT.Text = Format(Cdec2(TextW7.Text, False) * Cdec2(W7.Text, False), FORMAT_STRING)
        Else
            W7_AMT.Text = ""
        End If

        If TextW8.Text <> "" Then
            W8_AMT.Text = Format(Cdec2(TextW8.Text, False) * Cdec2(W8.Text, False), FORMAT_STRING)
        Else
            W8_AMT.Text = ""
        End If

        If TextW9.Text <> "" Then
            W9_AMT.Text = Format(Cdec2(TextW9.Text, False) * Cdec2(W9.Text, False), FORMAT_STRING)
        Else
            W9_AMT.Text = ""
        End If

        If TextW10.Text <> "" Then
            W10_AMT.Text = Format(Cdec2(TextW10.Text, False) * Cdec2(W10.Text, False), FORMAT_STRING)
        Else
            W10_AMT.Text = ""
        End If

        If TextW11.Text <> "" Then
            W11_AMT.Text = Format(Cdec2(TextW11.Text, False) * Cdec2(W11.Text, False), FORMAT_STRING)
        Else
            W11_AMT.Text = ""
        End If

        ' The amount boxes are parsed back into these variables, so the grand totals add the
        ' two-decimal values shown on screen. For example, an amount of 12.346 is shown as 12.35
        ' and summed as 12.35.
        Dim sumPercent1 As Decimal = 0
        Dim sumPercent2 As Decimal = 0
        Dim sumPercent3 As Decimal = 0
        Dim sumPercent4 As Decimal = 0
        Dim sumPercent5 As Decimal = 0
        Dim sumPercent6 As Decimal = 0
        Dim sumPercent7 As Decimal = 0
        Dim sumPercent8 As Decimal = 0

        Dim sumPercent9 As Decimal = 0
        Dim sumPercent10 As Decimal = 0
        Dim sumPercent11 As Decimal = 0

        Dim sum1 As Decimal = 0
        Dim sum2 As Decimal = 0
        Dim sum3 As Decimal = 0
        Dim sum4 As Decimal = 0
        Dim sum5 As Decimal = 0
        Dim sum6 As Decimal = 0
        Dim sum7 As Decimal = 0
        Dim sum8 As Decimal = 0
        Dim sum9 As Decimal = 0
        Dim sum10 As Decimal = 0
        Dim sum11 As Decimal = 0

        If P1_AMT.Text <> "" Then
            ' CDec parses the text with the current culture, which accepts the thousands
            ' separators that FORMAT_STRING inserted. A box left empty above counts as 0.
            sumPercent1 = CDec((P1_AMT.Text))
        End If

        If P2_AMT.Text <> "" Then
            sumPercent2 = CDec((P2_AMT.Text))
        End If

        If P3_AMT.Text <> "" Then
            sumPercent3 = CDec((P3_AMT.Text))
        End If
        If P4_AMT.Text <> "" Then
            sumPercent4 = CDec((P4_AMT.Text))
        End If
        If P5_AMT.Text <> "" Then
            sumPercent5 = CDec((P5_AMT.Text))
        End If
        If P6_AMT.Text <> "" Then
            sumPercent6 = CDec((P6_AMT.Text))
        End If
        If P7_AMT.Text <> "" Then
            sumPercent7 = CDec((P7_AMT.Text))
        End If
        If P8_AMT.Text <> "" Then
            sumPercent8 = CDec((P8_AMT.Text))
        End If
        If P9_AMT.Text <> "" Then
            sumPercent9 = CDec((P9_AMT.Text))
        End If

        If P10_AMT.Text <> "" Then
            sumPercent10 = CDec((P10_AMT.Text))
        End If

        If P11_AMT.Text <> "" Then
            sumPercent11 = CDec((P11_AMT.Text))
        End If

        If W1_AMT.Text <> "" Then
            sum1 = CDec((W1_AMT.Text))
        End If

        If W2_AMT.Text <> "" Then
            sum2 = CDec((W2_AMT.Text))
        End If

        If W3_AMT.Text <> "" Then
            sum3 = CDec((W3_AMT.Text))
        End If

        If W4_AMT.Text <> "" Then
            sum4 = CDec((W4_AMT.Text))
        End If

        If W5_AMT.Text <> "" Then
            sum5 = CDec((W5_AMT.Text))
        End If

        If W6_AMT.Text <> "" Then
            sum6 = CDec((W6_AMT.Text))
        End If

        If W7_AMT.Text <> "" Then
            sum7 = CDec((W7_AMT.Text))
        End If

        If W8_AMT.Text <> "" Then
            sum8 = CDec((W8_AMT.Text))
        End If

        If W9_AMT.Text <> "" Then
            sum9 = CDec((W9_AMT.Text))
        End If

        If W10_AMT.Text <> "" Then
            sum10 = CDec((W10_AMT.Text))
        End If

        If W11_AMT.Text <> "" Then
            sum11 = CDec((W11_AMT.Text))
        End If

        ยอดซื้อ.Text = Format((sumPercent1 + sumPercent2 + sumPercent3 + sumPercent4 + sumPercent5 + sumPercent6 + sumPercent7 + sumPercent8 + sumPercent9 + sumPercent10 + sumPercent11), FORMAT_STRING)

        ยอดถูก.Text = Format(sum1 + sum2 + sum3 + sum4 + sum5 + sum6 + sum7 + sum8 + sum9 + sum10 + sum11, FORMAT_STRING)

        ' text1A and text2 hold the two grand totals read back from ยอดซื้อ and ยอดถูก; they start
        ' at zero so an empty box counts as nothing.
        Dim text1A, text2 As Decimal

        text1A = 0
        text2 = 0

        If ยอดซื้อ.Text <> "" Then
            ' The text is converted to Decimal implicitly, in the same way as the cell reads in
            ' the loop.
            text1A = (ยอดซื้อ.Text)
        End If

        If ยอดถูก.Text <> "" Then
            text2 = CDec(ยอดถูก.Text)
        End If

        ' A positive summary means ยอดซื้อ exceeds ยอดถูก. For example, 2,000.00 against 1,500.00
        ' gives 500, while 1,500.00 against 2,000.00 gives -500.
        Dim summary As Decimal = text1A - text2

        ' Zero takes the Else branch, so an exact balance is shown in pink as 0.00. Both branches
        ' put the negation of summary into รวมยอด, because Abs of a value that is zero or below
        ' equals its negation. For example, summary 500 shows 500.00 and -500, and summary -500
        ' shows 500.00 and 500.
        If summary > 0 Then
            เก็บหรือจ่ายข้อความ.Text = "เก็บ200%"

            เก็บจ่ายบาท.Text = Format(summary, FORMAT_STRING)

            เก็บจ่ายบาท.BackColor = Color.LightGreen
            เก็บหรือจ่ายข้อความ.BackColor = Color.LightGreen

            รวมยอด.Text = Format(-summary, FORMAT_STRING_NON_CDEC)

            ' TextBoxX36 only changes colour here, dark green or dark red, to match the sign of
            ' summary; its text is not set by this method.
            TextBoxX36.BackColor = Color.DarkGreen
            TextBoxX36.ForeColor = Color.White

        Else
            เก็บหรือจ่ายข้อความ.Text = "จ่าย200%"

            เก็บจ่ายบาท.Text = Format(Math.Abs(summary), FORMAT_STRING)

            เก็บจ่ายบาท.BackColor = Color.LightPink
            เก็บหรือจ่ายข้อความ.BackColor = Color.LightPink

            รวมยอด.Text = Format(Math.Abs(summary), FORMAT_STRING_NON_CDEC)
            TextBoxX36.BackColor = Color.DarkRed
            TextBoxX36.ForeColor = Color.White

        End If

        ' Adjustments read from the entry boxes, each defaulting to zero when its box is empty;
        ' non-numeric text makes CDec throw.
        Dim การจ่ายก่อน, ค่าจ่ายพิเศษ, ค่ายอดตก, ค่าค้างเก่า, รวมยอดทั้งหมด, ค่าชำระ As Decimal
        การจ่ายก่อน = 0
        ค่าจ่ายพิเศษ = 0
        ค่ายอดตก = 0
        ค่าค้างเก่า = 0
        รวมยอดทั้งหมด = 0
        ค่าชำระ = 0

        If จ่ายก่อน.Text <> "" Then
            การจ่ายก่อน = CDec(จ่ายก่อน.Text)
        End If

        If จ่ายพิเศษ.Text <> "" Then
            ค่าจ่ายพิเศษ = CDec(จ่ายพิเศษ.Text)
        End If

        If ยอดตก.Text <> "" Then
            ค่ายอดตก = CDec(ยอดตก.Text)
        End If

        If ค้างเก่า.Text <> "" Then
            ค่าค้างเก่า = CDec(ค้างเก่า.Text)
        End If

        ' รวมยอด was written without decimals, so the balance uses the whole-number value. For
        ' example, a summary of 1,234.40 gives รวมยอด -1,234, and the balance starts from -1,234
        ' rather than -1,234.40.
        If รวมยอด.Text <> "" Then
            รวมยอดทั้งหมด = CDec(รวมยอด.Text)
        End If

        ' The balance is รวมยอด plus จ่ายก่อน, จ่ายพิเศษ and ชำระ, minus ยอดตก and ค้างเก่า. For
        ' example, รวมยอด -1,234, จ่ายก่อน 200, ชำระ 1,000 and the rest empty give คงเหลือ -34.
        If ชำระ.Text <> "" Then
            ค่าชำระ = CDec(ชำระ.Text)
        End If


        คงเหลือ.Text = Format(รวมยอดทั้งหมด + การจ่ายก่อน + ค่าจ่ายพิเศษ - ค่ายอดตก + ค่าชำระ - ค่าค้างเก่า, FORMAT_STRING_NON_CDEC)

        ยอดรวมแผ่น.Text = Format(TotalRow_Paper, FORMAT_STRING_NON_CDEC)

        ' Redraws the form so all the updated text and colours appear together once the method
        ' returns.
        Refresh()


    End Sub


End Class
