' Fills the 2-upper row of a risk-summary form and keeps the grand totals in step with the
' per-category rows. คำนวน2บน opens FormGarphTOP as a modal dialog configured for summary use.
' After it closes, the method copies that dialog's kept, sold, sent, remaining, win, loss and two
' total figures into the L2UP_ labels. It then calls sumควมเสี่ยง, which re-adds every category
' row into two total columns: the six 2- and 3-digit categories and the two run categories. Each
' row value is read back from label text, so the labels act as the shared state between steps.
Imports DevComponents.DotNetBar
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Formความเสี่ยง : Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rebuilds every total from scratch by reading the category labels, so it can be called after
    ''' any single row changes.
    ''' </summary>
    Sub sumควมเสี่ยง()
        ' The totals must start at 0 because each later line accumulates into them; skipping this
        ' reset would add onto the previous run's figures.
        total_win1.Text = 0 : total_win2.Text = 0
        total_lost1.Text = 0 : total_lost2.Text = 0

        total_ขาย1.Text = 0 : total_ขาย2.Text = 0
        total_in1.Text = 0 : total_in2.Text = 0

        total_ส่ง1.Text = 0 : total_ส่ง2.Text = 0
        total_เหลือ1.Text = 0 : total_เหลือ2.Text = 0

        total_per1.Text = 0 : total_per2.Text = 0


        ' Each += parses the label text as a number, adds it, and stores the sum back as text.
        ' Column 1 sums the UP, DOWN and TOD rows for 2 and 3 digits, and column 2 sums the two
        ' run rows. CDec throws on an empty or non-numeric label, so every source label must hold
        ' a number.
        total_per1.Text += CDec(L2UP_per.Text)
        total_per1.Text += CDec(L3UP_per.Text)
        total_per1.Text += CDec(L2DOWN_per.Text)
        total_per1.Text += CDec(L3DOWN_per.Text)
        total_per1.Text += CDec(L2TOD_per.Text)
        total_per1.Text += CDec(L3TOD_per.Text)
        total_per2.Text += CDec(LrunUP_per.Text)

        total_per2.Text += CDec(LrunDown_per.Text)


        total_เหลือ1.Text += CDec(L2UP_คงหลือ.Text)
        total_เหลือ1.Text += CDec(L3UP_เหลือ.Text)
        total_เหลือ1.Text += CDec(L2DOWN_คงเหลือ.Text)
        total_เหลือ1.Text += CDec(L3DOWN_เหลือ.Text)
        total_เหลือ1.Text += CDec(L2TOD_เหลือ.Text)
        total_เหลือ1.Text += CDec(L3TOD_เหลือ.Text)
        total_เหลือ2.Text += CDec(LrunUP_เหลือ.Text)

        total_เหลือ2.Text += CDec(LrunDown_เหลือ.Text)

        total_ส่ง1.Text += CDec(L2UP_ส่งออก.Text)
        total_ส่ง1.Text += CDec(L3UP_ส่งออก.Text)
        total_ส่ง1.Text += CDec(L2DOWN_ส่งออก.Text)
        total_ส่ง1.Text += CDec(L3DOWN_ส่งออก.Text)
        total_ส่ง1.Text += CDec(L2TOD_ส่ง.Text)
        total_ส่ง1.Text += CDec(L3TOD_ส่ง.Text)
        total_ส่ง2.Text += CDec(LrunUP_ส่ง.Text)

        total_ส่ง2.Text += CDec(LrunDown_ส่ง.Text)

        total_in1.Text += CDec(L2UP_in.Text)
        total_in1.Text += CDec(L3UP_in.Text)
        total_in1.Text += CDec(L2DOWN_in.Text)
        total_in1.Text += CDec(L3DOWN_in.Text)
        total_in1.Text += CDec(L2TOD_in.Text)
        total_in1.Text += CDec(L3TOD_in.Text)
        total_in2.Text += CDec(LrunUP_in.Text)

        total_in2.Text += CDec(LrunDown_in.Text)


        total_ขาย1.Text += CDec(L2UP_ขาย.Text)
        total_ขาย1.Text += CDec(L3UP_ขาย.Text)
        total_ขาย1.Text += CDec(L2DOWN_ขาย.Text)
        total_ขาย1.Text += CDec(L3DOWN_ขาย.Text)
        total_ขาย1.Text += CDec(L2TOD_ขาย.Text)
        total_ขาย1.Text += CDec(L3TOD_ขาย.Text)
        total_ขาย2.Text += CDec(LrunUP_ขาย.Text)

        total_ขาย2.Text += CDec(LrunDown_ขาย.Text)

        total_lost1.Text += CDec(L2UP_เสี่ยงเสีย.Text)
        total_lost1.Text += CDec(L3UP_เสีย.Text)
        total_lost1.Text += CDec(L2DOWN_เสีย.Text)
        total_lost1.Text += CDec(L3DOWN_เสีย.Text)
        total_lost1.Text += CDec(L2TOD_เสีย.Text)
        total_lost1.Text += CDec(L3TOD_เสีย.Text)


        total_win1.Text += CDec(L2UP_เสี่งได้.Text)
        total_win1.Text += CDec(L3UP_ได้.Text)
        total_win1.Text += CDec(L2DOWN_ได้.Text)
        total_win1.Text += CDec(L3DOWN_ได้.Text)
        total_win1.Text += CDec(L2TOD_ได้.Text)
        total_win1.Text += CDec(L3TOD_ได้.Text)

        total_win2.Text += CDec(LrunUP_ได้.Text)

        total_win2.Text += CDec(LrunDown_ได้.Text)


        total_lost2.Text += CDec(LrunUP_เสีย.Text)

        total_lost2.Text += CDec(LrunDown_เสีย.Text)


        ' Formatting happens only after all additions. The pattern rounds to whole units with
        ' thousands separators, for example 1234.6 becomes "1,235", and a zero total shows "0".
        total_win1.Text = Format(CDec(total_win1.Text), "#,###,##0")
        total_win2.Text = Format(CDec(total_win2.Text), "#,###,##0")
        total_lost1.Text = Format(CDec(total_lost1.Text), "#,###,##0")
        total_lost2.Text = Format(CDec(total_lost2.Text), "#,###,##0")


        total_ขาย1.Text = Format(CDec(total_ขาย1.Text), "#,###,##0")
        total_ขาย2.Text = Format(CDec(total_ขาย2.Text), "#,###,##0")

        total_in1.Text = Format(CDec(total_in1.Text), "#,###,##0")
        total_in2.Text = Format(CDec(total_in2.Text), "#,###,##0")



        total_ส่ง1.Text = Format(CDec(total_ส่ง1.Text), "#,###,##0")
        total_ส่ง2.Text = Format(CDec(total_ส่ง2.Text), "#,###,##0")
        total_เหลือ1.Text = Format(CDec(total_เหลือ1.Text), "#,###,##0")
        total_เหลือ2.Text = Format(CDec(total_เหลือ2.Text), "#,###,##0")


        total_per1.Text = Format(CDec(total_per1.Text), "#,###,##0")

        total_per2.Text = Format(CDec(total_per2.Text), "#,###,##0")
        ' Clears the progress bar once the totals are refreshed.
        ProgressBarX1.Value = 0
    End Sub

    ''' <summary>
    ''' Recomputes the 2-upper row from the graph dialog, then refreshes the totals, while PanelEx2
    ''' is shown with the caption "2บน".
    ''' </summary>
    Sub คำนวน2บน()
        PanelEx2.Visible = True
        PanelEx2.Text = "2บน"
        BeforeReport("โครงสร้างความเสี่ยง", "", "")
        Dim f As New FormGarphTOP
        ' These properties are set before ShowDialog so the dialog can use them while it runs. The
        ' current kept amount in L2UP_เก็บ is passed in as KEEP_LOCK.
        f.ISSUMonly = True
        f.KEEP_LOCK = L2UP_เก็บ.Text
        f.STTR = "บน"
        f.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so its labels are read here and must be read
        ' before f.Dispose().
        L2UP_เก็บ.Text = Format(CDec(f.L_KEEP.Text), "#,###,##0")
        L2UP_ขาย.Text = Format(CDec(f.LTotal_notPer.Text), "#,###,##0")
        ' Sent out equals total sold minus the amount kept after discount. For example, 10,000
        ' sold with 7,000 kept gives 3,000.
        L2UP_ส่งออก.Text = Format(CDec(f.LTotal_notPer.Text) - CDec(f.Ltotal_dis_keep.Text), "#,###,##0")
        L2UP_คงหลือ.Text = Format(CDec(f.Ltotal_dis_keep.Text), "#,###,##0")
        L2UP_เสี่งได้.Text = Format(CDec(f.L_INCOME_TOP.Text), "#,###,##0")
        L2UP_เสี่ยงเสีย.Text = Format(CDec(f.L_LOST_TOP.Text), "#,###,##0")
        L2UP_per.Text = Format(CDec(f.Ltotal1.Text), "#,###,##0")
        L2UP_in.Text = Format(CDec(f.Ltotal2.Text), "#,###,##0")
        f.Dispose()

        ' Refreshes the totals so they include the new 2-upper figures, then hides the panel.
        sumควมเสี่ยง()

        PanelEx2.Visible = False
    End Sub
End Class
