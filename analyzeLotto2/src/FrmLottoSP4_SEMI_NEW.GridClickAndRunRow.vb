Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The server state that closes betting and the login mode that may still change it.
    Private Const STATUS_CLOSING As String = "CLOSE"
    Private Const module_MODE_DATA_INPUT As String = "ADMIN"
    Private ReadOnly program_name As String = Application.ProductName


#Region "SET DG "
    Private Sub DG_Click(sender As Object, e As System.EventArgs) Handles DG.Click
        Try
            If DG(DG.Row, DG.Col) = UP Or DG(DG.Row, DG.Col) = DOWN Then
                ' The edit is refused while the server status is CLOSE, unless the login mode is
                ' exactly "ADMIN".
                If Server_STATUS = STATUS_CLOSING And program_login_mode <> module_MODE_DATA_INPUT Then
                    MessageBox.Show("ไม่สามารถแก้ไข โหมดกลัปได้เนื่องจาก สถานะปิดการรับแทง", program_name, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' While STOP_GO is True, selectLastRow returns at once, so the grid selection
                ' stays put during the dialog and the updates below. Every exit path sets it back
                ' to False.
                STOP_GO = True
                FormChangeGroup.ButtonUP.Text = UP
                FormChangeGroup.ButtonDOWN.Text = DOWN

                FormChangeGroup.ShowDialog()
                If Not FormChangeGroup.ISOK Then
                    STOP_GO = False
                    Exit Sub
                End If

                ' Picking the mode the section already shows changes nothing.
                If FormChangeGroup.MODE = Label1.Text Then
                    STOP_GO = False
                    Exit Sub
                End If

                If MessageBox.Show("เปลี่ยค ที่เลือกไป เป็น " & FormChangeGroup.MODE & " ใช่หรือไม่?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    STOP_GO = False
                    Exit Sub
                End If
                Dim int_row As Integer

                ' The header gets the same text in columns 1–9, matching how LOADแผ่น builds
                ' headers so the grid can merge them.
                DG(DG.Row, 1) = FormChangeGroup.MODE
                DG(DG.Row, 2) = FormChangeGroup.MODE
                DG(DG.Row, 3) = FormChangeGroup.MODE
                DG(DG.Row, 4) = FormChangeGroup.MODE
                DG(DG.Row, 5) = FormChangeGroup.MODE
                DG(DG.Row, 6) = FormChangeGroup.MODE
                DG(DG.Row, 7) = FormChangeGroup.MODE
                DG(DG.Row, 8) = FormChangeGroup.MODE
                DG(DG.Row, 9) = FormChangeGroup.MODE

                Label1.Text = FormChangeGroup.MODE

                ' If the header is the last row, STR_DG starts as "" and the loop body never runs.
                int_row = DG.Row + 1
                Dim STR_DG As String = If(int_row < DG.Rows.Count, CStr(DG(int_row, 1)), "")

                Do Until STR_DG = ""
                    ' The walk stops at the next section header (any of the four labels) or at a
                    ' row with column 1 blank. So only the data rows of the clicked section are
                    ' changed.
                    If int_row >= DG.Rows.Count OrElse DG(int_row, 1) = UP Or DG(int_row, 1) = DOWN Or DG(int_row, 1) = TOD Or DG(int_row, 1) = GROUP Or DG(int_row, 1) = "" Then
                        STR_DG = ""
                    Else
                        Dim mode_new As Object = ""

                        ' Label1 now holds the chosen mode, which maps to a short code: UP to "u",
                        ' DOWN to "d", TOD to "to" and GROUP to "GR". Any other label leaves the
                        ' code "".
                        If Label1.Text = UP Then
                            mode_new = "u"
                        ElseIf Label1.Text = DOWN Then
                            mode_new = "d"
                        ElseIf Label1.Text = TOD Then
                            mode_new = "to"
                        ElseIf Label1.Text = GROUP Then
                            mode_new = "GR"
                        End If
                        ' Moving rows into DOWN clears columns 4 and 5 for three-digit numbers.
                        ' For two-digit numbers they are cleared only when column 4 is "R" in any
                        ' case. For example, "12" with "r" is cleared, while "12" with "5" keeps
                        ' its values.
                        If Label1.Text = DOWN Then
                            If CStr(DG(int_row, 1)).Length = 3 Then
                                DG(int_row, 4) = ""
                                DG(int_row, 5) = ""
                            End If
                            If CStr(DG(int_row, 1)).Length = 2 Then
                                If CStr(DG(int_row, 4)).ToUpper = "R" Then
                                    DG(int_row, 4) = ""
                                    DG(int_row, 5) = ""
                                End If
                            End If
                        End If
                        ' Only the first local row whose RND_CODE equals column 6 is updated, and
                        ' the server is written only then. A row with no match is still restyled
                        ' below.
                        For j As Integer = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                            If data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_CODE") = DG(int_row, 6) Then
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_ITEM") = DG(int_row, 1)

                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_GROUP") = DG(int_row, 3)
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_PRICE") = DG(int_row, 4)
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_PROFIT") = DG(int_row, 5)

                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_MODE") = mode_new
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_USER") = com_use.Text
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_RECORD") = รหัสบุคคล
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_BLAUM") = แผ่นที่
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_CODE") = DG(int_row, 6)
                                data_local.DataInDB_SEMI_NEWW.Rows(j)("RND_OPTION") = "MODE"
                                ' Values are escaped by SqlText and placed inside quotes. The
                                ' update touches only server rows with RND_ROUND=0 and
                                ' RND_USER_INPUT='MODE', and stamps them with the server time.
                                Dim sql As String = String.Format("update tb_user_semi_new_win set RND_RECORD='{7}',RND_BLAUM='{8}',RND_DATETIME='" & get_sql_servertime() &
                                                    "',MODE_MODE='" & SqlText(com_use.Text) & "',RND_ITEM='{0}',RND_GROUP='{1}',RND_PRICE='{2}',RND_PROFIT='{3}',RND_MODE='{4}' " &
                                                    " where RND_CODE='{6}' and RND_ROUND=0 and RND_USER_INPUT='MODE'",
                                                    SqlText(DG(int_row, 1)), SqlText(DG(int_row, 3)), SqlText(DG(int_row, 4)), SqlText(DG(int_row, 5)), SqlText(mode_new), SqlText(com_use.Text), SqlText(DG(int_row, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))

                                connect(sql)
                                DG(int_row, 9) = "MODE"

                                Exit For
                            End If
                        Next

                        ' STR_DG takes this row's non-blank column 1 only to keep the loop going.
                        ' The next pass tests the following row.
                        STR_DG = DG(int_row, 1)

                        ' Style names are the group text plus ";Blue", so these styles must exist
                        ' in DG.Styles.
                        If mode_new = "u" Then
                            DG.Rows(int_row).Style = DG.Styles(UP & ";Blue")
                        ElseIf mode_new = "d" Then
                            DG.Rows(int_row).Style = DG.Styles(DOWN & ";Blue")
                        ElseIf mode_new = "to" Then
                            DG.Rows(int_row).Style = DG.Styles(TOD & ";Blue")
                        ElseIf mode_new = "GR" Then
                            DG.Rows(int_row).Style = DG.Styles(GROUP & ";Blue")

                        End If
                        int_row = int_row + 1
                    End If
                Loop
                STOP_GO = False
                ' keychange True makes Timer3_Tick skip its label refresh, and SUM then recomputes
                ' the totals.
                keychange = True
                SUM()
            End If

        Catch ex As Exception
            ' Grid cells and server rows already changed before the error stay changed. Only the
            ' selection lock is released.
            STOP_GO = False
            MessageBox.Show(ex.Message, program_name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' After each validated row, TimerRow is restarted. Outside LOADแผ่น, a non-blank row is also
    ''' recoloured with the current Label1 style. While loading, rows keep their " sp" styles.
    ''' </summary>
    Private Sub DG_RowValidated(ByVal sender As System.Object, ByVal e As RowColEventArgs) Handles DG.RowValidated
        run_row()

        Try
            If LOADding = False Then
                If CStr(DG(e.Row, 1)) <> "" Then
                    If Label1.Text = UP Then
                        DG.Rows(e.Row).Style = DG.Styles(UP & ";Blue")
                    ElseIf Label1.Text = DOWN Then
                        DG.Rows(e.Row).Style = DG.Styles(DOWN & ";Blue")
                    ElseIf Label1.Text = TOD Then
                        DG.Rows(e.Row).Style = DG.Styles(TOD & ";Blue")
                    ElseIf Label1.Text = GROUP Then
                        DG.Rows(e.Row).Style = DG.Styles(GROUP & ";Blue")

                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Turning the timer off and on restarts its interval. Rapid validations therefore push its
    ''' tick back, so it fires once after they stop.
    ''' </summary>
    Sub run_row()
        TimerRow.Enabled = False

        TimerRow.Enabled = True
    End Sub

#End Region

    Private Sub COM01ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles COM01ToolStripMenuItem.Click

    End Sub
End Class
