' Recomputes the form's summary figures and per-number outcome display from the amounts stored as
' Panel2 control names, a cap read from L_KEEP and the rates in the percentage labels. SUM_ONLY
' first derives the totals: the amount above the cap, the discounted total and an optional rebate
' share. It writes each as formatted text into labels and reads those labels back with CDec for
' later steps, so the assignments must stay in order. A second pass over the N_RUN+1 numbers
' colors each Panel1 cell, attaches tooltips and fills arrnum with label/amount pairs. It then
' sets the win/lose percentages and restarts Timer4.
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub SUM_ONLY()
        ' The two minimum trackers start at the 99999999 sentinel; if no number falls on their
        ' side, the sentinel is turned back into 0 near the end.
        N_OVER = 0
        เสียตำสุด = 99999999
        ได้ตำสุด = 99999999

        N_MAX = P_TOP.Text
        If P_TOTAL = 0 Then
            L_AVG.Text = Format(0, "#,##0")
        Else
            L_AVG.Text = Format(P_TOTAL / N_HAVE, "#,##0")
        End If

        Price_Over = 0
        ' Price_Over sums only the part of each amount that exceeds the cap, e.g. cap 100 with
        ' amounts 150, 80 and 120 gives 50 + 0 + 20 = 70.
        For i = 0 To N_RUN
            If CInt(Panel2.Controls(i).Name) > CInt(L_KEEP.Text) Then
                Price_Over = Price_Over + (CInt(Panel2.Controls(i).Name) - CInt(L_KEEP.Text))

            End If
        Next

        L_ต่ำ.Text = Format(N_MIN, "#,##0")
        L_สูง.Text = Format(N_MAX, "#,##0")
        P_TOP.Text = N_MAX
        G_MAX = N_MAX
        P_MIDDLE.Text = CInt(N_MAX / 2)
        Lover.Text = Format(Price_Over, "#,##0")
        ' The rebate share is a percentage of the over-cap amount, e.g. 70 at Lper2 = 10 gives 7,
        ' counted only when RadioButton2 is checked.
        Ltotal2.Text = Format((Price_Over * CDec(Lper2.Text)) / 100, "#,##0")
        If RadioButton2.Checked = False Then Ltotal2.Text = 0
        Label_KEEP.Text = CInt(L_KEEP.Text)
        ' N_MAX is capped only after it has been shown and stored in G_MAX, so the labels keep the
        ' uncapped value.
        If N_MAX > CInt(L_KEEP.Text) Then N_MAX = L_KEEP.Text


        LTotal_notPer.Text = Format(P_TOTAL, "#,##0")
        Ltotal_dis_keep.Text = Format(P_TOTAL - Price_Over, "#,##0")

        ' Each "#,##0" format rounds to a whole number and the result is re-read, e.g. P_TOTAL
        ' 1000 minus Price_Over 70 gives 930, and Lper 10 leaves 930 - 93 = 837.
        Ltotal1.Text = Format(CDec(Ltotal_dis_keep.Text) - ((CDec(Ltotal_dis_keep.Text) * CDec(Lper.Text)) / 100), "#,##0")
        L_TOTAL.Text = Format(CDec(Ltotal1.Text) + CDec(Ltotal2.Text), "#,##0")


        ' The top income uses the smaller of the cap and N_MIN as the payout multiplier times the
        ' L_PER rate.
        If CDec(L_KEEP.Text) < N_MIN Then
            L_INCOME_TOP.Text = Format(CDec(L_TOTAL.Text) - (CDec(L_KEEP.Text) * CDec(L_PER.Text)), "#,##0")
        Else
            L_INCOME_TOP.Text = Format(CDec(L_TOTAL.Text) - (N_MIN * CDec(L_PER.Text)), "#,##0")
        End If

        L_LOST_TOP.Text = Format(CDec(L_TOTAL.Text) - (CDec(L_KEEP.Text) * CDec(L_PER.Text)), "#,##0")

        If L_INCOME_TOP.Text < 0 Then L_INCOME_TOP.Text = 0
        ' A non-negative loss is shown as 0; otherwise the negative result is shown as a positive
        ' amount.
        If L_LOST_TOP.Text > 0 Then L_LOST_TOP.Text = 0 Else L_LOST_TOP.Text = Format(Math.Abs(CDec(L_LOST_TOP.Text)), "#,##0")

        arrnum.Clear()
        Dim logic_over As Integer = 0
        Dim keep As Integer
        ' Each number's payout base is its amount limited to the cap; N_OVER counts how many
        ' amounts needed capping.
        For i = 0 To N_RUN

            keep = 0
            If CInt(Panel2.Controls(i).Name) > CInt(L_KEEP.Text) Then
                keep = L_KEEP.Text
                N_OVER = N_OVER + 1
            Else
                keep = Panel2.Controls(i).Name
            End If

            ' A number is a gain when the net total exceeds its capped amount times L_PER; exactly
            ' zero counts as a loss.
            If (CDec(L_TOTAL.Text) - (keep * CDec(L_PER.Text))) > 0 Then
                ' Panel1 holds two cells per number, at i + 1 and at i + 2 + N_RUN, and both get
                ' the same tooltip.
                Panel1.Controls(i + 2 + N_RUN).BackColor = Color.Green
                ' With the 220-entry layout the label comes from arrtod; otherwise the index
                ' itself is formatted with N_FORMAT.
                If SUMTOD = 1 And N_RUN = 219 Then
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 2 + N_RUN), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & arrtod(i), "เหลือ : " & Format(CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text))), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(13, DevComponents.DotNetBar.eTooltipColor)))
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 1), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & arrtod(i), "เหลือ : " & Format(CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text))), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(13, DevComponents.DotNetBar.eTooltipColor)))

                    Dim _Array(1) As Object
                    _Array(0) = arrtod(i)
                    _Array(1) = CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text)))
                    arrnum.Add(_Array)
                Else
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 2 + N_RUN), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & Format(i, N_FORMAT), "เหลือ : " & Format(CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text))), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(13, DevComponents.DotNetBar.eTooltipColor)))
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 1), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & Format(i, N_FORMAT), "เหลือ : " & Format(CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text))), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(13, DevComponents.DotNetBar.eTooltipColor)))
                    Dim _Array(1) As Object
                    _Array(0) = Format(i, N_FORMAT)
                    _Array(1) = CDec(L_TOTAL.Text - (keep * CDec(L_PER.Text)))
                    arrnum.Add(_Array)
                End If

                ได้ตำสุด = Math.Min(L_TOTAL.Text - (keep) * CDec(L_PER.Text), ได้ตำสุด)
                logic_over = logic_over + 1
            Else
                เสียตำสุด = Math.Min(((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text), เสียตำสุด)
                Panel1.Controls(i + 2 + N_RUN).BackColor = Color.FromArgb(192, 0, 0)
                If SUMTOD = 1 And N_RUN = 219 Then
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 2 + N_RUN), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & arrtod(i), "ชน กิน : " & Format(((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor)))
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 1), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & arrtod(i), "ชน กิน : " & Format(((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor)))
                    Dim _Array(1) As Object
                    _Array(0) = arrtod(i)
                    ' Losses go into arrnum as negative values, so its sign tells gain from loss.
                    _Array(1) = (((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text)) * -1
                    arrnum.Add(_Array)
                Else
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 2 + N_RUN), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & Format(i, N_FORMAT), "ชน กิน : " & Format(((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor)))
                    SuperTooltip1.SetSuperTooltip(Panel1.Controls(i + 1), New DevComponents.DotNetBar.SuperTooltipInfo("เลข : " & Format(i, N_FORMAT), "ชน กิน : " & Format(((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text), "#,##0") & "  ", "เริ่มที่ : " & Panel2.Controls(i).Name & "  ", Nothing, Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor)))
                    Dim _Array(1) As Object
                    _Array(0) = Format(i, N_FORMAT)
                    _Array(1) = (((keep) * CDec(L_PER.Text)) - CDec(L_TOTAL.Text)) * -1
                    arrnum.Add(_Array)
                End If
            End If
        Next

        L_LOST_LOW.Text = Format(เสียตำสุด, "#,##0")
        L_INCOME_LOW.Text = Format(ได้ตำสุด, "#,##0")

        ' logic_over counts the gain numbers out of N_RUN+1, so it is scaled to a percentage, e.g.
        ' 37 of 100 gives 37 % and 63 %, and 110 of 220 gives 50.0 % and 50.0 %.
        If N_RUN = 9 Then
            LP_WIN.Text = "ส่วนใหณ่ชนะ " & logic_over * 10 & " %"
            LP_LOST.Text = "ส่วนใหณ่ชนะ " & (100 - logic_over * 10) & " %"
        ElseIf N_RUN = 99 Then
            LP_WIN.Text = "ส่วนใหณ่ชนะ " & logic_over & " %"
            LP_LOST.Text = "ส่วนใหณ่ชนะ " & (100 - logic_over) & " %"
        ElseIf N_RUN = 999 Then
            LP_WIN.Text = "ส่วนใหณ่ชนะ " & Format(logic_over / 10, "#0.0") & " %"
            LP_LOST.Text = "ส่วนใหณ่ชนะ " & Format(100 - CDec(Format(logic_over / 10, "#0.0")), "#0.0") & " %"
        ElseIf N_RUN = 219 Then
            LP_WIN.Text = "ส่วนใหณ่ชนะ " & Format(logic_over / 2.2, "#0.0") & " %"
            LP_LOST.Text = "ส่วนใหณ่ชนะ " & Format(100 - CDec(Format(logic_over / 2.2, "#0.0")), "#0.0") & " %"

        End If


        ' With a zero cap every earlier income, loss and percentage result is replaced by zero and
        ' fixed text.
        If CInt(L_KEEP.Text) = 0 Then
            L_INCOME_TOP.Text = 0
            L_LOST_TOP.Text = 0
            LP_WIN.Text = "ไม่มีเพิ่ม - ลด"
            LP_LOST.Text = "ไม่มีเพิ่ม - ลด"
        End If


        If CDec(L_LOST_LOW.Text) = 99999999 Then L_LOST_LOW.Text = 0
        If CDec(L_INCOME_LOW.Text) = 99999999 Then L_INCOME_LOW.Text = 0

        Labelnumover.Text = N_OVER & " ตัว"
        ' Turning Timer4 off and on again restarts its interval from now.
        Timer4.Enabled = False
        Timer4.Enabled = True
    End Sub

End Class
