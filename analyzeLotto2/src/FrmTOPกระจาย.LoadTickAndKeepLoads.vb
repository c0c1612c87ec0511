Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sets the first two columns of every item in the six number lists back to lime green; an
    ''' empty list is skipped because its loop range is 0 To -1.
    ''' </summary>
    Public Sub ResetColor()

        For i As Integer = 0 To L2up.Items.Count - 1
            With L2up
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

        For i As Integer = 0 To L3up.Items.Count - 1
            With L3up
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1
            With L2tod
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            With L3tod
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1
            With LrunUp
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            With LrunDown
                .Items(i).SubItems(0).ForeColor = Color.LimeGreen
                .Items(i).SubItems(1).ForeColor = Color.LimeGreen
            End With
        Next

    End Sub

    ''' <summary>
    ''' Despite its name, this handles selection changes in Lno and selects the same row position in
    ''' four other lists, scrolling each to it.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' A selection count of zero converts to False, so the handler leaves when nothing is
        ' selected; otherwise SelectedItems(0) below is the first selected row.
        If Lno.SelectedItems.Count Then
        Else
            Exit Sub
        End If
        ' Each list gets its own Try so that a list with fewer rows than Lno's selected index
        ' fails alone and the remaining lists are still synced.
        Try
            With L2up
                .Items(Lno.SelectedItems(0).Index).Selected = True
                .EnsureVisible(Lno.SelectedItems(0).Index)
            End With
        Catch ex As Exception

        End Try


        Try
            With L3up
                .Items(Lno.SelectedItems(0).Index).Selected = True
                .EnsureVisible(Lno.SelectedItems(0).Index)
            End With
        Catch ex As Exception

        End Try

        Try
            With L2tod
                .Items(Lno.SelectedItems(0).Index).Selected = True
                .EnsureVisible(Lno.SelectedItems(0).Index)
            End With
        Catch ex As Exception

        End Try
        Try
            With L3tod
                .Items(Lno.SelectedItems(0).Index).Selected = True
                .EnsureVisible(Lno.SelectedItems(0).Index)
            End With
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Any of the six lists that gains focus hands it straight back to Lno, so the keyboard stays
    ''' on Lno and its selection drives the others.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2tod.GotFocus, L3up.GotFocus, L3tod.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' The same redirect for the text boxes: they cannot keep focus, and focus returns to Lno.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, T2tod.GotFocus, T3Up.GotFocus, T3tod.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, TextBoxX19.GotFocus
        Lno.Focus()

    End Sub

    ''' <summary>
    ''' Turning the timer off first makes this a one-shot job per enable, so a long load cannot be
    ''' re-entered by the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '--ทำงาน--จากสั่งซื้อ--บันทักตัดกล่องก่อน--เพื่อให้ทราบ--ว่าเลขอะไรเด่นเกิน--
        Timer1.Enabled = False
        Me.PanelEx3.Visible = True
        PanelEx3.Text = C(350010)
        Call BginEditALL()
        ' DoEvents lets the panel shown above paint before the long load calls block the UI
        ' thread.
        Application.DoEvents()

        '---ความจริงแต่ละรอบ---ตัดเพิ่ม--กระจาย---2016-02------------
        Call Run()
        '---ความจริงแต่ละรอบ---ตัดเพิ่ม--กระจาย---2016-02---------
        Call LOAD2UP()
        Call Load3UP()
        Call Load2Tod()
        Call Load3Tod()

        Call LoadRunUp()
        Call LoadRunDown()

        ' LoadKEEP_BEFORE subtracts and LoadKEEP_AFTER adds amounts at item positions taken from
        ' query rows. They must run before DELETE_0 and Sort, which can remove or reorder items
        ' and would break the match between a stored position and its row.
        Call LoadKEEP()
        Call LoadKEEP_BEFORE()
        Call LoadKEEP_AFTER()

        ' Both branches run DELETE_0; only when เรียงเลข is False are the six lists also sorted.
        If เรียงเลข Then
            Call DELETE_0()
        Else
            Call DELETE_0()
            Call Sort(L2up)
            Call Sort(L3up)
            Call Sort(L2tod)
            Call Sort(L3tod)
            Call Sort(LrunUp)
            Call Sort(LrunDown)
        End If

        ' Totals are computed last, after every adjustment, deletion and sort has settled the
        ' lists.
        Call SumALL()
        Call EndEditALL()
        Me.PanelEx3.Visible = False
    End Sub

    ''' <summary>
    ''' Adds stored amounts onto the lists. One query is used when CUST_ID is empty, and another
    ''' with CUST_ID inserted into it otherwise.
    ''' </summary>
    Public Sub LoadKEEP_AFTER()

        Dim ds As DataSet
        If CUST_ID = "" Then
            ds = connect(C(499298))
        Else
            ds = connect(C(501234) & CUST_ID & C(351654))
        End If


        ' For each row, one column picks which of six lists to change, another gives the item
        ' position, and a third gives the amount. A row whose type matches none of the six values
        ' is ignored. No Try guards this loop, so a position past the list's end or non-numeric
        ' text throws out of the method.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item(C(482992)) = C(353332) Then
                ' SubItems(1) text is parsed with CDec, the amount is added, and the sum is
                ' written back as text. For example, "100" plus 25 becomes "125".
                L2up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(353322) Then
                L3up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(353356) Then
                L2tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(12872) Then
                L3tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(4418) Then
                LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(4460) Then
                LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            End If
        Next

    End Sub

    ''' <summary>
    ''' This mirrors LoadKEEP_AFTER with its own pair of queries, but it subtracts each amount, so a
    ''' cell can go below zero.
    ''' </summary>
    Public Sub LoadKEEP_BEFORE()

        Dim ds As DataSet
        If CUST_ID = "" Then
            ds = connect(C(496748))
        Else
            ds = connect(C(501430) & CUST_ID & C(351654))
        End If


        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item(C(482992)) = C(353332) Then
                ' The amount is subtracted from the cell's decimal value. For example, "100" minus
                ' 25 becomes "75", and "10" minus 25 becomes "-15".
                L2up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(353322) Then
                L3up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(353356) Then
                L2tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(12872) Then
                L3tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(4418) Then
                LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            ElseIf ds.Tables(0).Rows(i).Item(C(482992)) = C(4460) Then
                LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item(C(351760)))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i).Item(C(168924)))
            End If
        Next
    End Sub

End Class
