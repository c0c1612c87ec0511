Imports System.Text.RegularExpressions
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, so an empty selection is
        ' ignored.
        If ListView2.SelectedItems.Count <> 0 Then

            For i = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).BackColor = Color.MistyRose
            Next

            ListView2.SelectedItems.Item(0).BackColor = Color.Cyan


            TextBoxX2.Text = ListView2.SelectedItems.Item(0).SubItems(0).Text
            แผ่นที่ = ListView2.SelectedItems.Item(0).SubItems(0).Text
            SEARCH_COM = ListView2.SelectedItems.Item(0).SubItems(1).Text

            LOADแผ่น()

            Label_PAGE.Text = แผ่นที่
            Label_COM_NAME.Text = SEARCH_COM


        End If
    End Sub
    Sub LOADแผ่น()

        ISbuSy = True
        ' Keeps row 0 and the last row and drops the rest. With the five blank rows below, writes
        ' at count + iii starting at row 1 always land on an existing row, because every write is
        ' paired with one AddItem. Example: three rows of one bet type put the header at row 1 and
        ' data at rows 2 to 4, in a grid of 11 rows.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ' Single quotes are doubled so a value cannot end the DataTable filter string early.
        Dim rowsFilter() As DataRow = data_local.DataInDB.Select("ผู้ใช้ระบบ='" & Replace(แผ่นที่, "'", "''") & "' and ประเภทจับ='" & Replace(รหัสบุคคล, "'", "''") & "' and เลขหลัก ='" & Replace(SEARCH_COM, "'", "''") & "'")

        Dim dateD As String = ""
        Dim iii As Integer = 1

        DG.BeginUpdate()
        If rowsFilter IsNot Nothing AndAlso rowsFilter.Length > 0 Then
            For count = 0 To rowsFilter.Length - 1
                ' A header band is inserted whenever จำนวนเงิน changes, so rows must come grouped
                ' by that column. The Select has no sort, so a type that appears again further
                ' down gets a second header.
                If dateD <> rowsFilter(count)("จำนวนเงิน").ToString Then
                    dateD = rowsFilter(count)("จำนวนเงิน").ToString
                    Dim TXT As String = ""

                    If dateD = "ตัวบน" Then TXT = UP
                    If dateD = "ตัวล่าง" Then TXT = DOWN
                    If dateD = "โต๊ด" Then TXT = TOD
                    If dateD = "กลุ่ม" Then TXT = GROUP

                    DG.AddItem("")
                    ' All ten cells get the same text so the row can merge into one band. An
                    ' unknown type leaves TXT empty.
                    DG(count + iii, 1) = TXT
                    DG(count + iii, 2) = TXT
                    DG(count + iii, 3) = TXT
                    DG(count + iii, 4) = TXT
                    DG(count + iii, 5) = TXT
                    DG(count + iii, 6) = TXT
                    DG(count + iii, 7) = TXT
                    DG(count + iii, 8) = TXT
                    DG(count + iii, 9) = TXT
                    DG(count + iii, 10) = TXT
                    DG.Rows(count + iii).AllowMerging = True
                    DG.Rows(count + iii).AllowEditing = False
                    iii = iii + 1
                End If
                DG.AddItem("")
                DG(count + iii, 1) = rowsFilter(count)("เลขหลัก").ToString
                DG(count + iii, 2) = "กลับ"
                DG(count + iii, 3) = rowsFilter(count)("ครบถ้วน").ToString
                DG(count + iii, 4) = rowsFilter(count)("เลขจำนวน").ToString
                DG(count + iii, 5) = rowsFilter(count)("ยอดซื้อ").ToString
                DG(count + iii, 6) = rowsFilter(count)("กำไร").ToString
                DG(count + iii, 7) = "บาท"
                DG(count + iii, 8) = "%"
                DG(count + iii, 9) = rowsFilter(count)("อัตราจ่าย").ToString

                DG(count + iii, 10) = rowsFilter(count)("ยอดเก็บ").ToString
                ' A style named with the type text plus "SHOW" must exist in DG.Styles for each of
                ' the four bet types.
                If dateD = "ตัวบน" Then DG.Rows(count + iii).Style = DG.Styles(UP & "SHOW")
                If dateD = "ตัวล่าง" Then DG.Rows(count + iii).Style = DG.Styles(DOWN & "SHOW")
                If dateD = "โต๊ด" Then DG.Rows(count + iii).Style = DG.Styles(TOD & "SHOW")
                If dateD = "กลุ่ม" Then DG.Rows(count + iii).Style = DG.Styles(GROUP & "SHOW")

            Next
        End If
        Button1_Click(Nothing, Nothing)
        DG.EndUpdate()
        ISbuSy = False
        ' keychange is set before run_row and SUM so the totals are recomputed for the new sheet.
        keychange = True
        run_row()
        SUM()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Fires once: the timer turns itself off before moving focus.
        Timer2.Enabled = False
        TextBoxX2.Focus()
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub TimerAuto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAuto.Tick

        If CheckBox1.Checked Then
            loadcust()
            ' When ACT is set the data is fully reloaded. Otherwise only the totals are
            ' recomputed.
            If ACT Then
                Loaddata()
            Else
                keychange = True
                SUM()
            End If
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        loadcust()
        Loaddata()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        BeforeReport("", "")
        Dim rep = New FrmTOPkeep
        rep.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Button14_Click(Nothing, Nothing)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        BeforeReport("", "")
        Dim rep = New FrmTOPwin
        rep.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Button17_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        FrmWin.ShowDialog()
    End Sub

    Private Sub เมนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เมนToolStripMenuItem.Click

        ' The per-customer items stay disabled until a customer is chosen.
        If typecsutid = "" Then
            ToolStripMenuItem1.Text = "TOP 10 บุคคล"
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem5.Text = "ให้เจ้ามือ ( - บุคคล )"
            ToolStripMenuItem5.Enabled = False
        Else
            ToolStripMenuItem1.Text = "TOP 10 บุคคล " & typecsutname
            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem5.Text = "ให้เจ้ามือ ( " & typecsutname & " )"
            ToolStripMenuItem5.Enabled = True

        End If

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Guarded here too, in case the item is reached while no customer is set.
        If typecsutid = "" Then
            MessageBox.Show("ยังไม่ได้เลือกลูกค่าที่ต้องการ")
            TextBoxX1.Focus()

        Else
            BeforeReport("", typecsutid)
            Dim rep = New FrmTOPwin
            rep.winMode = typecsutname
            rep.winCid = typecsutid
            rep.ShowDialog()
        End If


    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show("ยังไม่ได้เลือกข้อมูลที่ต้องการ ")
        Else
            BeforeReport("", "")
            Dim rep = New FrmTOPSendServerView
            rep.KEEPID = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(" : "))
            rep.ShowDialog()

            loadkeep()
        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show("ยังไม่ได้เลือกข้อมูลที่ต้องการ ")
        Else
            ' The combo text must contain " : ". Otherwise IndexOf returns -1 and Substring
            ' throws.
            Dim DDDW As String = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(" : "))
            If MessageBox.Show("คุณต้องการลบข้อมูล TOP10 เข้าระบบเจ้ามือ " & DDDW & " ใช่หรือไม่ ?", "%", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Backslashes are escaped before quotes are doubled, so the value stays inside the
                ' MySQL string literal.
                Dim DDDW_SQL As String = Replace(Replace(DDDW, "\", "\\"), "'", "''")
                ' All four tables are cleared by the same ผู้ใช้ระบบ value, one statement each.
                connect("DELETE FROM `topsend` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `topcust` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `top` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `topkeep` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                loadkeep()
            End If
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Wait_For2 is set before closing so it already holds the cancel value when the form
        ' closes.
        Wait_For2 = "ยกเลิก"
        Me.Close()
    End Sub


    Private Sub DG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.Click

    End Sub

    ''' <summary>
    ''' Numbers column 0 in sequence. Rows whose column 1 is at least 10 characters, or null (the
    ''' Length call throws), are skipped and use no number. Example: a header at row 1 and data at
    ''' rows 2 and 3 are numbered 1 and 2.
    ''' </summary>
    Sub run_row()
        Dim iii As Integer = 0
        For i = 1 To DG.Rows.Count - 1
            Try
                Dim dd As String = DG(i, 1)
                If dd.Length < 10 Then

                    DG(i, 0) = i - iii
                Else
                    iii = iii + 1
                End If

            Catch ex As Exception
                iii = iii + 1

            End Try

        Next
    End Sub

    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        run_row()
    End Sub
End Class
