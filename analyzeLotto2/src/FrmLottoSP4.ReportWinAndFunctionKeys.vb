' Builds report rows from the local data tables and drives the function-key report screens of the
' main form. BeforeReportWin filters the rows of DataInDB2 into DataInReport by a mode string and
' an optional customer id. Each numbered button forwards to one of the F1 to F9 handlers. Each of
' F1 to F8 prepares data through BeforeReport with its own mode, then opens one entry form modally
' in search mode with the text of com_use. F9 instead runs all eight forms in print-only mode
' between PrintReport.PrintSumStart and PrintSumEnd, and tracks progress on FormWait.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Refills DataInReport from DataInDB2 for the given mode and customer. Only rows whose
    ''' ขายเจ้ามือ column is non-empty are considered, and an empty cust_id keeps all customers.
    ''' Each kept row is copied with its SL value as the lock field, so the mode decides which SL
    ''' values pass. A mode string that matches no branch, such as "x", leaves the table empty.
    ''' </summary>
    Public Sub BeforeReportWin(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' Cleared first so that repeated calls replace the previous result instead of appending to
        ' it.
        data_local.DataInReport.Rows.Clear()

        Dim CHECK_IS_LOCK As String = ""

        For i = 0 To LottoModule.data_local.DataInDB2.Rows.Count - 1
            ' This is the row's SL value. Every branch below compares it with fixed strings to
            ' decide whether the row is copied, and it is also stored in the new report row.
            CHECK_IS_LOCK = data_local.DataInDB2.Rows(i)("SL").ToString

            If data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString <> "" Then


                If cust_id <> "" Then
                    ' A non-empty cust_id keeps only rows whose ลูกค้าก๊วน column equals it
                    ' exactly. Other rows are skipped before any mode check.
                    If cust_id <> data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString Then
                        Continue For
                    End If
                End If


                ' An empty mode copies every remaining row, whatever its SL value.
                If MM = "" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
        data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
        data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
        data_local.DataInDB2.Rows(i)("กลับ").ToString,
        CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString,
        data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)
                ElseIf MM = "up2" Then

                    ' For up2, only rows whose SL is exactly up2 are copied.
                    If CHECK_IS_LOCK = "up2" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
      data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
      data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
      data_local.DataInDB2.Rows(i)("กลับ").ToString,
        CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)
                    End If

                ElseIf MM = "down3" Then


                    If CHECK_IS_LOCK = "down3" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
                       data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
                       data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
                       data_local.DataInDB2.Rows(i)("กลับ").ToString,
                       CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)
                    End If

                    If CHECK_IS_LOCK = "up2" And data_local.DataInDB2.Rows(i)("ยอดแทง").ToString = "ตรง" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
    data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
    data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
    data_local.DataInDB2.Rows(i)("กลับ").ToString,
      CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)

                    End If

                ElseIf MM = "top2" Then

                    ' For top2, only rows whose SL is exactly top2 are copied.
                    If CHECK_IS_LOCK = "top2" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
                       data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
                       data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
                       data_local.DataInDB2.Rows(i)("กลับ").ToString,
                  CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)

                    End If
                ElseIf MM = "top3" Then
                    ' Some modes accept more than one SL value. With top3, a row whose SL is up2
                    ' or top2 is copied, and a row whose SL is top3 is not.
                    If CHECK_IS_LOCK = "up2" Or CHECK_IS_LOCK = "top2" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
                     data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
                     data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
                     data_local.DataInDB2.Rows(i)("กลับ").ToString,
                  CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)

                    End If
                ElseIf MM = "up3" Then
                    ' For up3, rows whose SL is up2 or up3top are copied.
                    If CHECK_IS_LOCK = "up2" Or CHECK_IS_LOCK = "up3top" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
                       data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
                       data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
                       data_local.DataInDB2.Rows(i)("กลับ").ToString,
                    CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)

                    End If
                ElseIf MM = "down2" Then
                    ' For down2, rows whose SL is up2 or down3 are copied.
                    If CHECK_IS_LOCK = "up2" Or CHECK_IS_LOCK = "down3" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("ขายเจ้ามือ").ToString,
                    data_local.DataInDB2.Rows(i)("เลขแทง").ToString,
                    data_local.DataInDB2.Rows(i)("ยอดแทง").ToString,
                    data_local.DataInDB2.Rows(i)("กลับ").ToString,
                  CHECK_IS_LOCK, data_local.DataInDB2.Rows(i)("ลูกค้าก๊วน").ToString, data_local.DataInDB2.Rows(i)("สถานะ").ToString, data_local.DataInDB2.Rows(i)("up_down").ToString)

                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Buttons 3 to 10 and 19 each forward to one function-key handler. Nothing is passed for
    ''' sender and e, which those handlers do not read.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        F1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        F2_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        F3_Click(Nothing, Nothing)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        F4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        F5_Click(Nothing, Nothing)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        F6_Click(Nothing, Nothing)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        F7_Click(Nothing, Nothing)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        F8_Click(Nothing, Nothing)
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        F9_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Each of F1 to F8 prepares report data through BeforeReport with a mode string, then opens
    ''' one entry form modally in search mode and passes the text of com_use as GETCOM. The handler
    ''' returns only after that form closes.
    ''' </summary>
    Private Sub F1_Click(sender As Object, e As EventArgs) Handles F1.Click
        BeforeReport("up2", "")
        Dim buyFor3Element As New Frm2UP
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F2_Click(sender As Object, e As EventArgs) Handles F2.Click
        BeforeReport("up3", "")
        Dim buyFor3Element As New Frm3UP
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F3_Click(sender As Object, e As EventArgs) Handles F3.Click
        BeforeReport("down2", "")
        Dim buyFor3Element As New Frm2Down
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F4_Click(sender As Object, e As EventArgs) Handles F4.Click
        BeforeReport("down3", "")
        Dim buyFor3Element As New Frm3Down
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    ''' <summary>
    ''' F5 to F8 also clear Return3ตรง before preparing data. F7 uses the same up2 mode as F1, and
    ''' F8 the same down3 mode as F4, but they open the run forms instead.
    ''' </summary>
    Private Sub F5_Click(sender As Object, e As EventArgs) Handles F5.Click
        Return3ตรง.Clear()
        BeforeReport("top2", "")
        Dim buyFor3Element As New Frm2tod
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F6_Click(sender As Object, e As EventArgs) Handles F6.Click
        Return3ตรง.Clear()
        BeforeReport("top3", "")
        Dim buyFor3Element As New Frm3tod
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F7_Click(sender As Object, e As EventArgs) Handles F7.Click
        Return3ตรง.Clear()
        BeforeReport("up2", "")
        Dim buyFor3Element As New FrmRunUP
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F8_Click(sender As Object, e As EventArgs) Handles F8.Click
        Return3ตรง.Clear()
        BeforeReport("down3", "")
        Dim buyFor3Element As New FrmRunDown
        buyFor3Element.MODE = "ค้นหา"
        buyFor3Element.GETCOM = com_use.Text
        buyFor3Element.ShowDialog()
    End Sub

    Private Sub F9_Click(sender As Object, e As EventArgs) Handles F9.Click
        ' Shows the default instance of the selection form modally. When IS_OK is False after the
        ' dialog closes, nothing is prepared or printed.
        FormSelectReportType.ShowDialog()
        If FormSelectReportType.IS_OK = False Then Exit Sub

        ' Called with an empty mode and customer, once, before the eight forms run.
        BeforeReport("", "")

        ' FormWait is shown without blocking, so this handler keeps running. Its maximum of 8
        ' equals the number of forms below, with one step for each form that finishes.
        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        FormWait.ProgressBarX1.Maximum = 8
        ' Starts the combined print job. PrintSumEnd below ends it after all forms have run.
        PrintReport.PrintSumStart()


        ' Each form has its own Try. A failure skips only that form's progress step, so the batch
        ' still continues to the next type, and the warning at the end tells of it.
        Try
            Dim buyFor2TopVary As New Frm2UP
            buyFor2TopVary.MODE = "ค้นหา"
            buyFor2TopVary.GETCOM = com_use.Text
            ' PrintOnly is set on every form in this batch, while the single-form F handlers leave
            ' it unset.
            buyFor2TopVary.PrintOnly = True
            buyFor2TopVary.ShowDialog()
            ' Reached only when ShowDialog returns without throwing, so the bar value counts the
            ' forms that succeeded.
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try

        Try
            Dim buyFor2TopVary As New Frm2Down
            buyFor2TopVary.MODE = "ค้นหา"
            buyFor2TopVary.GETCOM = com_use.Text
            buyFor2TopVary.PrintOnly = True
            buyFor2TopVary.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try


        Try
            Dim buyFor3Element As New Frm3UP
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try

        Try
            Dim buyFor3Element As New Frm3Down
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch

        End Try


        Try
            Dim buyFor3Element As New Frm2tod
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        Try
            Dim buyFor3Element As New Frm3tod
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try
            Dim buyFor3Element As New FrmRunUP
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        Try
            Dim buyFor3Element As New FrmRunDown
            buyFor3Element.MODE = "ค้นหา"
            buyFor3Element.GETCOM = com_use.Text
            buyFor3Element.PrintOnly = True
            buyFor3Element.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        ' Read while FormWait is still open. For example, if Frm3UP throws, the value ends at 7 of
        ' 8 and the warning below appears; when all eight finish, it is 8 and no warning is shown.
        Dim allPrinted As Boolean = FormWait.ProgressBarX1.Value = FormWait.ProgressBarX1.Maximum
        FormWait.Close()
        ' Called whether or not every form succeeded, and passes on the Radio1 choice made in the
        ' selection dialog.
        PrintReport.PrintSumEnd(FormSelectReportType.Radio1.Checked)
        If Not allPrinted Then
            ' Shown once after printing, not once per failed form.
            MessageBox.Show("พิมพ์รายงานไม่ครบทุกประเภท", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

End Class
