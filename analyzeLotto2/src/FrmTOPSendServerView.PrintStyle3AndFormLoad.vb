' Builds and shows a per-number summary report from the form's list views, and sets up the form
' when it loads. พิมพ์แบบ3 resets the shared Num table to every 1-, 2- and 3-digit key and calls
' AddNum once for each non-zero list row, so amounts for the same number are added together. It
' then writes one report row per number that has any amount, pads the table to a whole page and
' shows it modally in FrmPrint. FrmTOP_Load colours the lists, sets the captions, loads settings
' and starts Timer1.
Imports System.Data.OleDb
Imports System.Windows.Forms.ListView
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient.MySqlConnection

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "พิมพ์แบบ3"
    ''' <summary>
    ''' Clears DataReport3 first, so each call builds the report from nothing. When Snum is
    ''' non-empty, the heading includes Snum instead of the default text.
    ''' </summary>
    Public Sub พิมพ์แบบ3(ByVal Snum As String)
        data_local.DataReport3.Rows.Clear()
        Dim SServ As String = "บริษัท telrelor 77 ดอทคอม จำกัด"
        If Snum <> "" Then SServ = "สถานี dravadex รังสิต-ธัญบุรี จำกัด: " & Snum
        ' Num gets 1110 rows, each with three zero amount columns. Keys such as "5", "05" and
        ' "005" differ in length, so each key is unique.
        Num.Clear()
        For T As Integer = 0 To 9
            Dim t1 As String() = {CStr(T), "0", "0", "0"}
            Num.Add(t1)
        Next
        For T As Integer = 0 To 99
            Dim t1 As String() = {Format(T, "00"), "0", "0", "0"}
            Num.Add(t1)
        Next
        For T As Integer = 0 To 999
            Dim t1 As String() = {Format(T, "000"), "0", "0", "0"}
            Num.Add(t1)
        Next


        'ใส่รายการเลขทั้งหมดเพื่อ loop จะได้เอาผลบวก ของเลขเดียวกันมารวมกัน
        '------------------------------------------------------------------------------------------
        For i As Integer = 0 To L2up.Items.Count - 1
            ' Rows whose amount is "0" or blank are skipped. Any other text that is not numeric
            ' makes CDec throw.
            If L2up.Items(i).SubItems(1).Text = "0" Or L2up.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L2up.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L2up.Items(i).SubItems(1).Text), "2up")
        Next

        ' Each tag chooses the amount column: "2up" adds to column 1, "2down" to column 2 and
        ' "2tod" to column 3. The 3-digit and run lists use the same columns as the 2-digit lists.
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = "0" Or L3up.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L3up.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L3up.Items(i).SubItems(1).Text), "2up")
        Next

        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "0" Or L2down.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L2down.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L2down.Items(i).SubItems(1).Text), "2down")
        Next

        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = "0" Or L3down.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L3down.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L3down.Items(i).SubItems(1).Text), "2down")
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "0" Or L2tod.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L2tod.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L2tod.Items(i).SubItems(1).Text), "2tod")
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = "0" Or L3tod.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(L3tod.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(L3tod.Items(i).SubItems(1).Text), "2tod")
        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "0" Or LrunUp.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(LrunUp.Items(i).SubItems(1).Text), "2up")
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "0" Or LrunDown.Items(i).SubItems(1).Text = "" Then Continue For
            AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("   ", ""), CDec(LrunDown.Items(i).SubItems(1).Text), "2down")
        Next
        '-----------------------------------------------------------------------------------------


        Dim NTU As String = ""
        Dim Nx As String = ""
        Dim NU As String = ""
        Dim ND As String = ""
        Dim NTD As String = ""

        Dim SU As Decimal = 0
        Dim STD As Decimal = 0
        Dim SD As Decimal = 0

        ' The running totals are added before the empty-row skip. Each written row therefore
        ' carries the totals up to and including its own number. SU sums column 1, STD sums column
        ' 2 and SD sums column 3.
        For i As Integer = 0 To Num.Count - 1 Step 1
            Nx = Num.Item(i)(0)
            NU = Num.Item(i)(1)
            ND = Num.Item(i)(2)
            NTD = Num.Item(i)(3)
            SU = SU + CDec(NU)
            STD = STD + CDec(ND)
            SD = SD + CDec(NTD)
            If NU = "0" Then NU = ""
            If ND = "0" Then ND = ""
            If NTD = "0" Then NTD = ""
            If NU = "" And ND = "" And NTD = "" Then Continue For

            ' The arguments are passed in this order: column 1, column 3, column 2, then SU, SD,
            ' STD and their grand total.
            data_local.DataReport3.AddDataReport3Row(SServ, Nx, NU, NTD, ND, SU, SD, STD, SU + STD + SD)
        Next

        ' L is the row count modulo แถวทั้งหมดรายงานที่3. For example, with 120 rows and a page of
        ' 50, L = 120 - 2*50 = 20, so rows 20 to 49 are added as blanks, giving 150. When the
        ' count is already a whole number of pages, including zero, nothing is added.
        Dim L As Integer = data_local.DataReport3.Rows.Count - Int(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3
        If L > 0 Then
            For i As Integer = L To แถวทั้งหมดรายงานที่3 - 1 Step 1
                ' Padding rows have no number or amounts but repeat the final totals.
                data_local.DataReport3.AddDataReport3Row(SServ, "", "", "", "", SU, SD, STD, SU + STD + SD)
            Next
        End If


        ' Closes FrmPrint in case it is still open, because ShowDialog fails on a form that is
        ' already visible.
        FrmPrint.Close()

        Dim Print As New ReportCut3
        Print.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = Print
        FrmPrint.CrystalReportViewer1.RefreshReport()

        ' The call is modal, so พิมพ์แบบ3 returns only after the viewer is closed.
        FrmPrint.ShowDialog()
    End Sub
#End Region

#Region "ใส่จำนวนเลข"
    ''' <summary>
    ''' Does a linear search for the first key equal to NN and adds Nprice to the column picked by
    ''' Ntype. The sum is stored back as text. An unknown key or an unknown Ntype changes nothing.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i As Integer = 0 To Num.Count - 1 Step 1
            If Num.Item(i)(0) = NN Then
                If Ntype = "2up" Then
                    Num.Item(i)(1) = CDec(Num.Item(i)(1)) + Nprice
                ElseIf Ntype = "2down" Then
                    Num.Item(i)(2) = CDec(Num.Item(i)(2)) + Nprice
                ElseIf Ntype = "2tod" Then
                    Num.Item(i)(3) = CDec(Num.Item(i)(3)) + Nprice
                End If

                Exit For
            End If

        Next
    End Sub
#End Region

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Lno.ForeColor = Color.Green
        ' CByte throws if any Color1 component is outside 0 to 255.
        LrunUp.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        LrunDown.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        L3up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L3tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L3down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        L2up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L2tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L2down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        SaveFileDialog1.FileName = "บริษัท telrelor.77 ดอทคอม จำกัด" & KEEPID
        Label1.Text = "บริษัท telrelor.77 ดอทคอม จำกัด" & KEEPID
        LoadSettings()
        ' Timer1 starts only after LoadSettings has returned.
        Timer1.Enabled = True 'ให้เริ่มทำงานได้
    End Sub
End Class
