' Loads a chosen sheet's records into the DG grid and opens report forms for the selected
' customer. Picking an item in ListView2 sets แผ่นที่ and SEARCH_COM, and LOADแผ่น then rebuilds
' DG from data_local.DataInDB filtered by those values and รหัสบุคคล. It inserts a merged header
' row whenever ชุด changes and finishes with SUM. selectLastRow moves the cursor to the first of
' the trailing empty rows, unless STOP_GO or the one-shot NotGOTO flag blocks it. The ALT_F
' handlers and report menu items follow one order: require typecsutid, call BeforeReport or
' BeforeReportWin, set SELECT_CUST, then show a report form modally.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub selectLastRow()
        If STOP_GO = True Then
            Exit Sub
        End If
        ' NotGOTO suppresses exactly one call: it is cleared here, so the next call moves the
        ' cursor again.
        If NotGOTO = True Then NotGOTO = False : Exit Sub
        Dim r As Integer = DG.Rows.Count - 1
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim active_row As Integer = 0
        ' Walks upward from the last row while column 1 is empty; the loop variable is unused and
        ' i3 holds the offset. With rows 0 to 9 where rows 7 to 9 are empty and row 6 is filled,
        ' active_row ends at 7. If the last row is filled, the loop exits at once and active_row
        ' stays 0.
        For i As Integer = r To i2 Step -1
            If DG(r - i3, 1) = "" Then
                active_row = r - i3
            Else
                Exit For
            End If
            i3 += 1
        Next
        ' Any error from selecting or scrolling is swallowed, so a bad index leaves the selection
        ' unchanged.
        Try
            DG.Select(active_row, 1)
            DG.ShowCell(active_row, 1)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        ' Each item's SubItems(0) holds the sheet value and SubItems(1) the name compared against
        ' com_use.Text.
        Call CHK_แทรก()
        For i As Integer = 0 To ListView2.Items.Count - 1
            ListView2.Items(i).BackColor = Color.LightSkyBlue
        Next
        ListView2.SelectedItems(0).BackColor = Color.Cyan
        TextBoxX2.Text = ListView2.SelectedItems(0).SubItems(0).Text


        ' When the item's name differs from com_use.Text, the sheet is still loaded but the entry
        ' panel is disabled and a notice is shown. TimerGoTORows is not started in that branch.
        If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
            PanelEx4.Visible = True

            Panel_กรอกอย่างง่าย.Enabled = False
            PanelEx4.Text = "ชื่อร้าน " & ListView2.SelectedItems(0).SubItems(1).Text & " !!!!"

            If program_login_mode = "demo" Then
                PanelEx4.Text &= "ใช้สำหรับดูเท่านั้น ยกเลิกการเพิ่มและแก้ไขใดๆข้อมูล !!!!"
            End If

            แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
            ' แผ่นที่ and SEARCH_COM must be set before LOADแผ่น, which builds its row filter from
            ' them.
            SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
            Sound_Arr = แผ่นที่
            TimerPlaySoundArray.Enabled = True
            Call LOADแผ่น()

        Else
            PanelEx4.Visible = False
            Panel_กรอกอย่างง่าย.Enabled = True
            แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
            SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
            Sound_Arr = แผ่นที่
            TimerPlaySoundArray.Enabled = True
            Call LOADแผ่น()
            ' Started only after loading, so its tick runs against the rebuilt grid.
            TimerGoTORows.Enabled = True
        End If


    End Sub
    Sub LOADแผ่น()


        ' LOADding and ISbuSy stay True while rows are rebuilt, so other handlers can tell the
        ' grid is being filled by code. LOADding is cleared only after SUM has run.
        LOADding = True
        IS_INSERT = False
        ISbuSy = True
        ' Keeps the first and last rows and removes everything between them. For example, a 10-row
        ' grid loses rows 1 to 8 and keeps 2 rows.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)

        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        DG.Select(1, 1)
        Dim datarow() As DataRow
        ' Filter values are concatenated directly into the expression. Results are sorted by ทาง,
        ' then id, then sid, so records with the same ชุด are not necessarily adjacent.
        datarow = data_local.DataInDB.Select("แผ่นที่ = '" & แผ่นที่ & "' and ID = '" & รหัสบุคคล & "' and COMname = '" & SEARCH_COM & "'", "ทาง,id,sid")
        Dim grouping As String = ""
        Dim grouping_row As Integer = 1
        DG.BeginUpdate()
        If Not datarow Is Nothing AndAlso datarow.Length > 0 Then

            For i As Integer = 0 To datarow.Length - 1

                ' A header row is written each time ชุด differs from the previous record's value,
                ' not once per distinct value. Header text and row style are set only for the four
                ' ชุด values tested below; any other value gives a header filled with empty text
                ' and data rows with the default style.
                If grouping <> datarow(i)("ชุด").ToString Then
                    grouping = datarow(i)("ชุด").ToString
                    Dim strที่0 As String = ""
                    If grouping = "ReSet" Then
                        strที่0 = UP
                    End If
                    If grouping = "Reิสต" Then
                        strที่0 = DOWN
                    End If
                    If grouping = "ผ.กลับ" Then
                        strที่0 = TOD
                    End If
                    If grouping = "ใช่ใช้ " Then
                        strที่0 = GROUP
                    End If

                    ' AddItem grows the grid by one row, but values are written by index from row
                    ' 1 downward. Each header shifts later data rows down by one through
                    ' grouping_row.
                    DG.AddItem("")
                    ' Worked example: the first record gets its header at row 0+1=1, then
                    ' grouping_row becomes 2 and the data goes to row 2. The next record with the
                    ' same ชุด goes to row 1+2=3. If its ชุด differed, the header would take row 3
                    ' and the data row 4.
                    DG(i + grouping_row, 1) = strที่0
                    DG(i + grouping_row, 2) = strที่0
                    DG(i + grouping_row, 3) = strที่0
                    DG(i + grouping_row, 4) = strที่0
                    DG(i + grouping_row, 5) = strที่0
                    DG(i + grouping_row, 6) = strที่0
                    DG(i + grouping_row, 7) = strที่0
                    DG(i + grouping_row, 8) = strที่0
                    DG(i + grouping_row, 9) = strที่0

                    ' Header rows may merge across their identical cells and cannot be edited.
                    DG.Rows(i + grouping_row).AllowMerging = True
                    DG.Rows(i + grouping_row).AllowEditing = False
                    grouping_row += 1
                End If
                DG.AddItem("")
                DG(i + grouping_row, 1) = datarow(i)("ทาง").ToString
                ' Columns 2, 7 and 8 always receive the fixed markers "X", "/" and "%"; only the
                ' other columns come from the record.
                DG(i + grouping_row, 2) = "X"
                DG(i + grouping_row, 3) = datarow(i)("แทง").ToString
                DG(i + grouping_row, 4) = datarow(i)("ได้").ToString
                DG(i + grouping_row, 5) = datarow(i)("ผล").ToString
                DG(i + grouping_row, 6) = datarow(i)("ลบ").ToString
                DG(i + grouping_row, 7) = "/"
                DG(i + grouping_row, 8) = "%"
                DG(i + grouping_row, 9) = datarow(i)("การจ่าย").ToString

                If grouping = "ReSet" Then
                    ' The row style name is the group prefix joined with "ตารางเล็ก", so the grid
                    ' must define a style with each combined name.
                    DG.Rows(i + grouping_row).Style = DG.Styles(UP & "ตารางเล็ก")
                ElseIf grouping = "Reิสต" Then
                    DG.Rows(i + grouping_row).Style = DG.Styles(DOWN & "ตารางเล็ก")
                ElseIf grouping = "ผ.กลับ" Then
                    DG.Rows(i + grouping_row).Style = DG.Styles(TOD & "ตารางเล็ก")
                ElseIf grouping = "ใช่ใช้ " Then
                    DG.Rows(i + grouping_row).Style = DG.Styles(GROUP & "ตารางเล็ก")
                End If

            Next
        Else
            ' When no records match, Button1_Click is run in place of filling the grid.
            Button1_Click(Nothing, Nothing)
        End If
        DG.EndUpdate()
        ISbuSy = False
        ' keychange is set before SUM, so SUM runs with the flag already raised.
        keychange = True
        SUM()
        LOADding = False

    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Works as a one-shot delay: the timer turns itself off before moving focus.
        Timer2.Enabled = False
        TextBoxX2.Focus()
    End Sub
    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub เมนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เมนToolStripMenuItem.Click
        ' Customer-specific menu entries are disabled when no customer id is set, and otherwise
        ' labelled with typecsutname.
        If typecsutid = "" Then
            ToolStripMenuItem1.Text = "ลูกค้า"
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem5.Text = "สรุปยอดชนะลูกค้าวันนี้"
            ToolStripMenuItem5.Enabled = False

        Else
            ToolStripMenuItem1.Text = "ลูกค้า " & typecsutname
            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem5.Text = "สรุปยอดชนะ " & typecsutname & " วันนี้"
            ToolStripMenuItem5.Enabled = True
        End If
    End Sub


    Private Sub ALT_F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F1.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' Every ALT_F handler runs BeforeReport with its own mode string before opening the
            ' form, then sets SELECT_CUST. The form is opened with MODE "record_hilo" and
            ' ShowDialog blocks until it closes.
            BeforeReport("ReSet", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm2UP
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F2.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            BeforeReport("3UP", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm3UP
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F3.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            BeforeReport("2Down", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm2Down
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F4.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            BeforeReport("Reิสต", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm3Down
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F5.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            BeforeReport("ผ.กลับ", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm2tod
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub
    Private Sub ALT_F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F6.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' Return3ตรง is emptied before BeforeReport for this report only.
            Return3ตรง.Clear()
            BeforeReport("3tod", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New Frm3tod
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F7.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' This handler passes the same mode string as ALT_F1 but opens FrmRunUP instead.
            BeforeReport("ReSet", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New FrmRunUP
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F8.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' This handler passes the same mode string as ALT_F4 but opens FrmRunDown instead.
            BeforeReport("Reิสต", typecsutid)
            SELECT_CUST = typecsutname
            Dim form As New FrmRunDown
            form.MODE = "record_hilo"
            form.ShowDialog()
        End If
    End Sub

    Private Sub ALT_F9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F9.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' This handler passes an empty mode and also sets SELECT_CUST_ID. FrmTOPcust is shown
            ' without a MODE value.
            BeforeReport("", typecsutid)
            SELECT_CUST = typecsutname
            SELECT_CUST_ID = typecsutid
            Dim form As New FrmTOPcust
            form.ShowDialog()
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Empty mode and customer arguments prepare a report across all customers.
        BeforeReport("", "")

        Dim form As New FrmTOPkeep
        form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Button14_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Shows the default FrmWin instance modally rather than a new one.
        FrmWin.ShowDialog()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        BeforeReport("", "")

        Dim form As New FrmTOPwin
        form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Button17_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้าก่อน แอดมินว่าไว้ ***")
            TextBoxX1.Focus()
        Else
            ' The customer id is used as a table name, with backticks doubled so it stays inside
            ' the quoted identifier.
            Dim ds2 As DataSet = connect("SELECT *FROM `" & typecsutid.Replace("`", "``") & "` ORDER BY ทาง,แทง,ได้,ผล")

            ' DataInDB2 is cleared and refilled on every call, so it holds only this customer's
            ' rows. "ResetMy" in the แทง and ผล columns is rewritten to "ตารางเล็ก" as each row is
            ' copied.
            data_local.DataInDB2.Rows.Clear()
            For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                data_local.DataInDB2.AddDataInDB2Row(CStr(ds2.Tables(0).Rows(i)("ทาง")), ds2.Tables(0).Rows(i)("แทง").ToString.Replace("ResetMy", "ตารางเล็ก"), CStr(ds2.Tables(0).Rows(i)("ได้")), ds2.Tables(0).Rows(i)("ผล").ToString.Replace("ResetMy", "ตารางเล็ก"), CStr(ds2.Tables(0).Rows(i)("ชุด")), CStr(ds2.Tables(0).Rows(i)("new_score")), CStr(ds2.Tables(0).Rows(i)("old_score")), CStr(ds2.Tables(0).Rows(i)("sum_lek")), CStr(ds2.Tables(0).Rows(i)("sum_bill")))
            Next
            ' BeforeReportWin runs after DataInDB2 is filled, and the form then receives the
            ' customer name and id through winMode and winCid.
            BeforeReportWin("", typecsutid)
            Dim form As New FrmTOPwin
            form.winMode = typecsutname
            form.winCid = typecsutid
            form.ShowDialog()
        End If
    End Sub

End Class
