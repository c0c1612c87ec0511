Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports System.Net.Sockets
Imports System.Threading
Imports System.Media
Imports System.Management
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Runs the same toggle as ButtonShowkey.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ButtonShowkey_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonShowkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowkey.Click
        ' loadเลขปิด runs each time the panel is opened, so it shows current data. Hiding the
        ' panel loads nothing.
        If PanelServer.Visible = False Then
            loadเลขปิด()
            PanelServer.Visible = True
        Else
            PanelServer.Visible = False
        End If
    End Sub

    Private Sub CheckBoxMoney2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoney2.CheckedChanged

        Tnum.Focus()

    End Sub

    Private Sub com_use_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles com_use.DropDownClosed
        ' Items are dropped when the list closes and rebuilt by Load_COM each time it opens, so
        ' the list is read afresh every time.
        com_use.DropDownItems.Clear()

    End Sub
    Private Sub com_use_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles com_use.DropDownOpening
        Load_COM()
    End Sub
    Private Sub TimerLoadCOm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoadCOm.Tick
        ' A tick reloads at most once every 60 seconds, measured from lastload. If lastload was 45
        ' seconds ago the tick does nothing, and at 60 seconds it reloads. Opening the drop-down
        ' calls Load_COM without updating lastload.
        TimerLoadCOm.Enabled = False
        If DateDiff(DateInterval.Second, lastload, Date.Now) < 60 Then
        Else
            lastload = Date.Now
            Load_COM()
        End If
        TimerLoadCOm.Enabled = True
    End Sub

    Private Sub com_use_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.Click

    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click

    End Sub

    Private Sub PanelEx4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx4.VisibleChanged
        ' Premium users are unaffected. For others, while PanelEx4 shows progress, PanelCOM is
        ' shown and the grid is disabled so it cannot be edited mid-save. When PanelEx4 hides, the
        ' grid is re-enabled, and PanelCOM is hidden only when บังคับปิด is True.
        If ISPremium Then
        Else
            If PanelEx4.Visible = True Then
                PanelCOM.Visible = True
                DG.Enabled = False
            Else
                DG.Enabled = True
                If บังคับปิด = True Then
                    PanelCOM.Visible = False
                End If
            End If
        End If
    End Sub

    Private Sub TimerError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerError.Tick
        ' The timer is one-shot: it stops itself and hides the error panel.
        TimerError.Enabled = False
        PanelSHowError.Visible = False
    End Sub

    Private Sub TimerServer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadเลขปิด()
    End Sub

    ''' <summary>
    ''' Adds one row for each number from FrmSP_วินเลข, like ButtonX2_Click_1. It has its own
    ''' checks, a time-only stamp, status 1 in column 7, and an insert into data_all.
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Here the server check stops only on "OFF", and login mode "1" skips it.
        If Server_STATUS = "OFF" And program_login_mode <> "1" Then
            MessageBox.Show("Server OFF ติดต่อสำนักงาน", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        End If
        ' A CDec failure on LTOTAL is swallowed, so the send goes on without the trial check.
        Try
            If CDec(LTOTAL.Text) >= 50000 And ISTrial Then
                MessageBox.Show("รุ่นทดลองมีโพยมูลค่าเกิน 50,000 บาทไม่ได้" & vbCrLf & "กรุณาซื้อโปรแกรมเวอร์ชั่นสมบูรณ์", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If
        Catch ex As Exception
        End Try


        ' Person, then sheet, then the Label1 text are checked in that order. The first failure
        ' focuses its box or shows its message and returns. The label passes when it contains ไม่
        ' or ผิด.
        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show("ส่งโพยไม่ได้ กรุณาใส่รหัสบุคคลด้วย", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        ElseIf แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show("ส่งโพยไม่ได้ กรุณาใส่แผ่นที่ด้วย", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        ElseIf Label1.Text.IndexOf("ไม่") <> -1 Or Label1.Text.IndexOf("ผิด") <> -1 Then

        Else
            MessageBox.Show("ส่งโพยไม่ได้ กรุณาใส่ประเภทการแทง ให้ถูกต้อง", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        End If
        FrmSP_วินเลข.ShowDialog()
        If FrmSP_วินเลข.ReturnNNNN.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            For X As Integer = 0 To FrmSP_วินเลข.ReturnNNNN.Count - 1
                Dim k = 0

                ' Uses the same free-row search as ButtonX2_Click_1: the first empty number cell
                ' from row 1, or else the row appended below.
                For v As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(v, 1) = "" Then
                        k = v
                        Exit For
                    End If
                Next
                Dim AnNum = FrmSP_วินเลข.ReturnNNNN(X)
                Dim AnRate = FrmSP_วินเลข.TextBox3.Text
                PanelEx4.Text = "เลข" & AnNum & "=" & AnRate


                DG.Rows.Add()
                If k = 0 Then k = DG.Rows.Count - 1

                DG.Item(k, 1) = AnNum
                DG.Item(k, 2) = ChrW(1570) & ChrW(1607)
                DG.Item(k, 3) = AnRate
                DG.Item(k, 4) = ""
                DG.Item(k, 5) = ""
                ' The stamp holds only the time of day plus RANDOM_ALL(). It is the value stored
                ' for this row in data_all and in the local table.
                DG.Item(k, 6) = Format(Date.Now, "HH:mm:ss" & RANDOM_ALL())
                DG.Item(k, 7) = "1"
                DG.Item(k, 8) = "HTTP"
                DG.Item(k, 9) = ChrW(1605) & ChrW(1610) & ChrW(1583)

                Dim BBBe As Object = ""
                ' ไม่ is tested first. Any other passing label, one with ผิด, takes the second
                ' room value and style.
                If Label1.Text.IndexOf("ไม่") <> -1 Then
                    BBBe = ChrW(3648) & ChrW(3594) & ChrW(3607) & ChrW(3438) & ChrW(3656) & ChrW(3634) & ChrW(3591)
                    DG.Rows(k).Style = DG.Styles(UP & ChrW(3591))
                Else
                    BBBe = ChrW(3648) & ChrW(3594) & ChrW(3607) & ChrW(3648) & ChrW(3609) & ChrW(3633) & ChrW(3589)
                    DG.Rows(k).Style = DG.Styles(DOWN & ChrW(3591))
                End If
                ตรวจสอบเลขปิด(k)



                Dim InsertHead = "INSERT INTO  [data_all] ([NN],[rate],[give_down] ,[give_win],[room],[typename],[time_in],[HostnameComputer],[USERCODE],[Plate],[NNNN],[status_id],[ID1]) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}','{12}') ;"
                Dim strsql = String.Format(InsertHead, SqlText(DG.Item(k, 1)), SqlText(DG.Item(k, 3)), SqlText(DG.Item(k, 4)), SqlText(DG.Item(k, 5)), SqlText(BBBe), SqlText(com_use.Text), SqlText(DG.Item(k, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))

                connect(strsql)

                ' The local row reuses the column-6 stamp written to the grid.
                data_local.DataInDB.AddDataInDBRow(DG.Item(k, 1), DG.Item(k, 3), DG.Item(k, 4), DG.Item(k, 5), BBBe, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(k, 6), ChrW(1605) & ChrW(1610) & ChrW(1583), "1")

                Try
                    Try
                        DG.Select(k, 1)
                        DG.ShowCell(k, 1)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default
            ' keychange and SUM are applied once after the batch.
            keychange = True
            SUM()
        End If

        ' Focus and TimerGoTORows follow the simple entry panel, as in ButtonX2_Click_1.
        If Panel_กรอกอย่างง่าย.Visible = True Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        Else
            DG.Focus()

            TimerGoTORows.Enabled = True
        End If

    End Sub

    Private Sub CheckBoxKabEach_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKabEach.CheckedChanged

    End Sub

    Private Sub CheckBoxKabEach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxKabEach.Click


        ' Clicking the check box restarts TimerGoTORows.
        TimerGoTORows.Enabled = True

    End Sub

    Private Sub TextDing_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown, TextBoxX2.KeyDown
        ' Enter is swallowed in both boxes. SuppressKeyPress also stops the KeyPress event and the
        ' beep a single-line text box gives on Enter.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

End Class
