' Builds report rows from the records already loaded into data_local and opens modal report forms
' over them. BeforeReportWin empties DataInReport, then copies rows from DataInDB2 that pass a
' lot-number check, an optional customer filter and a MODE filter chosen by its MM argument. The
' F1 to F8 handlers each call BeforeReport first, so the report data is filled before a report
' form is created, given a caption built from com_use, and shown with ShowDialog. Clear3TOD edits
' cells of DG in place, using section rows to decide which later rows it changes.
Imports System.Data.OleDb
Imports System.IO.File
Imports Microsoft.Win32
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.GenCode


Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Both arguments default to "", which turns that filter off. With no arguments, every
    ''' DataInDB2 row that has a LOT_NO is copied. If MM matches none of the values tested below,
    ''' the report stays empty. Each copied row keeps the column order LOT_NO, CHKKEY, NUM, MMBET,
    ''' MODE, CUST_ID, CUST_USE, CUST_ADD.
    ''' </summary>
    Public Sub BeforeReportWin(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' The report is rebuilt from scratch on each call, so rows from an earlier filter never
        ' carry over.
        data_local.DataInReport.Rows.Clear()
        Dim chk_MODE As String = ""
        For i = 0 To data_local.DataInDB2.Rows.Count - 1
            chk_MODE = data_local.DataInDB2.Rows(i)("MODE").ToString
            ' Rows with an empty LOT_NO are left out under every filter.
            If data_local.DataInDB2.Rows(i)("LOT_NO").ToString() <> "" Then
                If cust_id <> "" Then
                    ' The customer filter is an exact string match against CUST_ID, applied before
                    ' the MODE filter.
                    If cust_id <> data_local.DataInDB2.Rows(i)("CUST_ID").ToString Then Continue For
                End If
                If MM = "" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                ElseIf MM = "ตอง" Then
                    If chk_MODE = "ตอง" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                ElseIf MM = "ปี่" Then
                    If chk_MODE = "ปี่" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                    ' Under the "ปี่" filter, a "ตอง" row is also copied when its NUM is exactly
                    ' "สองตัวหลัง". The two tests above cannot both be true for one row, so no row
                    ' is added twice.
                    If chk_MODE = "ตอง" And data_local.DataInDB2.Rows(i)("NUM").ToString = "สองตัวหลัง" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                ElseIf MM = "ตุว" Then
                    If chk_MODE = "ตุว" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                ElseIf MM = "ตอง(หน้า)" Then
                    ' This filter and the next two accept two MODE values each. For example, MM =
                    ' "ตอง(หน้า)" copies rows whose MODE is "ตอง" or "ตุว" and drops rows of any
                    ' other MODE.
                    If chk_MODE = "ตอง" Or chk_MODE = "ตุว" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                ElseIf MM = "ตอง(หลัง)" Then
                    If chk_MODE = "ตอง" Or chk_MODE = "เต็ง" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                ElseIf MM = "ตอง/ปี่" Then
                    If chk_MODE = "ตอง" Or chk_MODE = "ปี่" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB2.Rows(i)("LOT_NO").ToString, data_local.DataInDB2.Rows(i)("CHKKEY").ToString, data_local.DataInDB2.Rows(i)("NUM").ToString, data_local.DataInDB2.Rows(i)("MMBET").ToString, chk_MODE, data_local.DataInDB2.Rows(i)("CUST_ID").ToString, data_local.DataInDB2.Rows(i)("CUST_USE").ToString, data_local.DataInDB2.Rows(i)("CUST_ADD").ToString)
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Passing Nothing for both arguments is harmless, because F1_Click reads neither of them.
        F1_Click(Nothing, Nothing)
    End Sub


    Private Sub F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The report data must be filled before the form is constructed and shown. The caption
        ' here is set directly on the form's Label1, while the F1 to F7 handlers pass their
        ' caption through MODE_TEXT.
        BeforeReport("ตอง", "")
        Dim frm As New FrmTOP_laos
        frm.Label1.Text = "รายการแทงของ : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub

    Private Sub F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm4UP
        ' MODE is set to "2" before ShowDialog, so the form has it when it opens. F2 to F7 follow
        ' the same pattern with a different form class.
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub

    Private Sub F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm2Back
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub
    Private Sub F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm2Front
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub
    Private Sub F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm3Back
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub
    Private Sub F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm3Backtod
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub
    Private Sub F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm3Front
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub

    Private Sub F7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("ตอง", "")
        Dim frm As New Frm4tod
        frm.MODE = "2"
        frm.MODE_TEXT = "รายการแทงของ  : " & com_use.Text & ","
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Goes through DG from row 1 down, keeping the most recent section value in T_MODEl between
    ''' rows. Rows that come before the first recognised section row are never changed, because
    ''' T_MODEl is still "" for them.
    ''' </summary>
    Public Sub Clear3TOD()
        Dim T_MODEl As String = ""
        For I As Integer = 1 To DG.Rows.Count - 1
            ' A row whose column 1 equals UP, DOWN, TOD or GROUP only sets the section and is not
            ' itself edited.
            If DG(I, 1) = UP Then
                T_MODEl = "ตอง"
            ElseIf DG(I, 1) = DOWN Then
                T_MODEl = "ปี่"
            ElseIf DG(I, 1) = TOD Then
                T_MODEl = "ตุว"
            ElseIf DG(I, 1) = GROUP Then
                T_MODEl = "เต็ง"
            ElseIf DG(I, 1) = "" Then
                ' A blank column 1 skips the row but keeps the current section in force for the
                ' rows after it.
                Continue For
            Else
                If T_MODEl = "ตอง" Then
                    ' Column 4 is checked for a value before CStr is applied to it, so rows with
                    ' nothing there are skipped.
                    If DG(I, 4) <> Nothing Then
                        ' For example, in the "ตอง" section a row with "123" in column 1 and
                        ' "เต็ง" in column 4 has column 5 set to 0. A row with "12" in column 1 is
                        ' left alone, because its length is 2.
                        If CStr(DG(I, 4)).ToUpper = "เต็ง" And CStr(DG(I, 1)).Length = 3 Then
                            DG(I, 5) = 0
                        End If
                    End If
                ElseIf T_MODEl = "ตุว" Then
                    ' In the "ตุว" section, any three-character entry has column 3 zeroed,
                    ' whatever column 4 holds.
                    If CStr(DG(I, 1)).Length = 3 Then
                        DG(I, 3) = 0
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each click flips Panel3 between visible and hidden.
    ''' </summary>
    Private Sub F10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Panel3.Visible = False Then
            Panel3.Visible = True
        Else
            Panel3.Visible = False
        End If

    End Sub

End Class
