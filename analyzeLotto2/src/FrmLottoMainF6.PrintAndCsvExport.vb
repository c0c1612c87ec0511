' Prints and exports the rows of DataGridView1. One handler gathers the column 1 value of each row
' that has something in column 5 or 6 and passes that list to PrintReport.Print_INV2. Another
' removes the selected row and calls SumALL so the totals follow the grid. The third writes every
' row whose column 7 is filled to a quoted UTF-8 CSV file, ending with a totals line. All three
' read cells by fixed index, so the grid's column order must match the 12 CSV headers.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonX11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        Dim s As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' CStr turns an empty cell into Nothing, and VB compares Nothing as equal to "", so a
            ' null cell and a blank cell both count as empty here.
            If (CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "") Then
                s.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next
        ' When no row qualifies, nothing is printed and no report is opened.
        If s.Count <> 0 Then
            PrintReport.Print_INV2(s, True, False, False, False)
        End If
    End Sub

    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        Try
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentCell.RowIndex)
            ' Totals are recomputed only after a successful removal, so they stay in step with the
            ' remaining rows.
            SumALL()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        SaveFileDialog1.FileName = "Export.csv"
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim s As IO.StreamWriter
        ' False overwrites an existing file. Encoding.UTF8 writes a byte order mark, which lets
        ' spreadsheet programs read the Thai headers correctly.
        s = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        s.AutoFlush = True
        Dim sLIne As String = ""
        Dim qt As String = """"
        s.WriteLine(qt & "ลำดับที่" & qt & "," & qt & "หมายเลขใบแจ้งหนี้" & qt & "," & qt & "ชื่อลูกค้า" & qt & "," & qt & "ประเภทสินค้า" & qt & "," & qt & "จำนวนฝาก" & qt & "," & qt & "ทั้งหมด" & qt & "," & qt & "ไม่ออก" & qt & "," & qt & "ค้าง ก." & qt & "," & qt & "ค้าง ข." & qt & "," & qt & "ค้าง ค." & qt & "," & qt & "ค้าง ง." & qt & "," & qt & "เปอร์เซ็น" & qt)
        Dim nT1 As Decimal = 0
        Dim nT2 As Decimal = 0
        Dim nT3 As Decimal = 0
        Dim nT4 As Decimal = 0
        Dim nT5 As Decimal = 0
        Dim nT6 As Decimal = 0
        Dim nT7 As Decimal = 0
        Dim nT8 As Decimal = 0
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            ' A row with an empty column 7 is left out of the file and also out of every total
            ' below.
            If (CStr(DataGridView1.Rows(i).Cells(7).Value) <> "") Then
                Dim no = CStr(DataGridView1.Rows(i).Cells(0).Value)
                Dim Name = CStr(DataGridView1.Rows(i).Cells(1).Value)
                Dim namebill = CStr(DataGridView1.Rows(i).Cells(2).Value)
                Dim [type] = CStr(DataGridView1.Rows(i).Cells(3).Value)
                Dim num = CStr(DataGridView1.Rows(i).Cells(4).Value)
                Dim a = CStr(DataGridView1.Rows(i).Cells(5).Value)
                Dim b = CStr(DataGridView1.Rows(i).Cells(6).Value)
                Dim t8 = CStr(DataGridView1.Rows(i).Cells(7).Value)
                Dim r1 = CStr(DataGridView1.Rows(i).Cells(8).Value)
                Dim r2 = CStr(DataGridView1.Rows(i).Cells(9).Value)
                Dim r3 = CStr(DataGridView1.Rows(i).Cells(10).Value)
                Dim p = CStr(DataGridView1.Rows(i).Cells(11).Value)


                ' Each running total sums the same cell that is written for that row, so nT1
                ' through nT8 line up with columns 4 to 11.
                nT1 += cdec0(CStr(DataGridView1.Rows(i).Cells(4).Value))
                nT2 += cdec0(CStr(DataGridView1.Rows(i).Cells(5).Value))
                nT3 += cdec0(CStr(DataGridView1.Rows(i).Cells(6).Value))
                nT4 += cdec0(CStr(DataGridView1.Rows(i).Cells(7).Value))
                nT5 += cdec0(CStr(DataGridView1.Rows(i).Cells(8).Value))
                nT6 += cdec0(CStr(DataGridView1.Rows(i).Cells(9).Value))
                nT7 += cdec0(CStr(DataGridView1.Rows(i).Cells(10).Value))
                nT8 += cdec0(CStr(DataGridView1.Rows(i).Cells(11).Value))

                s.WriteLine(qt & no & qt & "," & qt & Name & qt & "," & qt & namebill & qt & "," & qt & [type] & qt & "," & qt & num & qt & "," & qt & a & qt & "," & qt & b & qt & "," & qt & t8 & qt & "," & qt & r1 & qt & "," & qt & r2 & qt & "," & qt & r3 & qt & "," & qt & p & qt)
            End If
        Next
        ' The four blank fields keep the totals under their own headers. Each total uses two
        ' decimals and thousands separators, for example 1234.5 becomes "1,234.50".
        s.WriteLine(qt & "" & qt & "," & qt & "" & qt & "," & qt & "" & qt & "," & qt & "" & qt & "," & qt & Format(nT1, "#,##0.00") & qt & "," & qt & Format(nT2, "#,##0.00") & qt & "," & qt & Format(nT3, "#,##0.00") & qt & "," & qt & Format(nT4, "#,##0.00") & qt & "," & qt & Format(nT5, "#,##0.00") & qt & "," & qt & Format(nT6, "#,##0.00") & qt & "," & qt & Format(nT7, "#,##0.00") & qt & "," & qt & Format(nT8, "#,##0.00") & qt)
        s.Close()
        If MessageBox.Show("ข้อมูลถูกส่งออกไปเรียบร้อยแล้ว ต้องการเปิดไฟล์ที่บันทึกหรือไม่ ?", "ส่งออกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then
            ' Opens the saved file with whatever program is associated with .csv.
            Process.Start(SaveFileDialog1.FileName)
        End If
    End Sub
End Class
