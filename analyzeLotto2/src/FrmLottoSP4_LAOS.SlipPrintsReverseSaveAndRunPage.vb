Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Imports MySql.Data

Imports System.IO.File

Imports analyze_Lotto2.clsMail
Imports System.Net.Sockets
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports AxWMPLib
Imports System.ServiceProcess
Imports System.Drawing.Drawing2D


Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The Database_Mode of an Access file and of SQL Server, which take TOP 1 in place of LIMIT.
    Private Const OPEN_FILE_ACCESS_NAME As String = "MSSQLSERVER2008"
    Private Const OPEN_FILE_SQL_NAME As String = "SQL_SERVER"




    ''' <summary>
    ''' Prints the continuous-paper slip for the open customer and sheet; if either is empty, the
    ''' message is shown and nothing prints.
    ''' </summary>
    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        'พิมพ์ สลิปกระดาษต่อเนื่อง 2พับ ครึ่ง
        If รหัสบุคคล = "" Or แผ่นที่ = "" Then
            MessageBox.Show("ท่านอยู่ในหน้าการเดิมพัน", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' BEFORE_REPORT_SLIP_PAGE runs before the report is bound, and the report reads its rows
        ' from data_local through SetDataSource.
        BEFORE_REPORT_SLIP_PAGE()
        FrmPrint.Close()
        Dim frm_transprotoColo2 As New ReportSLIP_A4_LAOS
        frm_transprotoColo2.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = frm_transprotoColo2
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub


    ''' <summary>
    ''' Same steps as ButtonItem9_Click, with the 80 mm report in place of the A4 one.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click


        'พิมพ์ สลิปความกว้าง  80mm
        If รหัสบุคคล = "" Or แผ่นที่ = "" Then
            MessageBox.Show("ท่านอยู่ในหน้าการเดิมพัน", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        BEFORE_REPORT_SLIP_PAGE()
        FrmPrint.Close()
        Dim frm_transprotoColo2 As New ReportSLIP_80mm_LAOS 'กรณีที่พิมพ์
        frm_transprotoColo2.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = frm_transprotoColo2
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shows FrmSP_กลับเลข10ตัว and turns each returned number into a confirmed grid row saved to
    ''' BILLS_SP and to data_local.DataInDB. keychange and SUM run once, only when at least one
    ''' number came back.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        FrmSP_กลับเลข10ตัว.ShowDialog()
        If FrmSP_กลับเลข10ตัว.ReturnNNNN.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim I As Integer
            For I = 0 To FrmSP_กลับเลข10ตัว.ReturnNNNN.Count - 1 'ถ้าเช็คถูกให้รันจำนวน ตามเลขที่เช็คถูกไว้
                ' Row_A is the first row from 1 onward with an empty column 1; Rows.Add then
                ' appends one more row, so an empty row remains after Row_A is filled.
                Dim Row_A As Integer = 0
                For II = 1 To DG.Rows.Count - 1
                    If DG(II, 1) = "" Then
                        Row_A = II
                        Exit For
                    End If
                Next
                Dim Ch1 = FrmSP_กลับเลข10ตัว.ReturnNNNN(I)
                ' TextBox3 is read after the dialog closes and is copied into column 3 of every
                ' added row.
                Dim chAtoZ = FrmSP_กลับเลข10ตัว.TextBox3.Text

                DG.Rows.Add()
                DG(Row_A, 1) = Ch1
                DG(Row_A, 2) = "หวยหุ้นSP"
                DG(Row_A, 3) = chAtoZ
                DG(Row_A, 4) = ""   '//// เลข4ตัว
                DG(Row_A, 5) = ""   '///// ค่าเต่า
                ' Column 6 takes month, year and seconds, with the text of RANDOM_ALL appended to
                ' the pattern; it becomes TIMES in the insert and the time of the local row.
                DG(Row_A, 6) = Format(Date.Now(), "MMyyyyss" & RANDOM_ALL())
                DG(Row_A, 7) = "ยืนยัน"
                DG(Row_A, 8) = "LAO"
                DG(Row_A, 9) = "ล่าสุด"
                ' STAMP_POT maps UP to ข้น, DOWN to กลับ and TOD to โต๊ด; any other mode keeps ข้น
                ' and leaves the row style unchanged.
                Dim STAMP_POT As String = "ข้น"
                If Label1.Text = UP Then
                    STAMP_POT = "ข้น"
                    DG.Rows(Row_A).Style = DG.Styles(UP & "THIN")
                ElseIf Label1.Text = DOWN Then
                    STAMP_POT = "กลับ"
                    DG.Rows(Row_A).Style = DG.Styles(DOWN & "THIN")
                ElseIf Label1.Text = TOD Then
                    STAMP_POT = "โต๊ด"
                    DG.Rows(Row_A).Style = DG.Styles(TOD & "THIN")
                End If
                ' Values are double-quoted after SqlText: {0} to {3} are columns 1, 3, 4 and 5,
                ' {4} is STAMP_POT, {5} com_use, {6} the column 6 time, {7} รหัสบุคคล and {8}
                ' แผ่นที่. TABLE_TYPE, CAL_W and COUNT_S are fixed.
                Dim conn_insertslipserver As String = "INSERT INTO BILLS_SP(NUM,STAMP,PIC,TALANG,POT,LOT_TYPE,TIMES,idcustomer,NUMPAGE,STAMP_NUMBER,TABLE_TYPE,CAL_W,COUNT_S) VALUES(""{0}"",""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"" ,""{9}"",'Local',True,1)"
                Dim conn_insertslipserver_ As String = String.Format(conn_insertslipserver, SqlText(DG(Row_A, 1)), SqlText(DG(Row_A, 3)), SqlText(DG(Row_A, 4)), SqlText(DG(Row_A, 5)), SqlText(STAMP_POT), SqlText(com_use.Text), SqlText(DG(Row_A, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                connect(conn_insertslipserver_)
                ' The local row carries ล่าสุด and LAO, the texts written to columns 9 and 8.
                data_local.DataInDB.AddDataInDBRow(DG(Row_A, 1), DG(Row_A, 3), DG(Row_A, 4), DG(Row_A, 5), STAMP_POT, com_use.Text, รหัสบุคคล, แผ่นที่, DG(Row_A, 6), "ล่าสุด", "LAO")

                Try
                    ' Selection and scroll failures are swallowed so the loop goes on with the
                    ' next number.
                    Try
                        DG.Select(Row_A, 1)
                        DG.ShowCell(Row_A, 1)
                    Catch ex As Exception
                    End Try
                Catch ex_ As Exception
                End Try
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default

            keychange = True
            SUM()
        End If
        DG.Focus()
        TimerGoTORows.Enabled = True
    End Sub
    ''' <summary>
    ''' Focuses the first missing input: the customer field whenever รหัสบุคคล is empty, the sheet
    ''' field when only แผ่นที่ is empty, otherwise the grid's last row through GOTO_LAST_ROW.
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

    Private Sub TextBoxX2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxX2.KeyPress
        ' Only digits and control keys reach the box; any other key, space included, is marked
        ' handled.
        If Char.IsNumber(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "" Then
        Else
            e.Handled = True
        End If
        ' Space fills in the next sheet number and hands its digits to TimerPlaySoundArray, one
        ' per tick, then sends Enter. With no customer set, space does nothing.
        If Asc(e.KeyChar) = 32 Then 'กดเว้นวรรค
            e.Handled = True 'ไม่ใส่ค่าลงไป
            If รหัสบุคคล <> "" Then
                ' If the customer's last sheet is 7, RunPage gives 8, so the box shows 8 and
                ' Sound_Arr plays "8".
                TextBoxX2.Text = RunPage()
                Sound_Arr = TextBoxX2.Text
                TimerPlaySoundArray.Enabled = True
                SendKeys.Send("{ENTER}")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the next sheet number for รหัสบุคคล from BILLS_SP4. The modes named by
    ''' OPEN_FILE_ACCESS_NAME and OPEN_FILE_SQL_NAME read NUMPAGE from the row with the highest
    ''' NUMBER_; every other mode takes MAX(NUMPAGE).
    ''' </summary>
    Public Function RunPage() As Integer
        Dim customer_filter As String = " WHERE idcustomer='" & SqlText(รหัสบุคคล) & "'"
        Dim Database_select As String = "SELECT NUMPAGE FROM BILLS_SP4" & customer_filter & " ORDER BY NUMBER_ DESC LIMIT 1;"
        If Database_Mode = OPEN_FILE_ACCESS_NAME Then
            Database_select = "SELECT TOP 1 NUMPAGE FROM BILLS_SP4" & customer_filter & " ORDER BY NUMBER_ DESC;"
        ElseIf Database_Mode = OPEN_FILE_SQL_NAME Then
            Database_select = "SELECT TOP 1 NUMPAGE FROM BILLS_SP4" & customer_filter & " ORDER BY NUMBER_ DESC;"
        Else
            Database_select = " SELECT MAX(NUMPAGE) AS NUMPAGE FROM BILLS_SP4" & customer_filter
        End If

        Dim dataset_value_ As DataSet = connect(Database_select)
        ' No rows, or the NULL that MAX gives when the customer has no bills, yields 1; otherwise
        ' the stored sheet plus 1 is returned.
        If dataset_value_.Tables(0).Rows.Count = 0 OrElse IsDBNull(dataset_value_.Tables(0).Rows(0)("NUMPAGE")) Then
            Return 1
        End If
        Return CInt(dataset_value_.Tables(0).Rows(0)("NUMPAGE")) + 1
    End Function

    Private Sub PanelAudio_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlAdded

        ' The audio panel is visible only while it holds controls; the add and remove handlers run
        ' the same check.
        If PanelAudio.Controls.Count <> 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If

    End Sub

    Private Sub PanelAudio_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlRemoved
        If PanelAudio.Controls.Count <> 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If
    End Sub
End Class
