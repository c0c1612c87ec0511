' Loads saved totals from the player database into eight number list views and saves the eight
' keep text boxes back to it. Timer1 fires once when it starts. It freezes the lists with
' BginEditALL, then runs Run, LoadKEEP and SumALL, then releases the lists with EndEditALL. Focus
' handlers send the lists and most text boxes back to Lno, so input stays on that control. Arrow
' keys move around the keep boxes in a ring. Leaving any keep box writes all eight values in one
' statement, then recolours the lists and calls SumALL.
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro

Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Sets the first two columns of every row in all eight lists to LimeGreen, clearing any other
    ''' colour. Each item needs at least two subitems, or the index 1 access throws.
    ''' </summary>
    Public Sub ResetColor()
        Dim wI As Integer = 0
        For wI = 0 To L2up.Items.Count - 1
            L2up.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To L2down.Items.Count - 1
            L2down.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To L3up.Items.Count - 1
            L3up.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To L3down.Items.Count - 1
            L3down.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To L2tod.Items.Count - 1
            L2tod.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To L3tod.Items.Count - 1
            L3tod.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For wI = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(wI).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(wI).SubItems(1).ForeColor = Color.LimeGreen
        Next

    End Sub

    ''' <summary>
    ''' This handler is wired to Lno.SelectedIndexChanged, not to L2up, and its body is empty, so
    ''' changing the selection does nothing here.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Whenever one of the eight lists gets focus, focus goes straight back to Lno, so the lists
    ''' are shown but never keep keyboard focus.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles LrunDown.GotFocus, LrunUp.GotFocus, L3up.GotFocus, L3tod.GotFocus, L3down.GotFocus, L2up.GotFocus, L2tod.GotFocus, L2down.GotFocus

        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Same redirect for the total and summary text boxes, which keeps keyboard input on Lno.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus

        Lno.Focus()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so this setup runs only once, even though the work below
        ' is slow.
        Timer1.Enabled = False

        ' The caption changes only when winMode is set; an empty winMode leaves Label1 as it was.
        If winMode <> "" Then

            Label1.Text = "ใบส่ง " & winMode

        End If

        PanelEx1.Visible = True
        PanelEx1.Text = "กําลังส่งเลขในรอบ"
        BginEditALL()
        ' DoEvents lets the progress panel paint before the long, blocking work starts.
        Application.DoEvents()
        Run()
        LoadKEEP()
        SumALL()
        ' Pairs with BginEditALL above; without it the lists would stay frozen and never repaint.
        EndEditALL()
        PanelEx1.Visible = False

        If AutoClose = True Then
            Me.Close()
        Else
            ' Only screens 768 pixels tall or less are maximized. For example, 1366x768 maximizes,
            ' while 1920x1080 keeps the designed size.
            Dim R As Rectangle = Screen.PrimaryScreen.Bounds
            If R.Height <= 768 Then
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub
    Public Sub LoadKEEP()
        Dim rd As DataSet = Nothing
        Dim wI As Integer
        ' Val reads the leading digits and CLng rounds them, so "12abc" filters on 12 and
        ' non-numeric text gives 0. An empty value loads every row instead.
        If จำนวนครั้งที่ส่งออก <> "" Then
            rd = connect("SELECT * FROM player.x_winall WHERE x_numberAuto = " & CLng(Val(จำนวนครั้งที่ส่งออก)) & " order by x_dateAdd desc ;")
        Else
            rd = connect("SELECT * FROM player.x_winall order by x_dateAdd desc ;")
        End If
        ' Each row's x_number is used directly as the item index, so item n of the matching list
        ' must stand for number n. For example, x_number "07" becomes CInt 7 and updates item 7.
        ' x_totall is added to the text already in column 1, so calling this again adds the same
        ' amounts a second time. Rows whose x_set matches none of the eight names are skipped.
        For wI = 0 To rd.Tables(0).Rows.Count - 1

            If rd.Tables(0).Rows(wI).Item("x_set") = "2up" Then
                L2up.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L2up.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "3up" Then
                L3up.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L3up.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "2down" Then
                L2down.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L2down.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "3down" Then
                L3down.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L3down.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "2tod" Then
                L2tod.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L2tod.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "3tod" Then
                L3tod.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(L3tod.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "runup" Then
                LrunUp.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            ElseIf rd.Tables(0).Rows(wI).Item("x_set") = "rundown" Then
                LrunDown.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(rd.Tables(0).Rows(wI).Item("x_number"))).SubItems(1).Text) + CDec(rd.Tables(0).Rows(wI).Item("x_totall"))
            End If



        Next
    End Sub

    ''' <summary>
    ''' Stops the eight lists from repainting during bulk changes. Each call must be matched by
    ''' EndEditALL.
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
    ''' Ends the update started by BginEditALL, lets the eight lists repaint, and covers the same
    ''' eight lists.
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
    ''' The keep boxes form a ring: Right goes 2Up, 3Up, 2Down, 3Down, 2tod, 3tod, RunUp, RunDown
    ''' and back to 2Up, and Left goes the other way. Enter returns to Lno. Leaving a box this way
    ''' raises LostFocus, which saves all values.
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

    ''' <summary>
    ''' Right wraps from the last box back to Keep2Up, which closes the ring.
    ''' </summary>
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escapes a value for a single-quoted SQL literal. Backslashes are doubled first so the quote
    ''' escapes added next are not doubled again. For example, O'B\ becomes O''B\\. Nothing returns
    ''' an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub lost(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.LostFocus, Keep2tod.LostFocus, Keep2Down.LostFocus, Keep3Up.LostFocus, Keep3tod.LostFocus, Keep3Down.LostFocus, KeepRunDown.LostFocus, KeepRunUp.LostFocus
        ' sender is an Object and late-bound, so it must have a Text property. A blank or
        ' non-numeric entry is reset to 0, which becomes "0" once assigned.
        If sender.Text = "" Then
            sender.Text = 0
        End If
        If Not IsNumeric(sender.Text) Then
            sender.Text = 0
        End If
        Dim s As String
        ' The row starts with default and now(), then holds all eight keep values in this fixed
        ' order. The order must match the x_checksave column order, and replace into overwrites
        ' any row with the same key.
        s = "replace into player.x_checksave values "
        s = s & "(default,now(),'" & SqlText(Keep2Up.Text) & "' "
        s = s & " ,'" & SqlText(Keep3Up.Text) & "'"
        s = s & " ,'" & SqlText(Keep2Down.Text) & "'"
        s = s & " ,'" & SqlText(Keep3Down.Text) & "'"
        s = s & " ,'" & SqlText(Keep2tod.Text) & "'"
        s = s & " ,'" & SqlText(Keep3tod.Text) & "'"
        s = s & " ,'" & SqlText(KeepRunUp.Text) & "'"
        s = s & " ,'" & SqlText(KeepRunDown.Text) & "');"
        ' Every time a keep box loses focus, all eight boxes are saved, not just the one that
        ' changed.
        connect(s)
        ' Colours are reset and totals summed again after saving, so the display follows the new
        ' keep values.
        ResetColor()
        SumALL()
    End Sub


End Class
