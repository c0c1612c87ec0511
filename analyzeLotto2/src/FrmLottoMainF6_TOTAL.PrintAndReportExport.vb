' Builds reports from the rows of DataGridView1: one handler sends column 1 of every row to
' PrintReport.Print_INV2, another deletes the selected row and recalculates totals through SumALL,
' and a third writes a tab-separated text file with a totals line. All three read the grid
' directly, so they depend on its fixed column order.
Imports System.Windows.Forms
Imports System.IO
Imports System.text
Imports System.Data.SqlClient

Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        ' Takes column 1 from every row. The print call is skipped when the grid has no rows.
        Dim arr As New ArrayList

        For i = 0 To DataGridView1.Rows.Count - 1
            arr.Add(DataGridView1.Rows(i).Cells(1).Value)
        Next

        If arr.Count <> 0 Then
            PrintReport.Print_INV2(arr, True, False, False, False)
        End If

    End Sub


    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        ' If anything fails here, such as there being no current cell, the exception is swallowed
        ' and the grid and totals stay as they were.
        Try
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentCell.RowIndex)
            SumALL()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Dim Remark As String
        Dim strDate As Object
        Dim strQty As Object
        Dim strCost As Object
        Dim strLimitPay As Object
        Dim strLimitKeep As Object
        Dim strPercen As Object
        Dim strPricePay As Object

        SaveFileDialog1.FileName = "Report"
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim myWriter As System.IO.StreamWriter
        ' Passing False for append overwrites any existing file, and the file is written as UTF-8.
        myWriter = New System.IO.StreamWriter(SaveFileDialog1.FileName, _
                      False, System.Text.Encoding.UTF8)
        myWriter.AutoFlush = True
        Try

        Remark = ""
        Dim fg As Object = vbTab 'tab
        ' Every field is framed as tab, space, tab, so a blank column sits between each named
        ' column.
        myWriter.WriteLine(fg & "No." & fg & " " & fg & "Date" & fg & " " & fg & "Qty" & fg & " " & fg & "Percent" & fg & " " & fg & "Amount" & fg & " " & fg & "Total" & fg & " " & fg & "Limit" & fg & " " & fg & "Price" & fg)

        Dim j As Integer = 0
        Dim SumCost As Decimal
        Dim SumLimitPay As Decimal
        Dim SumLimitKeep As Decimal
        Dim SumPricePay As Decimal
        Dim SumPriceKeep As Decimal
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Only rows with text in column 7 are exported. j counts exported rows, so grid rows
            ' 1, 2 and 4 with a blank row 3 become No. 1, 2 and 3.
            If Not (CStr(DataGridView1.Rows(i).Cells(7).Value) = "") Then
                j += 1
                strDate = CStr(DataGridView1.Rows(i).Cells(4).Value)
                strQty = CStr(DataGridView1.Rows(i).Cells(2).Value) 'qty
                strPercen = CStr(DataGridView1.Rows(i).Cells(11).Value) 'percen
                strCost = CStr(DataGridView1.Rows(i).Cells(10).Value) 'amount
                strLimitPay = CStr(DataGridView1.Rows(i).Cells(5).Value)
                strLimitKeep = CStr(DataGridView1.Rows(i).Cells(6).Value)
                strPricePay = CStr(DataGridView1.Rows(i).Cells(7).Value)

                ' Each sum adds the same cell shown in its column. A cell with non-numeric text
                ' makes CDec throw, and the Finally block still closes the file.
                If Not (CStr(DataGridView1.Rows(i).Cells(10).Value) = "") Then
                    SumCost += CDec(CStr(DataGridView1.Rows(i).Cells(10).Value))
                End If
                If Not (CStr(DataGridView1.Rows(i).Cells(11).Value) = "") Then
                    SumLimitPay += CDec(CStr(DataGridView1.Rows(i).Cells(11).Value))
                End If
                If Not (CStr(DataGridView1.Rows(i).Cells(5).Value) = "") Then
                    SumLimitKeep += CDec(CStr(DataGridView1.Rows(i).Cells(5).Value))
                End If
                If Not (CStr(DataGridView1.Rows(i).Cells(6).Value) = "") Then
                    SumPricePay += CDec(CStr(DataGridView1.Rows(i).Cells(6).Value))
                End If
                If Not (CStr(DataGridView1.Rows(i).Cells(7).Value) = "") Then
                    SumPriceKeep += CDec(CStr(DataGridView1.Rows(i).Cells(7).Value))
                End If
                myWriter.WriteLine(fg & j & fg & " " & fg & strDate & fg & " " & fg & strQty & fg & " " & fg & strPercen & fg & " " & fg & strCost & fg & " " & fg & strLimitPay & fg & " " & fg & strLimitKeep & fg & " " & fg & strPricePay & fg)
            End If
        Next

        ' The totals fill the same slots as the data, for example SumLimitPay under Percent.
        ' "##,##0" rounds to whole numbers with grouping, so 1234.6 prints as 1,235.
        myWriter.WriteLine(fg & "Total" & fg & " " & fg & "" & fg & " " & fg & "" & fg & " " & fg & Format(SumLimitPay, "##,##0") & fg & " " & fg & Format(SumCost, "##,##0") & fg & " " & fg & Format(SumLimitKeep, "##,##0") & fg & " " & fg & Format(SumPricePay, "##,##0") & fg & " " & fg & Format(SumPriceKeep, "##,##0") & fg)

        Finally
        myWriter.Close()
        End Try
        ' This prompt runs only after the writer is closed. Process.Start opens the file with the
        ' program associated with its type.
        If MessageBox.Show("Do you want to open the file?", "Input data", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Process.Start(SaveFileDialog1.FileName)
        End If


    End Sub

End Class
