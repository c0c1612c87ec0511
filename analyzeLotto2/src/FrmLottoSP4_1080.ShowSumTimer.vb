' Periodically refreshes a form of summary labels from module-level totals held for run, 2-digit
' and 3-digit up, down and tod amounts, in three parallel sets: unsuffixed, "_c" and "_p". Each
' timer tick first writes the raw group sums into the total labels and then reformats every label
' with thousands separators. It then derives the combined 2+3 totals by parsing those formatted
' labels back. While keychange is True, ticks leave every label unchanged. A button closes the
' form only in the "check" login mode.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' In any other login mode the click does nothing. In "check" mode Wait_For is set to "OUT"
        ' before the form closes.
        If program_login_mode = "check" Then
            Wait_For = "OUT"
            Me.Close()
        End If
    End Sub
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick

        ' The tick returns before any label is touched while keychange is True, so the labels keep
        ' their last values until it is cleared.
        If keychange = True Then Exit Sub


        ' Each sum is first written as plain decimal text. For example, L2upT 1000, L2downT 250
        ' and L2todT 50 make LT2 "1300".
        LTrun.Text = CDec(LrunUpT) + CDec(LrunDownT)
        LT2.Text = CDec(L2upT) + CDec(L2downT) + CDec(L2todT)
        LT3.Text = CDec(L3upT) + CDec(L3downT) + CDec(L3todT)
        LTOTAL.Text = CDec(LrunUpT) + CDec(LrunDownT) + CDec(L2upT) + CDec(L3upT) + CDec(L2downT) + CDec(L3downT) + CDec(L2todT) + CDec(L3todT)


        ' The "_c" set repeats the same run, 2, 3 and grand-total sums from its own variables.
        LTrun_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT)
        LT2_c.Text = CDec(L2up_cT) + CDec(L2down_cT) + CDec(L2tod_cT)
        LT3_c.Text = CDec(L3up_cT) + CDec(L3down_cT) + CDec(L3tod_cT)
        LTOTAL_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT)


        ' The "_p" set repeats the same sums from its own variables.
        LTrun_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT)
        LT2_p.Text = CDec(L2up_pT) + CDec(L2down_pT) + CDec(L2tod_pT)
        LT3_p.Text = CDec(L3up_pT) + CDec(L3down_pT) + CDec(L3tod_pT)
        LTOTAL_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT) + CDec(L2up_pT) + CDec(L3up_pT) + CDec(L2down_pT) + CDec(L3down_pT) + CDec(L2tod_pT) + CDec(L3tod_pT)
        '××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        L2up.Text = Format(CDec(L2upT), "#,##0")
        L3up.Text = Format(CDec(L3upT), "#,##0")
        L2down.Text = Format(CDec(L2downT), "#,##0")
        L3down.Text = Format(CDec(L3downT), "#,##0")
        L2tod.Text = Format(CDec(L2todT), "#,##0")
        L3tod.Text = Format(CDec(L3todT), "#,##0")
        LrunUp.Text = Format(CDec(LrunUpT), "#,##0")
        LrunDown.Text = Format(CDec(LrunDownT), "#,##0")

        ' This step reads back the text written at the top of the tick, so the sums must be
        ' assigned first. Here "1300" becomes "1,300".
        LTrun.Text = Format(CDec(LTrun.Text), "#,##0")
        LT2.Text = Format(CDec(LT2.Text), "#,##0")
        LT3.Text = Format(CDec(LT3.Text), "#,##0")
        LTOTAL.Text = Format(CDec(LTOTAL.Text), "#,##0")
        '×××××××××××××××××××××××××××××××××××
        L2up_c.Text = Format(CDec(L2up_cT), "#,##0")
        L3up_c.Text = Format(CDec(L3up_cT), "#,##0")
        L2down_c.Text = Format(CDec(L2down_cT), "#,##0")
        L3down_c.Text = Format(CDec(L3down_cT), "#,##0")
        L2tod_c.Text = Format(CDec(L2tod_cT), "#,##0")
        L3tod_c.Text = Format(CDec(L3tod_cT), "#,##0")
        LrunUp_c.Text = Format(CDec(LrunUp_cT), "#,##0")
        LrunDown_c.Text = Format(CDec(LrunDown_cT), "#,##0")

        LTrun_c.Text = Format(CDec(LTrun_c.Text), "#,##0")
        LT2_c.Text = Format(CDec(LT2_c.Text), "#,##0")
        LT3_c.Text = Format(CDec(LT3_c.Text), "#,##0")
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), "#,##0")
        '×××××××××××××××××××××××××××××××××××
        L2up_p.Text = Format(CDec(L2up_pT), "#,##0")
        L3up_p.Text = Format(CDec(L3up_pT), "#,##0")
        L2down_p.Text = Format(CDec(L2down_pT), "#,##0")
        L3down_p.Text = Format(CDec(L3down_pT), "#,##0")
        L2tod_p.Text = Format(CDec(L2tod_pT), "#,##0")
        L3tod_p.Text = Format(CDec(L3tod_pT), "#,##0")
        LrunUp_p.Text = Format(CDec(LrunUp_pT), "#,##0")
        LrunDown_p.Text = Format(CDec(LrunDown_pT), "#,##0")

        LTrun_p.Text = Format(CDec(LTrun_p.Text), "#,##0")
        LT2_p.Text = Format(CDec(LT2_p.Text), "#,##0")
        LT3_p.Text = Format(CDec(LT3_p.Text), "#,##0")
        LTOTAL_p.Text = Format(CDec(LTOTAL_p.Text), "#,##0")
        '************
        LTOTAL_p23.Text = Format((CDec(LT2_p.Text) + CDec(LT3_p.Text)), "#,##0")
        LTOTAL_c23.Text = Format((CDec(LT2_c.Text) + CDec(LT3_c.Text)), "#,##0")
        LTOTAL23.Text = Format((CDec(LT2.Text) + CDec(LT3.Text)), "#,##0")
        '************
    End Sub

    '=====================================================================================================================================================================================
    Private Sub พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem.Click


    End Sub

End Class
