' Fills the ReportSlip1 table of data_local from the DataInDB rows whose CID equals รหัสบุคคล,
' then passes the whole dataset to a Crystal report shown in FrmPrint. BEFORE_REPORT_SLIP takes
' all of that person's rows of four TYP values. BEFORE_REPORT_SLIP_PAGE also keeps only rows whose
' D1D2 text equals แผ่นที่. Both build the header text NUM from the ListView1 entry for the
' person. The two print handlers check that รหัสบุคคล is set, rebuild the table through
' BEFORE_REPORT_SLIP, and differ only in the report layout they load.
Imports System.Data.SqlClient
Imports ADODB
Imports System.Threading.Thread
Imports System.Globalization.CultureInfo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports System.Security.Cryptography

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Makes four passes over DataInDB instead of sorting, so slip rows come out grouped by type (2
    ''' บน, 2 โต๊ด, 3 บน, วิ่งบน) and keep DataInDB order within each group. Rows with any other TYP
    ''' value are left out.
    ''' </summary>
    Public Sub BEFORE_REPORT_SLIP()

        Dim NUM As String
        ' Cleared first so that printing again, or printing for another person, does not pile rows
        ' onto the previous slip.
        data_local.ReportSlip1.Rows.Clear()
        NUM = ""

        ' If several items match, the last one sets NUM. If none matches, NUM stays empty and
        ' every slip row carries a blank header.
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                NUM = "รหัสผู้ขาย " & รหัสบุคคล & " : " & ListView1.Items(i).SubItems(1).Text

            End If
        Next

        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "2 บน" Then
                ' The number label is floored and zero-padded: D1D2 "7.6" becomes 7 and then "07",
                ' while 123 stays "123" because "00" only sets a minimum width. LTOTAL_c.Text is
                ' converted on every row, so non-numeric text throws here, and each row repeats
                ' the same total.
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(i)("D1D2").ToString)), "00") & " บน", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_c.Text), NUM)
            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "2 โต๊ด" Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(i)("D1D2").ToString)), "00") & " โต๊ด", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_c.Text), NUM)
            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "3 บน" Then
                ' The 3 บน rows are labelled with เต็ง rather than บน.
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(i)("D1D2").ToString)), "00") & " เต็ง", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_c.Text), NUM)
            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "วิ่งบน" Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(i)("D1D2").ToString)), "00") & " วิ่งบน", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_c.Text), NUM)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Same grouping as BEFORE_REPORT_SLIP, but it reads the total from LTOTAL_p and puts D1D2 into
    ''' the label unformatted. It is not called from the print handlers below.
    ''' </summary>
    Public Sub BEFORE_REPORT_SLIP_PAGE()
        Dim NUM As String
        data_local.ReportSlip1.Rows.Clear()
        NUM = ""
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                ' NUM here is the code, the ListView name and แผ่นที่, joined by single spaces.
                NUM = รหัสบุคคล & " " & ListView1.Items(i).SubItems(1).Text & " " & แผ่นที่

            End If
        Next

        For i = 0 To data_local.DataInDB.Rows.Count - 1
            ' The D1D2 filter is a plain text comparison, so "5" and "05" do not match each other.
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "2 บน" And data_local.DataInDB.Rows(i)("D1D2").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & data_local.DataInDB.Rows(i)("D1D2").ToString & " บน", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_p.Text), NUM)
            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "2 โต๊ด" And data_local.DataInDB.Rows(i)("D1D2").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & data_local.DataInDB.Rows(i)("D1D2").ToString & " โต๊ด", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_p.Text), NUM)

            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "3 บน" And data_local.DataInDB.Rows(i)("D1D2").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & data_local.DataInDB.Rows(i)("D1D2").ToString & " เต็ง", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_p.Text), NUM)

            End If
        Next
        For i = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i)("CID").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i)("TYP").ToString = "วิ่งบน" And data_local.DataInDB.Rows(i)("D1D2").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("เลขท้าย " & data_local.DataInDB.Rows(i)("D1D2").ToString & " วิ่งบน", data_local.DataInDB.Rows(i)("COUNT").ToString, data_local.DataInDB.Rows(i)("BETS").ToString, data_local.DataInDB.Rows(i)("TOTAL").ToString, data_local.DataInDB.Rows(i)("PRZ2").ToString, CDbl(LTOTAL_p.Text), NUM)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints the person's slip using the A4 layout.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonItem1.Click

        ' Without a selected person, no CID would match. The handler stops before the table is
        ' cleared or the viewer is opened.
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกรายชื่อผู้ขายหรือตัวแทนในการพิมพ์ ")

            Exit Sub
        End If
        ' Must run before SetDataSource because the report reads ReportSlip1 from the data_local
        ' dataset it is given.
        Call BEFORE_REPORT_SLIP()
        ' Closes FrmPrint if it is already open, so the new report is attached before it is shown
        ' again.
        FrmPrint.Close()

        Dim Report_Slip = New ReportSLIP_A4
        Report_Slip.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report_Slip
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the viewer is closed.
        FrmPrint.ShowDialog()
    End Sub

    Private Sub ButtonX1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.MouseEnter

    End Sub

    ''' <summary>
    ''' Same steps as the A4 handler, but it loads the 80mm layout over the same ReportSlip1 data.
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonItem3.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกรายชื่อผู้ขายหรือตัวแทนในการพิมพ์ ")

            Exit Sub
        End If
        Call BEFORE_REPORT_SLIP()
        FrmPrint.Close()

        Dim Report_Slip = New ReportSLIP_80mm
        Report_Slip.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report_Slip
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()


    End Sub


End Class
