' Adds up the amounts in the form's bet lists, shows the totals, and drives a single timed load
' pass that records those totals and then closes the form. Timer1_Tick runs the pass: it suspends
' list redraw with BginEditALL, fills the lists through the Load routines, totals them with
' SumALL1, records the totals into the ดึง_ fields, calls SumALL, records again and resumes redraw
' with EndEditALL. The focus handlers send focus from every list and total box to Lno. The
' arrow-key handlers move focus across the Keep boxes in a fixed ring.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Security.Cryptography
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports StringProtection
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits Office2007Form

    ''' <summary>
    ''' Each list row is a key in column 0 and an amount in column 1; a row adds its amount only
    ''' when its key is non-empty. For rows ("12","50"), ("","30"), ("45","20") in L2up, Sum2Up is
    ''' 50 + 20 = 70.
    ''' </summary>
    Sub SumALL1()
        PanelEx1.Text = StringTable.GetString(375060)
        Dim Sum2Up, Sum2Down, Sum3Up, Sum3Down, Sum2Tod, Sum3Tod, ToduP, TodDown, SumRunUp, SumRunDown As Decimal
        Sum2Up = 0
        Sum2Down = 0
        Sum3Up = 0
        Sum3Down = 0
        Sum2Tod = 0
        Sum3Tod = 0
        ToduP = 0
        TodDown = 0
        SumRunUp = 0
        SumRunDown = 0


        ' Each loop below uses the same rule, one list per running total.
        For j As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(j).SubItems(0).Text <> "" Then
                ' CDec throws on text that is not numeric.
                Sum2Up += CDec(L2up.Items.Item(j).SubItems(1).Text)
            End If
        Next
        For j As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(j).SubItems(0).Text <> "" Then
                Sum2Down += CDec(L2down.Items.Item(j).SubItems(1).Text)
            End If
        Next
        For j As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(j).SubItems(0).Text <> "" Then
                Sum3Up += CDec(L3up.Items.Item(j).SubItems(1).Text)
            End If
        Next
        For j As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(j).SubItems(0).Text <> "" Then
                Sum3Down += CDec(L3down.Items.Item(j).SubItems(1).Text)
            End If
        Next

        For j As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(j).SubItems(0).Text <> "" Then
                Sum2Tod += CDec(L2tod.Items.Item(j).SubItems(1).Text)
            End If
        Next
        For j As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(j).SubItems(0).Text <> "" Then
                Sum3Tod += CDec(L3tod.Items.Item(j).SubItems(1).Text)
            End If
        Next

        For j As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(j).SubItems(0).Text <> "" Then
                SumRunUp += CDec(LrunUp.Items.Item(j).SubItems(1).Text)
            End If
        Next
        For j As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(j).SubItems(0).Text <> "" Then
                SumRunDown += CDec(LrunDown.Items.Item(j).SubItems(1).Text)
            End If
        Next
        ' L4tod and L5tod are summed only when this flag is True; otherwise ToduP and TodDown stay
        ' 0 and add nothing to T1.
        If LottoModule.ดึง_45โต๊ด = True Then
            For j As Integer = 0 To L4tod.Items.Count - 1
                If L4tod.Items.Item(j).SubItems(0).Text <> "" Then
                    ToduP += CDec(L4tod.Items.Item(j).SubItems(1).Text)
                End If
            Next
            For j As Integer = 0 To L5tod.Items.Count - 1
                If L5tod.Items.Item(j).SubItems(0).Text <> "" Then
                    TodDown += CDec(L5tod.Items.Item(j).SubItems(1).Text)
                End If
            Next
        End If
        ' The per-list boxes get the raw Decimal turned into text, without the format string used
        ' for T1 and TRUN.
        T2Up.Text = Sum2Up
        T2Down.Text = Sum2Down
        T3Up.Text = Sum3Up
        T3Down.Text = Sum3Down
        T2tod.Text = Sum2Tod
        T3tod.Text = Sum3Tod
        TrunUp.Text = SumRunUp
        TrunDown.Text = SumRunDown
        T4tod.Text = ToduP
        T5tod.Text = TodDown
        ' T1 is the grand total of the eight non-run totals; the two run totals are left out here
        ' and shown only in TRUN.
        T1.Text = Format(Sum2Up + Sum2Down + Sum3Up + Sum3Down + Sum2Tod + Sum3Tod + ToduP + TodDown, StringTable.GetString(158630))
        TRUN.Text = Format(SumRunUp + SumRunDown, StringTable.GetString(158630))


    End Sub
    ''' <summary>
    ''' Sets both columns of every row in the eight main lists to LimeGreen. L4tod and L5tod are not
    ''' included.
    ''' </summary>
    Sub ResetColor()
        For j As Integer = 0 To L2up.Items.Count - 1
            L2up.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For j As Integer = 0 To L2down.Items.Count - 1
            L2down.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For j As Integer = 0 To L3up.Items.Count - 1
            L3up.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For j As Integer = 0 To L3down.Items.Count - 1
            L3down.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For j As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For j As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For j As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For j As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items.Item(j).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items.Item(j).SubItems(1).ForeColor = Color.LimeGreen

        Next

    End Sub
    Private Sub L2up_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lno.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Whenever one of the eight lists gets focus, focus moves straight to Lno, so the lists never
    ''' keep it.
    ''' </summary>
    Private Sub op(sender As Object, e As EventArgs) Handles LrunDown.GotFocus, LrunUp.GotFocus, L3down.GotFocus, L3up.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L2up.GotFocus, L2down.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' The total boxes and the four TextBoxX boxes pass focus to Lno the same way, which keeps the
    ''' cursor out of them.
    ''' </summary>
    Private Sub EN2(sender As Object, e As EventArgs) Handles T3Down.GotFocus, T3Up.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T2Up.GotFocus, T2Down.GotFocus, TrunDown.GotFocus, TrunUp.GotFocus, TextBoxX22.GotFocus, TextBoxX21.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T1.GotFocus, TRUN.GotFocus
        Lno.Focus()
    End Sub


    ''' <summary>
    ''' Runs the whole load pass once and then closes the form. The sixteen ดึง_ values are cleared
    ''' to "" first, so a total of zero or less leaves its value empty rather than keeping an older
    ''' result.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is turned off before any other step, so a later tick cannot start the pass a
        ' second time.
        Timer1.Enabled = False
        ' Label1 is changed only when winMode has text; with an empty winMode it keeps its current
        ' caption.
        If winMode <> "" Then
            Label1.Text = StringTable.GetString(498112) & winMode
        End If

        ดึง_เงิน_สองตัวบน = ""
        ดึง_เงิน_สามตัวบน = ""
        ดึง_เงิน_สองตัวล่าง = ""
        ดึง_เงิน_สามตัวล่าง = ""
        ดึง_เงิน_สองโต๊ด = ""
        ดึง_เงิน_โต๊ด = ""
        ดึง_เงิน_วิ่งบน = ""
        ดึง_เงิน_วิ่งล่าง = ""
        ดึง_สองตัวบน = ""
        ดึง_สามตัวบน = ""
        ดึง_สองตัวล่าง = ""
        ดึง_สามตัวล่าง = ""
        ดึง_สองโต๊ด = ""
        ดึง_โต๊ด = ""
        ดึง_วิ่งบน = ""
        ดึง_วิ่งล่าง = ""


        ' The panel is shown with its message before any loading starts, and it is hidden again
        ' once EndEditALL has run.
        PanelEx1.Visible = True
        PanelEx1.Text = StringTable.GetString(350010)
        BginEditALL()

        ' DoEvents lets the panel paint before the long run of load calls, which take place on the
        ' same UI thread.
        Application.DoEvents()
        ' Run comes first, then one load call per list. BginEditALL has already paused redraw of
        ' these lists.
        Run()
        LOAD2UP()
        Load2Down()
        Load3UP()
        Load3Down()
        Load2Tod()
        Load3Tod()
        LoadRunUp()
        LoadRunDown()

        ' The list totals must be in the text boxes before the snapshot below reads them.
        SumALL1()
        ' First snapshot: each ดึง_เงิน_ value is set only when its total is above zero, and is
        ' stored as text. Cdec2 is called with False for every read.
        If Cdec2(T2Up.Text, False) > 0 Then
            ดึง_เงิน_สองตัวบน = Cdec2(T2Up.Text, False)
        End If
        If Cdec2(T3Up.Text, False) > 0 Then
            ดึง_เงิน_สามตัวบน = Cdec2(T3Up.Text, False)
        End If
        If Cdec2(T2Down.Text, False) > 0 Then
            ดึง_เงิน_สองตัวล่าง = Cdec2(T2Down.Text, False)
        End If
        If Cdec2(T3Down.Text, False) > 0 Then
            ดึง_เงิน_สามตัวล่าง = Cdec2(T3Down.Text, False)
        End If
        If Cdec2(T2tod.Text, False) > 0 Then
            ดึง_เงิน_สองโต๊ด = Cdec2(T2tod.Text, False)
        End If
        If Cdec2(T3tod.Text, False) > 0 Then
            ดึง_เงิน_โต๊ด = Cdec2(T3tod.Text, False)
        End If
        If Cdec2(TrunUp.Text, False) > 0 Then
            ดึง_เงิน_วิ่งบน = Cdec2(TrunUp.Text, False)
        End If
        If Cdec2(TrunDown.Text, False) > 0 Then
            ดึง_เงิน_วิ่งล่าง = Cdec2(TrunDown.Text, False)
        End If
        ' The second snapshot below reads the same boxes after SumALL and EndEditALL, so it holds
        ' whatever text SumALL leaves in them.
        SumALL()
        EndEditALL()
        PanelEx1.Visible = False
        ' Second snapshot, kept in the ดึง_ values without เงิน. It uses CDec, which throws if a
        ' box holds text that is not a number.
        If CDec(T2Up.Text) > 0 Then
            ดึง_สองตัวบน = CDec(T2Up.Text)
        End If
        If CDec(T3Up.Text) > 0 Then
            ดึง_สามตัวบน = CDec(T3Up.Text)
        End If
        If CDec(T2Down.Text) > 0 Then
            ดึง_สองตัวล่าง = CDec(T2Down.Text)
        End If
        If CDec(T3Down.Text) > 0 Then
            ดึง_สามตัวล่าง = CDec(T3Down.Text)
        End If
        If CDec(T2tod.Text) > 0 Then
            ดึง_สองโต๊ด = CDec(T2tod.Text)
        End If
        If CDec(T3tod.Text) > 0 Then
            ดึง_โต๊ด = CDec(T3tod.Text)
        End If
        If CDec(TrunUp.Text) > 0 Then
            ดึง_วิ่งบน = CDec(TrunUp.Text)
        End If
        If CDec(TrunDown.Text) > 0 Then
            ดึง_วิ่งล่าง = CDec(TrunDown.Text)
        End If

        ' The form closes once the snapshots are stored, so the pass runs a single time for each
        ' opening of the form.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Pauses redraw of the eight main lists while rows are added. Each list paused here must get a
    ''' matching EndUpdate, which EndEditALL calls on the same eight lists.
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
    ''' Resumes redraw of the lists that BginEditALL paused, so they repaint once with all their
    ''' rows.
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
    ''' Right moves to the next Keep box, Left to the previous one, and Enter sends focus to Lno.
    ''' Left from Keep2Up goes to KeepRunDown, which closes the ring at this end.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The same pattern continues in order: Keep2Up, Keep3Up, Keep2Down, Keep3Down, Keep2tod,
    ''' Keep3tod, KeepRunUp, KeepRunDown.
    ''' </summary>
    Private Sub Keep3Up_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2Down_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Down_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2tod_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right from KeepRunUp goes to KeepRunDown, the last box in the ring. Left goes back to
    ''' Keep3tod.
    ''' </summary>
    Private Sub KeepRunUp_KeyDown(sender As Object, e As KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
End Class
