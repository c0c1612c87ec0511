Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Takes kept amounts away from the figures already in the eight lists and totals them per bet
    ''' kind, so it has to run after the lists are filled. Every cell and Keep box must already hold
    ''' text CDec can read, such as 0. Nothing is reset first, so a second call subtracts and totals
    ''' everything again.
    ''' </summary>
    Public Sub LoadKEEP()
        Dim DataSetKEEP As DataSet
        Dim sSQL As String = ""

        If Database_Mode = "MSDE" Then
            sSQL = "select *,nlot+limit_number as total from lotto_temp_keep_spc  where CUST_ID= '"
        ElseIf Database_Mode = "MySql" Then
            sSQL = "select *,nlot+limit_number as total from lotto_temp_keep_spc  where CUST_ID= "
        Else
            sSQL = "select *,nlot+limit_number as total from lotto_temp_keep_spc  where CUST_ID= '"
        End If

        DataSetKEEP = Nothing

        If CUST_ID = "" Then
            DataSetKEEP = connect("SELECT ui,nlot,question,type,name,limit_number,serials,lot,comapny,price,count_lot_item,agent,sender,datess,times,user_name,CUST_ID,tree,nlot+limit_number as total from lotto_temp_keep_spc  where cust_id='" & sSQL & "'  ")
        Else

            DataSetKEEP = connect("SELECT ui,nlot,question,type,name,limit_number,serials,lot,comapny,price,count_lot_item,agent,sender,datess,times,user_name,CUST_ID,tree,nlot+limit_number as total from lotto_temp_keep_spc  where cust_id='" & sSQL & "" & CUST_ID & " '  ")
        End If


        Dim I As Integer = 0
        ' Each row is routed by its type, and a row whose type matches none of the eight names
        ' changes nothing. The row's nlot picks the list item by value, so nlot 042 lands on item
        ' 42, and limit_number moves from the list cell to the Keep box. For example, if item 42
        ' of L3up holds 100 and a 3up row has limit 30, the cell ends at 70 and Keep3Up rises by
        ' 30.
        For I = 0 To DataSetKEEP.Tables(0).Rows.Count - 1
            ' Nothing keeps the cell at zero or above, so a kept amount larger than the cell's
            ' figure leaves a negative value in the list.
            If DataSetKEEP.Tables(0).Rows(I).Item("type") = "2up" Then
                ' Each Keep box ends up holding the sum of every kept amount of its kind across
                ' the rows, added to whatever the box held before.
                L2up.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L2up.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep2Up.Text = CDec(Keep2Up.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "3up" Then
                L3up.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L3up.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep3Up.Text = CDec(Keep3Up.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "2down" Then
                L2down.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L2down.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep2Down.Text = CDec(Keep2Down.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "3down" Then
                L3down.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L3down.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep3Down.Text = CDec(Keep3Down.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "2tod" Then
                ' The tod kinds have their own lists and Keep boxes, so a 3tod row never changes
                ' L3up or Keep3Up, and a 3up row never changes L3tod.
                L2tod.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L2tod.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep2tod.Text = CDec(Keep2tod.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "3tod" Then
                L3tod.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(L3tod.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                Keep3tod.Text = CDec(Keep3tod.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "runUp" Then
                LrunUp.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                KeepRunUp.Text = CDec(KeepRunUp.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            ElseIf DataSetKEEP.Tables(0).Rows(I).Item("type") = "runDown" Then
                LrunDown.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(DataSetKEEP.Tables(0).Rows(I).Item("nlot"))).SubItems(1).Text) - CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
                KeepRunDown.Text = CDec(KeepRunDown.Text) + CDec(DataSetKEEP.Tables(0).Rows(I).Item("limit_number"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' BeginUpdate stops each list from redrawing until its matching EndUpdate. Bulk edits made
    ''' between BginEditALL and EndEditALL therefore repaint once. The two calls have to be made in
    ''' pairs, or the lists stay frozen.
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
    ''' Ends the update on the same eight lists that BginEditALL froze, so each list redraws its
    ''' changed rows once.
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
    ''' The eight Keep boxes form a ring in the order 2up, 3up, 2down, 3down, 2tod, 3tod, runUp,
    ''' runDown. Right moves to the next box, Left moves to the previous one, and Enter jumps to Lno
    ''' from any box. Any other key is left for the box itself to handle.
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

    ''' <summary>
    ''' Each handler below follows the same ring, and only the two neighbouring boxes change from
    ''' one handler to the next.
    ''' </summary>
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
    ''' Right from the last box wraps back to Keep2Up, which closes the ring. Left steps back to
    ''' KeepRunUp as usual.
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
End Class
