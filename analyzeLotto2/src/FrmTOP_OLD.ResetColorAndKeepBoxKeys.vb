' Partial class FrmTOP_OLD is an Office-styled form that loads the keep2 percentages and fills
' eight result lists, then lets the user edit eight "keep" boxes that are saved back to the keep2
' table. Timer1_Tick does the one-time load: it fills the local DataKEEP2 table, runs each list
' loader inside a BginEditALL/EndEditALL pair, and then calls SumALL. Every keep box saves all
' eight values when it loses focus, then ResetColor and SumALL run again. Lno is the main list:
' its selection is mirrored into six of the result lists, and focus is sent back to it from the
' lists and from many text boxes.
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Sets the first two columns of every row in all eight result lists to LimeGreen. Each row
    ''' must have at least two subitems, or the SubItems(1) access throws. An empty list skips its
    ''' loop.
    ''' </summary>
    Public Sub ResetColor()
        Dim temp As Integer = 0
        For col = 0 To L2up.Items.Count - 1


            temp = col

            L2up.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L2up.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next


        For col = 0 To L2down.Items.Count - 1

            temp = col

            L2down.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L2down.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To L3up.Items.Count - 1

            temp = col

            L3up.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L3up.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To L3down.Items.Count - 1

            temp = col

            L3down.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L3down.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To L2tod.Items.Count - 1

            temp = col

            L2tod.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L2tod.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To L3tod.Items.Count - 1

            temp = col

            L3tod.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            L3tod.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To LrunUp.Items.Count - 1

            temp = col

            LrunUp.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            LrunUp.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For col = 0 To LrunDown.Items.Count - 1

            temp = col

            LrunDown.Items(temp).SubItems(0).ForeColor = Color.LimeGreen


            LrunDown.Items(temp).SubItems(1).ForeColor = Color.LimeGreen

        Next

    End Sub



    ''' <summary>
    ''' Mirrors the row index selected in Lno onto six lists; the two run lists are not included.
    ''' Each list has its own Try, so a shorter list that throws on the index does not stop the
    ''' others. Example: selecting Lno row 7 selects and scrolls to row 7 in every list that has at
    ''' least 8 rows.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' With no selection, SelectedItems(0) would throw, so the handler returns at once.
        If (Lno.SelectedItems.Count = 0) Then Return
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
    ''' When any result list gets focus, focus goes straight back to Lno, so those lists only show
    ''' data and take no keyboard input.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2down.GotFocus, L3up.GotFocus, L3down.GotFocus, L2tod.GotFocus, L3tod.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' These text boxes pass focus on to Lno in the same way.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, TextBoxX17.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Runs the initial load once. The timer disables itself first so later ticks do not reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        PanelEx1.Visible = True
        ' The panel is shown before the long work begins, and the DoEvents calls let it paint
        ' while the work runs.
        PanelEx1.Text = ("กำลังดึงข้อมูลจากระบบ...")
        ' Run executes inside its own update block. A second BginEditALL then covers all the list
        ' loaders, so the lists repaint only once, at the final EndEditALL.
        BginEditALL()
        Application.DoEvents()
        Run()
        EndEditALL()
        Application.DoEvents()
        BginEditALL()


        ' The keep2 values are loaded before the list loaders and SumALL, which run after them.
        load_load_keep2()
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
        SumALL()
        EndEditALL()
        PanelEx1.Visible = False
        ' Marks the form as fully loaded for other code that checks IS_LOADed.
        IS_LOADed = True

        ' Maximizes the window on screens 768 pixels tall or smaller.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub



    ''' <summary>
    ''' Clears the local DataKEEP2 table and refills it with one row per keep2 row, in query order.
    ''' CStr on a DBNull column value throws, so KEEP2STAC, KPERC and KCAUSE must be non-null.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim da As DataSet = connect("select *from keep2")

        For index = 0 To da.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(CStr(da.Tables(0).Rows(index)("KEEP2STAC")), CStr(da.Tables(0).Rows(index)("KPERC")), CStr(da.Tables(0).Rows(index)("KCAUSE")))
        Next


    End Sub
    ''' <summary>
    ''' Suspends repainting on all eight lists. Every call must be matched by EndEditALL, or the
    ''' lists stay frozen.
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
    ''' Resumes repainting on the eight lists that BginEditALL suspended.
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
    ''' The eight keep boxes form a ring for arrow keys: Keep2Up, Keep3Up, Keep2Down, Keep3Down,
    ''' Keep2tod, Keep3tod, KeepRunUp, KeepRunDown, then back to Keep2Up. Right moves forward, Left
    ''' moves back, and Enter returns to Lno.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If (e.KeyCode = Keys.Right) Then
            Keep3Up.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            ' Left from the first box wraps to the last box in the ring.
            KeepRunDown.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then


            Lno.Focus()



        End If

    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If (e.KeyCode = Keys.Right) Then
            Keep2Down.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep2Up.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If (e.KeyCode = Keys.Right) Then
            Keep3Down.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep3Up.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If (e.KeyCode = Keys.Right) Then
            Keep2tod.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep2Down.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If (e.KeyCode = Keys.Right) Then
            Keep3tod.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep3Down.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If (e.KeyCode = Keys.Right) Then
            KeepRunUp.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep2tod.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If (e.KeyCode = Keys.Right) Then
            KeepRunDown.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            Keep3tod.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If (e.KeyCode = Keys.Right) Then
            ' Right from the last box wraps to Keep2Up.
            Keep2Up.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            KeepRunUp.Focus()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Lno.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Fires for any keep box that loses focus. Only the sender is normalized: an empty or
    ''' non-numeric value becomes "0", because the integer 0 is converted to text on assignment. The
    ''' sender is late-bound, so Text is resolved at run time.
    ''' </summary>
    Private Sub lost(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunDown.LostFocus, KeepRunUp.LostFocus, Keep3Up.LostFocus, Keep2Up.LostFocus
        If sender.Text = "" Then sender.Text = 0
        If Not IsNumeric(sender.Text) Then sender.Text = 0

        ' All eight boxes are written in one batch of eight UPDATE statements, not only the box
        ' that changed. Each statement targets the keep2 row whose KEEP2STAC matches that box's
        ' category label.
        Dim sqlsave As String
        sqlsave = ""
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep2Up.Text) & "' where KEEP2STAC='เลข2ตัวบน';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep3Up.Text) & "' where KEEP2STAC='เลข3ตัวบน';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep2Down.Text) & "' where KEEP2STAC='เลข2ตัวล่าง';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep3Down.Text) & "' where KEEP2STAC='เลข3ตัวล่าง';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep2tod.Text) & "' where KEEP2STAC='เลข2ตัวโต๊ด';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(Keep3tod.Text) & "' where KEEP2STAC='เลข3ตัวโต๊ด';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(KeepRunUp.Text) & "' where KEEP2STAC='วิ่งบน';"
        sqlsave &= "update keep2 set KPERC = '" & QuoteText(KeepRunDown.Text) & "' where KEEP2STAC='วิ่งล่าง';"
        connect(sqlsave)

        ' After saving, the list colors are reset and the totals are recomputed from the new
        ' values.
        ResetColor()
        SumALL()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value stays inside the quoted SQL literal. For example,
    ''' 5'0 becomes 5''0. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
