' Refreshes the form's summary labels on each TimerShowSum tick from per-category amounts held in
' the form's fields. The handler builds three parallel groups (totals, credit and profit, as the
' Thai headings mark them). For each group it first sums the fields into subtotal and grand-total
' labels as raw decimal text, then formats every component and subtotal label for display. It
' finally derives the combined two- and three-digit labels from the formatted subtotals.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports JRO
Imports PrintableListView.PrintableListView
Imports System.Data.OleDb

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Dotnetbar Windows Form"

#End Region


    ''' <summary>
    ''' The labels are rebuilt from the fields every interval, not only when a value changes. Each
    ''' total label first holds an unformatted sum that the reformatting steps below parse back with
    ''' CDec.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        'ตัวเลขรวม----------------'
        LTrun.Text = CDec(LrunUpT) + CDec(LrunDownT)
        LT2.Text = CDec(L2upT) + CDec(L2downT) + CDec(L2todT)
        LT3.Text = CDec(L3upT) + CDec(L3downT) + CDec(L3todT)

        ' The grand total adds all ten amounts, including the four- and five-digit ones that
        ' belong to neither LT2 nor LT3. LTOTAL can therefore exceed LTrun + LT2 + LT3.
        LTOTAL.Text = CDec(LrunUpT) + CDec(LrunDownT) + CDec(L2upT) + CDec(L3upT) + CDec(L2downT) + CDec(L3downT) + CDec(L2todT) + CDec(L3todT) + CDec(L4todT) + CDec(L5todT)
        'ตัวเลขเครดิต----------------'
        LTrun_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT)
        LT2_c.Text = CDec(L2up_cT) + CDec(L2down_cT) + CDec(L2tod_cT)
        LT3_c.Text = CDec(L3up_cT) + CDec(L3down_cT) + CDec(L3tod_cT)

        ' Uses the same ten-term layout as LTOTAL, taken over the credit fields.
        LTOTAL_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT) + CDec(L4tod_cT) + CDec(L5tod_cT)

        'ตัวเลขกำไร----------------'
        LTrun_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT)
        LT2_p.Text = CDec(L2up_pT) + CDec(L2down_pT) + CDec(L2tod_pT)
        LT3_p.Text = CDec(L3up_pT) + CDec(L3down_pT) + CDec(L3tod_pT)

        ' Uses the same ten-term layout again, over the profit fields.
        LTOTAL_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT) + CDec(L2up_pT) + CDec(L3up_pT) + CDec(L2down_pT) + CDec(L3down_pT) + CDec(L2tod_pT) + CDec(L3tod_pT) + CDec(L4tod_pT) + CDec(L5tod_pT)

        ' The format has positive, negative and zero sections: 1234.5 shows as "1,234.50", -1234.5
        ' as "-1,234.50" and 0 as a single space, so empty categories appear blank.
        L2up.Text = Format(CDec(L2upT), "#,###,##0.00;-#,###,##0.00; ")
        L3up.Text = Format(CDec(L3upT), "#,###,##0.00;-#,###,##0.00; ")
        L2down.Text = Format(CDec(L2downT), "#,###,##0.00;-#,###,##0.00; ")
        L3down.Text = Format(CDec(L3downT), "#,###,##0.00;-#,###,##0.00; ")
        L2tod.Text = Format(CDec(L2todT), "#,###,##0.00;-#,###,##0.00; ")
        L3tod.Text = Format(CDec(L3todT), "#,###,##0.00;-#,###,##0.00; ")
        L4tod.Text = Format(CDec(L4todT), "#,###,##0.00;-#,###,##0.00; ")
        L5tod.Text = Format(CDec(L5todT), "#,###,##0.00;-#,###,##0.00; ")
        LrunUp.Text = Format(CDec(LrunUpT), "#,###,##0.00;-#,###,##0.00; ")
        LrunDown.Text = Format(CDec(LrunDownT), "#,###,##0.00;-#,###,##0.00; ")

        ' Reads back the raw sum written at the top of the handler, which is still plain decimal
        ' text, before replacing it with the formatted form. It must stay after the summing step.
        LTrun.Text = Format(CDec(LTrun.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT2.Text = Format(CDec(LT2.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT3.Text = Format(CDec(LT3.Text), "#,###,##0.00;-#,###,##0.00; ")
        LTOTAL.Text = Format(CDec(LTOTAL.Text), "#,###,##0.00;-#,###,##0.00; ")

        ' Credit components use the same three-section format, so a zero credit amount also
        ' displays blank.
        L2up_c.Text = Format(CDec(L2up_cT), "#,###,##0.00;-#,###,##0.00; ")
        L3up_c.Text = Format(CDec(L3up_cT), "#,###,##0.00;-#,###,##0.00; ")
        L2down_c.Text = Format(CDec(L2down_cT), "#,###,##0.00;-#,###,##0.00; ")
        L3down_c.Text = Format(CDec(L3down_cT), "#,###,##0.00;-#,###,##0.00; ")
        L2tod_c.Text = Format(CDec(L2tod_cT), "#,###,##0.00;-#,###,##0.00; ")
        L3tod_c.Text = Format(CDec(L3tod_cT), "#,###,##0.00;-#,###,##0.00; ")
        L4tod_c.Text = Format(CDec(L4tod_cT), "#,###,##0.00;-#,###,##0.00; ")
        L5tod_c.Text = Format(CDec(L5tod_cT), "#,###,##0.00;-#,###,##0.00; ")
        LrunUp_c.Text = Format(CDec(LrunUp_cT), "#,###,##0.00;-#,###,##0.00; ")
        LrunDown_c.Text = Format(CDec(LrunDown_cT), "#,###,##0.00;-#,###,##0.00; ")

        ' Reformats the credit subtotals in place from the raw sums written earlier in this tick.
        LTrun_c.Text = Format(CDec(LTrun_c.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT2_c.Text = Format(CDec(LT2_c.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT3_c.Text = Format(CDec(LT3_c.Text), "#,###,##0.00;-#,###,##0.00; ")
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), "#,###,##0.00;-#,###,##0.00; ")

        ' Profit components follow the same pattern, and negative profit keeps its leading minus
        ' sign.
        L2up_p.Text = Format(CDec(L2up_pT), "#,###,##0.00;-#,###,##0.00; ")
        L3up_p.Text = Format(CDec(L3up_pT), "#,###,##0.00;-#,###,##0.00; ")
        L2down_p.Text = Format(CDec(L2down_pT), "#,###,##0.00;-#,###,##0.00; ")
        L3down_p.Text = Format(CDec(L3down_pT), "#,###,##0.00;-#,###,##0.00; ")
        L2tod_p.Text = Format(CDec(L2tod_pT), "#,###,##0.00;-#,###,##0.00; ")
        L3tod_p.Text = Format(CDec(L3tod_pT), "#,###,##0.00;-#,###,##0.00; ")
        L4tod_p.Text = Format(CDec(L4tod_pT), "#,###,##0.00;-#,###,##0.00; ")
        L5tod_p.Text = Format(CDec(L5tod_pT), "#,###,##0.00;-#,###,##0.00; ")
        LrunUp_p.Text = Format(CDec(LrunUp_pT), "#,###,##0.00;-#,###,##0.00; ")
        LrunDown_p.Text = Format(CDec(LrunDown_pT), "#,###,##0.00;-#,###,##0.00; ")

        ' Reformats the profit subtotals in place, which the combined profit figure below then
        ' reads.
        LTrun_p.Text = Format(CDec(LTrun_p.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT2_p.Text = Format(CDec(LT2_p.Text), "#,###,##0.00;-#,###,##0.00; ")
        LT3_p.Text = Format(CDec(LT3_p.Text), "#,###,##0.00;-#,###,##0.00; ")
        LTOTAL_p.Text = Format(CDec(LTOTAL_p.Text), "#,###,##0.00;-#,###,##0.00; ")


        ' These combined two- and three-digit figures are computed from the labels after
        ' formatting, so Cdec0 reads the thousands-separated text just written and the blank of a
        ' zero.
        LTOTAL_p23.Text = Format(Cdec0(LT2_p.Text) + Cdec0(LT3_p.Text), "#,###,##0.00;-#,###,##0.00; ")
        LTOTAL_c23.Text = Format(Cdec0(LT2_c.Text) + Cdec0(LT3_c.Text), "#,###,##0.00;-#,###,##0.00; ")
        LTOTAL23.Text = Format(Cdec0(LT2.Text) + Cdec0(LT3.Text), "#,###,##0.00;-#,###,##0.00; ")

    End Sub

    ''' <summary>
    ''' The handler body is empty, so choosing this menu item performs no action in this class.
    ''' </summary>
    Private Sub พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Click

    End Sub

End Class
