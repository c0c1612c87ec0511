' Builds a bar chart of money placed on each lottery number for the bet type held in STTR, then
' fills the form's summary labels from those totals. LOADDATA first sizes the chart for that type.
' It adds hidden zero-valued data panels to Panel2, whose Name text carries each number's amount,
' and dispatches to a rundata method. It then reads those amounts back to draw masking bars in
' Panel1, sum totals, amounts over the keep limit, income and loss figures and a share of numbers.
' It ends by calling SUM_ONLY.
Imports DevComponents.DotNetBar

Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LOADDATA()

        ' KEEP_ARR gets one zero per slot below, so clearing it keeps its indexes matched to
        ' Panel2.Controls.
        N_OVER = 0
        KEEP_ARR.Clear()

        ' Slot count and bar width are chosen so the chart spans a fixed width: 1000×1, 100×10 and
        ' 10×100 pixels. The combined tod layout uses 220×4, which is 880 pixels.
        If STTR.IndexOf("3ตัว") <> -1 Then
            N_RUN = 999
            N_WIDTH = 1
            N_FORMAT = "000"

            If STTR = "3ตัวโต๊ด" And LottoModule.SUMTOD = 1 Then
                N_RUN = 219
                N_WIDTH = 4
                N_FORMAT = "000"
            End If
        End If

        ' "2ตัวโต๊ด" also contains "2ตัว", so it gets the 100-slot layout.
        If STTR.IndexOf("2ตัว") <> -1 Then
            N_RUN = 99
            N_WIDTH = 10
            N_FORMAT = "00"
        End If

        If STTR.IndexOf("วิ่ง") <> -1 Then
            N_RUN = 9
            N_WIDTH = 100
            N_FORMAT = "0"
        End If

        Panel1.SuspendLayout()
        Panel2.SuspendLayout()

        Dim dataPanels() As Panel

        ReDim dataPanels(N_RUN)

        ' Each slot starts with the amount 0 stored as the panel's Name. Later code reads
        ' Panel2.Controls(i) by index, so Panel2 must hold only these panels, in this order.
        For i = 0 To N_RUN

            Dim p As New Panel

            p.BackColor = Color.White

            p.Location = New Point(i, 0)

            p.Margin = New Padding(3, 4, 3, 4)

            p.Name = 0

            p.Size = New Size(1, 500)

            dataPanels(i) = p

            KEEP_ARR.Add(0)

        Next i

        Panel2.Controls.AddRange(dataPanels)

        ' Fills arrtod with the distinct SortString keys of 000 to 999, in the order they first
        ' appear. Index i of arrtod then labels and names slot i in this layout. arrtod is not
        ' cleared here, so only keys it lacks are added.
        If LottoModule.SUMTOD = 1 And N_RUN = 219 Then

            For j = 0 To 999

                Dim tf As Boolean = False

                For s = 0 To arrtod.Count - 1

                    If arrtod(s) = SortString(Format(j, "000")) Then
                        tf = True
                        Exit For
                    End If

                Next s

                If tf = False Then arrtod.Add(SortString(Format(j, "000")))


            Next j

        End If

        ' In cut mode, each slot's amount is raised by the matching KEEP_ARR entry after the
        ' selected rundata method has run.
        If LottoModule.GarphCUTMode = True Then
            LoadKEEP()
            LoadKEEP_BEFORE()
            LoadKEEP_AFTER()
        End If

        If STTR = "3ตัวบน" Then
            rundata3UP()

        End If
        If STTR = "2ตัวบน" Then
            rundata2UP()

        End If
        If STTR = "3ตัวล่าง" Then
            rundata3down()

        End If
        If STTR = "2ตัวล่าง" Then
            rundata2Down()

        End If
        If STTR = "3ตัวโต๊ด" Then
            rundata3tod()

        End If
        If STTR = "2ตัวโต๊ด" Then
            rundata2TOD()
        End If
        If STTR = "วิ่งบน" Then
            rundataRunUP()
        End If
        If STTR = "วิ่งล่าง" Then
            rundataRunDown()

        End If

        If LottoModule.GarphCUTMode = True Then
            For i = 0 To N_RUN
                Panel2.Controls(i).Name = CInt(Panel2.Controls(i).Name) + KEEP_ARR(i)
                N_MIN = Math.Min(CInt(Panel2.Controls(i).Name), N_MIN)
                N_MAX = Math.Max(CInt(Panel2.Controls(i).Name), N_MAX)

            Next i

        Else
            For i = 0 To N_RUN

                N_MIN = Math.Min(CInt(Panel2.Controls(i).Name), N_MIN)
                N_MAX = Math.Max(CInt(Panel2.Controls(i).Name), N_MAX)

            Next i


        End If

        ' These white panels sit in front of the red SUM panels added later, because earlier
        ' controls are higher in z-order. Each white panel hides the top of its column and leaves
        ' a red bar of height 500×amount/N_MAX.
        Dim barPanels() As Panel

        ReDim barPanels(N_RUN)

        For i = 0 To N_RUN

            Dim p As New Panel

            p.BackColor = Color.White

            ' The x position is i×N_WIDTH. For example, in the 100-slot layout, i=7 gives 7+63=70.
            If N_RUN = 999 Then
                p.Location = New Point(i, 0)
            ElseIf N_RUN = 99 Then
                p.Location = New Point(i + 9 * i, 0)
            ElseIf N_RUN = 9 Then
                p.Location = New Point(i + 99 * i, 0)
            ElseIf N_RUN = 219 Then
                p.Location = New Point(i + 3 * i, 0)
            End If
            p.Margin = New Padding(3, 4, 3, 4)

            If LottoModule.SUMTOD = 1 And N_RUN = 219 Then

                Try
                    ' For a key such as "012", CInt gives 12, so the Name drops leading zeros. A
                    ' failed conversion shows the slot index instead of stopping the loop.
                    p.Name = CInt(arrtod(i))
                Catch ex As Exception
                    MessageBox.Show(i)
                End Try

            Else

                p.Name = i
            End If


            ' A zero amount or a zero N_MAX keeps the full 500-pixel mask, which shows no bar. For
            ' example, an amount of 300 with N_MAX 600 gives a mask 250 pixels high.
            If CInt(Panel2.Controls(i).Name) = 0 Then
                p.Size = New Size(N_WIDTH, 500)
            ElseIf N_MAX = 0 Then
                p.Size = New Size(N_WIDTH, 500)
            Else
                p.Size = New Size(N_WIDTH, CInt(500 - ((CInt(Panel2.Controls(i).Name) * 100) / N_MAX * 5)))
            End If

            P_TOTAL = P_TOTAL + CInt(Panel2.Controls(i).Name)

            ' Price_Over collects only the part of each amount above the keep limit, and N_OVER
            ' counts the numbers that exceed it.
            If CInt(Panel2.Controls(i).Name) > CInt(L_KEEP.Text) Then
                Price_Over = Price_Over + (CInt(Panel2.Controls(i).Name) - CInt(L_KEEP.Text))
                N_OVER = N_OVER + 1
            End If

            If CInt(Panel2.Controls(i).Name) > 0 Then
                N_HAVE = N_HAVE + 1
            End If

            If LottoModule.SUMTOD = 1 And N_RUN = 219 Then
                SuperTooltip1.SetSuperTooltip(p, New DevComponents.DotNetBar.SuperTooltipInfo(("เลข " & arrtod(i)), "", "เงินใต้เลข" & Panel2.Controls(i).Name & " บาท", Nothing, Nothing, eTooltipColor.Office2003))
                barPanels(i) = p

            Else

                SuperTooltip1.SetSuperTooltip(p, New DevComponents.DotNetBar.SuperTooltipInfo(("เลข " & Format(i, N_FORMAT)), "", "เงินใต้เลข" & Panel2.Controls(i).Name & " บาท", Nothing, Nothing, eTooltipColor.Office2003))
                barPanels(i) = p

            End If

        Next i

        Panel1.Controls.AddRange(barPanels)

        Dim panelsum() As Panel

        ReDim panelsum(N_RUN)

        For i = 0 To N_RUN

            Dim p As New Panel

            p.BackColor = Color.FromArgb(192, 0, 0)

            If N_RUN = 999 Then
                p.Location = New Point(i, 0)
            ElseIf N_RUN = 99 Then
                p.Location = New Point(i + 9 * i, 0)
            ElseIf N_RUN = 9 Then
                p.Location = New Point(i + 99 * i, 0)
            ElseIf N_RUN = 219 Then
                p.Location = New Point(i + 3 * i, 0)
            End If
            p.Margin = New Padding(3, 4, 3, 4)

            If LottoModule.SUMTOD = 1 And N_RUN = 219 Then
                p.Name = "SUM" & CInt(arrtod(i))
            Else
                p.Name = "SUM" & i
            End If

            p.Size = New Size(N_WIDTH, 500)

            ' When ISSUMonly is set, the red panels get no tooltip of their own.
            If ISSUMonly = False Then
                If LottoModule.SUMTOD = 1 And N_RUN = 219 Then
                    SuperTooltip1.SetSuperTooltip(p, New DevComponents.DotNetBar.SuperTooltipInfo(("เลข " & arrtod(i)), "", "เงินใต้เลข" & Panel2.Controls(i).Name & " บาท", Nothing, Nothing, eTooltipColor.Office2003))
                Else
                    SuperTooltip1.SetSuperTooltip(p, New DevComponents.DotNetBar.SuperTooltipInfo(("เลข " & Format(i, N_FORMAT)), "", "เงินใต้เลข" & Panel2.Controls(i).Name & " บาท", Nothing, Nothing, eTooltipColor.Office2003))
                End If

            End If

            panelsum(i) = p

        Next i

        Panel1.Controls.AddRange(panelsum)

        ' N_HAVE counts only slots with an amount above zero. Testing P_TOTAL first shows 0
        ' instead of dividing when every amount is zero.
        If P_TOTAL = 0 Then
            L_AVG.Text = Format(0, "#,##0.00")
        Else
            L_AVG.Text = Format(P_TOTAL / N_HAVE, "#,##0.00")
        End If

        L_ต่ำ.Text = Format(N_MIN, "#,##0.00")
        L_สูง.Text = Format(N_MAX, "#,##0.00")

        ' The keep limit is capped at the highest amount, so the keep line further down never goes
        ' above the chart.
        If CDec(L_KEEP.Text) > CDec(L_สูง.Text) Then
            L_KEEP.Text = L_สูง.Text
        End If


        P_TOP.Text = N_MAX

        G_MAX = N_MAX

        P_MIDDLE.Text = CInt(N_MAX / 2)

        Lover.Text = Format(Price_Over, "#,##0.00")

        If N_MAX > 0 Then

            ' The keep line sits at 500−500×keep/N_MAX. For example, keep 200 with N_MAX 800 gives
            ' y=375, and the label is placed 8 pixels higher.
            Panel4.Location = New Point(0, 500 - (((CInt(L_KEEP.Text) * 100) / N_MAX) * 5))
            Label_KEEP.Location = New Point(1004, (500 - (((CInt(L_KEEP.Text) * 100) / N_MAX) * 5)) - 8)

            If Panel4.Location.Y < 0 Then
                Panel4.Location = New Point(0, 0)
                Label_KEEP.Location = New Point(1004, -8)
            End If


        End If
        Label_KEEP.Text = CInt(L_KEEP.Text)

        ' N_MAX is lowered to the keep limit only after G_MAX, P_TOP and the bar heights have used
        ' the true highest amount.
        If N_MAX > CInt(L_KEEP.Text) Then
            N_MAX = CInt(L_KEEP.Text)
        End If

        LTotal_notPer.Text = Format(P_TOTAL, "#,##0.00")
        Ltotal_dis_keep.Text = Format(P_TOTAL - (Price_Over), "#,##0.00")

        ' The amount that remains after removing the excess over keep is then reduced by the Lper
        ' percentage. For example, 10,000 at 25 gives 7,500.
        L_TOTAL.Text = Format(CDec(Ltotal_dis_keep.Text) - ((CDec(Ltotal_dis_keep.Text) * CDec(Lper.Text)) / 100), "#,##0.00")
        L_INCOME_TOP.Text = Format(CDec(L_TOTAL.Text) - (N_MIN * CDec(L_PER.Text)), "#,##0.00")
        ' Payout at the keep limit uses the L_PER rate. For example, 7,500 − 200×90 = −10,500,
        ' which the branch below shows as 10,500.00. A positive result shows 0.
        L_LOST_TOP.Text = Format(CDec(L_TOTAL.Text) - (CDec(L_KEEP.Text) * CDec(L_PER.Text)), "#,##0.00")

        If L_INCOME_TOP.Text < 0 Then
            L_INCOME_TOP.Text = 0
        End If

        If L_LOST_TOP.Text > 0 Then
            L_LOST_TOP.Text = 0
        Else
            L_LOST_TOP.Text = Format(Math.Abs(CDec(L_LOST_TOP.Text)), "#,##0.00")
        End If

        ''จำนวนเลขที่หลุด
        Dim ST As Integer = 0

        Dim T As Integer

        ' ST counts the numbers whose payout, capped at the keep limit, stays below the net total.
        For i = 0 To N_RUN
            T = 0
            If CInt(Panel2.Controls(i).Name) > CInt(L_KEEP.Text) Then
                T = L_KEEP.Text
            Else
                T = Panel2.Controls(i).Name
            End If

            If CDec(L_TOTAL.Text) - (T * CDec(L_PER.Text)) > 0 Then
                ST = ST + 1
            End If
        Next i

        ''ผล League
        If N_RUN = 9 Then
            LP_WIN.Text = "สูงสุดที่หลุด " & (ST * 10) & " เลข"
            LP_LOST.Text = "สูงสุดที่หลุด " & (100 - (ST * 10)) & " เลข"
        ElseIf N_RUN = 99 Then
            LP_WIN.Text = "สูงสุดที่หลุด " & ST & " เลข"
            LP_LOST.Text = "สูงสุดที่หลุด " & (100 - ST) & " เลข"
        ElseIf N_RUN = 999 Then
            LP_WIN.Text = "สูงสุดที่หลุด " & Format(ST / 10, "#0.00") & " เลข"
            LP_LOST.Text = "สูงสุดที่หลุด " & Format((100 - CDec(Format(ST / 10, "#0.00"))), "#0.00") & " เลข"
        ElseIf N_RUN = 219 Then
            LP_WIN.Text = "สูงสุดที่หลุด " & Format((ST / 2.2), "#0.00") & " เลข"
            LP_LOST.Text = "สูงสุดที่หลุด " & Format((100 - CDec(Format(ST / 2.2, "#0.00"))), "#0.00") & " เลข"
        End If

        ' A keep limit below the lowest amount zeroes the income figure. A keep limit of zero
        ' blanks all the result labels.
        If CInt(L_KEEP.Text) < CInt(L_ต่ำ.Text) Then
            L_INCOME_TOP.Text = 0
        End If

        If CInt(L_KEEP.Text) = 0 Then
            L_INCOME_TOP.Text = 0
            L_LOST_TOP.Text = 0
            LP_WIN.Text = ""
            LP_LOST.Text = ""

        End If


        Labelnumover.Text = N_OVER & " เลขเกินราคา"

        ' Layout resumes only after all three panel sets exist. SUM_ONLY runs last, after every
        ' label is filled.
        Panel1.ResumeLayout()
        Panel2.ResumeLayout()
        SUM_ONLY()

    End Sub

End Class
