' Builds a two-column totals report from the form's two grids and shows it in a Crystal Reports
' viewer. printF6 first counts how many rows each column needs and pre-sizes a list of string rows
' to the larger count. It then fills slots 0–4 (left column) and slots 5–9 (right column) of those
' rows from the grids and the carried-over amount. Finally it writes every row, with both column
' totals and their difference, into data_local.ReportTOTAL, which the report reads. The button
' handlers only forward to KEEP2, PAY2, ALLL2 and PrintReport.Print_INV2.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "คำนวณ"
    ''' <summary>
    ''' The counting pass and the filling pass must test the same cells, checkbox and status,
    ''' because aList(k) is indexed directly and a row filled but not counted would fall past the
    ''' end of the list.
    ''' </summary>
    Sub printF6()
        ' Clearing first keeps rows from earlier calls out of this report.
        data_local.ReportTOTAL.Rows.Clear()
        Dim Data As DataSet
        Dim RoundDate, strSQL As String
        Dim max_count, d1, i, k As Integer
        Dim z1, z2 As Decimal
        Dim aList As New ArrayList

        Data = connect(strSQL)

        RoundDate = ""
        Dim date1 As String
        Dim H1 As String
        H1 = "" : date1 = ""

        ' With no rows returned, RoundDate and H1 stay empty and go into every report row that
        ' way.
        If Data.Tables(0).Rows.Count <> 0 Then
            ' Format uses the current culture, so the culture is switched only around this one
            ' call and then restored for the UI.
            My.Application.ChangeCulture(EncryptKBThaiSub.DeCode(Data_Other))
            RoundDate = Format(Data.Tables(0).Rows(0).Item("Round_Show"), EncryptKBThaiSub.DeCode(Data_Other1))
            My.Application.ChangeCulture(EncryptKBThaiSub.DeCode(Data_Other_UI))

            H1 = "ยอดยกมา   " & Data.Tables(0).Rows(0).Item("number_value")
            H1 = H1 & "   เข้าใหม่ " & Data.Tables(0).Rows(0).Item("number_send")
            H1 = H1 & "   รวม  " & Data.Tables(0).Rows(0).Item("number_three")
            H1 = H1 & "   เหลือ  " & Data.Tables(0).Rows(0).Item("number_two")
            H1 = H1 & "P5 ยกมา   " & Data.Tables(0).Rows(0).Item("number_other")
            H1 = H1 & "   เหลือ  " & Data.Tables(0).Rows(0).Item("number_other_two")
        End If

        d1 = 0 : k = 0
        ' A checked CheckBox1 reserves one blank row at the same position in both columns,
        ' matching the blank rows written after each column's DataGridView1 rows.
        If CheckBox1.Checked = True Then
            d1 = 1 : k = 1
        End If
        ' A grid row is counted on each side where it has an amount, so a row with both
        ' amounts counts on both sides.
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(7).Value <> "" Then
                d1 = d1 + 1
            End If
            If DataGridView1.Rows(i).Cells(8).Value <> "" Then
                k = k + 1
            End If

        Next

        For i = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.Rows(i).Cells(6).Value <> "" Then
                d1 = d1 + 1
            End If
            If DataGridView2.Rows(i).Cells(7).Value <> "" Then
                k = k + 1
            End If

        Next
        'กรณีมียอดยกมา
        If T_สถานะ.Text = "ยกมา" Then
            d1 = d1 + 1
        Else
            k = k + 1
        End If

        ' Example: three left amounts, one right amount, checkbox on, status "ยกมา" gives d1 =
        ' 1+3+1 = 5 and k = 1+1 = 2, so 5 rows are made and right rows 2–4 stay blank.
        max_count = Math.Max(d1, k)



        For i = 0 To max_count - 1
            ' A new array is made on each pass, so the rows in aList never share storage.
            Dim data2(10) As String
            data2(0) = "" : data2(1) = "" : data2(2) = "" : data2(3) = "" : data2(4) = ""
            data2(5) = "" : data2(6) = "" : data2(7) = "" : data2(8) = "" : data2(9) = ""
            aList.Add(data2)
        Next
        z2 = 0 : z1 = 0

        'เข้า
        k = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(7).Value <> "" Then
                ' Left rows from DataGridView1 are numbered from 1, and z2 adds up cell 7 through
                ' implicit conversion.
                aList(k)(0) = k + 1
                aList(k)(1) = DataGridView1.Rows(i).Cells(2).Value
                aList(k)(2) = DataGridView1.Rows(i).Cells(5).Value
                aList(k)(3) = DataGridView1.Rows(i).Cells(6).Value
                aList(k)(4) = DataGridView1.Rows(i).Cells(7).Value
                k = k + 1
                z2 = z2 + DataGridView1.Rows(i).Cells(7).Value
            End If
        Next
        If CheckBox1.Checked = True Then
            aList(k)(0) = "" : aList(k)(1) = "" : aList(k)(2) = "" : aList(k)(3) = "" : aList(k)(4) = "" : k = k + 1
        End If
        'ยอดยกมา
        If T_สถานะ.Text = ("ยกมา") Then

            ' CDec throws if T_ส่งออกคงเหลือ does not hold a number.
            aList(k)(0) = "" : aList(k)(1) = date1 : aList(k)(2) = "" : aList(k)(3) = "" : aList(k)(4) = T_ส่งออกคงเหลือ.Text
            z2 = z2 + CDec(T_ส่งออกคงเหลือ.Text) : k = k + 1
        End If

        ' DataGridView2 rows follow the DataGridView1 rows and the carried row, and they are not
        ' numbered.
        For i = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.Rows(i).Cells(6).Value <> "" Then
                aList(k)(0) = ""
                aList(k)(1) = DataGridView2.Rows(i).Cells(1).Value
                aList(k)(2) = ""
                aList(k)(3) = ""
                aList(k)(4) = DataGridView2.Rows(i).Cells(6).Value
                k = k + 1
                z2 = z2 + DataGridView2.Rows(i).Cells(6).Value
            End If
        Next

        'กรอกยอดเลข
        k = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(8).Value <> "" Then
                aList(k)(5) = k + 1
                aList(k)(6) = DataGridView1.Rows(i).Cells(2).Value
                aList(k)(7) = DataGridView1.Rows(i).Cells(5).Value
                aList(k)(8) = DataGridView1.Rows(i).Cells(6).Value
                aList(k)(9) = DataGridView1.Rows(i).Cells(8).Value
                k = k + 1
                z1 = z1 + DataGridView1.Rows(i).Cells(8).Value
            End If
        Next
        If CheckBox1.Checked = True Then
            aList(k)(5) = "" : aList(k)(6) = "" : aList(k)(7) = "" : aList(k)(8) = "" : aList(k)(9) = "" : k = k + 1
        End If

        If T_สถานะ.Text = "เพิ่ม(P5)" Then

            aList(k)(5) = "" : aList(k)(6) = date1 : aList(k)(7) = "" : aList(k)(8) = "" : aList(k)(9) = T_ส่งออกคงเหลือ.Text
            z1 = z1 + CDec(T_ส่งออกคงเหลือ.Text) : k = k + 1
        End If

        For i = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.Rows(i).Cells(7).Value <> "" Then
                aList(k)(5) = "" : aList(k)(6) = DataGridView2.Rows(i).Cells(1).Value
                aList(k)(7) = "" : aList(k)(8) = "" : aList(k)(9) = DataGridView2.Rows(i).Cells(7).Value
                k = k + 1
                z1 = z1 + DataGridView2.Rows(i).Cells(7).Value
            End If
        Next


        Dim H3 As String
        Dim Z5 As Decimal

        Z5 = 0
        H3 = ""
        ' Example: z2 = 1500 and z1 = 900 give "คืนเข้า" and 600, while z2 = 900 and z1 = 1500
        ' give "ส่งออก" and 600. Equal totals take the first branch with 0.
        If (z2 - z1) >= 0 Then
            H3 = "คืนเข้า"
            Z5 = z2 - z1
        ElseIf (z2 - z1) < 0 Then
            H3 = "ส่งออก"
            Z5 = z1 - z2
        End If

        For i = 0 To aList.Count - 1
            ' The totals, label and difference are repeated on every row, formatted with the
            ' pattern from Data_Other6.
            data_local.ReportTOTAL.AddReportTOTALRow(RoundDate, H1, aList(i)(0), aList(i)(1), aList(i)(2), aList(i)(3), aList(i)(4), aList(i)(5), aList(i)(6), aList(i)(7), aList(i)(8), aList(i)(9), Format(z2, EncryptKBThaiSub.DeCode(Data_Other6)), Format(z1, EncryptKBThaiSub.DeCode(Data_Other6)), H3, Format(Z5, EncryptKBThaiSub.DeCode(Data_Other6)))
        Next


        ' FrmPrint is closed before the new report is bound, and ShowDialog then blocks until the
        ' viewer is closed.
        FrmPrint.Close()
        Dim rptBooking As New ReportTOTAL
        rptBooking.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = rptBooking
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()


    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click

        KEEP2()
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click

        PAY2()

    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click

        ALLL2()

    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        ' Cell 1 of every DataGridView1 row is collected, and nothing is printed when the grid is
        ' empty.
        Dim aList As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            aList.Add(DataGridView1.Rows(i).Cells(1).Value)
        Next

        If aList.Count <> 0 Then
            PrintReport.Print_INV2(aList, True, True, False, False)
        End If
    End Sub

#End Region

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

End Class
