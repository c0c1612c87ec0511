' Builds slip report rows for the person chosen in ListView1 and opens Crystal Reports slips or a
' page report for that person. It also mirrors frmMain1's online-user picture and count onto this
' form. The print handlers refill report data and then hand the whole data_local dataset to a new
' report bound to the shared FrmPrint viewer. A timer and a click handler keep the online
' indicator in step with frmMain1.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills ReportSlip1 from the DataInDB rows whose U_NO equals รหัสบุคคล and whose BILL_PAGE
    ''' equals แผ่นที่. It makes four passes, so rows come out grouped in the order "3 Top", "3
    ''' Tod", "3 Tai", "3 Tod S3". Rows of any other U_TYPE are skipped.
    ''' </summary>
    Public Sub BEFORE_REPORT_SLIP_PAGE()
        ' Clearing first stops rows from an earlier person or page from building up across
        ' repeated calls.
        data_local.ReportSlip1.Rows.Clear()


        ' The last ListView1 row whose first column matches wins; with no match, wOnline stays
        ' empty. For example, with รหัสบุคคล "12" and column 1 "A", wOnline becomes "12คนA แผ่นที่
        ' :: " followed by แผ่นที่.
        Dim wOnline As String = ""
        For c As Integer = 0 To Me.ListView1.Items.Count - 1
            If Me.ListView1.Items(c).SubItems(0).Text = รหัสบุคคล Then
                wOnline = "" & รหัสบุคคล & "คน" & Me.ListView1.Items(c).SubItems(1).Text & " แผ่นที่ :: " & แผ่นที่
            End If
        Next


        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' Every match is on ToString text, so values must be exactly equal. VB's And evaluates
            ' all three tests, not just the first false one.
            If data_local.DataInDB.Rows(i).Item("U_NO").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i).Item("U_TYPE").ToString = "3 Top" And data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString = แผ่นที่ Then
                ' CDbl(LTOTAL_p.Text) is re-read for every added row. Non-numeric label text
                ' throws and leaves the rows added so far in ReportSlip1.
                data_local.ReportSlip1.AddReportSlip1Row("" & data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString & " แผ่น" & " X " & " " & " 3 บน", data_local.DataInDB.Rows(i).Item("BUY_X").ToString, data_local.DataInDB.Rows(i).Item("U_NUM").ToString, data_local.DataInDB.Rows(i).Item("V_RATE_1").ToString, data_local.DataInDB.Rows(i).Item("U_BAHT").ToString, CDbl(LTOTAL_p.Text), wOnline)
            End If
        Next
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i).Item("U_NO").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i).Item("U_TYPE").ToString = "3 Tod" And data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("" & data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString & " แผ่น" & " X " & " " & " 3 โต๊ด", data_local.DataInDB.Rows(i).Item("BUY_X").ToString, data_local.DataInDB.Rows(i).Item("U_NUM").ToString, data_local.DataInDB.Rows(i).Item("V_RATE_1").ToString, data_local.DataInDB.Rows(i).Item("U_BAHT").ToString, CDbl(LTOTAL_p.Text), wOnline)
            End If
        Next
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i).Item("U_NO").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i).Item("U_TYPE").ToString = "3 Tai" And data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("" & data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString & " แผ่น" & " X " & " " & " 3 ล่าง", data_local.DataInDB.Rows(i).Item("BUY_X").ToString, data_local.DataInDB.Rows(i).Item("U_NUM").ToString, data_local.DataInDB.Rows(i).Item("V_RATE_1").ToString, data_local.DataInDB.Rows(i).Item("U_BAHT").ToString, CDbl(LTOTAL_p.Text), wOnline)
            End If
        Next

        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(i).Item("U_NO").ToString = รหัสบุคคล And data_local.DataInDB.Rows(i).Item("U_TYPE").ToString = "3 Tod S3" And data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString = แผ่นที่ Then
                data_local.ReportSlip1.AddReportSlip1Row("" & data_local.DataInDB.Rows(i).Item("BILL_PAGE").ToString & " แผ่น" & " X " & " " & " 3 ตัวบนโต๊ด", data_local.DataInDB.Rows(i).Item("BUY_X").ToString, data_local.DataInDB.Rows(i).Item("U_NUM").ToString, data_local.DataInDB.Rows(i).Item("V_RATE_1").ToString, data_local.DataInDB.Rows(i).Item("U_BAHT").ToString, CDbl(LTOTAL_p.Text), wOnline)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Needs a selected person. It rebuilds report data through BEFORE_REPORT_SLIP, then binds a
    ''' new 80mm slip report to all of data_local and shows it modally.
    ''' </summary>
    Private Sub พมพสลป80mmToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles พมพสลป80mmToolStripMenuItem1.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("You are not Selected person.")
            Exit Sub
        End If
        BEFORE_REPORT_SLIP()
        ' ShowDialog throws if the form is already visible, so any open FrmPrint is closed before
        ' it is reused.
        FrmPrint.Close()
        Dim rpt As New ReportSLIP_80mm
        rpt.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the 80mm handler but uses the A4 slip layout.
    ''' </summary>
    Private Sub พมพA4ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles พมพA4ToolStripMenuItem1.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("You are not Selected person.")
            Exit Sub
        End If
        BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim rpt As New ReportSLIP_A4
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Passes the bare รหัสบุคคล as cust_no, with an empty comname, before opening FormReportแผ่น
    ''' modally.
    ''' </summary>
    Private Sub แสดงยอดรายแผนToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles แสดงยอดรายแผนToolStripMenuItem.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("You are not Selected person.")
            Exit Sub
        End If
        FormReportแผ่น.comname = ""
        FormReportแผ่น.cust_no = รหัสบุคคล
        FormReportแผ่น.ShowDialog()

    End Sub
