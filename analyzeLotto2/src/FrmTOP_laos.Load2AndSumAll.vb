' Fills two-digit tallies from the tb_SendTo table, totals and highlights every result list, and
' runs the form's first load from a one-shot timer. Timer1_Tick drives the whole sequence. It
' suspends redrawing of the seven lists, runs Run, then runs the LOAD steps that each add amounts
' into a list's second column. It calls SumALL last, because SumALL totals those columns and then
' rewrites their text without signs. BginEditALL and EndEditALL bracket each batch, and ResetColor
' paints every row green, the colour that SumALL replaces with dark red for non-zero amounts.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds each four-character number's upper stake to the L2front row of its first two digits.
    ''' For a row with sendTo_num "4721", _บน 10 and a GET_จำนวนชุดลาว result of 3, item 47 grows by
    ''' 30.
    ''' </summary>
    Sub LOAD2front()
        Me.PanelEx1.Text = "กำลังทำงาน คำนวณ 2 ตัวหน้า"
        With LottoModule.data_local
            For j As Integer = 0 To .Tables("tb_SendTo").Rows.Count - 1

                Dim num As String = .Tables("tb_SendTo").Rows(j).Item("sendTo_num")
                Dim numResult As String = ""
                Dim TopSum As Decimal = 0
                Dim ToodSum As Decimal = 0

                num = num.Chars(0) & num.Chars(1)
                ' A blank cell leaves the stake at zero, so a row without an upper amount adds
                ' nothing to the tally.
                If .Tables("tb_SendTo").Rows(j).Item("_บน").ToString <> "" Then TopSum = .Tables("tb_SendTo").Rows(j).Item("_บน")
                If .Tables("tb_SendTo").Rows(j).Item("_ล่าง").ToString <> "" Then ToodSum = .Tables("tb_SendTo").Rows(j).Item("_ล่าง")
                ' Only rows whose sendTo_num is exactly four characters are tallied; every other
                ' row falls into the empty branch.
                If .Tables("tb_SendTo").Rows(j).Item("sendTo_num").ToString.Length <> 4 Then
                    '-----------------------------------------------------------------------------------------------------------------------------
                Else
                    ' IsNumeric guards the CInt below, so two characters that are not digits never
                    ' become an item position.
                    If IsNumeric(num) = True Then
                        Dim CaoSod As Decimal = GET_จำนวนชุดลาว(.Tables("tb_SendTo").Rows(j).Item("_SendTo_lao").ToString)
                        ' The two-digit value is used directly as the item position, so L2front
                        ' must hold an item at every position up to 99. The column's current text
                        ' is parsed, the product is added, and the Decimal is written back as
                        ' text.
                        Me.L2front.Items(CInt(num)).SubItems(1).Text = CDec(Me.L2front.Items(CInt(num)).SubItems(1).Text) + (TopSum * CaoSod)
                    End If
                End If

            Next
        End With
        ' Sorting waits until every row is added, because the loop above finds items by position
        ' and a sort would move them.
        Sort(L2front)
    End Sub
    ''' <summary>
    ''' Same tally as LOAD2front, but keyed on the last two digits into L2back. A row "1209" with
    ''' stake 5 and a multiplier of 2 adds 10 to item 9, since CInt("09") is 9.
    ''' </summary>
    Sub LOAD2back()
        Me.PanelEx1.Text = "กำลังทำงาน คำนวณ 2 ตัวหน้า"
        With LottoModule.data_local
            For j As Integer = 0 To .Tables("tb_SendTo").Rows.Count - 1

                Dim num As String = .Tables("tb_SendTo").Rows(j).Item("sendTo_num")
                Dim numResult As String = ""
                Dim TopSum As Decimal = 0
                Dim ToodSum As Decimal = 0

                ' Takes the last two digits only from four-character numbers; shorter ones are
                ' skipped by the length test below.
                If num.Length = 4 Then num = num.Chars(2) & num.Chars(3)
                If .Tables("tb_SendTo").Rows(j).Item("_บน").ToString <> "" Then TopSum = .Tables("tb_SendTo").Rows(j).Item("_บน")
                If .Tables("tb_SendTo").Rows(j).Item("_ล่าง").ToString <> "" Then ToodSum = .Tables("tb_SendTo").Rows(j).Item("_ล่าง")
                ' The length is re-read from the row rather than from num, which has already been
                ' cut to two characters.
                If .Tables("tb_SendTo").Rows(j).Item("sendTo_num").ToString.Length <> 4 Then
                    '-----------------------------------------------------------------------------------------------------------------------------
                Else
                    If IsNumeric(num) = True Then
                        Dim CaoSod As Decimal = GET_จำนวนชุดลาว(.Tables("tb_SendTo").Rows(j).Item("_SendTo_lao").ToString)
                        ' As in LOAD2front, the parsed two-digit value is the item position in
                        ' L2back.
                        Me.L2back.Items(CInt(num)).SubItems(1).Text = CDec(Me.L2back.Items(CInt(num)).SubItems(1).Text) + (TopSum * CaoSod)
                    End If
                End If

            Next
        End With
        ' Sorting only after the loop keeps the positions used above aligned with the numbers.
        Sort(L2back)

    End Sub
    ''' <summary>
    ''' Totals the second column of every list, then normalises its text and colours non-zero rows.
    ''' Rows whose first-column text is empty are skipped entirely. Each amount is added before
    ''' "_บาท" and "-" are removed, so a cell "-150" lowers its total by 150 yet is shown as 150 in
    ''' dark red.
    ''' </summary>
    Sub SumALL()
        Me.PanelEx1.Text = "กำลังทำงาน คำนวณ รวม"
        Dim All4Top As Decimal = 0
        Dim All4Tod As Decimal = 0
        Dim All3Top As Decimal = 0
        Dim All3Tod As Decimal = 0
        Dim All3Front As Decimal = 0
        Dim All2Front As Decimal = 0
        Dim All2Back As Decimal = 0
        Dim AllRunTop As Decimal = 0

        For i As Integer = 0 To L4.Items.Count - 1
            If L4.Items(i).SubItems(0).Text <> "" Then
                ' The sum is taken from the raw text, so a leading minus still counts against the
                ' total.
                All4Top += CDec(L4.Items(i).SubItems(1).Text)

                L4.Items(i).SubItems(1).Text = L4.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                ' After stripping, the value cannot be negative, so this test only separates zero
                ' from positive amounts. A zero row keeps whatever colour it already had.
                If CDec(L4.Items(i).SubItems(1).Text) > 0 Then
                    L4.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L4.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L3.Items.Count - 1
            If L3.Items(i).SubItems(0).Text <> "" Then
                All4Tod += CDec(L3.Items(i).SubItems(1).Text)

                L3.Items(i).SubItems(1).Text = L3.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L3.Items(i).SubItems(1).Text) > 0 Then
                    L3.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L3.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L4tod.Items.Count - 1
            If L4tod.Items(i).SubItems(0).Text <> "" Then
                All3Top += CDec(L4tod.Items(i).SubItems(1).Text)

                L4tod.Items(i).SubItems(1).Text = L4tod.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L4tod.Items(i).SubItems(1).Text) > 0 Then
                    L4tod.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L4tod.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L3todd.Items.Count - 1
            If L3todd.Items(i).SubItems(0).Text <> "" Then
                All3Tod += CDec(L3todd.Items(i).SubItems(1).Text)

                L3todd.Items(i).SubItems(1).Text = L3todd.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L3todd.Items(i).SubItems(1).Text) > 0 Then
                    L3todd.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L3todd.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L3front.Items.Count - 1
            If L3front.Items(i).SubItems(0).Text <> "" Then
                All3Front += CDec(L3front.Items(i).SubItems(1).Text)

                L3front.Items(i).SubItems(1).Text = L3front.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L3front.Items(i).SubItems(1).Text) > 0 Then
                    L3front.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L3front.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L2front.Items.Count - 1
            If L2front.Items(i).SubItems(0).Text <> "" Then
                All2Front += CDec(L2front.Items(i).SubItems(1).Text)

                L2front.Items(i).SubItems(1).Text = L2front.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L2front.Items(i).SubItems(1).Text) > 0 Then
                    L2front.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L2front.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next
        For i As Integer = 0 To L2back.Items.Count - 1
            If L2back.Items(i).SubItems(0).Text <> "" Then
                AllRunTop += CDec(L2back.Items(i).SubItems(1).Text)

                L2back.Items(i).SubItems(1).Text = L2back.Items(i).SubItems(1).Text.Replace("_บาท", "").Replace("-", "")
                If CDec(L2back.Items(i).SubItems(1).Text) > 0 Then
                    L2back.Items(i).SubItems(0).ForeColor = Color.DarkRed
                    L2back.Items(i).SubItems(1).ForeColor = Color.DarkRed
                End If


            End If
        Next

        ' Each list feeds one box: L4 to T2Up, L3 to T2Down, L4tod to T3Up, L3todd to T3Down,
        ' L3front to T2tod, L2front to T3tod and L2back to TrunUp. Each Decimal is converted
        ' implicitly to text.
        Me.T2Up.Text = All4Top
        Me.T2Down.Text = All4Tod
        Me.T3Up.Text = All3Top
        Me.T3Down.Text = All3Tod
        Me.T2tod.Text = All3Front
        Me.T3tod.Text = All2Front
        Me.TrunUp.Text = AllRunTop
    End Sub
    ''' <summary>
    ''' Paints both columns of every row in all seven lists lime green, undoing the dark red that
    ''' SumALL applies to non-zero amounts.
    ''' </summary>
    Sub ResetColor()

        For i As Integer = 0 To L4.Items.Count - 1

            L4.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L4.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3.Items.Count - 1

            L3.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L4tod.Items.Count - 1

            L4tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L4tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3todd.Items.Count - 1

            L3todd.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3todd.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3front.Items.Count - 1

            L3front.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3front.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2front.Items.Count - 1

            L2front.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2front.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2back.Items.Count - 1

            L2back.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2back.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next


    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the handler run once, so no later tick restarts the long
        ' load while it is still running.
        Timer1.Enabled = False
        Me.PanelEx1.Visible = True
        Me.PanelEx1.Text = "กำลังทำงาน"
        BginEditALL()
        ' DoEvents lets the status panel paint before the long Run step starts.
        Application.DoEvents()
        Run()
        EndEditALL()
        ' After the first batch ends, DoEvents lets the lists repaint before the second batch
        ' suspends them again.
        Application.DoEvents()
        BginEditALL()
        ลบยอดส่งออก()
        LOAD4UP()
        LOAD4tod()
        LOAD3()
        LOAD3tod()
        LOAD3front()
        LOAD2front()
        LOAD2back()
        ' SumALL must follow every LOAD step, because the loads parse and add to the column text
        ' and SumALL then strips signs and unit text from it.
        SumALL()
        EndEditALL()
        Me.PanelEx1.Visible = False
        ' IS_LOADed and TimerRefresh are set only after the whole sequence has finished.
        IS_LOADed = True
        Me.TimerRefresh.Enabled = True
        ' Screens 768 pixels tall or shorter get the form maximised.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Suspends redrawing of all seven lists. Each call needs a matching EndEditALL, or the lists
    ''' do not repaint.
    ''' </summary>
    Sub BginEditALL()
        Me.L4.BeginUpdate()
        Me.L4tod.BeginUpdate()
        Me.L3.BeginUpdate()
        Me.L3todd.BeginUpdate()
        Me.L3front.BeginUpdate()
        Me.L2front.BeginUpdate()
        Me.L2back.BeginUpdate()
    End Sub
    ''' <summary>
    ''' Resumes redrawing in the same order that BginEditALL suspended it, so each list repaints
    ''' once with all of its batched changes.
    ''' </summary>
    Sub EndEditALL()
        Me.L4.EndUpdate()
        Me.L4tod.EndUpdate()
        Me.L3.EndUpdate()
        Me.L3todd.EndUpdate()
        Me.L3front.EndUpdate()
        Me.L2front.EndUpdate()
        Me.L2back.EndUpdate()
    End Sub
End Class
