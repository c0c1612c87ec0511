' Cuts and sends the tod bet totals for one draw. One method handles the two-digit rows in L2tod
' and the other the three-digit rows in L3tod, and both follow the same steps. Each asks
' Formถามส่งออก for options, can scale every amount by a chosen percentage, then writes the rows,
' the ListViewBefore and ListViewAfter rows and the customer link under one id from get_id. The
' checked report option decides how the batch is output, and the source list and its total box are
' reset afterwards. The dialog must be shown before its IS_CUT, percentage and report fields are
' read.
Imports System.Data.SqlClient
Imports System.IO.StreamWriter
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles the two-digit tod list; nothing is stored or sent unless the dialog closes with
    ''' IS_CUT set.
    ''' </summary>
    Public Sub ตัดยอด2โต๊ด()

        'ปัดยอดเหรอก่อนส่ง
        If T1.Text = "" And TRUN.Text = "" Then
            ' Stops when both T1 and TRUN are empty, so a batch is never saved without a selected
            ' draw.
            MessageBox.Show("กรุณาเลือกสลาก!", "แ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Report options 1 and 3 are disabled and Label_cut is set to "2t" before the modal dialog
        ' opens; ShowDialog blocks, so the fields read after it hold the user's choices.
        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.Label_cut.Text = "2t"
        Formถามส่งออก.ShowDialog()
        Dim STRดำ As String
        STRดำ = Formถามส่งออก.Comboแบ่งยอด.Text
        ' The date is kept as text with the day first, then the month, then the four-digit year,
        ' and the same value goes into every kept row of this batch.
        Dim Mydate As String = Format(DateTime.Now, "dd/MM/yyyy")

        If Formถามส่งออก.IS_CUT Then

            'ตัดยอดดำก่อน
            PanelEx1.Visible = True
            ' One id is taken here and passed to every insert and export below, which ties the
            ' kept rows, the before/after rows and the customer record together.
            Dim vid As String = get_id("TXBORG", "ii")
            Dim vttd As String
            If Formถามส่งออก.ComboBoxPer.Text <> "100%" Then
                vttd = "ตัดยอด" & Formถามส่งออก.ComboBoxPer.Text & "%"
            End If

            ' When the percentage is "100%", vttd stays Nothing and concatenates as an empty
            ' string, so the log line carries no cut suffix.
            LOG("Lotto2_" & Formถามส่งออก.Label_cut.Text & "_id>>" & vid & "" & vttd, True)

            PanelEx1.Text = "ดำ"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = L2tod.Items.Count
            If Formถามส่งออก.ComboBoxPer.Text <> "100%" Then

                ' The combo text is converted to an integer percentage and used for every row.
                Dim ddd As Integer = Formถามส่งออก.ComboBoxPer.Text
                Dim ee As Decimal
                Dim ประมาณการลูกค้า As Integer
                For ประมาณการลูกค้า = 0 To Me.L2tod.Items.Count - 1


                    If Me.L2tod.Items(ประมาณการลูกค้า).SubItems(1).Text <> "" Then

                        ee = Me.L2tod.Items(ประมาณการลูกค้า).SubItems(1).Text
                        ' Each non-empty amount is scaled and rounded up. For example, 15 at 70
                        ' gives 15 * 70 / 100 = 10.5, which is stored as 11. Empty amounts are
                        ' left unchanged.
                        Me.L2tod.Items(ประมาณการลูกค้า).SubItems(1).Text = Math.Ceiling(CDec(ee) * ddd / 100)

                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            ' With IS_ปัดเลข set, the same rounded value is passed through
                            ' ปัดเลขส่งออก, and its result overwrites the value just written.
                            Me.L2tod.Items(ประมาณการลูกค้า).SubItems(1).Text = ปัดเลขส่งออก(Math.Ceiling(CDec(ee) * ddd / 100))
                        End If

                    End If
                Next
                ' SumALLonly runs once, after every amount has changed, and only when scaling took
                ' place.
                SumALLonly()

            End If

            Dim i As Integer
            For i = 0 To Me.L2tod.Items.Count - 1

                ' The "*" mark is stripped from the number before saving. Two-digit rows are
                ' stored under the type "2t".
                INSERT_KEEP(vid, "2t", Me.L2tod.Items(i).SubItems(0).Text.Replace("*", ""), Me.L2tod.Items(i).SubItems(1).Text, STRดำ, Mydate)
                ' The guard keeps the bar from passing its Maximum, which was set to the row
                ' count.
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1

            Next

            PanelEx1.Text = "ก่อนกระจาย"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = ListViewBefore.Items.Count
            ' The before and after rows are saved under the same id, then cleared so they are not
            ' saved again with the next batch.
            For j = 0 To Me.ListViewBefore.Items.Count - 1
                INSERT_ก่อนกระจาย(vid, ListViewBefore.Items(j).SubItems(0).Text, ListViewBefore.Items(j).SubItems(1).Text, ListViewBefore.Items(j).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            'เคลีย
            ListViewBefore.Items.Clear()


            PanelEx1.Text = "หลังกระจาย"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For ik = 0 To Me.ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(vid, ListViewAfter.Items(ik).SubItems(0).Text, ListViewAfter.Items(ik).SubItems(1).Text, ListViewAfter.Items(ik).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            'เคลีย
            ListViewAfter.Items.Clear()


            INSERT_CUST(vid) 'บันทึกความสัมพันธ์ชื่อลูกค้ากับหมายเลขฐาน
            PanelEx1.Visible = False

            ' Only the first checked option from REPORT5 to REPORT8 is used; when none is checked,
            ' พิมพ์ต่อตัว handles the batch.
            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("2t")
            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("2t", vid)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("2t", vid)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("2t", vid)
            Else
                พิมพ์ต่อตัว("2t")
            End If

            ' Clearing comes after the output step, so the rows are still in L2tod while that step
            ' runs.
            L2tod.Items.Clear()
            T2tod.Text = 0

        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as ตัดยอด2โต๊ด, but reads L3tod, tags every stored row and report
    ''' with "3t" and resets T3tod at the end.
    ''' </summary>
    Public Sub ตัดยอด3โต๊ด()
        'ปัดยอดเหรอก่อนส่ง
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show("กรุณาเลือกสลาก!", "แ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.Label_cut.Text = "3t"
        Formถามส่งออก.ShowDialog()
        Dim STRดำ As String
        STRดำ = Formถามส่งออก.Comboแบ่งยอด.Text
        Dim Mydate As String = Format(DateTime.Now, "dd/MM/yyyy")

        If Formถามส่งออก.IS_CUT Then

            'ตัดยอดดำก่อน
            PanelEx1.Visible = True
            Dim vid As String = get_id("TXBORG", "ii")
            Dim vttd As String
            If Formถามส่งออก.ComboBoxPer.Text <> "100%" Then
                vttd = "ตัดยอด" & Formถามส่งออก.ComboBoxPer.Text & "%"
            End If

            LOG("Lotto2_" & Formถามส่งออก.Label_cut.Text & "_id>>" & vid & "" & vttd, True)

            PanelEx1.Text = "ดำ"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = L3tod.Items.Count
            If Formถามส่งออก.ComboBoxPer.Text <> "100%" Then

                Dim ddd As Integer = Formถามส่งออก.ComboBoxPer.Text
                Dim ee As Decimal
                Dim ประมาณการลูกค้า As Integer
                For ประมาณการลูกค้า = 0 To Me.L3tod.Items.Count - 1


                    If Me.L3tod.Items(ประมาณการลูกค้า).SubItems(1).Text <> "" Then

                        ee = Me.L3tod.Items(ประมาณการลูกค้า).SubItems(1).Text
                        ' Uses the same rounding as the two-digit case: 7 at 50 gives 3.5, which
                        ' is stored as 4.
                        Me.L3tod.Items(ประมาณการลูกค้า).SubItems(1).Text = Math.Ceiling(CDec(ee) * ddd / 100)

                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            Me.L3tod.Items(ประมาณการลูกค้า).SubItems(1).Text = ปัดเลขส่งออก(Math.Ceiling(CDec(ee) * ddd / 100))
                        End If

                    End If
                Next
                SumALLonly()

            End If

            Dim i As Integer
            For i = 0 To Me.L3tod.Items.Count - 1

                ' The "*" mark is stripped from each number before saving, as with the two-digit
                ' rows.
                INSERT_KEEP(vid, "3t", Me.L3tod.Items(i).SubItems(0).Text.Replace("*", ""), Me.L3tod.Items(i).SubItems(1).Text, STRดำ, Mydate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1

            Next

            PanelEx1.Text = "ก่อนกระจาย"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = ListViewBefore.Items.Count
            For j = 0 To Me.ListViewBefore.Items.Count - 1
                INSERT_ก่อนกระจาย(vid, ListViewBefore.Items(j).SubItems(0).Text, ListViewBefore.Items(j).SubItems(1).Text, ListViewBefore.Items(j).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            'เคลีย
            ListViewBefore.Items.Clear()


            PanelEx1.Text = "หลังกระจาย"
            ProgressBarX1.Value = 0
            Me.ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For ik = 0 To Me.ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(vid, ListViewAfter.Items(ik).SubItems(0).Text, ListViewAfter.Items(ik).SubItems(1).Text, ListViewAfter.Items(ik).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            'เคลีย
            ListViewAfter.Items.Clear()


            ' INSERT_CUST receives the batch id only after all rows have been written.
            INSERT_CUST(vid) 'บันทึกความสัมพันธ์ชื่อลูกค้ากับหมายเลขฐาน
            PanelEx1.Visible = False

            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("3t")
            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("3t", vid)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("3t", vid)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("3t", vid)
            Else
                พิมพ์ต่อตัว("3t")
            End If


            ' The three-digit list and its total are reset only when the cut was confirmed; if the
            ' dialog is cancelled, both are left as they were.
            L3tod.Items.Clear()
            T3tod.Text = 0
        End If

    End Sub
End Class
