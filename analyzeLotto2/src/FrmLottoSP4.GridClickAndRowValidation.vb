Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Clicking a cell that holds the UP or DOWN marker treats its row as a group header. After the
    ''' dialog, the header and every entry row beneath it move to the chosen group, both in the grid
    ''' and in the lotto table. STOP_GO stays True while this runs and is reset on every exit path,
    ''' the Catch included.
    ''' </summary>
    Private Sub DG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.Click
        Try
            If DG.Item(DG.Row, DG.Col) = UP Or DG.Item(DG.Row, DG.Col) = DOWN Then
                ' On a server, only the operator login may change groups; any other login is
                ' refused before the dialog opens.
                If Server_STATUS = "server" And Not program_login_mode = "operator" Then
                    MessageBox.Show("สิทธิ์ของท่านในการเปลี่ยนกลุ่มยังไม่ได้รับการอนุญาต", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                STOP_GO = True
                FormChangeGroup.ButtonUP.Text = UP
                FormChangeGroup.ButtonDOWN.Text = DOWN
                FormChangeGroup.ShowDialog()
                If FormChangeGroup.ISOK = False Then
                    STOP_GO = False
                    Exit Sub
                End If
                ' Choosing the group the header already shows counts as a cancel, so no row is
                ' rewritten.
                If FormChangeGroup.MODE = Label1.Text Then
                    STOP_GO = False
                    Exit Sub
                End If
                If MessageBox.Show("ต้องการเปลี่ยนกลุ่มเป็น " & FormChangeGroup.MODE & " ใช่หรือไม่", "สอบถาม", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    STOP_GO = False
                    Exit Sub

                End If

                ' All nine header cells get the new group name and Label1 follows it; the row walk
                ' below reads Label1 to pick each entry's label and style.
                DG.Item(DG.Row, 1) = FormChangeGroup.MODE
                DG.Item(DG.Row, 2) = FormChangeGroup.MODE
                DG.Item(DG.Row, 3) = FormChangeGroup.MODE  'สาย
                DG.Item(DG.Row, 4) = FormChangeGroup.MODE  'บน
                DG.Item(DG.Row, 5) = FormChangeGroup.MODE  'ล่าง
                DG.Item(DG.Row, 6) = FormChangeGroup.MODE
                DG.Item(DG.Row, 7) = FormChangeGroup.MODE
                DG.Item(DG.Row, 8) = FormChangeGroup.MODE
                DG.Item(DG.Row, 9) = FormChangeGroup.MODE
                Label1.Text = FormChangeGroup.MODE
                ' Starts at the row under the header. The walk ends at the next header marker (UP,
                ' DOWN, TOD or GROUP) or at the first empty first cell; if the very next row is
                ' empty, the loop body never runs.
                Dim X As Integer = DG.Row + 1
                Dim Y As String = DG.Item(X, 1)
                Whilecount = 0
                Do While Y <> ""
                    If DG.Item(X, 1) = UP Or DG.Item(X, 1) = DOWN Or DG.Item(X, 1) = TOD Or DG.Item(X, 1) = GROUP Or DG.Item(X, 1) = "" Then
                        Y = ""
                    Else
                        ' sh is the Thai column label of the new group; it is stored in the โต๊ด
                        ' field and also selects the row style further down.
                        Dim sh As Object = ""
                        If Label1.Text = UP Then
                            sh = "บน"
                        ElseIf Label1.Text = DOWN Then
                            sh = "ล่าง"
                        ElseIf Label1.Text = TOD Then
                            sh = "โต๊ด"
                        ElseIf Label1.Text = GROUP Then
                            sh = "กลุ่ม"
                        End If
                        ' Moving into DOWN clears columns 4 and 5 always for three-digit entries,
                        ' and for two-digit entries only when column 4 holds "X" in either case.
                        ' For example "12" with X in column 4 loses both cells, while "12" with 50
                        ' keeps them.
                        If Label1.Text = DOWN Then
                            If CStr(DG.Item(X, 1)).Length = 3 Then
                                DG.Item(X, 4) = ""
                                DG.Item(X, 5) = ""
                            End If
                            If CStr(DG.Item(X, 1)).Length = 2 Then
                                If CStr(DG.Item(X, 4)).ToUpper = "X" Then
                                    DG.Item(X, 4) = ""
                                    DG.Item(X, 5) = ""
                                End If
                            End If
                        End If
                        ' Column 6 is matched against row_ม้วน in DataInDB. Only the first
                        ' matching row is updated before the loop exits; with no match the entry
                        ' is still restyled but is neither saved nor marked OK in column 9.
                        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(i).Item("row_ม้วน") = DG.Item(X, 6) Then
                                data_local.DataInDB.Rows(i).Item("รายการ") = DG.Item(X, 1)
                                data_local.DataInDB.Rows(i).Item("สาย") = DG.Item(X, 3)
                                data_local.DataInDB.Rows(i).Item("บน") = DG.Item(X, 4)
                                data_local.DataInDB.Rows(i).Item("ล่าง") = DG.Item(X, 5)
                                data_local.DataInDB.Rows(i).Item("โต๊ด") = sh
                                data_local.DataInDB.Rows(i).Item("รายละเอียด") = com_use.Text
                                data_local.DataInDB.Rows(i).Item("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB.Rows(i).Item("แผ่นที่") = แผ่นที่
                                data_local.DataInDB.Rows(i).Item("row_ม้วน") = DG.Item(X, 6)
                                data_local.DataInDB.Rows(i).Item("ch") = "OK"
                                ' The value from get_sql_servertime is placed into the statement
                                ' text itself; the other values go to connect in the order they
                                ' are passed.
                                Dim SQL As String = "update lotto set computer_time = '" + get_sql_servertime() + "', ch = @p0, type = type + @p1, user_key = @p2 where  id = @p3 and top = @p4 and bottom = @p5 and btod = @p6 and group_ = @p7;"
                                connect(SQL, DG.Item(X, 6), com_use.Text, รหัสบุคคล, DG.Item(X, 1), DG.Item(X, 3), DG.Item(X, 4), sh, DG.Item(X, 6))
                                DG.Item(X, 9) = "OK"
                                Exit For
                            End If
                        Next
                        ' Y takes the entry just handled, which is non-empty here, so the Do While
                        ' test passes and the If at the top of the body decides whether to stop.
                        Y = DG.Item(X, 1)
                        If sh = "บน" Then
                            DG.Rows(X).Style = DG.Styles.Item(UP & "_Black")
                        ElseIf sh = "ล่าง" Then
                            DG.Rows(X).Style = DG.Styles.Item(DOWN & "_Black")
                        ElseIf sh = "โต๊ด" Then
                            DG.Rows(X).Style = DG.Styles.Item(TOD & "_Black")
                        ElseIf sh = "กลุ่ม" Then
                            DG.Rows(X).Style = DG.Styles.Item(GROUP & "_Black")
                        End If

                        X = X + 1
                    End If
                    ' Whilecount was reset before the walk; when chkWhileLoop returns False the
                    ' walk stops early and the remaining rows stay unchanged.
                    If chkWhileLoop(WhilecountTotal * 50, "Line --> ") = False Then Exit Do
                Loop
                STOP_GO = False
                ' keychange is set and SUM runs only after every row in the group is rewritten, so
                ' the totals reflect the new groups.
                keychange = True
                SUM()
            End If

        Catch ex As Exception
            STOP_GO = False
            MessageBox.Show(ex.Message, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        ' The timer restarts on every validation, even while loading or for an empty row.
        run_row()
        Try
            If LOADding = False Then
                ' Empty rows keep their current style, and any error raised here is swallowed.
                If CStr(DG.Item(e.Row, 1)) = "" Then Exit Sub
                If Label1.Text = UP Then
                    DG.Rows(e.Row).Style = DG.Styles.Item(UP & "_Black")
                ElseIf Label1.Text = DOWN Then
                    DG.Rows(e.Row).Style = DG.Styles.Item(DOWN & "_Black")
                ElseIf Label1.Text = TOD Then
                    DG.Rows(e.Row).Style = DG.Styles.Item(TOD & "_Black")
                ElseIf Label1.Text = GROUP Then
                    DG.Rows(e.Row).Style = DG.Styles.Item(GROUP & "_Black")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub run_row()
        ' Turning the timer off and back on restarts its interval, so a burst of validated rows
        ' produces a single tick after the last one.
        TimerRow.Enabled = False
        TimerRow.Enabled = True
    End Sub

    Private Sub COM01ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles COM01ToolStripMenuItem.Click


    End Sub
End Class
