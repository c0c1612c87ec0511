' Keeps eight result list views tied to the row list Lno and rebuilds them when Timer1 fires.
' Picking a row in Lno selects and scrolls to the same row index in six of those lists, and any
' focus those lists or the listed text boxes get is handed back to Lno. The timer tick runs the
' load routines once between BginEditALL and EndEditALL, so the lists stay frozen until every load
' and SumALL has finished. The eight Keep boxes form a ring walked with the Left and Right arrow
' keys, and Enter in any of them returns to Lno.
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Repaints only the first two columns of every row in all eight lists. Each row must already
    ''' have at least two subitems, or SubItems(1) throws and the rows after it keep their old
    ''' colour.
    ''' </summary>
    Public Sub ResetColor()

        Dim i As Integer = 0

        For i = 0 To L2up.Items.Count - 1

            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To L2down.Items.Count - 1

            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To L3up.Items.Count - 1

            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To L3down.Items.Count - 1

            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To L2tod.Items.Count - 1

            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To L3tod.Items.Count - 1

            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To LrunUp.Items.Count - 1

            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i = 0 To LrunDown.Items.Count - 1

            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

    End Sub

    ''' <summary>
    ''' Handles Lno, not L2up, despite its name. Rows are matched purely by position, so row n of
    ''' Lno is taken to be row n of each list. LrunUp and LrunDown are not followed. The Count check
    ''' skips the event that fires when the selection is cleared.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count <> 0 Then
            ' Each list has its own Try, so a list shorter than the chosen index is skipped
            ' without stopping the rest. For example, with row 5 picked in Lno and only 3 rows in
            ' L3tod, Items(5) throws and is swallowed while the other five lists still move.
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
    ''' Any of the eight lists giving up focus straight away keeps the keyboard in Lno, whose arrow
    ''' keys then drive the row matching above.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' The text boxes bounce focus to Lno the same way, so they cannot take the caret.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick runs once. The DoEvents below could otherwise pump another
        ' Tick and start a second reload while this one is still running.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังประมวลผลข้อมูลใหม่"
        ' Must be paired with EndEditALL further down. With no Try/Finally here, an exception in
        ' any load leaves the lists suspended and the panel showing.
        BginEditALL()
        ' Lets the panel paint its message before the long work below blocks the UI thread.
        Application.DoEvents()
        Run()
        LOAD2UP()
        Load2Down()
        Load3UP()
        Load3Down()
        Load2Tod()
        Load3Tod()
        LoadRunUp()
        LoadRunDown()
        SumALL()
        EndEditALL()
        PanelEx1.Visible = False
    End Sub


    ''' <summary>
    ''' Suspends redrawing of all eight lists while they are filled. Each call must be balanced by
    ''' EndEditALL, or the lists stop repainting.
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
    ''' Right moves through the ring Keep2Up, Keep3Up, Keep2Down, Keep3Down, Keep2tod, Keep3tod,
    ''' KeepRunUp, KeepRunDown and back to Keep2Up, and Left walks the same ring in reverse. Other
    ''' keys leave focus where it is.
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
    ''' Right wraps from the last box back to Keep2Up, mirroring Left on Keep2Up, which goes to
    ''' KeepRunDown, so the ring has no ends.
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
