' Builds and shows a printed summary from the form's bet lists. พิมพ์แบบ3 first fills Num with one
' entry per one-, two- and three-digit number. It then feeds every list row that has an amount
' into AddNum. Next it copies each entry that holds a value into data_local.DataReport3, together
' with running totals, and pads the table with blank rows to a full page. Finally it binds
' ReportCut3 to data_local and shows it modally in FrmPrint.
Imports System.Data.OleDb

Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Net.Sockets
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Goes into the first column of every report row, including the padding rows.
    ''' </summary>
    Public COMMNOO As String

    ''' <summary>
    ''' Rebuilds both Num and DataReport3 from scratch on each call, so repeated prints do not pile
    ''' up rows.
    ''' </summary>
    Public Sub พิมพ์แบบ3(ByVal Snum As String)
        data_local.DataReport3.Rows.Clear()
        Dim report As ReportCut3
        ' Concatenating with "" turns a Nothing COMMNOO into an empty string.
        Dim strCOMM As String = "" & COMMNOO
        Num.Clear()
        ' Each Num entry is {number, slot1, slot2, slot3}, and all three slots start empty.
        For i As Integer = 0 To 9
            Dim dataArr() As String  ' สร้าง array
            ReDim dataArr(3)                    ' กำหนดขนาดของ array
            dataArr(0) = i
            dataArr(1) = ""
            dataArr(2) = ""
            dataArr(3) = ""
            Num.Add(dataArr)
        Next
        For i As Integer = 0 To 99
            Dim dataArr() As String  ' สร้าง array
            ReDim dataArr(3)                    ' กำหนดขนาดของ array
            dataArr(0) = Format(i, "00")
            dataArr(1) = ""
            dataArr(2) = ""
            dataArr(3) = ""
            Num.Add(dataArr)
        Next
        ' After this loop Num holds 10 + 100 + 1000 = 1110 entries, and report rows follow this
        ' order.
        For i As Integer = 0 To 999
            Dim dataArr() As String  ' สร้าง array
            ReDim dataArr(3)                    ' กำหนดขนาดของ array
            dataArr(0) = Format(i, "000")
            dataArr(1) = ""
            dataArr(2) = ""
            dataArr(3) = ""
            Num.Add(dataArr)
        Next
        ' List rows with an empty amount column are skipped. Dashes are removed from the number
        ' text before it is passed to AddNum.
        For i As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2up.Items(i).SubItems(0).Text.Replace("-", ""), L2up.Items(i).SubItems(1).Text, "")
            End If
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3up.Items(i).SubItems(0).Text.Replace("-", ""), L3up.Items(i).SubItems(1).Text, "")
            End If
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2down.Items(i).SubItems(0).Text.Replace("-", ""), L2down.Items(i).SubItems(1).Text, "")
            End If
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3down.Items(i).SubItems(0).Text.Replace("-", ""), L3down.Items(i).SubItems(1).Text, "")
            End If
        Next

        ' Only the two tod lists pass "ต" as the third argument to AddNum; every other list passes
        ' "".
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("-", ""), L2tod.Items(i).SubItems(1).Text, "ต")
            End If
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("-", ""), L3tod.Items(i).SubItems(1).Text, "ต")
            End If
        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("-", ""), LrunUp.Items(i).SubItems(1).Text, "")
            End If
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("-", ""), LrunDown.Items(i).SubItems(1).Text, "")
            End If
        Next
        Dim nums1 As String = ""
        Dim num1 As String = ""
        Dim lrun As String = ""
        Dim num2 As String = ""
        Dim num3 As String = ""
        Dim SumNums1 As Decimal = 0
        Dim SumNums2 As Decimal = 0
        Dim SumNums3 As Decimal = 0

        ' Totals are cumulative, so each row carries the sums of all entries up to and including
        ' itself. Empty slots count as zero, and CDec throws on non-numeric text.
        For i As Integer = 0 To Num.Count - 1
            num1 = Num(i)(0)
            lrun = Num(i)(1)

            num2 = Num(i)(2)
            num3 = Num(i)(3)
            SumNums1 += If(lrun = "", 0D, CDec(lrun))
            SumNums2 += If(num2 = "", 0D, CDec(num2))
            SumNums3 += If(num3 = "", 0D, CDec(num3))
            If lrun = "" Then lrun = ""
            If num2 = "" Then num2 = ""
            If num3 = "" Then num3 = ""
            ' Entries whose three slots are all empty produce no report row.
            If lrun = "" And num2 = "" And num3 = "" Then
            Else
                ' Slot 3 and its total are passed before slot 2 and its total.
                data_local.DataReport3.AddDataReport3Row(strCOMM, num1, lrun, num3, num2, SumNums1, SumNums3, SumNums2, SumNums1 + SumNums2 + SumNums3)
            End If
        Next
        Dim fs As Integer
        ' fs is the row count modulo the page size. For 23 rows and 20 per page, fs = 23 − 20 = 3,
        ' so the loop adds rows 3..19, which is 17 blanks, giving 40 rows. When the count is an
        ' exact multiple, fs is 0 and nothing is added.
        fs = data_local.DataReport3.Rows.Count - (Math.Floor(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3)
        If fs > 0 Then
            For i As Integer = fs To แถวทั้งหมดรายงานที่3 - 1
                ' Padding rows repeat the final totals so that every page shows them.
                data_local.DataReport3.AddDataReport3Row(strCOMM, "", "", "", "", SumNums1, SumNums3, SumNums2, SumNums1 + SumNums2 + SumNums3)
            Next
        End If
        ' ShowDialog blocks until the viewer closes, so the method returns only after printing is
        ' finished.
        FrmPrint.Close()
        report = New ReportCut3
        report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub
End Class
