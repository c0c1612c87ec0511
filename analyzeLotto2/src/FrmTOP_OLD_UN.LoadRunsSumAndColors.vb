' Loads, totals, colours and links the ListView grids of a lottery summary form, all driven from
' one timer tick. Timer1_Tick prepares the data, calls each category loader in turn (including
' LoadRunUp and LoadRunDown, which add LLRUN amounts from data_local's tb_LOTTO rows into the run
' lists by number), and finally calls SumALL. SumALL reads the second column of every list and
' writes per-list and combined totals into text boxes. The focus handlers keep keyboard focus on
' Lno, and selecting a row there selects the same row index in the six two- and three-digit lists.
Imports DevComponents.DotNetBar
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LoadRunUp()
        PanelEx1.Text = "กำลังเรียง LRUN..."
        ' Adds each "LR" row's LLRUN amount to the LrunUp item whose index equals the row's
        ' number. For example, LNO "07" with LLRUN 150 adds 150 to item 7, so a column reading 200
        ' becomes 350. The number must be a valid item index, or the indexer throws.
        With data_local
            For i As Integer = 0 To (.Tables("tb_LOTTO").Rows.Count - 1)

                Dim sLotto As String = CStr(.Tables("tb_LOTTO").Rows(i).Item("LNO"))

                Dim sLotto2 As String = ""
                Dim sTitle As Decimal = 0
                Dim sSumTitle As Decimal = 0
                ' An empty LLRUN leaves sTitle at zero, so the row adds nothing instead of failing
                ' in CDec.
                If .Tables("tb_LOTTO").Rows(i).Item("LLRUN").ToString <> "" Then
                    sTitle = CDec(.Tables("tb_LOTTO").Rows(i).Item("LLRUN"))
                End If

                ' Single-character numbers are skipped, so only numbers of two or more characters
                ' reach the run lists.
                If .Tables("tb_LOTTO").Rows(i).Item("LNO").ToString.Length = 1 Then
                    Continue For
                End If
                If .Tables("tb_LOTTO").Rows(i).Item("TYPE2").ToString = "LR" Then
                    If IsNumeric(sLotto) Then LrunUp.Items(CInt(sLotto)).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(sLotto)).SubItems(1).Text) + CDec(sTitle))
                End If

            Next
            ' Sorting waits until after the loop because the loop locates items by position;
            ' reordering first could send later amounts to the wrong row.
            Sort(LrunUp)
        End With
    End Sub
    Sub LoadRunDown()
        PanelEx1.Text = "กำลังเรียง LRUN..."
        ' Same accumulation as LoadRunUp, but for "VR" rows into LrunDown.
        With data_local
            For i As Integer = 0 To (.Tables("tb_LOTTO").Rows.Count - 1)

                Dim sLotto As String = CStr(.Tables("tb_LOTTO").Rows(i).Item("LNO"))

                Dim sLotto2 As String = ""
                Dim sTitle As Decimal = 0
                Dim sSumTitle As Decimal = 0
                If .Tables("tb_LOTTO").Rows(i).Item("LLRUN").ToString <> "" Then
                    sTitle = CDec(.Tables("tb_LOTTO").Rows(i).Item("LLRUN"))
                End If

                If .Tables("tb_LOTTO").Rows(i).Item("LNO").ToString.Length = 1 Then
                    Continue For
                End If
                If .Tables("tb_LOTTO").Rows(i).Item("TYPE2").ToString = "VR" Then
                    If IsNumeric(sLotto) Then LrunDown.Items(CInt(sLotto)).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(sLotto)).SubItems(1).Text) + CDec(sTitle))
                End If

            Next
            Sort(LrunDown)
        End With
    End Sub
    ''' <summary>
    ''' Totals the second column of the eight lists and writes the results into the total text
    ''' boxes. Rows with an empty first column are ignored. Any other row must hold text that CInt
    ''' can convert, or the call throws.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "รวมยอดหน้า LOTTO UN"
        Dim ST2Up As Decimal = 0
        Dim ST2down As Decimal = 0
        Dim ST3Up As Decimal = 0
        Dim ST3down As Decimal = 0
        Dim STOD As Decimal = 0
        Dim ST3TOD As Decimal = 0
        Dim STRUNup As Decimal = 0
        Dim STRUNDOWN As Decimal = 0

        For i As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(i).SubItems(0).Text <> "" Then
                ' CInt rounds fractional amounts before they reach the Decimal total, so 10.5 adds
                ' 10 (banker's rounding).
                ST2Up += CInt(L2up.Items.Item(i).SubItems(1).Text)
                ' Line breaks are stripped only after the value has been summed, so the stored
                ' text loses its newline while the total still counts the amount.
                L2up.Items.Item(i).SubItems(1).Text = L2up.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(i).SubItems(0).Text <> "" Then
                ST2down += CInt(L2down.Items.Item(i).SubItems(1).Text)
                L2down.Items.Item(i).SubItems(1).Text = L2down.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(i).SubItems(0).Text <> "" Then
                ST3Up += CInt(L3up.Items.Item(i).SubItems(1).Text)
                L3up.Items.Item(i).SubItems(1).Text = L3up.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(i).SubItems(0).Text <> "" Then
                ST3down += CInt(L3down.Items.Item(i).SubItems(1).Text)
                L3down.Items.Item(i).SubItems(1).Text = L3down.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(i).SubItems(0).Text <> "" Then
                STOD += CInt(L2tod.Items.Item(i).SubItems(1).Text)
                L2tod.Items.Item(i).SubItems(1).Text = L2tod.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(i).SubItems(0).Text <> "" Then
                ST3TOD += CInt(L3tod.Items.Item(i).SubItems(1).Text)
                L3tod.Items.Item(i).SubItems(1).Text = L3tod.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(i).SubItems(0).Text <> "" Then
                STRUNup += CInt(LrunUp.Items.Item(i).SubItems(1).Text)
                LrunUp.Items.Item(i).SubItems(1).Text = LrunUp.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(i).SubItems(0).Text <> "" Then
                STRUNDOWN += CInt(LrunDown.Items.Item(i).SubItems(1).Text)
                LrunDown.Items.Item(i).SubItems(1).Text = LrunDown.Items.Item(i).SubItems(1).Text.Replace(vbNewLine, "")
            End If
        Next
        ' The "###,###" pattern gives 1234567 as "1,234,567" and gives an empty string for a zero
        ' total.
        T2Up.Text = Format(ST2Up, "###,###")
        T2Down.Text = Format(ST2down, "###,###")
        T3Up.Text = Format(ST3Up, "###,###")
        T3Down.Text = Format(ST3down, "###,###")
        T2tod.Text = Format(STOD, "###,###")
        T3tod.Text = Format(ST3TOD, "###,###")
        TrunUp.Text = Format(STRUNup, "###,###")
        TrunDown.Text = Format(STRUNDOWN, "###,###")

        ' The grand total in T1 covers only the six two- and three-digit lists; the run totals are
        ' combined separately into TRUN.
        T1.Text = Format(((ST2Up + ST2down + ST3Up + ST3down + STOD + ST3TOD)), "###,###")
        TRUN.Text = Format(((STRUNup + STRUNDOWN)), "###,###")


    End Sub
    ''' <summary>
    ''' Paints both columns of every row in all eight lists lime green.
    ''' </summary>
    Sub ResetColor()
        For i As Integer = 0 To L2up.Items.Count - 1
            L2up.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            L2down.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            L3up.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            L3down.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items.Item(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items.Item(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub
    ''' <summary>
    ''' Runs when the selection in Lno changes. It selects and scrolls to the same row index in six
    ''' lists, which assumes rows are aligned by position across the lists.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count = 0 Then Return
        ' Each list has its own Try so that a list with fewer rows (an out-of-range index) is
        ' skipped silently without stopping the remaining lists.
        Try
            L2up.Items(Lno.SelectedItems(0).Index).Selected = True
            L2up.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
        Try
            L2down.Items(Lno.SelectedItems(0).Index).Selected = True
            L2down.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
        Try
            L3up.Items(Lno.SelectedItems(0).Index).Selected = True
            L3up.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
        Try
            L3down.Items(Lno.SelectedItems(0).Index).Selected = True
            L3down.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
        Try
            L2tod.Items(Lno.SelectedItems(0).Index).Selected = True
            L2tod.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
        Try
            L3tod.Items(Lno.SelectedItems(0).Index).Selected = True
            L3tod.EnsureVisible(Lno.SelectedItems(0).Index)
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Any of the eight lists that gains focus hands it straight back to Lno, so Lno stays the
    ''' control that receives keyboard input.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2down.GotFocus, L2tod.GotFocus, L2up.GotFocus, L3down.GotFocus, L3tod.GotFocus, L3up.GotFocus, LrunDown.GotFocus, LrunUp.GotFocus
        Me.Lno.Focus()
    End Sub
    ''' <summary>
    ''' Focus on the total text boxes is also redirected to Lno, so the caret never rests in them.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX18.GotFocus, TextBoxX19.GotFocus, T1.GotFocus, TextBoxX21.GotFocus, TRUN.GotFocus, TextBoxX22.GotFocus, T2Down.GotFocus, T2Up.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T3Up.GotFocus, T3tod.GotFocus, TrunDown.GotFocus, TrunUp.GotFocus
        Me.Lno.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the whole load run once per enabling, even if it takes
        ' longer than the interval.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังเตรียมความพร้อม..."
        BginEditALL()
        ' DoEvents between steps lets the form repaint PanelEx1's status text while the long load
        ' runs on the UI thread.
        Application.DoEvents()
        Run()
        loadUn()
        ' The first edit block covers Run and loadUn; a new block is opened before the category
        ' loaders.
        EndEditALL()
        Application.DoEvents()
        BginEditALL()


        LOAD2UP()
        Application.DoEvents()
        Load2Down()
        Application.DoEvents()
        Load3UP()
        Application.DoEvents()
        Load3Down()
        Application.DoEvents()
        Load2Tod()
        Application.DoEvents()
        Load3Tod()
        Application.DoEvents()
        LoadRunUp()
        Application.DoEvents()
        LoadRunDown()

        Application.DoEvents()
        ' The three KEEP loaders run only when CheckBox1 is ticked.
        If CheckBox1.Checked Then
            LoadKEEP()
            LoadKEEP_AFTER()
            LoadKEEP_BEFORE()
        End If

        delnoUn()


        ' SumALL is called after every loader, so the totals reflect the final list contents.
        SumALL()

        EndEditALL()
        PanelEx1.Visible = False
        ' IS_LOADed is set only after the full sequence finishes, and the edit block is closed
        ' before it.
        IS_LOADed = True
        Dim screenSize As Rectangle = Screen.PrimaryScreen.Bounds
        ' On screens 768 pixels tall or less, the form is maximized after loading.
        If screenSize.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

End Class
