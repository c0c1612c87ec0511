' Resets the colours of the eight result lists, keeps six of them scrolled to the row picked in
' Lno, and runs the one-shot startup load from Timer1. Timer1_Tick calls Run between BginEditALL
' and EndEditALL, then load_load_keep2. If ใช่คำนวนแบบใหม่ is False it loads every list in order,
' then the KEEP passes, then SumALL, and enables TimerRefresh. Otherwise it starts eight threads
' and leaves further handling to TimerCheckCut. LoadKEEP depends on the lists already being
' filled, because it subtracts stored amounts from their second column by row position.
Imports System
Imports System.Management
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Threading
Imports System.Security.Cryptography.MACTripleDES
Imports DevComponents
Imports PrintableListView
Imports C1.Win.C1FlexGrid
Imports System.Drawing
Imports System.Runtime.InteropServices


Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Paints the first two subitems of every row in all eight lists LimeGreen. Each row must have
    ''' at least two subitems, or the indexer throws.
    ''' </summary>
    Public Sub ResetColor()
        For i As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    ''' <summary>
    ''' Although named for L2up, this handles Lno.SelectedIndexChanged and selects the same row
    ''' index in six lists; LrunUp and LrunDown are left alone. It exits when Lno has no selection,
    ''' since the event also fires on deselect.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count = 0 Then Exit Sub
        ' Each list has its own Try so a list shorter than Lno, or one that throws, does not stop
        ' the lists after it from being synced.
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
    ''' Whenever any of the eight result lists gets focus, focus goes back to Lno, so keyboard
    ''' navigation always drives Lno and, through the handler above, the other lists.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' The listed text boxes hand focus to Lno in the same way.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so this startup sequence runs only once.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "  กำลังสรุปยอด...อาจใช้เวลาสักครู่....โปรดอย่าป้อนหรือคลิกข้อมูลในเวลานี้"
        BginEditALL()
        ' DoEvents lets the panel and its text paint before the long Run call blocks the UI
        ' thread.
        Application.DoEvents()
        Run()
        EndEditALL()

        Application.DoEvents()
        BginEditALL()
        load_load_keep2()
        If ใช่คำนวนแบบใหม่ = False Then
            ' The lists are filled before LoadKEEP, LoadKEEP_AFTER and LoadKEEP_BEFORE, and SumALL
            ' comes last, since these read values the earlier loads put in place.
            LOAD2UP()
            Load2Down()
            Load3UP()
            Load3Down()
            Load2Tod()
            Load3Tod()
            LoadRunUp()
            LoadRunDown()
            LoadKEEP()
            LoadKEEP_AFTER()
            LoadKEEP_BEFORE()

            SumALL()
            EndEditALL()
            PanelEx1.Visible = False
            ' IS_LOADed and TimerRefresh are set only on this synchronous path; the threaded
            ' branch does not touch them here.
            IS_LOADed = True

            TimerRefresh.Enabled = True
        Else
            ' On the threaded path the panel stays visible and EndEditALL is not called here.
            PanelEx1.Visible = True
            StartThread1()
            StartThread2()
            StartThread3()
            StartThread4()
            StartThread5()
            StartThread6()
            StartThread7()
            StartThread8()

            TimerCheckCut.Enabled = True


        End If

        Dim size As System.Drawing.Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens 768 pixels tall or less get a maximized window. A 1366x768 screen is maximized,
        ' and a 1920x1080 one keeps its current state.
        If size.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    Public Sub LoadKEEP()
        ' Nothing happens unless CheckBox1 is ticked.
        If CheckBox1.Checked = False Then Exit Sub

        ' Rows below are found by position, taken straight from keep_a, so each list goes through
        ' SortNUM before any lookup.
        SortNUM(L2up)
        SortNUM(L3up)
        SortNUM(L2down)
        SortNUM(L3down)
        SortNUM(L2tod)
        SortNUM(L3tod)
        SortNUM(LrunUp)
        SortNUM(LrunDown)

        Dim myds As DataSet
        ' Only active KEEP rows are taken, and only where the matching no row is active with
        ' no_amount above zero.
        myds = connect("select KEEP.* from KEEP,no where KEEP.mylotto_id=no.mylotto_id and   no.active='1' and keep.active='1' and no.no_amount>0 and keep.mylotto_id=no.mylotto_id")
        For IR As Integer = 0 To myds.Tables(0).Rows.Count - 1
            ' KEEP_ID1 only grows, ending at the largest keep_mainid seen. For example, starting
            ' at 5 with rows 3 and 9 leaves it at 9.
            KEEP_ID1 = CInt(Math.Max(KEEP_ID1, myds.Tables(0).Rows(IR)("keep_mainid")))
            ' keep_form picks the target list. A row whose form matches none of the eight strings
            ' is skipped.
            If myds.Tables(0).Rows(IR)("keep_form") = "2up" Then
                ' The amount is subtracted from the row's second column and written back as text.
                ' For example, "100" with keep_amount 30 becomes "70", and two KEEP rows for the
                ' same form and keep_a subtract twice.
                L2up.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L2up.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                - CDec(myds.Tables(0).Rows(IR)("keep_amount"))
            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "3up" Then
                L3up.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L3up.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                 - CDec(myds.Tables(0).Rows(IR)("keep_amount"))
            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "2down" Then
                L2down.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L2down.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                - CDec(myds.Tables(0).Rows(IR)("keep_amount"))

            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "3down" Then
                L3down.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L3down.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                - CDec(myds.Tables(0).Rows(IR)("keep_amount"))

            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "2tod" Then
                L2tod.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L2tod.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                 - CDec(myds.Tables(0).Rows(IR)("keep_amount"))

            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "3tod" Then
                L3tod.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(L3tod.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                 - CDec(myds.Tables(0).Rows(IR)("keep_amount"))

            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "runup" Then
                LrunUp.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
                 - CDec(myds.Tables(0).Rows(IR)("keep_amount"))

            ElseIf myds.Tables(0).Rows(IR)("keep_form") = "rundown" Then
                LrunDown.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(myds.Tables(0).Rows(IR)("keep_a"))).SubItems(1).Text) _
               - CDec(myds.Tables(0).Rows(IR)("keep_amount"))
            End If
        Next
    End Sub
End Class
