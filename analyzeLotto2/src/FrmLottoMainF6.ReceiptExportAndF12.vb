' Exports the rows of DataGridView1 to a UTF-8 CSV file that has a header line and a totals line,
' and sends selected rows to a print routine. For the export, the user picks a file and each row's
' twelve cells are written as quoted fields. Columns five to twelve are summed as the rows go by,
' using cdec0 to turn grid text into decimals. The writer is closed before the file is offered for
' opening. ButtonF12 collects the second-column values of rows whose sixth or seventh cell holds
' text, and passes them to PrintReport.Print_INV2 only if at least one row qualified.
Imports MySql.Data.MySqlClient
Imports ADODB
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    'ส่วนของการพิมพ์ใบเสร็จแบบใหม่

    ''' <summary>
    ''' Opens the total-win window of the round over this one.
    ''' </summary>
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Dim f As New FrmLottoMainF6_TOTAL
        ' ShowDialog blocks until the window closes, and a form shown this way is not disposed on
        ' close, so Dispose is called explicitly afterwards.
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        ' Only the suggested base name is set; the user may change it or overwrite an existing
        ' file.
        SaveFileDialog1.FileName = "ใบเสร็จ"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' False means an existing file is replaced rather than appended to; Encoding.UTF8
            ' writes a byte-order mark ahead of the Thai header text.
            Dim strm As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            strm.AutoFlush = True


            Dim s As String = ""
            ' Holds a single double-quote character, which is wrapped around every field written
            ' below.
            Dim quote As Object = """"
            ' The header has twelve fields, one for each grid cell written per row.
            strm.WriteLine(quote & "เลขที่เอกสาร" & quote & "," & _
                                          quote & "ชื่อ - นามสกุล" & quote & "," & _
                                          quote & "บ.สองตัว" & quote & "," & _
                                          quote & "บ.สามบน" & quote & "," & _
                                          quote & "บ.สามล่าง" & quote & "," & _
                                          quote & "บ.สี่ตัว" & quote & "," & _
                                          quote & "บ.สี่กลับ" & quote & "," & _
                                          quote & "บ.สองหลัง กวนเสีย" & quote & "," & _
                                          quote & "บ.สามตัวบน 6 กลับ" & quote & "," & _
                                          quote & "บ.สามตัวบน 12 กลับ" & quote & "," & _
                                          quote & "บ.สามตัวบน 19 กลับ" & quote & "," & _
                                          quote & "บ.สามตัวนอน" & quote)
            ' Decimal locals start at zero, so the running totals need no explicit initialisation.
            Dim tot6, tot7, tot8, tot9, tot10, tot11, tot12, tot13 As Decimal

            For i As Integer = 0 To DataGridView1.Rows.Count - 1

                ' An empty cell yields Nothing, and Nothing concatenates with & as an empty string
                ' in the output line.
                Dim text1 As String = DataGridView1.Rows(i).Cells(0).Value
                Dim text2 As String = DataGridView1.Rows(i).Cells(1).Value
                Dim text3 As String = DataGridView1.Rows(i).Cells(2).Value
                Dim text4 As String = DataGridView1.Rows(i).Cells(3).Value
                Dim text5 As String = DataGridView1.Rows(i).Cells(4).Value
                Dim text6 As String = DataGridView1.Rows(i).Cells(5).Value
                Dim text7 As String = DataGridView1.Rows(i).Cells(6).Value
                Dim text8 As String = DataGridView1.Rows(i).Cells(7).Value
                Dim text9 As String = DataGridView1.Rows(i).Cells(8).Value
                Dim text10 As String = DataGridView1.Rows(i).Cells(9).Value
                Dim text11 As String = DataGridView1.Rows(i).Cells(10).Value
                Dim text12 As String = DataGridView1.Rows(i).Cells(11).Value

                ' Only cells 4 to 11 are summed. For example, a cell holding "1,250.00" adds 1250,
                ' while an empty or non-numeric cell adds 0.
                tot6 = tot6 + cdec0(DataGridView1.Rows(i).Cells(4).Value)
                tot7 = tot7 + cdec0(DataGridView1.Rows(i).Cells(5).Value)
                tot8 = tot8 + cdec0(DataGridView1.Rows(i).Cells(6).Value)
                tot9 = tot9 + cdec0(DataGridView1.Rows(i).Cells(7).Value)
                tot10 = tot10 + cdec0(DataGridView1.Rows(i).Cells(8).Value)
                tot11 = tot11 + cdec0(DataGridView1.Rows(i).Cells(9).Value)
                tot12 = tot12 + cdec0(DataGridView1.Rows(i).Cells(10).Value)
                tot13 = tot13 + cdec0(DataGridView1.Rows(i).Cells(11).Value)


                strm.WriteLine(quote & text1 & quote & "," & _
                              quote & text2 & quote & "," & _
                              quote & text3 & quote & "," & _
                              quote & text4 & quote & "," & _
                              quote & text5 & quote & "," & _
                              quote & text6 & quote & "," & _
                              quote & text7 & quote & "," & _
                              quote & text8 & quote & "," & _
                              quote & text9 & quote & "," & _
                              quote & text10 & quote & "," & _
                              quote & text11 & quote & "," & _
                              quote & text12 & quote)
            Next


            ' The label plus three empty fields keep the eight totals aligned under the same
            ' columns they were summed from.
            strm.WriteLine(quote & "รวม" & quote & "," & _
                                quote & "" & quote & "," & _
                                     quote & "" & quote & "," & _
                                     quote & "" & quote & "," & _
                                     quote & Format(tot6, "#,##0.00") & quote & "," & _
                                 quote & Format(tot7, "#,##0.00") & quote & "," & _
                                 quote & Format(tot8, "#,##0.00") & quote & "," & _
                                 quote & Format(tot9, "#,##0.00") & quote & "," & _
                                 quote & Format(tot10, "#,##0.00") & quote & "," & _
                                 quote & Format(tot11, "#,##0.00") & quote & "," & _
                                 quote & Format(tot12, "#,##0.00") & quote & "," & _
                                 quote & Format(tot13, "#,##0.00") & quote)


            ' The writer is closed before Process.Start so the file is complete and released when
            ' another program opens it.
            strm.Close()

            If MessageBox.Show("ต้องการเปิดหน้าต่างใบเสร็จ?", "ถาม", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Opens the saved file with whatever program the system associates with its
                ' extension.
                Process.Start(SaveFileDialog1.FileName)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Converts grid text to Decimal and returns 0 rather than throwing. For example, Nothing or ""
    ''' gives 0, "2,000" gives 2000, and "abc" gives 0.
    ''' </summary>
    Public Function cdec0(ByVal num As String) As Decimal
        cdec0 = 0
        If num = "" Then
            cdec0 = 0
            Exit Function
        End If
        ' Thousand separators are stripped so formatted amounts pass IsNumeric and CDec.
        num = num.Replace(",", "")
        If IsNumeric(num) = True Then
            cdec0 = CDec(num)
        End If
    End Function
    'ส่วนของการพิมพ์ใบเสร็จแบบใหม่

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ButtonX12.Expanded = True
    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub
    Private Sub ButtonF12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF12.Click
        ' Collects the second-column value of every qualifying row, in grid order.
        Dim arr As New ArrayList

        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            ' Or evaluates both sides, and CStr of an empty cell gives "", so a row qualifies only
            ' if its sixth or its seventh cell holds text.
            If CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)

            End If

        Next
        ' Skips printing entirely when no row qualified.
        If arr.Count <> 0 Then
            PrintReport.Print_INV2(arr, True, False, True, False)
        End If


    End Sub


End Class
