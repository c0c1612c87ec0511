' Builds and shows a Crystal Reports printout that lists the bet amounts for each number for the
' sender named in Label1. It first fills the shared Num list with one row per number string from
' 0–9, 00–99 and 000–999. It then passes every filled list-view entry to AddNum under the key บน,
' ล่าง or โต๊ด. Rows that have an amount are copied into data_local.DataReport3 with running
' totals, and the table is padded to whole report pages. DataReport3 is complete before ReportCut3
' is bound to data_local and shown modally in FrmPrint.
Imports System.Data.OleDb
Imports System.data.sqlClient
Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Management

Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "พิมพ์แบบ 3"

    Sub พิมพ์แบบ3(ByVal Snum As String)


        ' Rows are only ever appended below, so clearing here keeps rows from an earlier print
        ' from appearing again.
        data_local.DataReport3.Rows.Clear()
        'ชื่อผู้ส่ง
        Dim gg As String = Label1.Text

        Dim i, j As Integer

        '----------------------------------------------------

        Num.Clear()

        ' Single digits are stored unformatted ("0" to "9"), while two- and three-digit numbers
        ' are zero-padded, giving 1110 rows; DataReport3 receives rows in this order.
        For j = 0 To 9
            Dim row As String() = {j, "", "", ""}
            Num.Add(row)
        Next

        For j1 = 0 To 99
            Dim row As String() = {Format(j1, "00"), "", "", ""}
            Num.Add(row)
        Next

        For j2 = 0 To 999
            Dim row As String() = {Format(j2, "000"), "", "", ""}
            Num.Add(row)
        Next


        '------------------------------------------------------


        'เพิ่มยอด 2 หลัก บน
        For i = 0 To L2up.Items.Count - 1


            ' Entries with an empty amount (SubItems(1)) are skipped, and dashes are stripped from
            ' the number, so "1-2" is passed as "12".
            If L2up.Items(i).SubItems(1).Text = "" _
            Or L2up.Items(i).SubItems(1).Text = "" Then
            Else


                AddNum(L2up.Items(i).SubItems(0).Text.Replace("-", ""), L2up.Items(i).SubItems(1).Text, "บน")

            End If

        Next
        'เพิ่มยอด 3 หลัก บน
        For i = 0 To L3up.Items.Count - 1


            If L3up.Items(i).SubItems(1).Text = "" _
            Or L3up.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(L3up.Items(i).SubItems(0).Text.Replace("-", ""), L3up.Items(i).SubItems(1).Text, "บน")

            End If
        Next


        'เพิ่มยอด 2 หลัก ล่าง

        For i = 0 To L2down.Items.Count - 1

            If L2down.Items(i).SubItems(1).Text = "" _
            Or L2down.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(L2down.Items(i).SubItems(0).Text.Replace("-", ""), L2down.Items(i).SubItems(1).Text, "ล่าง")

            End If

        Next

        'เพิ่มยอด 3 หลัก ล่าง

        For i = 0 To L3down.Items.Count - 1


            If L3down.Items(i).SubItems(1).Text = "" _
            Or L3down.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(L3down.Items(i).SubItems(0).Text.Replace("-", ""), L3down.Items(i).SubItems(1).Text, "ล่าง")

            End If

        Next

        'เพิ่มยอดเลขโต๊ด 2 หลัก

        For i = 0 To L2tod.Items.Count - 1


            If L2tod.Items(i).SubItems(1).Text = "" _
            Or L2tod.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("-", ""), L2tod.Items(i).SubItems(1).Text, "โต๊ด")

            End If

        Next

        'เพิ่มยอดเลขโต๊ด 3 หลัก

        For i = 0 To L3tod.Items.Count - 1


            If L3tod.Items(i).SubItems(1).Text = "" _
            Or L3tod.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("-", ""), L3tod.Items(i).SubItems(1).Text, "โต๊ด")

            End If

        Next


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'เพิ่มยอดเลขวิ่งบน

        For i = 0 To LrunUp.Items.Count - 1


            If LrunUp.Items(i).SubItems(1).Text = "" _
            Or LrunUp.Items(i).SubItems(1).Text = "" Then
            Else

                ' Running numbers are sent under the same บน and ล่าง keys as the two- and
                ' three-digit lists, with no key of their own.
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("-", ""), LrunUp.Items(i).SubItems(1).Text, "บน")

            End If

        Next

        'เพิ่มยอดเลขวิ่งล่าง
        For i = 0 To LrunDown.Items.Count - 1


            If LrunDown.Items(i).SubItems(1).Text = "" _
            Or LrunDown.Items(i).SubItems(1).Text = "" Then
            Else

                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("-", ""), LrunDown.Items(i).SubItems(1).Text, "ล่าง")

            End If

        Next

        Dim n2 As String = ""
        Dim n3 As String = ""
        Dim n4 As String = ""
        Dim n6 As String = ""

        Dim A1 As Decimal = 0
        Dim A2 As Decimal = 0
        Dim A3 As Decimal = 0

        ' A1, A2 and A3 accumulate columns 1, 2 and 3 of Num, so each added row carries the totals
        ' up to and including itself, and the last row carries the grand totals.
        For i = 0 To Num.Count - 1
            n2 = Num(i)(0)
            n3 = Num(i)(1)
            n4 = Num(i)(2)
            n6 = Num(i)(3)


            ' Any non-empty cell must be numeric text, or CDec throws and the report is not shown.
            If n3 <> "" Then A1 = A1 + CDec(n3)


            If n4 <> "" Then A2 = A2 + CDec(n4)


            If n6 <> "" Then A3 = A3 + CDec(n6)

            '------------------------
            If n3 = "" Then
                n3 = ""
            End If

            If n4 = "" Then
                n4 = ""
            End If

            If n6 = "" Then
                n6 = ""
            End If


            ' Numbers with no amount in any column are left out of the report.
            If n3 = "" And n4 = "" And n6 = "" Then
                Continue For
            Else
                ' Amounts are passed in column order 1, 3, 2 and totals as A1, A3, A2; swapping
                ' them changes which report field receives which value.
                data_local.DataReport3.AddDataReport3Row(gg, n2, n3, n6, n4, A1, A3, A2, A1 + A2 + A3)
            End If


        Next


        ' LastRow is the row count modulo แถวทั้งหมดรายงานที่3, which is the number of rows on a
        ' partial last page; for example, with 95 rows and a page size of 40, 95 - 2*40 = 15.
        Dim LastRow As Integer = data_local.DataReport3.Rows.Count - (Math.Floor(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3)
        If LastRow > 0 Then
            ' This adds blanks from LastRow to the page size minus one, which is 25 in the
            ' example, bringing the table to 120 rows. Each blank row carries the final totals.
            For xx = LastRow To แถวทั้งหมดรายงานที่3 - 1
                data_local.DataReport3.AddDataReport3Row(gg, "", "", "", "", A1, A3, A2, A1 + A2 + A3)
            Next
        End If


        ' ShowDialog throws on a form that is already visible, so any open FrmPrint is closed
        ' before it is shown again.
        FrmPrint.Close()
        Dim rpt2 As New ReportCut3
        rpt2.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt2
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' This call blocks until the user closes the report viewer.
        FrmPrint.ShowDialog()

    End Sub

#End Region

#Region " Windows Form Designer generated code "

#End Region

End Class
