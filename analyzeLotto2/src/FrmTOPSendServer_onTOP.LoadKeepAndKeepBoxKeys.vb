' Holds a form's keep-deduction and keyboard-navigation logic. LoadKEEP and LoadKEEP_BEFORE each
' read rows from one table and subtract each row's price from a count cell in one of eight lists,
' chosen by the row's TYPES code. BginEditALL and EndEditALL bracket such bulk changes by pausing
' and resuming redraws on the same eight lists. The KeyDown handlers chain eight Keep inputs into
' a ring: Right and Left move focus around it, and Enter jumps to Lno.
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Holds the literal text of its own name, so both queries filter COMP on the string
    ''' "COMP_VBS2".
    ''' </summary>
    Private ReadOnly COMP_VBS2 As String = NameOf(COMP_VBS2)

    ''' <summary>
    ''' The lists must already hold numeric text in sub-item 1 before this runs, because each row is
    ''' subtracted from that value rather than replacing it. Running it twice deducts twice, and
    ''' running it together with LoadKEEP_BEFORE deducts both tables' amounts.
    ''' </summary>
    Sub LoadKEEP()

        Dim CommandText As String
        ' The company value goes through MySqlHelper.EscapeString before being placed in the
        ' quoted literal, so quotes inside it cannot end the string early.
        CommandText = "SELECT * FROM   manage_keep_3_6_company  WHERE COMP = ('" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(COMP_VBS2) & "')  "

        ' Only Tables(0) of the returned DataSet is read. With no matching rows the loop body
        ' never runs and no list changes.
        Dim dsT As DataSet = connect(CommandText)
        ' Each row names a list through TYPES, an item index through NO, and an amount through
        ' price. A TYPES value that matches none of the eight codes is skipped without error.
        For tRow As Integer = 0 To dsT.Tables(0).Rows.Count - 1


            If dsT.Tables(0).Rows(tRow)("TYPES") = "억1" Then
                ' Converts the cell text to Decimal, subtracts price and writes the result back as
                ' text. For example, a cell of "500" and a price of 120 becomes "380". NO is used
                ' directly as a zero-based item index, so it must be below the list's item count,
                ' or indexing throws.
                L2up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "천억" Then
                L3up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "억2" Then
                L2down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "천십" Then
                L3down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "앞2" Then
                L2tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "뒤3" Then
                L3tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "딱1" Then
                LrunUp.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "딱2" Then
                LrunDown.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            End If

        Next

    End Sub
    ''' <summary>
    ''' Does the same as LoadKEEP, but reads manage_keep_3_6_BEFORE, so its amounts are subtracted
    ''' on top of whatever is already shown.
    ''' </summary>
    Sub LoadKEEP_BEFORE()

        Dim CommandText As String
        CommandText = "SELECT * FROM  manage_keep_3_6_BEFORE  WHERE COMP = ('" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(COMP_VBS2) & "')  "

        Dim dsT As DataSet = connect(CommandText)
        For tRow As Integer = 0 To dsT.Tables(0).Rows.Count - 1


            ' Uses the same TYPES-to-list mapping as LoadKEEP. A change to one mapping has to be
            ' copied to the other, or the two tables would deduct into different lists.
            If dsT.Tables(0).Rows(tRow)("TYPES") = "억1" Then
                L2up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "천억" Then
                L3up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3up.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "억2" Then
                L2down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "천십" Then
                L3down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3down.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "앞2" Then
                L2tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L2tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "뒤3" Then
                L3tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(L3tod.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "딱1" Then
                LrunUp.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            ElseIf dsT.Tables(0).Rows(tRow)("TYPES") = "딱2" Then
                LrunDown.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(dsT.Tables(0).Rows(tRow)("NO"))).SubItems(1).Text) - CDec(dsT.Tables(0).Rows(tRow)("price"))
            End If

        Next

    End Sub
    ''' <summary>
    ''' Suspends repainting on all eight lists so that many cell edits, such as those from LoadKEEP,
    ''' do not redraw after each change. It must be paired with EndEditALL, or the lists stay
    ''' frozen.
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
    ''' <summary>
    ''' Resumes repainting on the same eight lists that BginEditALL suspended, which lets the
    ''' accumulated edits show in one redraw.
    ''' </summary>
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
    ''' Keep2Up is the start of the ring, so Left wraps back to KeepRunDown, the last field, and
    ''' Right goes on to Keep3Up.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Every Keep field sends Enter to Lno. Other keys are left for the control's default
            ' handling, because e.Handled is never set.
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
    ''' <summary>
    ''' Keep2Down sits between Keep3Up and Keep3Down in the ring. Adding a field means updating the
    ''' Right and Left targets of both its neighbours.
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
    ''' <summary>
    ''' Keep3tod links the tod pair to the run pair. Right moves to KeepRunUp and Left goes back to
    ''' Keep2tod.
    ''' </summary>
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
    ''' KeepRunDown closes the ring: Right wraps to Keep2Up, so pressing Right eight times from any
    ''' field returns focus to where it started.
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
