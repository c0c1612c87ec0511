' Totals kept amounts and keeps eight keep-limit text boxes and eight list views in step with the
' database. sumKeeppp adds up the two amount columns of four keep list views into per-kind labels
' and grand totals. Arrow keys move focus around the eight keep boxes in a ring, and Enter sends
' focus to Lno. Leaving any of those boxes writes all eight values to userset.temp before
' ResetColor and SumALL recompute the view. TimerRefresh_Tick runs a countdown held in ButtonX1's
' own text. At zero it reloads bill rows, rebuilds the lists inside a BginEditALL/EndEditALL pair
' and restarts the countdown from TimeCount.
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub sumKeeppp()
        ''รวมเก็บ
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Text = "...รีเฟส RealTime ระบบกำลังทำงาน กรุณารอซักครู่..."
        Application.DoEvents()

        ' Total and TotalDown run across all four lists to give the grand totals. KeepSUM and
        ' KeepDOWN are zeroed after each list, so they hold that list's totals only.
        Dim Total, TotalDown, KeepSUM, KeepDOWN As Decimal
        Total = 0
        TotalDown = 0
        KeepSUM = 0
        KeepDOWN = 0
        Dim I As Integer
        ' Column 1 goes to the first label of each pair and column 2 to the second. For example,
        ' rows with 100 and 250 in column 1 make เก็บ3บน read "350".
        For I = 0 To L3up_KEEP.Items.Count - 1
            Total += Cdec2(L3up_KEEP.Items(I).SubItems(1).Text, False)
            TotalDown += Cdec2(L3up_KEEP.Items(I).SubItems(2).Text, False)
            KeepSUM += Cdec2(L3up_KEEP.Items(I).SubItems(1).Text, False)
            KeepDOWN += Cdec2(L3up_KEEP.Items(I).SubItems(2).Text, False)
        Next
        เก็บ3บน.Text = Format(KeepSUM, "0,#")
        ส่ง3บน.Text = Format(KeepDOWN, "0,#")
        ' If this reset were left out, the next list's labels would include the 3-digit amounts.
        KeepSUM = 0
        KeepDOWN = 0
        For I = 0 To L3tod_KEEP.Items.Count - 1
            Total += Cdec2(L3tod_KEEP.Items(I).SubItems(1).Text, False)
            TotalDown += Cdec2(L3tod_KEEP.Items(I).SubItems(2).Text, False)
            KeepSUM += Cdec2(L3tod_KEEP.Items(I).SubItems(1).Text, False)
            KeepDOWN += Cdec2(L3tod_KEEP.Items(I).SubItems(2).Text, False)
        Next
        เก็บ3โต๊ด.Text = Format(KeepSUM, "0,#")
        ส่ง3โต๊ด.Text = Format(KeepDOWN, "0,#")
        KeepSUM = 0
        KeepDOWN = 0

        For I = 0 To L2UP_KEEP.Items.Count - 1
            Total += Cdec2(L2UP_KEEP.Items(I).SubItems(1).Text, False)
            TotalDown += Cdec2(L2UP_KEEP.Items(I).SubItems(2).Text, False)
            KeepSUM += Cdec2(L2UP_KEEP.Items(I).SubItems(1).Text, False)
            KeepDOWN += Cdec2(L2UP_KEEP.Items(I).SubItems(2).Text, False)
        Next
        เก็บ2บน.Text = Format(KeepSUM, "0,#")
        ส่ง2บน.Text = Format(KeepDOWN, "0,#")
        KeepSUM = 0
        KeepDOWN = 0
        For I = 0 To L2TOD_KEEP.Items.Count - 1
            Total += Cdec2(L2TOD_KEEP.Items(I).SubItems(1).Text, False)
            TotalDown += Cdec2(L2TOD_KEEP.Items(I).SubItems(2).Text, False)
            KeepSUM += Cdec2(L2TOD_KEEP.Items(I).SubItems(1).Text, False)
            KeepDOWN += Cdec2(L2TOD_KEEP.Items(I).SubItems(2).Text, False)
        Next
        เก็บ2โต๊ด.Text = Format(KeepSUM, "0,#")
        ส่ง2โต๊ด.Text = Format(KeepDOWN, "0,#")
        KeepSUM = 0
        KeepDOWN = 0

        ' T1 is the sum of column 1 over all four lists and T2 the sum of column 2. TextBoxX19
        ' below shows their sum.
        T1.Text = Format(Total, "0,#") 'ราคาปกติ
        T2.Text = Format(TotalDown, "0,#") 'ส่งต่อ

        TextBoxX1.Text = Form_ศุ้รวมตั้งค่า.Tบน.Text

        TextBoxX19.Text = Format(Total + TotalDown, "0,#")

        ' The panel is only hidden here, never shown, so it appears only if it was already
        ' visible.
        PanelEx1.Visible = False
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub
    Public Sub load_load_keep2()

        ' Clearing first means repeat calls replace DataKEEP2 rather than adding duplicate rows.
        data_local.DataKEEP2.Rows.Clear()
        Dim dss As DataSet = connect("SELECT * FROM userset.`keep2t`")
        Dim i As Integer
        For i = 0 To dss.Tables(0).Rows.Count - 1
            ' Each database row gives one local row with its userName, up and down values.
            data_local.DataKEEP2.AddDataKEEP2Row(dss.Tables(0).Rows(i).Item("userName"), dss.Tables(0).Rows(i).Item("up"), dss.Tables(0).Rows(i).Item("down"))
        Next
    End Sub
    ''' <summary>
    ''' Suspends redrawing of the eight list views during bulk changes. Every call must be matched
    ''' by EndEditALL, or the lists stop repainting.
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
    ''' The eight keep boxes form a ring. Right goes Keep2Up → Keep3Up → Keep2Down → Keep3Down →
    ''' Keep2tod → Keep3tod → KeepRunUp → KeepRunDown and back to Keep2Up, and Left goes the other
    ''' way.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown

        If e.KeyCode = Keys.Right Then Keep3Up.Focus()
        If e.KeyCode = Keys.Left Then KeepRunDown.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then Keep2Down.Focus()
        If e.KeyCode = Keys.Left Then Keep2Up.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then Keep3Down.Focus()
        If e.KeyCode = Keys.Left Then Keep3Up.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then Keep2tod.Focus()
        If e.KeyCode = Keys.Left Then Keep2Down.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then Keep3tod.Focus()
        If e.KeyCode = Keys.Left Then Keep3Down.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then KeepRunUp.Focus()
        If e.KeyCode = Keys.Left Then Keep2tod.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then KeepRunDown.Focus()
        If e.KeyCode = Keys.Left Then Keep3tod.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then Keep2Up.Focus()
        If e.KeyCode = Keys.Left Then KeepRunUp.Focus()
        If e.KeyCode = Keys.Enter Then Lno.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all eight keep boxes. sender is late-bound, so .Text works on whichever
    ''' box lost focus.
    ''' </summary>
    Private Sub lost(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunDown.LostFocus, KeepRunUp.LostFocus, Keep2Up.LostFocus, Keep3Up.LostFocus
        ' A blank or non-numeric entry becomes 0 before anything is stored. Only the box being
        ' left is checked, not the other seven.
        If sender.Text = "" Then sender.Text = 0
        If (Not IsNumeric(sender.Text)) Then sender.Text = 0

        Dim sql As String

        ' Each focus loss issues a new INSERT that holds all eight box values, not just the edited
        ' one.
        sql = "INSERT INTO `userset`.`temp` SET "
        sql = sql & "KEEP2Up='" & SqlValue(Keep2Up.Text) & "'"
        sql = sql & ",KEEP3Up='" & SqlValue(Keep3Up.Text) & "'"
        sql = sql & ",KEEP2Down='" & SqlValue(Keep2Down.Text) & "'"
        sql = sql & ",KEEP3Down='" & SqlValue(Keep3Down.Text) & "'"
        sql = sql & ",KEEP2tod='" & SqlValue(Keep2tod.Text) & "'"
        sql = sql & ",KEEP3tod='" & SqlValue(Keep3tod.Text) & "'"
        sql = sql & ",KeepRunUp='" & SqlValue(KeepRunUp.Text) & "'"
        sql = sql & ",KeepRunDown='" & SqlValue(KeepRunDown.Text) & "'"
        connect(sql)
        ' The totals and colours are refreshed only after the row has been written.
        ResetColor()
        SumALL()
    End Sub

    ''' <summary>
    ''' Escapes a value for a single-quoted SQL literal. Backslashes are doubled and quotes are
    ''' doubled, so O'k\x becomes O''k\\x. Nothing yields an empty string.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Keep2Up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.TextChanged
    End Sub

    ''' <summary>
    ''' Setting the countdown to 0 makes the next timer tick parse 0 and refresh at once.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ButtonX1.Text = "...จะReflesh ใน 0 วินาที..."

    End Sub

    Private Sub TimerRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick

        ' A hidden button pauses the countdown without stopping the timer.
        If ButtonX1.Visible = False Then
            Exit Sub
        End If
        ' The remaining count is read back from the button text by stripping its fixed prefix and
        ' suffix. The result is converted implicitly to Integer, so any change to that text
        ' wording must match both Replace calls.
        Dim TT As Integer = ButtonX1.Text.Replace("...จะReflesh ใน ", "").Replace(" วินาที...", "")
        If TT = 0 Then
            ' Stopping the timer first keeps the DoEvents calls below from starting a second
            ' refresh while this one runs.
            TimerRefresh.Enabled = False
            ButtonX1.Text = "... กำลัง Reflesh "
            PanelEx1.Text = "... กำลัง Reflesh "
            PanelEx1.Visible = True
            ' Ending and restarting the update pair with DoEvents in between lets the pending
            ' panel and button text paint before the lists are frozen again.
            EndEditALL()
            Application.DoEvents()
            BginEditALL()
            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)
            Dim i As Integer
            ' New-only mode clears the report table but keeps the lists. It loads rows past MaxID
            ' and raises MaxID to the largest id seen.
            If RadioNew.Checked = True Then '' ดึงเฉพาะใบใหม่
                Dim dss As DataSet = connect("SELECT A.*,B.* FROM userset.`temp` AS A,tbbill B WHERE A.billID=B.billID AND A.billID>" & MaxID & " ORDER BY id DESC ")

                data_local.DataInReport2.Rows.Clear()
                For i = 0 To dss.Tables(0).Rows.Count - 1
                    ' "&y" in setName and lotteryName is turned back into an apostrophe.
                    data_local.DataInReport2.AddDataInReport2Row(dss.Tables(0).Rows(i).Item("userName"), dss.Tables(0).Rows(i).Item("setName").ToString.Replace("&y", "'"), dss.Tables(0).Rows(i).Item("lotteryDate"), dss.Tables(0).Rows(i).Item("lotteryName").ToString.Replace("&y", "'"), dss.Tables(0).Rows(i).Item("NumNO"), dss.Tables(0).Rows(i).Item("Numtype"), dss.Tables(0).Rows(i).Item("box"), dss.Tables(0).Rows(i).Item("price"))
                    If dss.Tables(0).Rows(i).Item("id") > MaxID Then MaxID = dss.Tables(0).Rows(i).Item("id")
                Next
                LOAD_SEMI_2UP()
                LOAD_SEMI_2Down()
                LOAD_SEMI_3UP()
                LOAD_SEMI_3Down()
                LOAD_SEMI_2Tod()
                LOAD_SEMI_3Tod()
                LOAD_SEMI_RunUp()
                LOAD_SEMI_RunDown()

            Else '' ดึงถังใบใบใหม่
                ' Full mode takes every bill with showresult=0 and wipes existing data with
                ' clear_data first.
                Dim dss As DataSet = connect("SELECT A.*,B.* FROM userset.`temp` AS A,tbbill B WHERE A.billID=B.billID AND B.showresult=0")
                clear_data()
                data_local.DataInReport2.Rows.Clear()
                For i = 0 To dss.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row(dss.Tables(0).Rows(i).Item("userName"), dss.Tables(0).Rows(i).Item("setName").ToString.Replace("&y", "'"), dss.Tables(0).Rows(i).Item("lotteryDate"), dss.Tables(0).Rows(i).Item("lotteryName").ToString.Replace("&y", "'"), dss.Tables(0).Rows(i).Item("NumNO"), dss.Tables(0).Rows(i).Item("Numtype"), dss.Tables(0).Rows(i).Item("box"), dss.Tables(0).Rows(i).Item("price"))
                    ' MaxID ends as the id of the last row returned, which sets where the next
                    ' new-only refresh starts.
                    MaxID = dss.Tables(0).Rows(i).Item("id")
                Next
                ' DoEvents between list loads keeps the form responsive during a full reload.
                LOAD_SEMI_2UP() : Application.DoEvents()
                LOAD_SEMI_2Down() : Application.DoEvents()
                LOAD_SEMI_3UP() : Application.DoEvents()
                LOAD_SEMI_3Down() : Application.DoEvents()
                LOAD_SEMI_2Tod() : Application.DoEvents()
                LOAD_SEMI_3Tod() : Application.DoEvents()
                LOAD_SEMI_RunUp()
                Application.DoEvents()
                LOAD_SEMI_RunDown()
                Application.DoEvents()
            End If
            ' Totals are recomputed before redrawing resumes, so the lists and totals reappear
            ' together.
            SumALL()
            EndEditALL()
            PanelEx1.Visible = False


            ' The countdown restarts from TimeCount, and the timer is re-enabled only after all
            ' the work is done.
            ButtonX1.Text = "...จะReflesh ใน " & TimeCount & " วินาที..."
            TimerRefresh.Enabled = True

        Else
            ' Otherwise the count drops by one per tick. For example, "5" in the text becomes "4".
            ButtonX1.Text = "...จะReflesh ใน " & CInt(TT - 1) & " วินาที..."

        End If
    End Sub

End Class