#Region "Onlineเช็คคนใช้งาน"
    ''' <summary>
    ''' Strips either language's prefix from frmMain1's text. "Online No. : 5คน" becomes "5คน", and
    ''' "5" is numeric, so it is kept. Any non-numeric remainder blanks the label.
    ''' </summary>
    Sub Setonline()
        Me.PictureBox1.Image = frmMain1.PictureBox1.Image
        Me.Labelonline.Text = frmMain1.Labelonline.Text.Replace("Online จำนวน : ", "").Replace("Online No. : ", "")
        If (IsNumeric(Labelonline.Text.Replace("คน", "")) = False) Then
            Me.Labelonline.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Shared by clicks on both the picture and the label. The user list opens only on a server, or
    ''' when the main IP label contains "center" in any case and the login mode is "server". The
    ''' indicator is refreshed in every case.
    ''' </summary>
    Private Sub Labelonline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, Labelonline.Click
        If ISSERVERRRR = True Then
            FrmShowUserOnline.ShowDialog()
        ElseIf frmMain1.Label_IP_MAIN.Text.ToLower.IndexOf("center") <> -1 And program_login_mode = "server" Then
            FrmShowUserOnline.ShowDialog()
        End If
        Setonline()
    End Sub

    ''' <summary>
    ''' Each tick re-copies the indicator from frmMain1.
    ''' </summary>
    Private Sub Timeronline_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeronline.Tick
        Setonline()
    End Sub

    ''' <summary>
    ''' With nothing selected, SelectedItems(0) throws. The catch then disables the menu item, so
    ''' the click handler below runs only with a selection.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        Try
            คนหาตวเลของรหสToolStripMenuItem.Text = "รหัส " & ListView1.SelectedItems(0).SubItems(0).Text & " : " & ListView1.SelectedItems(0).SubItems(1).Text & ""

            คนหาตวเลของรหสToolStripMenuItem.Enabled = True
        Catch ex As Exception
            คนหาตวเลของรหสToolStripMenuItem.Text = "Pls. select date time and ID in above."
            คนหาตวเลของรหสToolStripMenuItem.Enabled = False
        End Try

    End Sub

    Private Sub คนหาตวเลของรหสToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles คนหาตวเลของรหสToolStripMenuItem.Click
        ' cust_no is wrapped in single quotes here, unlike the bare value given to FormReportแผ่น.
        FormFindNumber.cust_no = "'" & ListView1.SelectedItems(0).SubItems(0).Text & "'"
        FormFindNumber.comno = ""
        FormFindNumber.Text = "รหัส " & ListView1.SelectedItems(0).SubItems(0).Text & " : " & ListView1.SelectedItems(0).SubItems(1).Text & ""
        FormFindNumber.ShowDialog()
    End Sub
#End Region

End Class
