' Part of a form that fills eight two-column list views and keeps eight editable Keep fields in
' the tb_top table. A one-shot timer shows a busy panel and suspends redrawing of all eight lists.
' It then calls Run, the eight loaders and SumALL, and resumes redrawing. Focus handlers push
' focus away from the lists and several text boxes to Lno, while arrow keys cycle focus through
' the Keep fields in a ring. Leaving any Keep field cleans its text, writes all eight values in
' one UPDATE, then calls ResetColor and SumALL.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Paints SubItems 0 and 1 of every row in all eight lists LimeGreen, so each row needs at
    ''' least two subitems; an empty list runs its loop zero times (0 To -1).
    ''' </summary>
    Public Sub ResetColor()
        Dim i As Integer = 0
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        i = 0
        For i = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Focus on any result list is handed straight to Lno, so the lists never hold keyboard focus.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2down.GotFocus, L3up.GotFocus, L3down.GotFocus, L2tod.GotFocus, L3tod.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' These text boxes send focus to Lno the moment they get it, so they cannot be typed into and
    ''' serve only for display.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, T2Down.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T2tod.GotFocus, T3tod.GotFocus, TRUN.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, T1.GotFocus, TextBoxX18.GotFocus, TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxX22.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' The timer disables itself first so this long load runs once instead of re-firing every
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' An empty winMode leaves Label1's existing title unchanged.
        If winMode <> "" Then
            Label1.Text = systemLang.TOP_text_labelTitle_message & winMode
        End If
        PanelEx1.Visible = True
        PanelEx1.Text = systemLang.TOP_text_labelPC_message
        ' Suspending redraws before loading keeps the eight lists from repainting on every added
        ' row.
        BginEditALL()
        ' DoEvents lets the busy panel paint before the blocking load starts.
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
        ' SumALL runs after every loader has filled its list.
        SumALL()

        ' Must pair with BginEditALL; if a loader throws, this step and hiding the panel are
        ' skipped, leaving the lists unpainted and the panel shown.
        EndEditALL()
        PanelEx1.Visible = False


    End Sub
    ''' <summary>
    ''' Each BeginUpdate here needs a matching EndUpdate in EndEditALL, or that list stops
    ''' redrawing.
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
    ''' Right and Left move through a ring: Keep2Up, Keep3Up, Keep2Down, Keep3Down, Keep2tod,
    ''' Keep3tod, KeepRunUp, KeepRunDown, then back to Keep2Up. Enter sends focus to Lno, which
    ''' fires the LostFocus save below.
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
    ''' Right wraps from the last field back to Keep2Up, closing the ring.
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
    ''' Shared LostFocus handler for all eight Keep fields; sender is used late-bound as Object.
    ''' </summary>
    Private Sub lost(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.LostFocus, Keep3Up.LostFocus, Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunUp.LostFocus, KeepRunDown.LostFocus
        Dim str As String
        ' An empty field becomes "0", as does non-numeric text such as "abc", so each saved value
        ' passes IsNumeric.
        If sender.Text = "" Then
            sender.Text = 0
        End If
        If Not IsNumeric(sender.Text) Then
            sender.Text = 0
        End If
        With Me
            ' Builds one UPDATE that writes all eight Keep values, not only the sender's, each
            ' quoted and escaped with MySqlHelper.EscapeString; with no WHERE clause it applies to
            ' every row of tb_top.
            str = "UPDATE tb_top SET "
            str = str & "keep2up='" & MySqlHelper.EscapeString(Keep2Up.Text) & "'"
            str = str & ", keep3up='" & MySqlHelper.EscapeString(Keep3Up.Text) & "'"
            str = str & ",keep2down='" & MySqlHelper.EscapeString(Keep2Down.Text) & "'"
            str = str & ", keep3down='" & MySqlHelper.EscapeString(Keep3Down.Text) & "'"
            str = str & ", keep2tod='" & MySqlHelper.EscapeString(Keep2tod.Text) & "'"
            str = str & ",keep3tod='" & MySqlHelper.EscapeString(Keep3tod.Text) & "'"
            str = str & ", keeprunup='" & MySqlHelper.EscapeString(KeepRunUp.Text) & "'"
            str = str & ",keeprundown='" & MySqlHelper.EscapeString(KeepRunDown.Text) & "'"


            ' Passes the finished statement to connect.
            Call connect(str)

        End With
        ' Colors are reset before SumALL runs, after every save.
        ResetColor()
        SumALL()
    End Sub
End Class
