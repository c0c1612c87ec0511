' Loads one sheet's stored entries for the current person from the in-memory table
' `data_local.DataInDB` into the grid `DG`, inserting a merged header row before each run of the
' same type. It also refreshes the total labels on a timer and deletes a whole sheet from the
' database. `LOADแผ่น` keeps `LOADding` True while it fills the grid, so `DG_RowValidated` leaves
' row styles alone. It then sets `keychange` to True before calling `SUM`, and the summary tick
' handler does nothing while `keychange` is True.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LOADแผ่น()
        LOADding = True
        IS_INSERT = False
        ISbuSy = True
        ' Removes `Count - 2` rows starting at row 1, so only row 0 and the last row remain. For
        ' example, 10 rows become 2.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        DG.Select(1, 1)
        ' The filter matches the current sheet and person exactly, and any abbreviation that
        ' begins with `SEARCH_COM`. An empty `SEARCH_COM` matches every abbreviation.
        Dim dr() As DataRow = data_local.DataInDB.Select("แผ่นที่ = '" & แผ่นที่ & "' AND รหัสบุคคล = '" & รหัสบุคคล & "' AND ชื่อย่อ LIKE '" & SEARCH_COM & "%'")
        Dim type_s As String = ""
        ' Each header row adds one to `ss`, so record `i` is written to grid row `i + ss`. If the
        ' type changes at `i=0` and again at `i=3`, the headers go to rows 1 and 5 and the records
        ' to rows 2, 3, 4 and 6.
        Dim ss As Integer = 1
        DG.BeginUpdate()
        If Not dr Is Nothing AndAlso dr.Length > 0 Then
            For i As Integer = 0 To dr.Length - 1
                ' A header is added whenever the type differs from the previous record's type. A
                ' type that appears again after a different type therefore gets a second header.
                If Not type_s = dr(i).Item("ประเภท").ToString Then

                    type_s = dr(i).Item("ประเภท").ToString
                    Dim s As String = ""

                    ' A type other than these four leaves `s` empty, so the header row is blank.
                    If type_s = "กลับ" Then s = UP
                    If type_s = "ลง" Then s = DOWN
                    If type_s = "โต๊ด" Then s = TOD
                    If type_s = "" Then s = GROUP

                    DG.AddItem("")
                    DG.Item(i + ss, 1) = s
                    DG.Item(i + ss, 2) = s
                    DG.Item(i + ss, 3) = s
                    DG.Item(i + ss, 4) = s
                    DG.Item(i + ss, 5) = s
                    DG.Item(i + ss, 6) = s
                    DG.Item(i + ss, 7) = s
                    DG.Item(i + ss, 8) = s
                    DG.Item(i + ss, 9) = s
                    ' Filling all nine columns with the same text lets the header show as one
                    ' merged band. It is also made read-only.
                    DG.Rows(i + ss).AllowMerging = True
                    DG.Rows(i + ss).AllowEditing = False
                    ss += 1

                End If
                DG.AddItem("")
                DG.Item(i + ss, 1) = dr(i).Item("บน").ToString
                DG.Item(i + ss, 2) = "ล่าง"
                DG.Item(i + ss, 3) = dr(i).Item("จำนวน").ToString
                DG.Item(i + ss, 4) = dr(i).Item("บาทละ").ToString
                DG.Item(i + ss, 5) = dr(i).Item("จ่าย").ToString
                DG.Item(i + ss, 6) = dr(i).Item("เลขคนอื่น").ToString
                DG.Item(i + ss, 7) = ""
                DG.Item(i + ss, 8) = ""
                DG.Item(i + ss, 9) = dr(i).Item("ชื่อย่อ").ToString

                ' The style name is the type's label plus `_LAOS`. A type that is not listed keeps
                ' the default row style.
                If type_s = "กลับ" Then
                    DG.Rows(i + ss).Style = Me.DG.Styles(UP & "_LAOS")
                ElseIf type_s = "ลง" Then
                    DG.Rows(i + ss).Style = Me.DG.Styles(DOWN & "_LAOS")
                ElseIf type_s = "โต๊ด" Then
                    DG.Rows(i + ss).Style = Me.DG.Styles(TOD & "_LAOS")
                ElseIf type_s = "" Then
                    DG.Rows(i + ss).Style = Me.DG.Styles(GROUP & "_LAOS")
                End If

            Next

        Else
            ' Runs when no record matches the filter.
            Button1_Click(Nothing, Nothing)
        End If

        DG.EndUpdate()
        ISbuSy = False
        ' Set before `SUM` so the summary timer skips its refresh while this flag stays True.
        keychange = True
        SUM()

        ' Cleared last, so that row restyling in `DG_RowValidated` stays off for the whole
        ' rebuild.
        LOADding = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling the timer first makes it fire once and then move focus.
        Timer2.Enabled = False
        TextBoxX2.Focus()
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        If keychange = True Then
            Exit Sub
        End If

        ' The combined total counts `T3` at a quarter and `T2` at a half. For example, 100 +
        ' 40×0.25 + 20×0.5 = 120. The `c` and `p` variants use the same weights.
        Me.LTOTAL4.Text = CDec(CDec(L2upT) + CDec(L2upT3) * 0.25 + CDec(L2upT2) * 0.5)
        Me.LTOTAL_c4.Text = CDec(CDec(L2up_cT) + CDec(L2up_cT3) * 0.25 + CDec(L2up_cT2) * 0.5)
        Me.LTOTAL_p4.Text = CDec(CDec(L2up_pT) + CDec(L2up_pT3) * 0.25 + CDec(L2up_pT2) * 0.5)

        ' Formats to two decimals and then removes `.00`, so 120 shows as "120" while 12.5 stays
        ' "12.50".
        Me.LTOTAL4.Text = Format(CDec(Me.LTOTAL4.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_c4.Text = Format(CDec(Me.LTOTAL_c4.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_p4.Text = Format(CDec(Me.LTOTAL_p4.Text), "###0.00").Replace(".00", "")

        Me.LTOTAL3.Text = CDec(L2upT3)
        Me.LTOTAL_c3.Text = CDec(L2up_cT3)
        Me.LTOTAL_p3.Text = CDec(L2up_pT3)

        Me.LTOTAL3.Text = Format(CDec(Me.LTOTAL3.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_c3.Text = Format(CDec(Me.LTOTAL_c3.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_p3.Text = Format(CDec(Me.LTOTAL_p3.Text), "###0.00").Replace(".00", "")

        Me.LTOTAL2.Text = CDec(L2upT2)
        Me.LTOTAL_c2.Text = CDec(L2up_cT2)
        Me.LTOTAL_p2.Text = CDec(L2up_pT2)

        Me.LTOTAL2.Text = Format(CDec(Me.LTOTAL2.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_c2.Text = Format(CDec(Me.LTOTAL_c2.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_p2.Text = Format(CDec(Me.LTOTAL_p2.Text), "###0.00").Replace(".00", "")

        Me.LTOTAL.Text = CDec(L2upT)
        Me.LTOTAL_c.Text = CDec(L2up_cT)
        Me.LTOTAL_p.Text = CDec(L2up_pT)

        Me.LTOTAL.Text = Format(CDec(Me.LTOTAL.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_c.Text = Format(CDec(Me.LTOTAL_c.Text), "###0.00").Replace(".00", "")
        Me.LTOTAL_p.Text = Format(CDec(Me.LTOTAL_p.Text), "###0.00").Replace(".00", "")

        ' The prices are the formatted combined totals times `ตัวคูณ`. For example, 120 × 2 shows
        ' as "240".
        LPAGE_PRICE.Text = Format((CDec(Me.LTOTAL_p4.Text) * ตัวคูณ), "###0.00").Replace(".00", "")
        LCUST_PRICE.Text = Format((CDec(Me.LTOTAL_c4.Text) * ตัวคูณ), "###0.00").Replace(".00", "")
        LTOTAL_PRICE.Text = Format((CDec(Me.LTOTAL4.Text) * ตัวคูณ), "###0.00").Replace(".00", "")

        Label32.Text = "หน้าที่ : " & แผ่นที่
        Label46.Text = "ลูกค้า : " & รหัสบุคคล

    End Sub


    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        ' Restarts the row timer on every validation, including during a load.
        run_row()

        Try
            If LOADding = True Then Exit Sub
            ' Only rows with text in column 1 are styled. The style comes from the current
            ' `Label1` mode, not from the row's own type.
            If Not CStr(DG(e.Row, 1)) = "" Then
                If Me.Label1.Text = UP Then
                    DG.Rows(e.Row).Style = Me.DG.Styles(UP & "_LAOS")
                ElseIf Me.Label1.Text = DOWN Then
                    DG.Rows(e.Row).Style = Me.DG.Styles(DOWN & "_LAOS")
                ElseIf Me.Label1.Text = TOD Then
                    DG.Rows(e.Row).Style = Me.DG.Styles(TOD & "_LAOS")
                ElseIf Me.Label1.Text = GROUP Then
                    DG.Rows(e.Row).Style = Me.DG.Styles(GROUP & "_LAOS")
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    Public Sub run_row()
        ' Turning the timer off and on restarts its interval, so repeated calls fire it once after
        ' the last call.
        TimerRow.Enabled = False
        TimerRow.Enabled = True
    End Sub

    Private Sub COM01ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COM01ToolStripMenuItem.Click

    End Sub

    Private Sub ลางขอมลแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลางขอมลแผนToolStripMenuItem.Click
        ' The sheet can only be deleted when the server is not in "Client/Server" mode or the
        ' login mode is "Client".
        If Server_STATUS = "Client/Server" And Not program_login_mode = "Client" Then
            MessageBox.Show("คุณไม่มีสิทธิ์ทำรายการนี้ครับ", "ไม่มีสิทธิ์ทำรายการนี้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Me.ListView2.SelectedItems.Count = 0 Then Exit Sub

        ' Column 1 of the selected item must equal the active `com_use` value before that sheet
        ' can be deleted.
        If Not Me.ListView2.SelectedItems(0).SubItems(1).Text = com_use.Text Then
            MessageBox.Show("โปรดเปลี่ยนค่าย เป็น " & com_use.Text, "ยังไม่ได้เปลี่ยนค่าย", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("คุณต้องการลบข้อมูลแผ่นที่ " & Me.ListView2.SelectedItems(0).SubItems(0).Text & " ของรหัส " & รหัสบุคคล & " ค่าย " & Me.ListView2.SelectedItems(0).SubItems(1).Text & " ใช่หรือไม่", "ลบข้อมูลแผ่น", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Dim drag_a As Object
            drag_a = Me.ListView2.SelectedItems(0).SubItems(0).Text 'รหัส 

            LOG("ลางขอมลแผน - แผ่นที่ != " & รหัสบุคคล & " - " & drag_a, True)


            ' Deletes every `numbers_active` row that has this person, this sheet number and a
            ' `รับ` value equal to the selected item's column 1. Each value is escaped with
            ' `MySqlHelper.EscapeString` before it is joined into the SQL.
            connect("delete from numbers_active where  รหัสบุคคล = '" & MySqlHelper.EscapeString(CStr(รหัสบุคคล)) & "' and  แผ่นที่ = '" & MySqlHelper.EscapeString(CStr(drag_a)) & "' and  รับ = '" & MySqlHelper.EscapeString(Me.ListView2.SelectedItems(0).SubItems(1).Text) & "'")

            ' Reloads after the delete, then clears the sheet list and the current sheet so that
            ' neither points at the deleted sheet.
            Loaddata()
            Me.ListView2.Items.Clear()
            แผ่นที่ = ""


            ' When the person box is editable, it is refilled so the person's sheets reload.
            ' Otherwise the abbreviation filter is cleared first.
            If TextBoxX1.Enabled = True Then
                Me.TextBoxX1.Text = รหัสบุคคล
                Me.TextBoxX1.Focus()
                ' Sends the End key so the caret moves to the end of the focused text box.
                SendKeys.SendWait("{end}")
                Me.TextBoxX2.Text = drag_a
                LOADแผ่นลูกค้า()
                SendKeys.SendWait("{end}")
            Else
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
                ' Puts the deleted sheet's number back in the sheet box after the list is
                ' reloaded.
                Me.TextBoxX2.Text = drag_a
                Me.TextBoxX2.Focus()
                SendKeys.SendWait("{end}")
                SendKeys.SendWait("{end}")
            End If


        End If
    End Sub


End Class
