' Drives the display side of a form with eight parallel ListViews (L2up, L2down, L3up, L3down,
' L2tod, L3tod, LrunUp, LrunDown), whose second column holds an amount. A timer tick freezes
' repainting and calls Run. LoadKEEP then adds the stored KEEPALL amounts into the lists, after
' which each list is sorted, SumALL is called, and the lists are unfrozen. Selecting a row in Lno
' selects and scrolls to the same row index in six of the lists, while focus handlers send focus
' from the lists and many text boxes back to Lno. Arrow keys move focus around a ring of eight
' Keep boxes, and Enter returns focus to Lno.
Imports System.Data
Imports System.Data.OleDb
Imports ADODB
Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Threading
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Paints the first two columns of every row in all eight lists lime green; an empty list
    ''' simply skips its loop, and a row with fewer than two subitems would throw.
    ''' </summary>
    Sub ResetColor()
        For a As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For a As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(a).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(a).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub
    ''' <summary>
    ''' Despite its name, this handles selection changes in Lno, mirroring Lno's first selected row
    ''' index onto L2up, L2down, L3up, L3down, L2tod and L3tod, but not onto LrunUp or LrunDown.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Lno.SelectedIndexChanged
        ' When Lno's selection is cleared, the other lists keep whatever they had selected.
        If Lno.SelectedItems.Count <> 0 Then
            ' Each list has its own Try so that a list shorter than Lno fails alone: selecting
            ' index 5 in a list of 3 items throws, the error is swallowed, and the remaining lists
            ' are still updated.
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
    ''' Whichever of the eight lists receives focus hands it straight back to Lno, so keyboard input
    ''' always lands on Lno.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' These text boxes give focus straight back to Lno as soon as they get it, so they cannot hold
    ''' the caret for typing.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabling the timer first means each enabling yields exactly one refresh, even when the
        ' work below outlasts the interval.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังดำเนินการ ...."
        ' The lists are frozen before DoEvents, so the status panel can paint while the lists
        ' themselves stay still.
        BginEditALL()
        Application.DoEvents()
        Call Run()
        ' LoadKEEP addresses items by position and runs before the Sort calls, so its indexes
        ' refer to the item order before sorting.
        Call LoadKEEP()
        Sort(L2up)
        Sort(L2down)
        Sort(L3up)
        Sort(L3down)
        Sort(L2tod)
        Sort(L3tod)
        Sort(LrunUp)
        Sort(LrunDown)
        SumALL()

        ' Closes the BeginUpdate calls made in BginEditALL; each list needs its EndUpdate before
        ' it repaints again.
        Me.EndEditALL()
        PanelEx1.Visible = False
    End Sub
    ''' <summary>
    ''' For each KEEPALL row, adds the row's ราคา to the amount in column 1 of the item whose index
    ''' is the row's ลำดับ, choosing the list by the row's ชนิด code.
    ''' </summary>
    Sub LoadKEEP()
        Dim _Dataset As DataSet = connect("select * from KEEPALL")
        For icount As Integer = 0 To _Dataset.Tables(0).Rows.Count - 1
            ' Codes are tested in this chain, and Continue For stops at the first match. A row
            ' whose code matches none of them is skipped without effect, and several rows with the
            ' same code and index accumulate.
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "2U" Then
                ' For example, item text "100" plus a price of 50 becomes "150". Non-numeric item
                ' text or a null price makes CDec throw, and an index past the end of the list
                ' throws too; neither is caught here.
                L2up.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L2up.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "3U" Then
                L3up.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L3up.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "2D" Then
                L2down.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L2down.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For

            End If
            ' Rows coded "VUU" are added into L3down.
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "VUU" Then
                L3down.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L3down.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "2จ" Then
                L2tod.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L2tod.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For

            End If
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "3โต๊ต" Then
                L3tod.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(L3tod.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If
            ' Rows coded "2ลอย" fill LrunUp, and the "2กลับ" branch below fills LrunDown.
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "2ลอย" Then
                LrunUp.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(LrunUp.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If
            If _Dataset.Tables(0).Rows(icount).Item("ชนิด") = "2กลับ" Then
                LrunDown.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text = CStr(CDec(LrunDown.Items(_Dataset.Tables(0).Rows(icount).Item("ลำดับ")).SubItems(1).Text) + CDec(_Dataset.Tables(0).Rows(icount).Item("ราคา")))
                Continue For
            End If

        Next

    End Sub
    ''' <summary>
    ''' Pairs with EndEditALL; between the two calls none of the lists repaints, so bulk changes are
    ''' drawn once at the end.
    ''' </summary>
    Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub

    Sub EndEditALL()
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
    ''' The Keep boxes form a ring. Right moves from Keep2Up to Keep3Up, Keep2Down, Keep3Down,
    ''' Keep2tod, Keep3tod, KeepRunUp and KeepRunDown, then back to Keep2Up, and Left walks the ring
    ''' the other way. Enter leaves the ring for Lno, and other keys are ignored here.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left from the first box wraps around to the last one, KeepRunDown.
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right from the last box wraps back to Keep2Up, which closes the ring.
    ''' </summary>
    Private Sub KeepRunDown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
End Class
