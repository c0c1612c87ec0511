' Keeps eight category list views and their total boxes in step: each list row holds a number in
' column 0 and an amount in column 1. Timer1_Tick runs a single load pass that either fills the
' lists directly, then totals, rounds and sorts them, or starts eight worker threads and enables
' TimerCheckCut. Sumปัดเศษ rewrites amounts in place and then calls SumALLonly, so the total boxes
' always match the list contents. Lno acts as the master list: focus on the other lists and the
' total boxes is sent back to it. Its selection is mirrored onto six of the lists unless isbusy is
' set during loading.
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Imports System
Imports System.Media
Imports System.Drawing.Text
Imports System.Drawing.Printing

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Despite its name, this handles Lno and copies Lno's first selected row index onto L2up,
    ''' L2down, L3up, L3down, L2tod and L3tod, but not LrunUp or LrunDown. Each list has its own
    ''' Try, so a shorter list only skips itself. For example, if row 5 is selected in Lno and L3up
    ''' has 3 items, L3up is left alone and the others still follow.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' Selection sync is suppressed while isbusy is set; Timer1_Tick clears it at the end of
        ' its direct-load path.
        If isbusy Then Exit Sub
        ' SelectedIndexChanged also fires when a selection is cleared, which leaves nothing to
        ' mirror.
        If Lno.SelectedItems.Count = 0 Then Exit Sub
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
    ''' Totals column 1 of every category, skipping rows whose number column is empty. A
    ''' non-numeric amount throws.
    ''' </summary>
    Public Sub SumALLonly()
        PanelEx1.Text = Chr(3) & Chr(2) & Chr(0) & Chr(1)
        ' Decimal keeps the money totals exact, so adding many fractional amounts does not drift
        ' the way Double would.
        Dim SumL2Up, SumL3Up, SumL2down, SumL3down, SumL2tod, SumL3tod, SumLRunUp, SumLRunDown As Decimal
        SumL2Up = 0
        SumL2down = 0
        SumL3Up = 0
        SumL3down = 0
        SumL2tod = 0
        SumL3tod = 0
        SumLRunUp = 0
        SumLRunDown = 0
        For cc As Integer = 0 To L2up.Items.Count - 1
            ' A row with an empty number column is skipped even if column 1 holds an amount.
            If L2up.Items(cc).SubItems(0).Text <> "" Then
                SumL2Up = SumL2Up + CDec(L2up.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(cc).SubItems(0).Text <> "" Then
                SumL2down = SumL2down + CDec(L2down.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(cc).SubItems(0).Text <> "" Then
                SumL3Up = SumL3Up + CDec(L3up.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(cc).SubItems(0).Text <> "" Then
                SumL3down = SumL3down + CDec(L3down.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(cc).SubItems(0).Text <> "" Then
                SumL2tod = SumL2tod + CDec(L2tod.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(cc).SubItems(0).Text <> "" Then
                SumL3tod = SumL3tod + CDec(L3tod.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(cc).SubItems(0).Text <> "" Then
                SumLRunUp = SumLRunUp + CDec(LrunUp.Items(cc).SubItems(1).Text)
            End If
        Next
        For cc As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(cc).SubItems(0).Text <> "" Then
                SumLRunDown = SumLRunDown + CDec(LrunDown.Items(cc).SubItems(1).Text)
            End If
        Next

        ' Each Decimal total is turned into text without a format, unlike the two grand totals
        ' below.
        T2Up.Text = SumL2Up
        T2Down.Text = SumL2down
        T3Up.Text = SumL3Up
        T3Down.Text = SumL3down
        T2tod.Text = SumL2tod
        T3tod.Text = SumL3tod
        TrunUp.Text = SumLRunUp
        TrunDown.Text = SumLRunDown
        ' T1 sums the six two- and three-digit categories only. For example, L2up 100 plus L2down
        ' 50 with the rest at 0 gives 150. The run categories are totalled on their own into TRUN.
        T1.Text = Format(SumL2Up + SumL2down + SumL3Up + SumL3down + SumL2tod + SumL3tod, Chr(3) & Chr(2) & Chr(10) & Chr(7))
        TRUN.Text = Format(SumLRunUp + SumLRunDown, Chr(3) & Chr(2) & Chr(10) & Chr(7))

    End Sub
    Public Sub Sumปัดเศษ()
        ' When ปัดเลข is 0, amounts are left as loaded and the totals are not recomputed here.
        If ปัดเลข = 0 Then Exit Sub
        PanelEx1.Text = Chr(1) & Chr(8) & Chr(6) & Chr(6)
        For aa As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(aa).SubItems(0).Text <> "" Then
                ' The amount text is replaced in place by the value ปัดเลขส่งออก returns; rows
                ' with an empty number column keep their amount.
                L2up.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L2up.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(aa).SubItems(0).Text <> "" Then
                L2down.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L2down.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(aa).SubItems(0).Text <> "" Then
                L3up.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L3up.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(aa).SubItems(0).Text <> "" Then
                L3down.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L3down.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(aa).SubItems(0).Text <> "" Then
                L2tod.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L2tod.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(aa).SubItems(0).Text <> "" Then
                L3tod.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(L3tod.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(aa).SubItems(0).Text <> "" Then
                LrunUp.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(LrunUp.Items(aa).SubItems(1).Text)
            End If
        Next
        For aa As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(aa).SubItems(0).Text <> "" Then
                LrunDown.Items(aa).SubItems(1).Text = ปัดเลขส่งออก(LrunDown.Items(aa).SubItems(1).Text)
            End If
        Next
        ' Totals are recomputed from the rewritten amounts, so the total boxes reflect the rounded
        ' values rather than the loaded ones.
        SumALLonly()
    End Sub
    ''' <summary>
    ''' Repaints the number and amount cells of every row in all eight lists, including rows with an
    ''' empty number. Each item needs at least two subitems, or indexing SubItems(1) throws.
    ''' </summary>
    Public Sub ResetColor()
        For cc As Integer = 0 To L2up.Items.Count - 1

            L2up.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(cc).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For cc As Integer = 0 To L2down.Items.Count - 1


            L2down.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(cc).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For cc As Integer = 0 To L3up.Items.Count - 1


            L3up.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(cc).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For cc As Integer = 0 To L3down.Items.Count - 1


            L3down.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(cc).SubItems(1).ForeColor = Color.LimeGreen

        Next


        For cc As Integer = 0 To L2tod.Items.Count - 1

            L2tod.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(cc).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For cc As Integer = 0 To L3tod.Items.Count - 1


            L3tod.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(cc).SubItems(1).ForeColor = Color.LimeGreen


        Next
        For cc As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(cc).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For cc As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(cc).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(cc).SubItems(1).ForeColor = Color.LimeGreen
        Next

    End Sub
    ''' <summary>
    ''' Focus landing on any of the eight category lists is passed to Lno. Keyboard navigation
    ''' therefore always goes through Lno, whose handler drives the other lists.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' The total boxes cannot keep focus either; focus moves to Lno, so their text is changed only
    ''' by the summing code.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ST marks the start of the pass; the title text later shows the seconds elapsed since
        ' this point.
        ST = Date.Now
        debugSMS(Chr(2) & Chr(5) & Chr(0) & Chr(0))
        ' The timer switches itself off on its first tick, so the load pass runs once per
        ' enabling.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = Chr(3) & Chr(2) & Chr(2) & Chr(6)
        ' BginEditALL is paired with EndEditALL, which is reached only in the direct-load branch
        ' below.
        BginEditALL()
        ' DoEvents lets the progress panel paint before the blocking loads start.
        Application.DoEvents()
        load_load_keep2()
        ' The extra load_load_keep3 step runs only when CUT_MODE is exactly the string "10".
        If CUT_MODE = "10" Then
            load_load_keep3()
        End If
        Run()


        debugSMS(Chr(2) & Chr(5) & Chr(0) & Chr(2))
        ProgressBarX1.Value = 0
        ' The direct path loads everything on the UI thread. The other path hands the work to
        ' eight threads.
        If ใช่คำนวนแบบใหม่ = False Then
            LOAD2UP()
            Load2Down()
            Load3UP()
            Load3Down()
            Load2Tod()
            Load3Tod()
            LoadRunUp()
            LoadRunDown()
            LoadKEEP()
            LoadKEEP_BEFORE()
            LoadKEEP_AFTER()
            loadอั้นเจ้า()
            ' SumALL runs first. Sumปัดเศษ then rewrites the amounts and, when ปัดเลข is nonzero,
            ' recomputes the totals through SumALLonly.
            SumALL()
            Sumปัดเศษ()
            ' When เรียงเลข is true, DELETE_0 runs and none of the eight lists are passed to Sort.
            If เรียงเลข Then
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

            EndEditALL()
            PanelEx1.Visible = False
            ' On screens under 768 pixels high the form is maximized so that the lists fit.
            If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height < 768 Then
                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

            End If
            ' The elapsed whole seconds since ST are appended to the existing title, so repeated
            ' passes keep adding to it.
            Me.Text = Me.Text & Chr(3) & Chr(2) & Chr(10) & Chr(0) & DateDiff(DateInterval.Second, ST, Date.Now) & Chr(6) & Chr(5) & Chr(7) & Chr(6)
            ' isbusy is cleared only after loading, summing and sorting, so Lno's selection sync
            ' cannot run against half-filled lists.
            isbusy = False
            F10กระจายเลขauto()
        Else
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(8))
            PanelEx1.Text = Chr(3) & Chr(2) & Chr(1) & Chr(6)
            PanelEx1.Visible = True
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(8))
            ' The eight threads are started one after another, with DoEvents between starts so the
            ' panel stays responsive. On this path the panel stays visible and isbusy is not
            ' cleared here.
            StartThread1()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(4))
            StartThread2()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(0))
            StartThread3()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(4))
            StartThread4()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(0))
            StartThread5()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(4))
            StartThread6()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(6))
            StartThread7()
            Application.DoEvents()
            debugSMS(Chr(2) & Chr(5) & Chr(1) & Chr(8))
            StartThread8()
            ' TimerCheckCut is enabled only after all eight threads have been started.
            TimerCheckCut.Enabled = True

        End If


    End Sub

End Class
