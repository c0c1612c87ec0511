' Writes the rows of DataGridView1 to a user-chosen text file, followed by a footer of column
' totals, and then offers to open that file. Each output line is a run of fields joined by
' "&nbsp;", with an empty field between neighbouring values. Two other buttons are also wired
' here: one sets ButtonX12 expanded, and the other calls printF6.
Imports Microsoft.Office.Interop
Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonItem3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem3.Click
        ' This is only the suggested name. The user can change it in the dialog, and the name
        ' actually chosen is read back from FileName both for writing and for opening the file
        ' afterwards.
        SaveFileDialog1.FileName = "ผลการวิเคราะห์8stars"
        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Passing False overwrites any existing file instead of appending to it. The file is
        ' written as UTF-8 so the Thai and other non-ASCII cell text survives.
        Dim sw As New System.IO.StreamWriter(SaveFileDialog1.FileName, _
                                              False, _
                                              System.Text.Encoding.UTF8)
        sw.AutoFlush = True
        ' Finally closes the writer even when a cell conversion throws. The exception still
        ' propagates, so in that case the "open report" prompt below is never reached.
        Try

        Dim newLine As String = ""
        Dim lotto_screen As String = "&nbsp;"
        ' Every value and every empty field is wrapped in "&nbsp;", so this line begins
        ' "&nbsp;#&nbsp;&nbsp;tester&nbsp;&nbsp;DATE". Field positions are counted by these
        ' separators, which is why the empty strings must stay in place.
        sw.WriteLine(lotto_screen _
                         & "#" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "tester" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "DATE" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "byRule" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "byDirect" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "sample" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "D4" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "F4" _
                         & lotto_screen)

        ' sumi numbers the rows from 1. The six Decimal totals accumulate cells 10, 11, 5, 6, 7
        ' and 8 across all rows for the footer line.
        Dim sumi As Integer = 0
        Dim sum2Set As Decimal = 0
        Dim sum3Set As Decimal = 0
        Dim sum2Direct As Decimal = 0
        Dim sum3Direct As Decimal = 0
        Dim sumD4 As Decimal = 0
        Dim sumF4 As Decimal = 0
        For xi As Integer = 0 To DataGridView1.Rows.Count - 1
            sumi += 1
            Dim sysdate As String = CStr(DataGridView1.Rows(xi).Cells(4).Value)
            Dim b4mode As String = CStr(DataGridView1.Rows(xi).Cells(2).Value)
            Dim sum_result_row As String = CStr(DataGridView1.Rows(xi).Cells(11).Value)
            Dim rate As String = CStr(DataGridView1.Rows(xi).Cells(10).Value)
            Dim ck_d18s As String = CStr(DataGridView1.Rows(xi).Cells(5).Value)
            Dim aorb As String = CStr(DataGridView1.Rows(xi).Cells(6).Value)
            Dim b4direct As String = CStr(DataGridView1.Rows(xi).Cells(8).Value)
            Dim sumrule As String = CStr(DataGridView1.Rows(xi).Cells(7).Value)

            ' CStr of an empty cell (Nothing) gives "", so blank cells are skipped rather than
            ' added as zero. Any non-blank text that is not numeric makes CDec throw and ends the
            ' export.
            If CStr(DataGridView1.Rows(xi).Cells(10).Value) <> "" Then
                sum2Set += CDec(CStr(DataGridView1.Rows(xi).Cells(10).Value))
            End If

            If CStr(DataGridView1.Rows(xi).Cells(11).Value) <> "" Then
                sum3Set += CDec(CStr(DataGridView1.Rows(xi).Cells(11).Value))
            End If

            If CStr(DataGridView1.Rows(xi).Cells(5).Value) <> "" Then
                sum2Direct += CDec(CStr(DataGridView1.Rows(xi).Cells(5).Value))
            End If
            If CStr(DataGridView1.Rows(xi).Cells(6).Value) <> "" Then
                sum3Direct += CDec(CStr(DataGridView1.Rows(xi).Cells(6).Value))
            End If
            If CStr(DataGridView1.Rows(xi).Cells(7).Value) <> "" Then
                sumD4 += CDec(CStr(DataGridView1.Rows(xi).Cells(7).Value))
            End If
            If CStr(DataGridView1.Rows(xi).Cells(8).Value) <> "" Then
                sumF4 += CDec(CStr(DataGridView1.Rows(xi).Cells(8).Value))
            End If

            ' The output order is not the grid's cell order. After the row number come cell 4,
            ' cell 2, then cell 11, 10, 5, 6, 7 and 8. These last six are the same cells that were
            ' summed above, in the same order as the footer totals.
            sw.WriteLine(lotto_screen _
                         & sumi _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & sysdate _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & b4mode _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & sum_result_row _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & rate _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & ck_d18s _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & aorb _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & sumrule _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & b4direct _
                         & lotto_screen)
        Next

        ' The six leading empty fields leave sum3Set in field 7, the same field that holds cell 11
        ' on each row. The remaining totals likewise line up under the cells they summed.
        ' "####,##0" adds group separators and shows no decimals, so 1234567 becomes "1,234,567"
        ' and 0 becomes "0".
        sw.WriteLine(lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sum3Set, "####,##0") _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sum2Set, "####,##0") _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sum2Direct, "####,##0") _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sum3Direct, "####,##0") _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sumD4, "####,##0") _
                         & lotto_screen _
                         & "" _
                         & lotto_screen _
                         & Format(sumF4, "####,##0") _
                         & lotto_screen)

        Finally
        sw.Close()
        End Try


        ' The prompt appears only after the file has been closed. Answering Yes passes the path to
        ' Process.Start, which opens it with whatever program the system associates with that file
        ' type.
        If MessageBox.Show("ดูรายงาน", "ผลการสุ่มเลข", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
            Process.Start(SaveFileDialog1.FileName)
        End If

    End Sub

    Private Sub ButtonX12_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX12.Click
        ' Sets Expanded to True on every click. Nothing in this handler sets it back to False.
        ButtonX12.Expanded = True
    End Sub

    Private Sub ButtonX1_Click_1(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' All of the work is done in printF6. This handler only forwards the click.
        printF6()
    End Sub

End Class
