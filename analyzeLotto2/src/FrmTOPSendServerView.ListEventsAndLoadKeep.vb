' Builds a results view from eight list views, each of whose rows carries an amount in its second
' column, and keeps keyboard focus on the Lno list. A one-shot timer drives loading. It freezes
' repainting, runs Run, then LoadKEEP adds stored amounts onto rows by position. Depending on
' เรียงเลข it then either prunes empty rows with DELETE_0 or calls Sort on each list, before
' SumALL and unfreezing. Selecting a row in Lno selects and scrolls to the same index in six of
' the other lists. Arrow and Enter keys move focus between the Keep fields and back to Lno.
Imports DevComponents.DotNetBar, LotusCs
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' Rows are matched purely by index, so this relies on all lists having the same row order.
        ' LrunUp and LrunDown are not synchronised here.
        If Lno.SelectedItems.Count <> 0 Then

            ' Each list has its own Try so that a list that is shorter than Lno, or already pruned
            ' by DELETE_0, only skips that list and does not stop the rest.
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

        End If
    End Sub

    ''' <summary>
    ''' Any of these lists receiving focus hands it straight back to Lno, so keyboard navigation
    ''' always drives Lno and, through the handler above, the other lists.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, LrunDown.GotFocus, L2up.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Same as op, but for the text boxes: they can't keep focus, so their contents can't be typed
    ''' into by tabbing or clicking.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRUN.GotFocus, TextBoxX22.GotFocus, TextBoxX21.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T2Up.GotFocus, T1.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, T2tod.GotFocus, T3tod.GotFocus
        Lno.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the whole load runs once even though it takes several ticks' worth of
        ' time.
        Timer1.Enabled = False
        Me.PanelEx1.Visible = True
        PanelEx1.Text = ClassStr.String350010
        BginEditALL()
        ' Lets the just-shown progress panel paint before the long work below blocks the UI
        ' thread.
        Application.DoEvents()
        Run()
        ' Must come after Run, because LoadKEEP addresses rows by index and adds to their existing
        ' numeric text. It must also come before DELETE_0 or Sort, which would change which row an
        ' index points to.
        LoadKEEP()
        If เรียงเลข = True Then
            DELETE_0()
        Else
            Sort(L2up)
            Sort(L2down)
            Sort(L3up)
            Sort(L3down)

            Sort(L2tod)
            Sort(L3tod)

            Sort(LrunUp)
            Sort(LrunDown)
        End If
        ' Runs after the rows are pruned or reordered, so it sees the final contents. EndEditALL
        ' must follow, or the lists stay frozen.
        SumALL()
        EndEditALL()
        Me.PanelEx1.Visible = False
        Dim b = Screen.PrimaryScreen.Bounds
        ' On screens 768 pixels high or less the form is maximised to fit.
        If b.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Removes every row whose second column is empty or equals ClassStr.String118374, across all
    ''' eight lists. The For bound is evaluated once from the starting count. j counts removals so
    ''' far, and i - j is the current position of the original i-th row. Example: rows A (empty), B,
    ''' C. At i=0, A is removed and j becomes 1. At i=1 the code reads index 0, which is B. At i=2
    ''' it reads index 1, which is C.
    ''' </summary>
    Public Sub DELETE_0()
        Dim j As Integer = 0

        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L2up.Items(i - j).SubItems(1).Text = "" Then
                L2up.Items(i - j).Remove()
                j += 1
            End If
        Next
        ' j must be reset for each list, since removals in one list don't shift another.
        j = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L3up.Items(i - j).SubItems(1).Text = "" Then
                L3up.Items(i - j).Remove()
                j += 1
            End If
        Next

        j = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L2down.Items(i - j).SubItems(1).Text = "" Then
                L2down.Items(i - j).Remove()
                j += 1
            End If
        Next
        j = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L3down.Items(i - j).SubItems(1).Text = "" Then
                L3down.Items(i - j).Remove()
                j += 1
            End If
        Next


        j = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L2tod.Items(i - j).SubItems(1).Text = "" Then
                L2tod.Items(i - j).Remove()
                j += 1
            End If
        Next
        j = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or L3tod.Items(i - j).SubItems(1).Text = "" Then
                L3tod.Items(i - j).Remove()
                j += 1
            End If
        Next


        j = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or LrunUp.Items(i - j).SubItems(1).Text = "" Then
                LrunUp.Items(i - j).Remove()
                j += 1
            End If
        Next

        j = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i - j).SubItems(1).Text = ClassStr.String118374 Or LrunDown.Items(i - j).SubItems(1).Text = "" Then
                LrunDown.Items(i - j).Remove()
                j += 1
            End If
        Next
    End Sub
    Public Sub LoadKEEP()


        ' Each returned row names a target list (column String482992), a row index in it
        ' (String351760) and an amount (String168924).
        Dim DsKEEP As DataSet = connect(ClassStr.String496962 & KEEPID)
        ' Each matching row adds its amount as Decimal to the target row's current text and writes
        ' the sum back as text. Several records for the same index therefore accumulate. Example:
        ' text 100 plus amount 25.5 gives 125.5. The index must exist and the existing text must
        ' convert with CDec, or the exception leaves this method. Rows whose type matches none of
        ' the eight codes are ignored.
        For i = 0 To DsKEEP.Tables(0).Rows.Count - 1

            If DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String353332 Then
                L2up.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L2up.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String353322 Then
                L3up.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L3up.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))


            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String353342 Then
                L2down.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L2down.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String118458 Then
                L3down.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L3down.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String353356 Then
                L2tod.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L2tod.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String12872 Then
                L3tod.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(L3tod.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String4418 Then
                LrunUp.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(LrunUp.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))

            ElseIf DsKEEP.Tables(0).Rows(i).Item(ClassStr.String482992) = ClassStr.String4460 Then
                LrunDown.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text = _
                CDec(LrunDown.Items(CInt(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String351760))).SubItems(1).Text) _
                + CDec(DsKEEP.Tables(0).Rows(i).Item(ClassStr.String168924))
            End If
        Next

        ' Only the first record is used for the label. When its String497034 value is 1 that value
        ' is left out of the text.
        If DsKEEP.Tables(0).Rows.Count <> 0 Then
            If DsKEEP.Tables(0).Rows(0).Item(ClassStr.String497034) <> 1 Then
                Label1.Text = ClassStr.String490308 & KEEPID & ClassStr.String497056 & DsKEEP.Tables(0).Rows(0).Item(ClassStr.String497034).ToString & ClassStr.String497086 & DsKEEP.Tables(0).Rows(0).Item(ClassStr.String351258).ToString & ClassStr.String120246
            Else
                Label1.Text = ClassStr.String490308 & KEEPID & ClassStr.String497114 & DsKEEP.Tables(0).Rows(0).Item(ClassStr.String351258).ToString & ClassStr.String120246
            End If
        End If

    End Sub
    ''' <summary>
    ''' Suspends repainting of all eight lists so that bulk edits don't redraw per item. Every call
    ''' needs a matching EndEditALL.
    ''' </summary>
    Public Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub
    ''' <summary>
    ''' Resumes repainting in the same set of lists that BginEditALL froze.
    ''' </summary>
    Public Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
    End Sub

    ''' <summary>
    ''' Left/Right step through the Keep fields in the order KeepRunDown, Keep2Up, Keep3Up,
    ''' Keep2Down, Keep3Down. Enter returns focus to Lno.
    ''' </summary>
    Private Sub Keep3Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Left from Keep2Up goes to KeepRunDown, which sits before it in the Keep field order.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right from Keep2Down goes to Keep3Down, the last Keep field in this order.
    ''' </summary>
    Private Sub Keep2Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
End Class
