' A form timer polls eight completion flags (ok2Up through okrundown), shows which categories are
' done and a progress count, and once all eight are set it stops itself and aborts worker threads
' th1–th8. It then copies the eight result arrays into the second column of the matching list
' views and runs the load, zeroing, summing and rounding steps in a fixed order before sorting or
' DELETE_0, EndEditALL and F10กระจายเลขauto. loadอั้นเจ้า zeroes rows for numbers stored in
' hilo_keep_before under the name selected on FrmShow_Jaw. A shared double-click handler lets the
' user retype one row's amount, recolours the row by sign and recomputes totals through
' SumALLonly.
Imports System.Threading
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form



    Private Sub TimerCheckCut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckCut.Tick
        debugSMS("TimerCheckCut_Tick")
        Dim iI As Integer = 0

        ' Each set flag wraps its label in angle brackets and adds one to iI, so with only ok2Up
        ' and ok3tod set the panel shows "<2บน>" and "<3โต๊ด>" and iI is 2.
        Dim s As String = "กำลังตรวจสอบ 2บน 2ล่าง 3บน 3ล่าง 2โต๊ด 3โต๊ด วิ่งบน วิ่งล่าง"
        If ok2Up = True Then
            iI = iI + 1
            s = s.Replace("2บน", "<2บน>")
        End If
        If ok2down = True Then
            iI = iI + 1
            s = s.Replace("2ล่าง", "<2ล่าง>")
        End If
        If ok3Up = True Then
            iI = iI + 1
            s = s.Replace("3บน", "<3บน>")
        End If
        If ok3down = True Then
            iI = iI + 1
            s = s.Replace("3ล่าง", "<3ล่าง>")
        End If
        If ok2tod = True Then
            iI = iI + 1
            s = s.Replace("2โต๊ด", "<2โต๊ด>")
        End If
        If ok3tod = True Then
            iI = iI + 1
            s = s.Replace("3โต๊ด", "<3โต๊ด>")
        End If
        If okrunUp = True Then
            iI = iI + 1
            s = s.Replace("วิ่งบน", "<วิ่งบน>")
        End If
        If okrundown = True Then
            iI = iI + 1
            s = s.Replace("วิ่งล่าง", "<วิ่งล่าง>")
        End If

        PanelEx1.Text = s


        ' Value is zeroed before Maximum is set, so the later assignment of iI (0 to 8) always
        ' falls within the range.
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = 8
        ProgressBarX1.Value = iI

        ' The finishing path runs only when all eight flags are set; otherwise the tick just
        ' refreshes the panel and progress bar and the timer fires again.
        If iI = 8 Then
            debugSMS("if iI = 8 Then")
            ' The timer is disabled first so the finishing path runs once.
            TimerCheckCut.Enabled = False
            ' All eight Abort calls share one Try, so an exception from one ends the block and the
            ' threads after it are not aborted.
            Try
                th1.Abort()
                th2.Abort()
                th3.Abort()
                th4.Abort()
                th5.Abort()
                th6.Abort()
                th7.Abort()
                th8.Abort()
            Catch

            End Try

            debugSMS("Try")
            System.Windows.Forms.Application.DoEvents()

            ' Entry i of each array is written as a decimal into row i of the matching list, so
            ' each list must already hold at least as many rows as its array.
            For i As Integer = 0 To arr2Up.Count - 1
                L2up.Items(i).SubItems(1).Text = CDec(arr2Up(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arr2down.Count - 1
                L2down.Items(i).SubItems(1).Text = CDec(arr2down(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arr3Up.Count - 1
                L3up.Items(i).SubItems(1).Text = CDec(arr3Up(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arr3down.Count - 1
                L3down.Items(i).SubItems(1).Text = CDec(arr3down(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arr2tod.Count - 1
                L2tod.Items(i).SubItems(1).Text = CDec(arr2tod(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arr3tod.Count - 1
                L3tod.Items(i).SubItems(1).Text = CDec(arr3tod(i))
            Next
            System.Windows.Forms.Application.DoEvents()
            For i As Integer = 0 To arrrunUp.Count - 1
                LrunUp.Items(i).SubItems(1).Text = CDec(arrrunUp(i))
            Next
            For i As Integer = 0 To arrrundown.Count - 1
                LrunDown.Items(i).SubItems(1).Text = CDec(arrrundown(i))
            Next

            debugSMS("For i As Integer")
            debugSMS("LoadKEEP")
            ' loadอั้นเจ้า runs after the three LoadKEEP calls and before SumALL and Sumปัดเศษ, so
            ' its zeroed rows are in place when the totals and rounding run.
            LoadKEEP()
            System.Windows.Forms.Application.DoEvents()
            LoadKEEP_BEFORE()
            System.Windows.Forms.Application.DoEvents()
            LoadKEEP_AFTER()
            System.Windows.Forms.Application.DoEvents()
            loadอั้นเจ้า()
            System.Windows.Forms.Application.DoEvents()
            SumALL()
            System.Windows.Forms.Application.DoEvents()
            Sumปัดเศษ()
            System.Windows.Forms.Application.DoEvents()

            debugSMS("EndEditALL")
            debugSMS("delete")

            ' เรียงเลข selects DELETE_0; otherwise each of the eight lists goes through Sort.
            If เรียงเลข = True Then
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
            debugSMS("Next")
            PanelEx1.Visible = False

            ' The window is maximized only when the primary screen is 768 pixels tall or less.
            Dim objRectangle As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            If objRectangle.Height <= 768 Then
                Me.WindowState = FormWindowState.Maximized
            End If
            ' The title gains the whole seconds elapsed since ST.
            Me.Text = Me.Text & "vvvvv " & DateDiff(DateInterval.Second, ST, Date.Now) & " วินาที vvvvv เลือกงวดหวย"
            ' isbusy is cleared only after every step above has finished.
            isbusy = False
            Lno.Focus()
            F10กระจายเลขauto()
        Else
            debugSMS("else")


        End If
    End Sub


    Sub loadอั้นเจ้า()
        ' With no selected name the method does nothing.
        If FrmShow_Jaw.select_name <> "" Then
            ' Single quotes in the name are doubled so it stays inside the SQL string literal.
            Dim dataUp As DataSet = connect("SELECT * FROM hilo_keep_before WHERE shoot_day = '" & FrmShow_Jaw.select_name.Replace("'", "''") & "'")


            ' The category column picks the group (บน, ล่าง or โต๊ด) and the length of num picks
            ' the list, with CInt(num) as the row index; for example num "07" under บน sets row 7
            ' of L2up to 0.
            For i As Integer = 0 To dataUp.Tables(0).Rows.Count - 1
                Dim aa As String = dataUp.Tables(0).Rows(i).Item("ประเภทlotto")
                Dim bb As String = dataUp.Tables(0).Rows(i).Item("num")
                If aa = "บน" Then
                    If bb.Length = 1 Then
                        LrunUp.Items(CInt(bb)).SubItems(1).Text = 0
                    ElseIf bb.Length = 2 Then
                        L2up.Items(CInt(bb)).SubItems(1).Text = 0
                    ElseIf bb.Length = 3 Then
                        L3up.Items(CInt(bb)).SubItems(1).Text = 0
                    End If
                ElseIf aa = "ล่าง" Then
                    If bb.Length = 1 Then
                        LrunDown.Items(CInt(bb)).SubItems(1).Text = 0
                    ElseIf bb.Length = 2 Then
                        L2down.Items(CInt(bb)).SubItems(1).Text = 0
                    ElseIf bb.Length = 3 Then
                        L3down.Items(CInt(bb)).SubItems(1).Text = 0
                    End If
                ElseIf aa = "โต๊ด" Then
                    ' The โต๊ด group has no one-digit list, so one-digit numbers there are
                    ' ignored.
                    If bb.Length = 2 Then
                        L2tod.Items(CInt(bb)).SubItems(1).Text = 0
                    ElseIf bb.Length = 3 Then
                        L3tod.Items(CInt(bb)).SubItems(1).Text = 0
                    End If

                End If
            Next
        End If

    End Sub

    Private Sub ALL_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.DoubleClick, LrunUp.DoubleClick, L3tod.DoubleClick, L2tod.DoubleClick, L3down.DoubleClick, L2down.DoubleClick, L3up.DoubleClick, LrunDown.DoubleClick
        ' sender is used late-bound because one handler serves all eight lists.
        If sender.SelectedItems.Count <> 0 Then
            ' The prompt shows the row's number with commas removed and offers the current amount
            ' as the default.
            Dim PP As Object = InputBox("ใส่ยอดขายให้ถูกต้อง" & sender.SelectedItems(0).SubItems(0).Text.ToString.Replace(",", ""), "ระบบ!!", sender.SelectedItems(0).SubItems(1).Text)
            ' An empty answer, including Cancel, leaves the row unchanged.
            If PP <> "" Then
                If IsNumeric(PP) = False Then
                    MessageBox.Show("กรุณาใส่เฉพาะตัวเลข ", "ระบบ!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' A positive amount gets the Color2 colours and zero gets Color1; a negative
                ' amount only shows a message, leaving the row as it was, though SumALLonly still
                ' runs.
                If Cdec0(PP) > 0 Then

                    sender.SelectedItems(0).SubItems(1).Text = Cdec0(PP)
                    sender.SelectedItems(0).SubItems(0).BackColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    sender.SelectedItems(0).SubItems(1).BackColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                ElseIf Cdec0(PP) = 0 Then
                    sender.SelectedItems(0).SubItems(1).Text = Cdec0(PP)
                    sender.SelectedItems(0).SubItems(0).BackColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
                    sender.SelectedItems(0).SubItems(1).BackColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

                Else
                    MessageBox.Show("หากจะยอดขาย 0 กรุณาพิมพ์ 0 ", "ระบบ!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                SumALLonly()
            End If

        End If
    End Sub

    Private Sub L2up_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.SelectedIndexChanged

    End Sub
End Class
