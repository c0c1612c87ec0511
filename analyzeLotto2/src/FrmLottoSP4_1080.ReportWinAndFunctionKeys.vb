' Builds the win report table and connects the form's function keys to the entry dialogs for each
' report kind. BeforeReportWin copies rows from data_local.DataInDB2 into data_local.DataInReport,
' filtered by an optional customer id and a report kind. Each handler from F1 to F8 first prepares
' the report data through BeforeReport with one kind, then opens a modal dialog in "คีย์หน้า" mode
' and passes it the text of com_use. Button3 to Button10 and Button19 only forward to F1 to F9. F9
' runs all eight dialogs in print-only mode between PrintReport.PrintSumStart and PrintSumEnd, and
' counts the ones that finish on a progress bar.
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The report kinds of BeforeReport, as FrmLottoSP4's Constants names them.
    Private Const Return2โต As String = Constants.M4
    Private Const Return3บน As String = Constants.M3
    Private Const Return3ล่าง As String = Constants.L61
    Private Const ReturnVariable2 As String = Constants.L72
    Private Const ReturnVariable1 As String = Constants.L62
    Private Const Return2ล่าง As String = Constants.L71
    Private Const Return2Variable As String = Constants.M2

    ''' <summary>
    ''' Fills DataInReport with the DataInDB2 rows whose play kind in column "การเล่น" (MN) belongs
    ''' to kind MM. Rows for other customers are left out when cust_id is given. Each added row
    ''' copies s, NUM, TYPEA, UNIT, the play kind, cust_id, r and c in that order. If MM matches
    ''' none of the seven constants, every row falls through the ElseIf chain and the report stays
    ''' empty.
    ''' </summary>
    Public Sub BeforeReportWin(Optional MM As String = "", Optional cust_id As String = "")
        ' Clearing first means each call replaces the earlier result instead of adding to it.
        data_local.DataInReport.Rows.Clear()

        Dim MN As String = ""
        For i = 0 To data_local.DataInDB2.Rows.Count - 1
            MN = data_local.DataInDB2.Rows(i)("การเล่น").ToString
            ' A row with an empty "s" value is skipped in every mode, even when MM is empty.
            If data_local.DataInDB2.Rows(i)("s").ToString = "" Then

            ElseIf cust_id <> "" AndAlso cust_id <> data_local.DataInDB2.Rows(i)("cust_id").ToString Then

            Else
                ' With no kind given, every row that passed the two checks above is copied,
                ' whatever its play kind.
                If MM = "" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                ElseIf MM = Return2โต Then
                    If MN = Return2โต Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                ElseIf MM = Return3บน Then
                    If MN = Return3บน Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                    ' This is a separate If, not an ElseIf, so in Return3บน mode the rows of kind
                    ' Return2โต whose TYPEA is exactly " ตัวเดียว" are added as well. The
                    ' comparison includes the leading space, so a TYPEA value without that space
                    ' does not match.
                    If MN = Return2โต And data_local.DataInDB2.Rows(i)("TYPEA").ToString = " ตัวเดียว" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                ElseIf MM = Return3ล่าง Then
                    If MN = Return3ล่าง Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                ElseIf MM = ReturnVariable1 Then
                    ' Example: with MM = ReturnVariable1 and cust_id empty, a row of kind
                    ' Return2โต with a non-empty s is added, while a row of kind Return3บน is
                    ' skipped.
                    If MN = Return2โต Or MN = Return3ล่าง Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                ElseIf MM = Return2ล่าง Then
                    ' In Return2ล่าง mode the rows taken are those of kinds Return2โต and
                    ' ReturnVariable2, not rows of kind Return2ล่าง itself.
                    If MN = Return2โต Or MN = ReturnVariable2 Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                ElseIf MM = Return2Variable Then
                    ' In Return2Variable mode the rows taken are those of kinds Return2โต and
                    ' Return3บน.
                    If MN = Return2โต Or MN = Return3บน Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("s").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("TYPEA").ToString, data_local.DataInDB2.Rows(i)("UNIT").ToString, MN, data_local.DataInDB2.Rows(i)("cust_id").ToString, data_local.DataInDB2.Rows(i)("r").ToString, data_local.DataInDB2.Rows(i)("c").ToString)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each on-screen button calls the matching F handler with Nothing for both arguments. The F
    ''' handlers never read sender or e, so a button click acts the same as pressing the function
    ''' key.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        F1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        F2_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        F3_Click(Nothing, Nothing)
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        F4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        F5_Click(Nothing, Nothing)
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        F6_Click(Nothing, Nothing)
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        F7_Click(Nothing, Nothing)
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        F8_Click(Nothing, Nothing)
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        F9_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Each F handler prepares the report data with one kind and then blocks on its dialog until
    ''' the user closes it. The dialog gets the current com_use text through GETCOM.
    ''' </summary>
    Private Sub F1_Click(sender As System.Object, e As System.EventArgs) Handles F1.Click
        BeforeReport(Return2โต, "")
        Dim o As New Frm2UP
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()

    End Sub

    Private Sub F2_Click(sender As System.Object, e As System.EventArgs) Handles F2.Click
        BeforeReport(Return2ล่าง, "")
        Dim o As New Frm3UP
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()

    End Sub

    Private Sub F3_Click(sender As System.Object, e As System.EventArgs) Handles F3.Click
        BeforeReport(Return2Variable, "")
        Dim o As New Frm2Down
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()

    End Sub

    Private Sub F4_Click(sender As System.Object, e As System.EventArgs) Handles F4.Click
        BeforeReport(Return3บน, "")
        Dim o As New Frm3Down
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()

    End Sub

    Private Sub F5_Click(sender As System.Object, e As System.EventArgs) Handles F5.Click
        ' F5 to F8 clear Return3ตรง before preparing the report, and F1 to F4 do not. Any data
        ' those dialogs read from Return3ตรง therefore starts empty for them.
        Return3ตรง.Clear()
        BeforeReport(Return3ล่าง, "")
        Dim o As New Frm2tod
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()
    End Sub

    Private Sub F6_Click(sender As System.Object, e As System.EventArgs) Handles F6.Click
        Return3ตรง.Clear()
        BeforeReport(ReturnVariable1, "")
        Dim o As New Frm3tod
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()
    End Sub

    Private Sub F7_Click(sender As System.Object, e As System.EventArgs) Handles F7.Click
        Return3ตรง.Clear()
        BeforeReport(Return2โต, "")
        Dim o As New FrmRunUP
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()
    End Sub

    Private Sub F8_Click(sender As System.Object, e As System.EventArgs) Handles F8.Click
        Return3ตรง.Clear()
        BeforeReport(Return3บน, "")
        Dim o As New FrmRunDown
        o.MODE = "คีย์หน้า"
        o.GETCOM = com_use.Text
        o.ShowDialog()
    End Sub

    Private Sub F9_Click(sender As System.Object, e As System.EventArgs) Handles F9.Click

        ' The selection form is shown as a modal default instance. If the user does not confirm
        ' it, nothing is prepared or printed.
        FormSelectReportType.ShowDialog()
        If Not FormSelectReportType.IS_OK Then
            Exit Sub
        End If

        ' With an empty kind and no customer, the report data is prepared once for all eight
        ' print-only dialogs below.
        BeforeReport("", "")

        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        ' The maximum of 8 matches the eight dialogs run below. Each one that finishes moves the
        ' bar by one step.
        FormWait.ProgressBarX1.Maximum = 8
        ' PrintSumStart comes before the first dialog, and PrintSumEnd comes after the last one,
        ' so all eight print-only runs fall between the two calls.
        PrintReport.PrintSumStart()

        ' Each dialog runs in its own Try block, so an exception in one is dropped and the
        ' remaining dialogs still run. The progress step comes after ShowDialog, so a dialog that
        ' throws adds no step.
        Try
            Dim Frm1 As New Frm2UP
            Frm1.MODE = "คีย์หน้า"
            Frm1.GETCOM = com_use.Text
            Frm1.PrintOnly = True
            ' PrintOnly is set before ShowDialog, so the dialog runs in print-only mode rather
            ' than for entry.
            Frm1.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try

            Dim Frm2 As New Frm2Down
            Frm2.MODE = "คีย์หน้า"
            Frm2.GETCOM = com_use.Text
            Frm2.PrintOnly = True
            Frm2.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try

            Dim Frm3 As New Frm3UP

            Frm3.MODE = "คีย์หน้า"
            Frm3.GETCOM = com_use.Text
            Frm3.PrintOnly = True
            Frm3.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try

            Dim Frm4 As New Frm3Down
            Frm4.MODE = "คีย์หน้า"
            Frm4.GETCOM = com_use.Text
            Frm4.PrintOnly = True
            Frm4.ShowDialog()
            FormWait.ProgressBarX1.Value += 1

        Catch ex As Exception

        End Try
        Try

            Dim F As New Frm2tod
            F.MODE = "คีย์หน้า"
            F.GETCOM = com_use.Text
            F.PrintOnly = True
            F.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try

            Dim F2 As New Frm3tod

            F2.MODE = "คีย์หน้า"
            F2.GETCOM = com_use.Text
            F2.PrintOnly = True
            F2.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        Try

            Dim F5 As New FrmRunUP

            F5.MODE = "คีย์หน้า"
            F5.GETCOM = com_use.Text
            F5.PrintOnly = True
            F5.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try
        Try

            Dim F6 As New FrmRunDown

            F6.MODE = "คีย์หน้า"
            F6.GETCOM = com_use.Text
            F6.PrintOnly = True
            F6.ShowDialog()
            FormWait.ProgressBarX1.Value += 1
        Catch ex As Exception

        End Try

        ' A full count means all eight dialogs returned without an exception. For example, if only
        ' Frm2tod throws, Value ends at 7 and allPrinted is False.
        Dim allPrinted As Boolean = FormWait.ProgressBarX1.Value = FormWait.ProgressBarX1.Maximum
        ' The wait form is closed before PrintSumEnd runs, so it is not left on screen during that
        ' final call.
        FormWait.Close()
        ' The state of Radio1 on the selection form is passed to PrintSumEnd.
        PrintReport.PrintSumEnd(FormSelectReportType.Radio1.Checked)
        ' The warning is shown only after the summary has been ended, so a partial run still goes
        ' through PrintSumEnd.
        If Not allPrinted Then
            MessageBox.Show("พิมพ์รายงานไม่ครบทุกประเภท", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

End Class
