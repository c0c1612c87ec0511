' Handles clicks and row validation on the grid DG. A click on a cell holding UP or DOWN opens
' FormChangeGroup to pick a new mode. After the user confirms, the new mode is written across that
' row and into Label1. The code then walks the rows below until it reaches the next mode marker or
' a blank row. For each of those rows it updates the matching DataInDB record, sends an UPDATE
' through connect and restyles the row. STOP_GO is held True while the dialog and the walk run.
' Row validation restarts TimerRow and colours filled rows by the mode in Label1.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub DG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.Click
        Try
            ' ตรวจการเปลี่ยน โหมด บน
            If (DG(DG.Row, DG.Col) = UP) Or (DG(DG.Row, DG.Col) = DOWN) Then
                ' The mode change is refused when Server_STATUS is "OFF", unless
                ' program_login_mode is "LOCK".
                If (Server_STATUS = "OFF") And (program_login_mode <> "LOCK") Then
                    MessageBox.Show("ไม่สามารถแก้ไขกลุ่มได้ เพราะไม่ได้ต่อเน็ต หรือ ติดต่อ Server ไม่ได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' STOP_GO stays True through the dialog and the row walk; each early exit after
                ' this point and the Catch block set it back to False.
                STOP_GO = True
                FormChangeGroup.ShowDialog()
                If (FormChangeGroup.ISOK = False) Then STOP_GO = False : Exit Sub
                ' Picking the mode already shown in Label1 ends here without touching any rows.
                If (FormChangeGroup.MODE = Label1.Text) Then STOP_GO = False : Exit Sub
                If (MessageBox.Show("โหมดการเปิดรับคู่นี้ จะเปลี่ยนเป็น เปิดราคา" & FormChangeGroup.MODE & " ได้ ใช่ หรือ ไม่", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No) Then STOP_GO = False : Exit Sub

                ' Columns 1 to 9 of the clicked row all receive the new mode text.
                DG.Item(DG.Row, 1) = FormChangeGroup.MODE
                DG.Item(DG.Row, 2) = FormChangeGroup.MODE
                DG.Item(DG.Row, 3) = FormChangeGroup.MODE
                DG.Item(DG.Row, 4) = FormChangeGroup.MODE
                DG.Item(DG.Row, 5) = FormChangeGroup.MODE
                DG.Item(DG.Row, 6) = FormChangeGroup.MODE
                DG.Item(DG.Row, 7) = FormChangeGroup.MODE
                DG.Item(DG.Row, 8) = FormChangeGroup.MODE
                DG.Item(DG.Row, 9) = FormChangeGroup.MODE

                Label1.Text = FormChangeGroup.MODE

                ' The walk starts one row below the clicked row; kp holds the current row's column
                ' 1, and setting it to "" ends the loop.
                Dim vRow As Integer = DG.Row + 1
                Dim kp As String = DG.Item(vRow, 1)

                While kp <> ""
                    ' A row whose column 1 holds any of the four mode markers, or is empty, ends
                    ' this group.
                    If (DG.Item(vRow, 1) = UP) Or (DG.Item(vRow, 1) = DOWN) Or (DG.Item(vRow, 1) = TOD) Or (DG.Item(vRow, 1) = GROUP) Or (DG.Item(vRow, 1) = "") Then
                        kp = ""

                    Else

                        Dim MODE_SET As Object = ""

                        ' MODE_SET maps the new mode to a one-letter code: UP to B, DOWN to C, TOD
                        ' to T, GROUP to G; any other text leaves it "".
                        If (Label1.Text = UP) Then
                            MODE_SET = "B"
                        ElseIf (Label1.Text = DOWN) Then
                            MODE_SET = "C"
                        ElseIf (Label1.Text = TOD) Then
                            MODE_SET = "T"
                        ElseIf (Label1.Text = GROUP) Then
                            MODE_SET = "G"

                        End If
                        ' In DOWN mode, a row whose column 1 is 3 characters long loses columns 4
                        ' and 5; a 2-character row loses them only when column 4 is "*".
                        If (Label1.Text = DOWN) Then
                            If (DG.Item(vRow, 1).ToString.Length = 3) Then DG.Item(vRow, 4) = "" : DG.Item(vRow, 5) = ""
                            If (DG.Item(vRow, 1).ToString.Length = 2) Then
                                If (Convert.ToString(DG.Item(vRow, 4)).ToUpper = "*") Then
                                    DG.Item(vRow, 4) = "" : DG.Item(vRow, 5) = ""
                                End If
                            End If
                        End If


                        ' Only the first DataInDB row whose key matches the grid row's column 6 is
                        ' changed before the loop exits; with no match, no UPDATE is sent and
                        ' column 9 is left alone.
                        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(I)("DGÀ¹") = DG.Item(vRow, 6) Then
                                data_local.DataInDB.Rows(I)("MODE") = DG.Item(vRow, 1)
                                data_local.DataInDB.Rows(I)("BETTING_GROUP") = DG.Item(vRow, 3)
                                data_local.DataInDB.Rows(I)("BETTING_NUM") = DG.Item(vRow, 4)
                                data_local.DataInDB.Rows(I)("BETTING_TOD") = DG.Item(vRow, 5)
                                data_local.DataInDB.Rows(I)("BETTING_MODE") = MODE_SET
                                data_local.DataInDB.Rows(I)("SALER") = com_use.Text
                                data_local.DataInDB.Rows(I)("COM_CODE") = รหัสบุคคล
                                data_local.DataInDB.Rows(I)("COM_INDEX") = แผ่นที่
                                data_local.DataInDB.Rows(I)("DGÀ¹") = DG.Item(vRow, 6)
                                data_local.DataInDB.Rows(I)("STATUS") = "¶Ù¡´Ø"
                                ' Each inserted value goes through EscapeSqlText; the WHERE clause
                                ' needs both the column 6 key and the seller in com_use.Text to
                                ' match, and the update time comes from get_sql_servertime.
                                Dim send_Str_sql As String = String.Format("UPDATE tb_lotto_bak SET  MODE='{0}', BETTING_GROUP ='{1}', BETTING_NUM ='{2}', BETTING_TOD='{3}', BETTING_MODE='{4}' ,SALER='{5}', COM_CODE='{7}', COM_INDEX='{8}', TIME_UPDATE='" & get_sql_servertime() & "' WHERE DGÀ¹='" & EscapeSqlText(DG.Item(vRow, 6)) & "' AND SALER='" & EscapeSqlText(com_use.Text) & "' ", EscapeSqlText(DG.Item(vRow, 1)), EscapeSqlText(DG.Item(vRow, 3)), EscapeSqlText(DG.Item(vRow, 4)), EscapeSqlText(DG.Item(vRow, 5)), EscapeSqlText(MODE_SET), EscapeSqlText(com_use.Text), EscapeSqlText(DG.Item(vRow, 6)), EscapeSqlText(รหัสบุคคล), EscapeSqlText(แผ่นที่))
                                connect(send_Str_sql)
                                DG.Item(vRow, 9) = "¶Ù¡´Ø"
                                Exit For
                            End If
                        Next

                        ' kp takes a non-empty value here, so the loop continues; the end of the
                        ' group is decided by the marker check on the next pass.
                        kp = DG.Item(vRow, 1)

                        ' Each style is looked up by name, built from the mode text plus
                        ' "ChangeMode", e.g. UP & "ChangeMode".
                        If MODE_SET = "B" Then
                            DG.Rows(vRow).Style = DG.Styles(UP & "ChangeMode")
                        ElseIf MODE_SET = "C" Then
                            DG.Rows(vRow).Style = DG.Styles(DOWN & "ChangeMode")
                        ElseIf MODE_SET = "T" Then
                            DG.Rows(vRow).Style = DG.Styles(TOD & "ChangeMode")
                        ElseIf MODE_SET = "G" Then
                            DG.Rows(vRow).Style = DG.Styles(GROUP & "ChangeMode")
                        End If

                        vRow = vRow + 1

                    End If
                End While
                ' After the walk, keychange is set True and SUM recomputes.
                STOP_GO = False
                keychange = True
                SUM()
            End If

        Catch ex As Exception
            STOP_GO = False
            MessageBox.Show(ex.Message, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' run_row is called before the LOADding check, so the timer restarts on every validated row
    ''' even while loading; any exception in the styling step is discarded.
    ''' </summary>
    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        run_row()
        Try
            If LOADding = False Then


                If CStr(DG(e.Row, 1)) <> "" Then

                    If (Label1.Text = UP) Then
                        DG.Rows(e.Row).Style = DG.Styles(UP & "ChangeMode")
                    ElseIf (Label1.Text = DOWN) Then
                        DG.Rows(e.Row).Style = DG.Styles(DOWN & "ChangeMode")
                    ElseIf (Label1.Text = TOD) Then
                        DG.Rows(e.Row).Style = DG.Styles(TOD & "ChangeMode")
                    ElseIf (Label1.Text = GROUP) Then
                        DG.Rows(e.Row).Style = DG.Styles(GROUP & "ChangeMode")

                    End If


                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disabling and re-enabling TimerRow restarts its countdown, so repeated calls keep pushing
    ''' its next tick back.
    ''' </summary>
    Sub run_row()
        TimerRow.Enabled = False
        TimerRow.Enabled = True
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string before MySqlHelper.EscapeString escapes
    ''' quotes and other special characters for a quoted literal.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    Private Sub COM01ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COM01ToolStripMenuItem.Click

    End Sub
End Class
