' Adds the form's menu, button and timer handlers for rate changes, slip printing and the online
' indicator. The rate handler multiplies the stored pak and tod prices of the selected ListView2
' entry by a user-entered factor. It then reloads and replays the lookup by typing into
' TextBoxX1/TextBoxX2 and sending Enter keystrokes, so those boxes' Enter handling drives the
' refresh. Each print handler checks a selection or รหัสบุคคล, calls a BEFORE_REPORT_ routine,
' then binds the form's data_local to a new 80mm or A4 report shown modally in FrmPrint. A timer
' copies the online image and count from frmMain1.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.Threading
Imports System.Runtime.InteropServices
Imports ADODB
Imports Microsoft.Office.Interop
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Code Area"
#End Region
    Private Sub เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem.Click
        ' The guard blocks the change when Server_STATUS is "0", unless the program is logged in
        ' by customer.
        If Server_STATUS = "0" And program_login_mode <> "BY_CUSTOMER" Then
            MessageBox.Show("ปิดโปรแกรมเมอเปลยนอตราแลกเปลยน", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        ' The selected entry's second column must match com_use.Text, so only the current
        ' com_use's rates can be changed.
        If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("ไม่อนญาตเปลยน Comname เพราะตอนนรองสดคอ " & com_use.Text, "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' InputBox returns an empty string on Cancel, and the default "1" would leave every price
        ' unchanged, so both exit before any work.
        Dim MAX As Object = InputBox("เปลยน %", "เปลยน", "1")
        If MAX = "" Then Exit Sub
        If MAX = "1" Then Exit Sub
        ' Rejecting non-numeric input keeps the later CDec(MAX) conversions from failing partway
        ' through the update loop.
        If Not IsNumeric(MAX) Then
            MessageBox.Show("ใส่อตรารวมให้ครบ", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Any answer other than Yes leaves the rates untouched.
        If MessageBox.Show("ยนยนการเปลยนอตราแลกเปลยน ของผใชระดบ(" & ListView2.SelectedItems(0).SubItems(0).Text & ")" & CDec(MAX) & " เทา ?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
        Else
            Exit Sub
        End If
        ' The log entry is written before any row changes, so it exists even if an update fails.
        LOG("จดการเปลยนอตราแลกเปลยน ของรหส " & รหัสบุคคล & " เปน " & CDec(MAX) & " เทา ของผใชระดบ(" & ListView2.SelectedItems(0).SubItems(0).Text, True)

        PanelEx4.Visible = True
        PanelEx4.Text = "เลอกบญชใหถกตองหลง เซพ"
        ' userr is saved now because ListView2 is cleared after the reload, and the keystroke
        ' replay still needs this value.
        Dim userr As String = ListView2.SelectedItems(0).SubItems(0).Text

        ' Doubling single quotes keeps the three typed values from ending the SQL string literals
        ' early.
        Dim strSQL As String = "Select * from user_total_rate where cust_no='" & รหัสบุคคล.Replace("'", "''") & "' and  userr='" & userr.Replace("'", "''") & "' and com_use='" & ListView2.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "' "
        Dim data As DataSet = connect(strSQL)
        Dim line1 As Integer = data.Tables(0).Rows.Count
        For i As Integer = 0 To data.Tables(0).Rows.Count - 1
            ' The panel shows progress as row i+1 of line1, with the plate number and its current
            ' prices.
            PanelEx4.Text = "ก.พมพแผนเดม" & (i + 1) & "/" & line1 & vbNewLine & _
            data.Tables(0).Rows(i)("pl_plate_no") & vbNewLine & _
            data.Tables(0).Rows(i)("pl_price_pak") & _
            data.Tables(0).Rows(i)("pl_price") & _
            data.Tables(0).Rows(i)("pl_price_tod")
            Dim pak As String = data.Tables(0).Rows(i)("pl_price_pak").ToString
            Dim tod As String = data.Tables(0).Rows(i)("pl_price_tod").ToString
            ' Empty prices stay empty. Otherwise the value is multiplied and rounded up: pak "45"
            ' with MAX "1.1" gives 49.5, stored as 50.
            If pak <> "" Then
                pak = Math.Ceiling(CDec(pak) * CDec(MAX))
            End If
            If tod <> "" Then
                tod = Math.Ceiling(CDec(tod) * CDec(MAX))
            End If
            ' Each row is updated by its pl_plate_no, and both prices are written back as quoted
            ' strings.
            connect("update user_total_rate set pl_price_pak='" & pak & "',pl_price_tod='" & tod & "' where pl_plate_no=" & data.Tables(0).Rows(i)("pl_plate_no"))
        Next
        PanelEx4.Visible = False
        ' Loaddata refreshes the form before the list and แผ่นที่ are reset.
        Loaddata()
        ListView2.Items.Clear()
        แผ่นที่ = ""
        ' DoEvents lets pending UI messages run, so the simulated keystrokes reach the right box.
        System.Windows.Forms.Application.DoEvents()
        ' With TextBoxX1 enabled, the customer code and then userr are retyped, each followed by
        ' Enter. The short sleeps give each Enter handler time to finish.
        If TextBoxX1.Enabled Then
            System.Threading.Thread.Sleep(100)
            TextBoxX1.Text = ""
            TextBoxX1.Focus()
            TextBoxX1.Text = รหัสบุคคล
            SendKeys.SendWait("{ENTER}")
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            TextBoxX2.Text = userr
            SendKeys.SendWait("{ENTER}")
        Else
            แผ่นที่ = ""
            ' Otherwise the current sheet and SEARCH_COM are cleared, and only userr is retyped,
            ' with Enter sent twice.
            SEARCH_COM = ""
            TextBoxX2.Text = ""
            TextBoxX2.Focus()
            TextBoxX2.Text = userr
            SendKeys.SendWait("{ENTER}")
            System.Threading.Thread.Sleep(100)
            SendKeys.SendWait("{ENTER}")
        End If
    End Sub

    ''' <summary>
    ''' The same server-status guard as the rate change applies before ปักเลข runs.
    ''' </summary>
    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If Server_STATUS = "0" And program_login_mode <> "BY_CUSTOMER" Then
            MessageBox.Show("ปิดโปรแกรมเมอเปลยนอตราแลกเปลยน", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ปักเลข()
    End Sub

    ''' <summary>
    ''' Prints an 80mm slip for the ListView2 row marked in cyan, not the row that is selected.
    ''' </summary>
    Private Sub พมพสลป80mmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพสลป80mmToolStripMenuItem.Click

        Dim selected As Integer = -1
        Dim a As Integer
        For a = 0 To ListView2.Items.Count - 1
            ' The first row whose BackColor is Cyan counts as the active one. If none is cyan,
            ' nothing prints.
            If ListView2.Items(a).BackColor = Color.Cyan Then
                selected = a
                Exit For
            End If
        Next
        If selected = -1 Then
            Exit Sub
        End If
        If ListView2.Items(selected).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("ไม่อนญาต พมพเพราะตอนนรองสดคอ " & com_use.Text, "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If รหัสบุคคล = "" Then
            MessageBox.Show("ไมพบรหสบคคล กรณาคลกท ชอลกคาเพอระบ ")
            Exit Sub
        End If

        ' This handler and the A4 one beside it call BEFORE_REPORT_SLIP_PAGE, while the handlers
        ' below without a row check call BEFORE_REPORT_SLIP.
        Call BEFORE_REPORT_SLIP_PAGE()
        ' FrmPrint is closed first, so its viewer is rebound to the new report before the modal
        ' dialog opens.
        FrmPrint.Close()
        Dim myReport As New ReportSLIP_80mm
        myReport.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = myReport
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub
    ''' <summary>
    ''' Same flow as the 80mm handler, but with the A4 report layout.
    ''' </summary>
    Private Sub พมพA4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพA4ToolStripMenuItem.Click
        Dim selected As Integer = -1
        Dim a As Integer
        For a = 0 To ListView2.Items.Count - 1
            If ListView2.Items(a).BackColor = Color.Cyan Then
                selected = a
                Exit For
            End If
        Next
        If selected = -1 Then
            Exit Sub
        End If
        If ListView2.Items(selected).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("ไม่อนญาต พมพเพราะตอนนรองสดคอ " & com_use.Text, "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If รหัสบุคคล = "" Then
            MessageBox.Show("ไมพบรหสบคคล กรณาคลกท ชอลกคาเพอระบ ")
            Exit Sub
        End If

        Call BEFORE_REPORT_SLIP_PAGE()
        FrmPrint.Close()
        Dim myReport As New ReportSLIP_A4
        myReport.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = myReport
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub
    ''' <summary>
    ''' Needs only a customer code, with no highlighted row or com_use check, and prepares data with
    ''' BEFORE_REPORT_SLIP.
    ''' </summary>
    Private Sub พมพA4ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพA4ToolStripMenuItem1.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("ไมพบรหสบคคล กรณาคลกท ชอลกคาเพอระบ ")
            Exit Sub
        End If

        Call BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim myReport As New ReportSLIP_A4
        myReport.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = myReport
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    Private Sub พมพสลป80mmToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพสลป80mmToolStripMenuItem1.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("ไมพบรหสบคคล กรณาคลกท ชอลกคาเพอระบ ")
            Exit Sub
        End If

        Call BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim myReport As New ReportSLIP_80mm
        myReport.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = myReport
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' With no row selected in ListView1, SelectedItems(0) throws. The Catch then relabels the item
    ''' and disables it.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        Try
            คนหาตวเลของรหสToolStripMenuItem.Text = "คนหาตวเลของรหส " & ListView1.SelectedItems(0).SubItems(0).Text & " ผใช " & ListView1.SelectedItems(0).SubItems(1).Text & " "
            คนหาตวเลของรหสToolStripMenuItem.Enabled = True
        Catch ex As Exception
            คนหาตวเลของรหสToolStripMenuItem.Text = "ไม่พบรหส"
            คนหาตวเลของรหสToolStripMenuItem.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Passes com_use.Text and the customer code to FormReportแผ่น before showing it modally.
    ''' </summary>
    Private Sub แสดงยอดรายแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แสดงยอดรายแผนToolStripMenuItem.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("ไมพบรหสบคคล กรณาคลกท ชอลกคาเพอระบ ")
            Exit Sub
        End If
        FormReportแผ่น.comname = com_use.Text
        FormReportแผ่น.cust_no = รหัสบุคคล
        FormReportแผ่น.ShowDialog()
    End Sub

    Private Sub Timeronline_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeronline.Tick
        Setonline()
    End Sub
    ''' <summary>
    ''' The "Online : " or "ONLINE : " prefix is removed from frmMain1's label. The rest is kept
    ''' only if it is numeric once "Net" is removed: "Online : Net5" shows "Net5", while a
    ''' non-numeric remainder shows nothing.
    ''' </summary>
    Sub Setonline()
        PictureBox1.Image = frmMain1.PictureBox1.Image
        Labelonline.Text = frmMain1.Labelonline.Text.Replace("Online : ", "").Replace("ONLINE : ", "")
        If Not IsNumeric(Labelonline.Text.Replace("Net", "")) Then
            Labelonline.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label or the picture opens the online-user list when ISSERVERRRR is set, or
    ''' when frmMain1's Label_IP_MAIN contains "main" (any case) in customer login mode. The display
    ''' is refreshed afterwards.
    ''' </summary>
    Private Sub Labelonline_Click(sender As Object, e As EventArgs) Handles Labelonline.Click, PictureBox1.Click
        If ISSERVERRRR Then
            FrmShowUserOnline.ShowDialog()


        ElseIf (frmMain1.Label_IP_MAIN.Text.ToLower().IndexOf("main") <> -1) And program_login_mode = "BY_CUSTOMER" Then
            FrmShowUserOnline.ShowDialog()
        End If
        Setonline()
    End Sub

    ''' <summary>
    ''' Passing Nothing is harmless here because the called handler never reads sender or e.
    ''' </summary>
    Private Sub ButtonPrintSlip_Click(sender As Object, e As EventArgs) Handles ButtonPrintSlip.Click
        พมพสลป80mmToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonPrintA4_Click(sender As Object, e As EventArgs) Handles ButtonPrintA4.Click
        พมพA4ToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The button text picks the layout: "v2.1" selects "Normal", and any other text selects
    ''' "controlCenter". Focus is then restored.
    ''' </summary>
    Private Sub ButtonPosition_Click(sender As Object, e As EventArgs) Handles ButtonPosition.Click
        If ButtonPosition.Text = "v2.1" Then
            position = "Normal"
            Call setpositionCust()
        Else
            position = "controlCenter"
            Call setpositionCust()
        End If
        gototextbox()
    End Sub
    ''' <summary>
    ''' With no customer code, focus goes to TextBoxX1. With a code but no sheet, it goes to
    ''' TextBoxX2. With both, GOTO_LAST_ROW(False) runs instead.
    ''' </summary>
    Public Sub gototextbox()
        If แผ่นที่ = "" Then
            If รหัสบุคคล = "" Then
                TextBoxX1.Focus()
            Else
                TextBoxX2.Focus()
            End If
        Else
            If รหัสบุคคล = "" Then
                TextBoxX1.Focus()
            Else
                GOTO_LAST_ROW(False)
            End If

        End If

    End Sub
    Private Sub ButtonRefreshCust_Click(sender As Object, e As EventArgs) Handles ButtonRefreshCust.Click

    End Sub

    Private Sub DG_BeforeEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.BeforeEdit


    End Sub

    Private Sub DG_EnterCell(sender As Object, e As EventArgs) Handles DG.EnterCell

    End Sub

    Private Sub ButtonMMain_Click(sender As Object, e As EventArgs) Handles ButtonMMain.Click


    End Sub
End Class
