' Exports per-row image files and prints invoices for the rows of DataGridView1 whose column 5 or
' column 6 holds text. Each exported row's ID and name (columns 1 and 2) go into the shared F5_ID
' and F5_NAME fields just before the matching form or print routine runs, so that assignment must
' come first. The two export handlers write one PNG per qualifying row into a folder the user
' picks. The two print handlers send all qualifying IDs to Print_INV in a single call.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonX13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ' Cancelling the folder dialog ends the export before any query or form runs.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Return

        ' The outer select always returns one row. If tb_head is empty, the subquery gives NULL,
        ' and DBNull.ToString yields an empty header name.
        Dim tablecus As DataSet = connect("select  (select top 1 pic from tb_head) PIC")
        Dim HeaderName As String = ""
        If tablecus.Tables(0).Rows.Count <> 0 Then HeaderName = tablecus.Tables(0).Rows(0)("PIC").ToString

        For i As Integer = 0 To (DataGridView1.Rows.Count - 1)
            ' CStr turns an empty cell into an empty string, so such rows are skipped. Or does not
            ' short-circuit, so both cells are always read.
            If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                F5_ID = DataGridView1.Rows(i).Cells(1).Value
                F5_NAME = DataGridView1.Rows(i).Cells(2).Value
                If Formถามปะหน้า.แบบเก่า.Checked = True Then
                    Dim F As New FrmLottoMainF5
                    ' The target path is the chosen folder, the sanitized prefix plus ID and name,
                    ' and ".png". For example, ID 7 with name A becomes folder\<prefix>7 - A.png.
                    F.isscreenShort = FolderBrowserDialog1.SelectedPath & "\" & SanitizeFileName("ใบปะหน้า" + CStr(F5_ID) + " - " + F5_NAME, "") & ".png"
                    ' ShowDialog is modal, so rows are exported one after another, and each form
                    ' is disposed before the next is created.
                    F.ShowDialog()
                    F.Dispose()

                Else
                    Dim F As New FrmLottoMainF5_NEW
                    F.isscreenShort = FolderBrowserDialog1.SelectedPath & "\" & SanitizeFileName("ใบปะหน้า" + CStr(F5_ID) + " - " + F5_NAME, "") & ".png"
                    ' Only this form type receives the header name read from tb_head.
                    F.other_Name = HeaderName
                    F.ShowDialog()
                    F.Dispose()
                End If

            End If
        Next
        ' After the loop, answering Yes opens the export folder through the shell.
        If MessageBox.Show("พิมพ์เสร็จแล้ว  ต้องการดูไฟล์ที่พิมพ์ออก?", "พิมพ์หลายใบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
            Process.Start(FolderBrowserDialog1.SelectedPath)
            Return
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Return

        Dim tablecus As DataSet = connect("select  (select top 1 pic from tb_head) PIC")
        Dim HeaderName As String = ""
        If tablecus.Tables(0).Rows.Count <> 0 Then HeaderName = tablecus.Tables(0).Rows(0)("PIC").ToString

        For i As Integer = 0 To (DataGridView1.Rows.Count - 1)
            If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                F5_ID = DataGridView1.Rows(i).Cells(1).Value
                F5_NAME = DataGridView1.Rows(i).Cells(2).Value
                สรุปisscreenShort = FolderBrowserDialog1.SelectedPath & "\" & SanitizeFileName("สรุป" + CStr(F5_ID) + " - " + F5_NAME, "") & ".png"
                Dim arr As New System.Collections.ArrayList
                If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                    arr.Add(DataGridView1.Rows(i).Cells(1).Value)
                    ' Each call gets a new list that holds only this row's ID, so the output is
                    ' one file per customer.
                    Print_INV2(arr, True, False, True, True)
                End If
            End If
        Next
        If MessageBox.Show("พิมพ์เสร็จแล้ว  ต้องการดูไฟล์ที่พิมพ์ออก?", "พิมพ์หลายใบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
            Process.Start(FolderBrowserDialog1.SelectedPath)
            Return
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' Any double-click on the grid, whatever the cell, runs ALLL.
        ALLL()

    End Sub

    Private Sub ButtonX15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        Dim arr As New System.Collections.ArrayList
        For i As Integer = 0 To (DataGridView1.Rows.Count - 1)

            If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            ' An empty selection skips printing. This handler differs from ButtonX16 only in the
            ' final argument, 1 instead of 2.
            Print_INV(arr, True, False, 1)
        End If
    End Sub

    Private Sub ButtonX16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        Dim arr As New System.Collections.ArrayList
        For i As Integer = 0 To (DataGridView1.Rows.Count - 1)
            If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            Print_INV(arr, True, False, 2)
        End If
    End Sub

End Class
