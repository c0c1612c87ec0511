Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Opens FrmRunDown in ADD mode and saves its entries, plus the ReturnNUMBER rows, as one group
    ''' in Run_Down_temp and data_local. If the dialog leaves Return3ตรง empty, the handler returns
    ''' at once, so neither STATUSEND nor Last_runDown is touched.
    ''' </summary>
    Private Sub F8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F8.Click
        Return3ตรง.Clear()


        BeforeReport("0", "")
        Dim frm As New FrmRunDown
        frm.MODE = "ADD"
        frm.ShowDialog()
        If Return3ตรง.Count = 0 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Last_runDown = 0

        PanelEx3.Visible = True
        PanelEx3.Text = "กำลังตรวจสอบ... กรุณารอสักครู่"
        ' Any rows in STATUSEND are deleted before the new entries are written. An empty table is
        ' left alone.
        Dim ds As DataSet = connect("SELECT DATEPLAY FROM STATUSEND")
        If ds.Tables(0).Rows.Count > 0 Then
            connect("delete from STATUSEND ")
        End If


        ' The group number is one above the largest RED in Run_Down_temp, read as Decimal. Values
        ' 2 and 5 give 6, and an empty table gives 1. All rows of this save share that number.
        Dim Last_red As Integer = 0
        Dim ds_u As DataSet = connect("select * from Run_Down_temp")
        For a As Integer = 0 To ds_u.Tables(0).Rows.Count - 1
            Last_red = CInt(Math.Max(CDec(Last_red), CDec(ds_u.Tables(0).Rows(a)("RED"))))
        Next

        Last_red = Last_red + 1


        For i As Integer = 0 To ReturnNUMBER.Count - 1
            Dim DateAC As String = Format(Now, "11" + RANDOM_ALL())

            ' The placeholders are written {7} before {6}, so the seventh column gets "0" and the
            ' eighth gets the generated stamp. The number field is prefixed with 99, and the last
            ' column is always '1'.
            Dim sql1 As String = String.Format("insert into Run_Down_temp values ('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{6}','{8}','1')", ReturnNUMBER(i)(0), "99" & ReturnNUMBER(i)(1), "", "", "0", "0", DateAC, "0", Last_red)
            connect(sql1)
            ' The data_local row carries the same 99-prefixed value, group number and stamp as the
            ' database row.
            data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), "99" & ReturnNUMBER(i)(1), "", "", "0", "0", "0", Last_red, DateAC, "1", "0")
        Next



        For i As Integer = 0 To Return3ตรง.Count - 1
            Dim DateA As String = Format(Now, "11" + RANDOM_ALL())


            Dim sql As String = String.Format("insert into Run_Down_temp values ('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{6}','{8}','1')", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "0", "0", DateA, "0", Last_red)


            connect(sql)
            data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "0", "0", "0", Last_red, DateA, "1", "0")
        Next
        keychange = True
        loadcust()
        ' Unlike the F5 to F7 handlers, this one puts 0 in the entry box and sends Enter, instead
        ' of clearing the box and sending Down.
        TextBoxX1.Text = "0"
        TextBoxX1.Focus()
        System.Windows.Forms.SendKeys.SendWait("{Enter}")

        PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        PanelEx3.Visible = False

        Clear3TOD()
        SUM()
        LOADแผ่น()

    End Sub

    ''' <summary>
    ''' Prints all eight report kinds in turn by opening each entry form in ADD mode with PrintOnly
    ''' set. This happens only after the user confirms a report type in FormSelectReportType; if no
    ''' type is confirmed, nothing is printed.
    ''' </summary>
    Private Sub F9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F9.Click
        FormSelectReportType.ShowDialog()
        If FormSelectReportType.IS_OK = False Then
            Exit Sub
        End If



        BeforeReport("", "")

        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        ' The maximum matches the eight forms below. Each form that closes without an exception
        ' adds one step.
        FormWait.ProgressBarX1.Maximum = 8
        PrintSumStart()
        ' Each form has its own Try with an empty Catch. A failure in one form skips only that
        ' form's progress step, and the remaining forms still print.
        Try
            Dim frm As New Frm2UP
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try
        Try
            Dim frm As New Frm2Down
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try
        Try
            Dim frm As New Frm3UP
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try
        Try
            Dim frm As New Frm3Down
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try
        Try
            Dim frm As New Frm2tod
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try
            Dim frm As New Frm3tod
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        Try
            Dim frm As New FrmRunUP
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try
            Dim frm As New FrmRunDown
            frm.MODE = "ADD"
            frm.PrintOnly = True
            frm.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try


        ' A missed step leaves Value below 8, and that is how a failed form is detected. For
        ' example, one exception leaves 7, so the warning below is shown after PrintSumEnd.
        Dim allPrinted As Boolean = FormWait.ProgressBarX1.Value = FormWait.ProgressBarX1.Maximum
        FormWait.Close()

        ' PrintSumEnd runs after the wait form closes, whether or not every form printed.
        PrintSumEnd(FormSelectReportType.Radio1.Checked)
        If Not allPrinted Then
            MessageBox.Show("พิมพ์รายงานไม่ครบทุกประเภท", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
    ''' <summary>
    ''' SF1 to SF8 each open one entry form in EDIT mode after calling BeforeReport with a label.
    ''' Unlike F5 to F8, they save nothing here and do not touch Return3ตรง.
    ''' </summary>
    Private Sub SF1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF1.Click
        BeforeReport("2 บน[F1]", "")

        Dim frm As New Frm2UP
        frm.MODE = "EDIT"
        frm.ShowDialog()

    End Sub

    Private Sub SF2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF2.Click

        BeforeReport("3 บน[F2]", "")

        Dim frm As New Frm3UP
        frm.MODE = "EDIT"
        frm.ShowDialog()

    End Sub

    Private Sub SF3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF3.Click

        BeforeReport("2 ล่าง[F3]", "")

        Dim frm As New Frm2Down
        frm.MODE = "EDIT"
        frm.ShowDialog()

    End Sub

    Private Sub SF4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF4.Click

        BeforeReport("0", "")

        Dim frm As New Frm3Down
        frm.MODE = "EDIT"
        frm.ShowDialog()
    End Sub

    Private Sub SF5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF5.Click


        BeforeReport("2 โต๊ด[F5]", "")

        Dim frm As New Frm2tod
        frm.MODE = "EDIT"
        frm.ShowDialog()

    End Sub

    Private Sub SF6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF6.Click


        BeforeReport("3 โต๊ด[F6]", "")

        Dim frm As New Frm3tod
        frm.MODE = "EDIT"
        frm.ShowDialog()
    End Sub

    Private Sub SF7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF7.Click

        BeforeReport("2 บน[F1]", "")

        Dim frm As New FrmRunUP
        frm.MODE = "EDIT"
        frm.ShowDialog()
    End Sub

    Private Sub SF8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF8.Click
        BeforeReport("0", "")

        Dim frm As New FrmRunDown
        frm.MODE = "EDIT"
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' This runs the same sequence as F9_Click but with each form in EDIT mode and without Try
    ''' blocks. An exception from any form ends the handler before FormWait is closed or PrintSumEnd
    ''' runs.
    ''' </summary>
    Private Sub SF9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF9.Click

        FormSelectReportType.ShowDialog()
        If FormSelectReportType.IS_OK = False Then
            Exit Sub
        End If

        BeforeReport("", "")

        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        FormWait.ProgressBarX1.Maximum = 8
        PrintSumStart()
        Dim frm As New Frm2UP
        frm.MODE = "EDIT"
        frm.PrintOnly = True
        frm.ShowDialog()

        FormWait.ProgressBarX1.Value += 1

        Dim frm2 As New Frm2Down
        frm2.MODE = "EDIT"
        frm2.PrintOnly = True
        frm2.ShowDialog()
        FormWait.ProgressBarX1.Value += 1

        Dim frm3 As New Frm3UP
        frm3.MODE = "EDIT"
        frm3.PrintOnly = True
        frm3.ShowDialog()
        FormWait.ProgressBarX1.Value += 1
        Dim frm4 As New Frm3Down
        frm4.MODE = "EDIT"
        frm4.PrintOnly = True
        frm4.ShowDialog()
        FormWait.ProgressBarX1.Value += 1

        Dim frm5 As New Frm2tod
        frm5.MODE = "EDIT"
        frm5.PrintOnly = True
        frm5.ShowDialog()
        FormWait.ProgressBarX1.Value += 1


        Dim frm6 As New Frm3tod
        frm6.MODE = "EDIT"
        frm6.PrintOnly = True
        frm6.ShowDialog()
        FormWait.ProgressBarX1.Value += 1


        Dim frm7 As New FrmRunUP
        frm7.MODE = "EDIT"
        frm7.PrintOnly = True
        frm7.ShowDialog()
        FormWait.ProgressBarX1.Value += 1


        Dim frm8 As New FrmRunDown
        frm8.MODE = "EDIT"
        frm8.PrintOnly = True
        frm8.ShowDialog()
        FormWait.ProgressBarX1.Value += 1

        FormWait.Close()

        PrintSumEnd(FormSelectReportType.Radio1.Checked)
    End Sub

    ''' <summary>
    ''' CheckAutoConvert runs before the report is prepared. FrmTOP is shown with ButtonX1 visible
    ''' and ButtonX6 hidden, and returnตัดยอด is reset to 0 once the form closes.
    ''' </summary>
    Private Sub ยอดรวมอนดบสงสดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมอนดบสงสดToolStripMenuItem.Click
        CheckAutoConvert()
        BeforeReport("", "")

        Dim frm As New FrmTOP
        frm.ButtonX1.Visible = True
        frm.ButtonX6.Visible = False
        frm.ShowDialog()
        returnตัดยอด = 0
    End Sub

    Private Sub ยอดรวมสงออกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมสงออกToolStripMenuItem.Click
        ' A non-empty result names an earlier cut that has not been checked. The user must confirm
        ' to go on, and No is the default button.
        Dim Last_run As String = ตรวจสอบยอดตัดงวดเก่า()

        If Last_run <> "" Then
            If MessageBox.Show("ยอดตัดงวด" & Last_run & "ยังไม่ได้ตรวจสอบ ต้องการดำเนินการต่อหรือไม่", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' StartThreadBackup is started before the export window opens, and loadkeep runs after
        ' that window closes.
        StartThreadBackup()
        CheckAutoConvert()
        BeforeReport("", "")
        Dim frm As New FrmTOPSendServer
        frm.ShowDialog()
        loadkeep()
    End Sub

    Private Sub ตงคาหวกระดาษToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตงคาหวกระดาษToolStripMenuItem.Click
        FrmSettingsHead.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the main menu's drop-down from a button.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เมนToolStripMenuItem.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Reuses the top-totals menu handler. That handler reads neither argument, so passing Nothing
    ''' for both has no effect on it.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
