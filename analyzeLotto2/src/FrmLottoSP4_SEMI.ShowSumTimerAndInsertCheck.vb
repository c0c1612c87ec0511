' Keeps the form's summary labels, grid row styles and stored bet rows in step with the grid DG. A
' timer sums the form's running fields into three label groups unless keychange is set. After a
' Yes answer and a backup, CHK_แทรก rewrites the lek column of bet_items from the grid rows,
' reloads, sets keychange and calls SUM. SqlSafe escapes every value placed into those SQL
' strings. Two other timers start a background backup and replay LAST_NUMBER as keystrokes.
Imports ADODB
Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Partial Public Class FrmLottoSP4_SEMI
    Inherits Office2007Form

#Region "Timers"

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        ' While keychange is True the labels are left untouched; CHK_แทรก sets it just before
        ' calling SUM.
        If keychange Then Exit Sub
        'LrunUpT,L2upT,L3upT,L2down,L3down,L2todT,L3tod,LrunDownT,memn,LT3,LT2,LrunUp,LrunDown
        LTrun.Text = CDec(LrunUpT) + CDec(LrunDownT)
        LT2.Text = CDec(L2upT) + CDec(L2downT) + CDec(L2todT)
        LT3.Text = CDec(L3upT) + CDec(L3downT) + CDec(L3todT)
        LTOTAL.Text = CDec(LrunUpT) + CDec(LrunDownT) + CDec(L2upT) + CDec(L3upT) + CDec(L2downT) + CDec(L3downT) + CDec(L2todT) + CDec(L3todT)
        LTrun_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT)
        LT2_c.Text = CDec(L2up_cT) + CDec(L2down_cT) + CDec(L2tod_cT)
        LT3_c.Text = CDec(L3up_cT) + CDec(L3down_cT) + CDec(L3tod_cT)
        LTOTAL_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT)
        LTrun_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT)
        LT2_p.Text = CDec(L2up_pT) + CDec(L2down_pT) + CDec(L2tod_pT)
        LT3_p.Text = CDec(L3up_pT) + CDec(L3down_pT) + CDec(L3tod_pT)
        LTOTAL_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT) + CDec(L2up_pT) + CDec(L3up_pT) + CDec(L2down_pT) + CDec(L3down_pT) + CDec(L2tod_pT) + CDec(L3tod_pT)

        ' The "#" format drops the decimals and turns zero into an empty string, so a zero field
        ' leaves its label blank.
        L2up.Text = Format(CDec(L2upT), "#")
        L3up.Text = Format(CDec(L3upT), "#")
        L2down.Text = Format(CDec(L2downT), "#")
        L3down.Text = Format(CDec(L3downT), "#")
        L2tod.Text = Format(CDec(L2todT), "#")
        L3tod.Text = Format(CDec(L3todT), "#")
        LrunUp.Text = Format(CDec(LrunUpT), "#")
        LrunDown.Text = Format(CDec(LrunDownT), "#")
        ' The totals are read back from the label text and formatted the same way; that text is
        ' not empty here because it was just set from a Decimal sum.
        LTrun.Text = Format(CDec(LTrun.Text), "#")
        LT2.Text = Format(CDec(LT2.Text), "#")
        LT3.Text = Format(CDec(LT3.Text), "#")
        LTOTAL.Text = Format(CDec(LTOTAL.Text), "#")
        '/////////////// c
        L2up_c.Text = Format(CDec(L2up_cT), "#")
        L3up_c.Text = Format(CDec(L3up_cT), "#")
        L2down_c.Text = Format(CDec(L2down_cT), "#")
        L3down_c.Text = Format(CDec(L3down_cT), "#")
        L2tod_c.Text = Format(CDec(L2tod_cT), "#")
        L3tod_c.Text = Format(CDec(L3tod_cT), "#")
        LrunUp_c.Text = Format(CDec(LrunUp_cT), "#")
        LrunDown_c.Text = Format(CDec(LrunDown_cT), "#")
        LTrun_c.Text = Format(CDec(LTrun_c.Text), "#")
        LT2_c.Text = Format(CDec(LT2_c.Text), "#")
        LT3_c.Text = Format(CDec(LT3_c.Text), "#")
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), "#")
        '/////////// p
        L2up_p.Text = Format(CDec(L2up_pT), "#")
        L3up_p.Text = Format(CDec(L3up_pT), "#")
        L2down_p.Text = Format(CDec(L2down_pT), "#")
        L3down_p.Text = Format(CDec(L3down_pT), "#")
        L2tod_p.Text = Format(CDec(L2tod_pT), "#")
        L3tod_p.Text = Format(CDec(L3tod_pT), "#")
        LrunUp_p.Text = Format(CDec(LrunUp_pT), "#")
        LrunDown_p.Text = Format(CDec(LrunDown_pT), "#")
        LTrun_p.Text = Format(CDec(LTrun_p.Text), "#")
        LT2_p.Text = Format(CDec(LT2_p.Text), "#")
        LT3_p.Text = Format(CDec(LT3_p.Text), "#")
        LTOTAL_p.Text = Format(CDec(LTOTAL_p.Text), "#")

        ' Val is used instead of CDec because the "#" format may have left these labels empty; Val
        ' of empty text is 0, where CDec would throw. For example, LT2_p "" and LT3_p "40" give
        ' "40".
        LTOTAL_p23.Text = Format(Val(LT2_p.Text) + Val(LT3_p.Text), "#")
        LTOTAL_c23.Text = Format(Val(LT2_c.Text) + Val(LT3_c.Text), "#")
        LTOTAL23.Text = Format(Val(LT2.Text) + Val(LT3.Text), "#")
    End Sub

