' Handles clicks on the entry grid DG to insert or delete a manual entry row, rebuilds DG from the
' local data table for the current sheet, and refreshes the total labels on a timer. DG_MouseClick
' acts on SELECTROW according to SELECTMODE. A delete marks the server record, removes the
' matching local rows and the grid row, then calls SUM. LOADแผ่น filters DataInDB_SEMI_NEWW and
' writes a merged header row whenever the TOP group changes, followed by styled data rows. Both
' paths set keychange before SUM, and the TimerShowSum handler does nothing while keychange is
' True.
Imports System.Data
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid.Util
Imports C1.Win.C1FlexGrid
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports LottoAnalyze.ThreadComm
Imports System.Management
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form



    Private Sub DG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick
        ' With server status SERVER, only the admin login mode may edit; any other login gets an
        ' error box and nothing changes.
        If LottoModule.Server_STATUS = "SERVER" And LottoModule.program_login_mode <> "admin" Then
            MessageBox.Show("ลบ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If SELECTMODE = "del_manual" Then '--ลบ
            Dim x = SELECTROW
            If (MessageBox.Show("ยืนยันการลบข้อมูล " & DG.Item(x, 1) & DG.Item(x, 2) & DG.Item(x, 3) & DG.Item(x, 4) & DG.Item(x, 5) & "   เลขที่ ", "del_manual", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes) Then

                ' Column 6 holds the record id (LO_ID in LOADแผ่น). Parsing both ids to Long first
                ' means a non-numeric cell or user box throws before any SQL text is built.
                Dim loSendId As Long = Long.Parse(CStr(DG.Item(x, 6)).Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture)
                Dim userId As Long = Long.Parse(com_use.Text.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture)
                ' The server record is flagged with find_data = 1 rather than deleted, and only
                ' when both the id and the user match.
                LottoModule.connect("UPDATE lotto_data.lo_send SET find_data = 1 WHERE LO_SEND.id = " & loSendId.ToString(System.Globalization.CultureInfo.InvariantCulture) & " and id_user = " & userId.ToString(System.Globalization.CultureInfo.InvariantCulture) & ";")

                Dim pappaerow() As System.Data.DataRow ' แยกแถวเลือกเฉพาะตัวที่ต้องการ

                ' AcceptChanges after Delete drops the matched rows from the table outright
                ' instead of leaving them in the Deleted state.
                pappaerow = LottoModule.data_local.DataInDB_SEMI_NEWW.Select("id = '" & DG.Item(x, 6) & "'") ' กรองหา
                Dim cf As Boolean

                If pappaerow IsNot Nothing Then
                    cf = (pappaerow.Length > 0) ' returns true if one or more rows were found
                Else
                    cf = False
                End If
                If cf Then
                    For i As Integer = 0 To pappaerow.Length - 1
                        pappaerow(i).Delete() ' ลบ
                    Next
                    LottoModule.data_local.DataInDB_SEMI_NEWW.AcceptChanges()
                End If
                ' The grid row is removed even when no local row matched the id.
                DG.RemoveItem(x)
                Dim k As Integer = 0
                ' Counts rows whose columns 1 to 6 are all blank and tops the grid up to six such
                ' rows. For example, 4 blank rows gives k = 4, so 2 rows are added.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" And DG(i, 2) = "" And DG(i, 3) = "" And DG(i, 4) = "" And DG(i, 5) = "" And DG(i, 6) = "" Then
                        k = k + 1
                    End If
                Next
                If k < 6 Then
                    DG.Rows.Add(6 - k)
                End If

                ' keychange is set before SUM, so the timer refresh stays paused while totals are
                ' recomputed.
                Me.keychange = True
                SUM()
            End If

        ElseIf SELECTMODE = "ins_manual" Then '---เพิ่ม
            Dim x = SELECTROW
            DG.Select(x + 1, 1)
            ' Inserts a blank row at x, pushing the clicked row down. The "-99" in column 1 and
            ' IS_INSERT mark it as an insert, and the F12 keystroke is sent to the focused
            ' control.
            DG.AddItem("", x)
            Me.IS_INSERT = True
            DG.Item(x, 1) = "-99"
            DG.Select(x, 1)
            SendKeys.Send("{F12}")

        End If
    End Sub

    ''' <summary>
    ''' เลือกแถวล่างสุดที่ไม่มีข้อมูล
    ''' </summary>
    ''' <remarks></remarks>
    Sub selectLastRow()
        ' STOP_GO suppresses the move, and NotGOTO skips exactly one call and then clears itself.
        If STOP_GO Then
            Exit Sub
        End If
        If NotGOTO Then
            NotGOTO = False
            Exit Sub
        End If

        ' Scans upward from the last row while column 1 is empty, so r ends at the top of the
        ' trailing empty block. For example, with rows 0 to 10 and rows 8 to 10 empty, r = 8. If
        ' the last row has data, r stays 0.
        Dim m As Integer = DG.Rows.Count - 1
        Dim r As Integer = 0
        For i As Integer = 0 To m
            If DG.Item(m - i, 1) = "" Then
                r = (m - i)
            Else
                Exit For
            End If
        Next i
        ' Errors from selecting or scrolling to the cell are ignored.
        Try
            DG.Select(r, 1)
            DG.ShowCell(r, 1)
        Catch ex As Exception

        End Try

    End Sub

    Sub LOADแผ่น()
        LOADding = True
        Me.IS_INSERT = False
        Me.ISbuSy = True

        ' Keeps row 0 and the final row, removes everything between them, then adds five blank
        ' rows.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)

        Dim data_local_new As DataLocal.DataInDB_SEMI_NEWWDataTable = LottoModule.data_local.DataInDB_SEMI_NEWW

        Dim row() As System.Data.DataRow = data_local_new.Select("LAYER = '" & Me.แผ่นที่ & "' AND " & "INS_ID = '" & Me.รหัสบุคคล & "'" & " AND " & "LO_TYPE = '" & SEARCH_COM & "'") ' กรองหา
        Dim pre_top = ""
        ' The grid row written is i + r. r starts at 1 and grows by one per header row. For
        ' example, if the first record's TOP is "บน", the header goes to row 1 and the data to row
        ' 2.
        Dim r = 1
        DG.BeginUpdate()
        If row IsNot Nothing AndAlso row.Length > 0 Then
            For i As Integer = 0 To row.Length - 1
                ' A header is written each time TOP differs from the previous record, so records
                ' are expected to arrive grouped by TOP.
                If pre_top <> row(i).Item("TOP").ToString Then
                    pre_top = row(i).Item("TOP").ToString
                    Dim group_topic = ""
                    If pre_top = "บน" Then
                        group_topic = Me.UP
                    End If
                    If pre_top = "ล่าง" Then
                        group_topic = Me.DOWN
                    End If
                    If pre_top = "โต๊ด" Then
                        group_topic = Me.TOD
                    End If
                    If pre_top = "กลุ่ม" Then
                        group_topic = Me.GROUP
                    End If
                    ' The header repeats the group text across columns 1 to 9, allows merging and
                    ' blocks editing.
                    DG.AddItem("")
                    DG.Item(i + r, 1) = group_topic
                    DG.Item(i + r, 2) = group_topic
                    DG.Item(i + r, 3) = group_topic
                    DG.Item(i + r, 4) = group_topic
                    DG.Item(i + r, 5) = group_topic
                    DG.Item(i + r, 6) = group_topic
                    DG.Item(i + r, 7) = group_topic
                    DG.Item(i + r, 8) = group_topic
                    DG.Item(i + r, 9) = group_topic
                    DG.Rows(i + r).AllowMerging = True
                    DG.Rows(i + r).AllowEditing = False
                    r = r + 1
                End If
                ' Columns 7 and 8 hold the mode strings "ins_manual" and "del_manual", and column
                ' 6 holds LO_ID, which the delete path reads back.
                DG.AddItem("")
                DG.Item(i + r, 1) = row(i).Item("NO_N_1").ToString
                DG.Item(i + r, 2) = ""
                DG.Item(i + r, 3) = row(i).Item("NO_N_2").ToString
                DG.Item(i + r, 4) = row(i).Item("NO_K_1").ToString
                DG.Item(i + r, 5) = row(i).Item("NO_K_2").ToString
                DG.Item(i + r, 6) = row(i).Item("LO_ID").ToString
                DG.Item(i + r, 7) = "ins_manual"
                DG.Item(i + r, 8) = "del_manual"
                DG.Item(i + r, 9) = row(i).Item("LO_SPEC").ToString
                ' The row style is looked up by the group text plus " sp".
                If pre_top = "บน" Then
                    DG.Rows(i + r).Style = DG.Styles(Me.UP & " sp")
                ElseIf pre_top = "ล่าง" Then
                    DG.Rows(i + r).Style = DG.Styles(Me.DOWN & " sp")
                ElseIf pre_top = "โต๊ด" Then
                    DG.Rows(i + r).Style = DG.Styles(Me.TOD & " sp")
                ElseIf pre_top = "กลุ่ม" Then
                    DG.Rows(i + r).Style = DG.Styles(Me.GROUP & " sp")
                End If

            Next i

        Else
            ' When no record matches the filter, Button1_Click is called with Nothing for both
            ' arguments.
            Button1_Click(Nothing, Nothing)
        End If
        DG.EndUpdate()
        Me.ISbuSy = False
        Me.keychange = True
        SUM()
        LOADding = False

    End Sub
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 runs once: it disables itself on its first tick.
        Timer2.Enabled = False
    End Sub
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        If keychange Then
            Exit Sub
        End If

        ' The group totals are written unformatted first and then reformatted below. For example,
        ' 1000 + 500 + 0 gives "1500" and then "1,500".
        LTrun_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT)
        LT2_c.Text = CDec(L2up_cT) + CDec(L2down_cT) + CDec(L2tod_cT)
        LT3_c.Text = CDec(L3up_cT) + CDec(L3down_cT) + CDec(L3tod_cT)
        LTOTAL_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT)
        L2up_c.Text = Format(CDec(L2up_cT), "#,##0")
        L3up_c.Text = Format(CDec(L3up_cT), "#,##0")
        L2down_c.Text = Format(CDec(L2down_cT), "#,##0")
        L3down_c.Text = Format(CDec(L3down_cT), "#,##0")
        L2tod_c.Text = Format(CDec(L2tod_cT), "#,##0")
        L3tod_c.Text = Format(CDec(L3tod_cT), "#,##0")
        LrunUp_c.Text = Format(CDec(LrunUp_cT), "#,##0")
        LrunDown_c.Text = Format(CDec(LrunDown_cT), "#,##0")

        LTrun_c.Text = Format(CDec(LTrun_c.Text), "#,##0")
        LT2_c.Text = Format(CDec(LT2_c.Text), "#,##0")
        LT3_c.Text = Format(CDec(LT3_c.Text), "#,##0")
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), "#,##0")
        ' This sum parses the already formatted "#,##0" texts back with CDec, so it depends on the
        ' current culture's group separator.
        LTOTAL_c23.Text = Format(CDec(LT2_c.Text) + CDec(LT3_c.Text), "#,##0")
    End Sub

    Private Sub พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
