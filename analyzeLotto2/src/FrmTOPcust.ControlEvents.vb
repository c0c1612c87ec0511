' Wires up this form's interactive behaviour. Choosing a row in Lno selects and scrolls to the
' same row index in six of the result lists. Focus that reaches the result lists or the display
' text boxes is sent back to Lno. The eight Keep boxes form a ring navigated with the arrow keys.
' A one-shot timer runs the loading sequence between BginEditALL and EndEditALL. When any Keep box
' loses focus, all eight Keep values are written to option1, then ResetColor and SumALL run.
Imports System.Data.OleDb
Imports System
Imports Microsoft.Office.Interop
Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Despite its name, this handles Lno and aligns rows by position only: selecting row 5 in Lno
    ''' selects row 5 in each list. Each list has its own Try, so a list with fewer rows (index out
    ''' of range) is skipped without stopping the rest.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, leaving no item to index.
        If Lno.SelectedItems.Count = 0 Then Return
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
    ''' These lists only display results, so any focus they get goes back to Lno, keeping keyboard
    ''' input on Lno.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2tod.GotFocus, L2down.GotFocus, L3up.GotFocus, L3tod.GotFocus, L3down.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' Sending focus away at once keeps these text boxes from being edited by the user.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, T2Down.GotFocus, T2tod.GotFocus, T3Up.GotFocus, T3tod.GotFocus, T3Down.GotFocus, TRUN.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, TextBoxX18.GotFocus, TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxX22.GotFocus, T1.GotFocus
        Lno.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this run once, and stops the DoEvents below from letting
        ' another Tick start a second load.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังโหลด   TOP  ที่ถูก"
        BginEditALL()
        ' Lets the panel paint its loading message before the long synchronous calls below block
        ' the UI thread.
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
        ' SumALL comes only after all eight lists have been loaded.
        SumALL()
        ' Each list redraws once here, instead of after every item added during the loads.
        EndEditALL()
        PanelEx1.Visible = False
    End Sub



    ''' <summary>
    ''' Suspends drawing on the eight lists; each call needs the matching EndUpdate in EndEditALL,
    ''' or that list stays frozen.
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
    ''' The Keep boxes form a ring: Right moves 2Up, 3Up, 2Down, 3Down, 2tod, 3tod, RunUp, RunDown
    ''' and back to 2Up; Left goes the other way; Enter returns to Lno.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' Right from the last box wraps round to the first, closing the ring.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all eight boxes, and every save writes all eight values, not just the
    ''' sender's. Sender is used late-bound, through its Text.
    ''' </summary>
    Private Sub lost(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.LostFocus, Keep3Up.LostFocus, Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunUp.LostFocus, KeepRunDown.LostFocus
        ' Empty or non-numeric text becomes 0 (e.g. "abc" shows "0"), so the box matches the value
        ' saved.
        If sender.Text = "" Then sender.Text = 0
        If Not IsNumeric(sender.Text) Then sender.Text = 0
        Dim SQL As String
        SQL = "update option1 set "
        ' Val takes the leading number, and the invariant culture keeps "." as the decimal mark:
        ' 12.5 is written as "12.5", never "12,5", whatever the machine's locale. Columns p1 to p8
        ' follow the ring order.
        SQL = SQL & "p1 =" & Val(Keep2Up.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p2 =" & Val(Keep3Up.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p3 =" & Val(Keep2Down.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p4 =" & Val(Keep3Down.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p5 =" & Val(Keep2tod.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p6 =" & Val(Keep3tod.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p7 =" & Val(KeepRunUp.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        SQL = SQL & ", p8 =" & Val(KeepRunDown.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
        ' The UPDATE has no WHERE clause, so it sets these columns on every row of option1.
        connect(SQL)
        ' ResetColor and SumALL run only after the new values have been handed to connect.
        ResetColor()
        SumALL()

    End Sub

End Class