#End Region


    Private Sub พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        run_row()
        ' Any exception raised inside this block is caught and discarded, so none leaves the
        ' handler.
        Try
            If LOADding Then Exit Sub

            ' Only rows with text in column 1 are restyled, using the current Label1 mode plus
            ' ">>", for example UP & ">>" when Label1 shows UP. Any other Label1 value leaves the
            ' row as it is.
            If CStr(DG.Item(e.Row, 1)) <> "" Then

                If Label1.Text = UP Then
                    DG.Rows(e.Row).Style = DG.Styles(UP & ">>")
                ElseIf Label1.Text = DOWN Then
                    DG.Rows(e.Row).Style = DG.Styles(DOWN & ">>")
                ElseIf Label1.Text = TOD Then
                    DG.Rows(e.Row).Style = DG.Styles(TOD & ">>")
                ElseIf Label1.Text = GROUP Then
                    DG.Rows(e.Row).Style = DG.Styles(GROUP & ">>")
                End If
            End If

        Catch ex As Exception


        End Try

    End Sub
    Public Sub run_row()

    End Sub


    ''' <summary>
    ''' Doubles backslashes and single quotes so that a value can sit inside a single-quoted MySQL
    ''' literal, for example It's\ becomes It''s\\.
    ''' </summary>
    Private Shared Function SqlSafe(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub CHK_แทรก()
        ' IS_INSERT is cleared before the prompt, so one request gives one question whether the
        ' answer is Yes or No.
        If IS_INSERT Then
            IS_INSERT = False
            If MessageBox.Show("ต้องการแทรกรายการหรือไม่", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PanelEx1.Text = "แทรก..."
                PanelEx1.Visible = True
                Auto_Backup(False)
                PanelEx1.Text = "เตรียมรายการ ..."


                ' DoEvents repaints the panel before the long loop; ISbuSy stays True until the
                ' reload is done.
                Application.DoEvents()

                ISbuSy = True

                Dim SQLS, typebet As String
                typebet = ""
                '//------------------------

                connect("UPDATE bet_items SET lek='' WHERE round='" & SqlSafe(แผ่นที่) & "' AND gnumber='" & SqlSafe(รหัสบุคคล) & "' AND bet_to='" & SqlSafe(com_use.Text) & "'")
                Dim conut As Integer = DG.Rows.Count
                ' Starting at 1 skips grid row 0. DoEvents runs every 100 rows, and the progress
                ' total counts that skipped row as well.
                For i As Integer = 1 To DG.Rows.Count - 1

                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If i Mod 100 = 0 Then Application.DoEvents()
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    PanelEx1.Text = "แทรก ... " & i & "/" & conut
                    ' Empty rows are passed over. A marker row (UP, DOWN, TOD or GROUP) writes
                    ' nothing and only sets typebet for the rows below it.
                    If CStr(DG.Item(i, 1)) = "" Then
                    ElseIf CStr(DG.Item(i, 1)) = UP Or CStr(DG.Item(i, 1)) = DOWN Or CStr(DG.Item(i, 1)) = TOD Or CStr(DG.Item(i, 1)) = GROUP Then
                        '---------------------------
                        If CStr(DG.Item(i, 1)) = UP Then typebet = "บน"
                        If CStr(DG.Item(i, 1)) = DOWN Then typebet = "ล่าง"
                        If CStr(DG.Item(i, 1)) = TOD Then typebet = "โต๊ด"
                        If CStr(DG.Item(i, 1)) = GROUP Then typebet = "กลุ่ม"


                    Else

                        ' Writes column 1 into lek for the rows whose gnumber is รหัสบุคคล, whose
                        ' bet_to is com_use.Text and whose round is column 6 of this grid row.
                        SQLS = String.Format("UPDATE bet_items SET lek='{0}'  WHERE gnumber='{7}' AND bet_to='{5}'  AND round='{6}'", SqlSafe(DG.Item(i, 1)), SqlSafe(DG.Item(i, 3)), SqlSafe(DG.Item(i, 4)), SqlSafe(DG.Item(i, 5)), SqlSafe(typebet), SqlSafe(com_use.Text), SqlSafe(DG.Item(i, 6)), SqlSafe(รหัสบุคคล), SqlSafe(แผ่นที่))
                        connect(SQLS)

                    End If
                Next

                Loaddata_only()
                PanelEx1.Visible = False
                ISbuSy = False

                ' keychange is set before SUM, which stops TimerShowSum from overwriting the
                ' labels SUM produces.
                keychange = True
                SUM()
            End If
        End If
    End Sub

    Private Sub Timer_Backup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Backup.Tick
        ' Every tick starts a backup through StartThreadBackup.
        StartThreadBackup()
    End Sub

    Private Sub ButtonX1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer_RunKey_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RunKey.Tick
        ' The timer disables itself first, so each enabling replays the keys only once. Each
        ' element is sent in braces: a LAST_NUMBER of "25" sends {2}, {5}, then {ENTER} to the
        ' focused control, and an empty one sends nothing.
        Timer_RunKey.Enabled = False
        For i As Integer = 0 To LAST_NUMBER.Length - 1
            System.Windows.Forms.SendKeys.Send("{" & LAST_NUMBER(i) & "}")
        Next
        If LAST_NUMBER.Length <> 0 Then System.Windows.Forms.SendKeys.Send("{ENTER}")

    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
    End Sub
End Class
