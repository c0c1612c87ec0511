' Partial form class that handles view toggles, window-layout persistence, an error-triggered
' backup and the loading of the slip report table. The two toggle buttons each flip a shared flag
' and restart TimerGoTORows. SAVE_State and load_State share STATE.txt, and the second reads
' values back by line position, so their orders must match. Both slip builders clear
' ReportSlipLaos and refill it from DataInDB for the member in รหัสบุคคล, adding rows in s4, l4,
' u4 order.
Imports System.Management
Imports Microsoft.Office.Interop.Excel
Imports analyze_Lotto2.ConfigC
Imports analyze_Lotto2.ConfigToMsSQL.ConfigDatabase
Imports System.Data.OleDb
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports analyze_Lotto2.LottoModule

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form



    ''' <summary>
    ''' The button's caption holds the state. Each click swaps the caption and image and sets
    ''' ShowRows_laos, then column 0 is sized from that flag: 30 when numbers are shown, 5 when they
    ''' are hidden.
    ''' </summary>
    Private Sub ButtonRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRows.Click
        If ButtonRows.Text = "ซ่อนตัวเลข" Then
            ButtonRows.Text = "แสดงตัวเลข"
            ButtonRows.Image = My.Resources.gem_remove
            ShowRows_laos = False
        Else
            ButtonRows.Text = "ซ่อนตัวเลข"
            ButtonRows.Image = My.Resources.gem_okay
            ShowRows_laos = True
        End If
        If ShowRows_laos = True Then
            DG.Cols(0).Width = 30

        Else
            DG.Cols(0).Width = 5
        End If
        ' Turning the timer off and on again restarts its interval, so clicks in quick succession
        ' push its next tick back instead of adding ticks.
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    ''' <summary>
    ''' Uses the same caption-as-state pattern: when the caption matched the first text, USE_LAOS_1
    ''' becomes False, otherwise True.
    ''' </summary>
    Private Sub ButtonSet1Only_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSet1Only.Click
        If ButtonSet1Only.Text = "แสดงข้อมูลแบบเดิม" Then
            ButtonSet1Only.Text = "ซ่อนข้อมูลแบบเดิม"
            ButtonSet1Only.Image = My.Resources.gem_remove
            USE_LAOS_1 = False
        Else
            ButtonSet1Only.Text = "แสดงข้อมูลแบบเดิม"
            ButtonSet1Only.Image = My.Resources.gem_okay
            USE_LAOS_1 = True
        End If
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True

    End Sub
    ''' <summary>
    ''' This acts only when DataError is non-empty. The timer is switched off first so later ticks
    ''' cannot start another backup, and nothing here turns it back on. COUNT_BACKUP counts
    ''' attempts, while the caption shows COUNT_BACKUP_OK.
    ''' </summary>
    Private Sub Timerโปรแกรมหลุด_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerโปรแกรมหลุด.Tick
        If DataError <> "" Then
            Timerโปรแกรมหลุด.Enabled = False
            COUNT_BACKUP = COUNT_BACKUP + 1
            Button21.Text = "กำลังแบ็คอัพ"
            StartThreadBackup()
            Button21.Text = "แบ็คอัพแล้ว : " & COUNT_BACKUP_OK & " ครั้ง"
        End If
    End Sub

    ''' <summary>
    ''' Hiding PanelEx2 widens Panel2 by PanelEx2's width, and ButtonX10 undoes this. For example,
    ''' 800 + 200 = 1000, then back to 800. Both handlers must stay paired, or Panel2's width drifts
    ''' with repeated clicks.
    ''' </summary>
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        PanelEx2.Visible = False
        Panel2.Size = New System.Drawing.Size(Panel2.Width + PanelEx2.Width, Panel2.Height)
        ButtonX10.Visible = True
    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        PanelEx2.Visible = True
        Panel2.Size = New System.Drawing.Size(Panel2.Width - PanelEx2.Width, Panel2.Height)
        setShowPrice()
        ButtonX10.Visible = False
    End Sub

    ''' <summary>
    ''' The first caption stays only while ISTrial is True. When ISTrial is False it is replaced.
    ''' </summary>
    Sub setShowPrice()
        Label39.Text = "จำนวนเงิน ภาษา="

        If ISTrial = False Then Label39.Text = "จำนวนเงิน เวอร์ชั่นทดลอง"
    End Sub

    ''' <summary>
    ''' Writes six values, one per line: WindowState, X, Y, Width, Height, then PanelEx2.Visible.
    ''' File.CreateText overwrites any earlier file, and the file name is appended directly to Path.
    ''' </summary>
    Sub SAVE_State()
        Dim fileReader As System.IO.StreamWriter
        fileReader = System.IO.File.CreateText(Path & "STATE.txt")
        fileReader.WriteLine(Me.WindowState)
        fileReader.WriteLine(Me.Location.X)
        fileReader.WriteLine(Me.Location.Y)
        fileReader.WriteLine(Me.Size.Width)
        fileReader.WriteLine(Me.Size.Height)
        fileReader.WriteLine(PanelEx2.Visible)
        fileReader.Close()
    End Sub

    ''' <summary>
    ''' If STATE.txt is missing, all the Start* values keep whatever they held before.
    ''' </summary>
    Sub load_State()
        If Not System.IO.File.Exists(Path & "STATE.txt") Then
            Exit Sub
        End If

        Dim objReader As New IO.StreamReader(Path & "STATE.txt", False)
        Dim file As String = objReader.ReadToEnd

        objReader.Close()
        Dim tmp() As String
        ' WriteLine ends lines with the platform newline, which on Windows is the same CR+LF pair
        ' as vbNewLine, so each saved value becomes one element.
        tmp = Split(file, vbNewLine)

        ' N advances for every element, including empty ones, so position 1..6 matches the write
        ' order in SAVE_State. The empty element after the final newline gets N = 7 and is
        ' ignored.
        Dim N As Integer = 1

        For Each y As String In tmp
            If y <> "" Then
                If N = 1 Then
                    ' Each assignment relies on implicit conversion from String. A value that
                    ' cannot convert raises an error that is swallowed here, leaving that variable
                    ' unchanged.
                    Try
                        StartPointState = y
                    Catch
                    End Try
                ElseIf N = 2 Then
                    Try
                        StartPointX = y
                    Catch
                    End Try
                ElseIf N = 3 Then
                    Try
                        StartPointY = y
                    Catch
                    End Try
                ElseIf N = 4 Then
                    Try
                        StartWidth = y
                    Catch
                    End Try
                ElseIf N = 5 Then
                    Try
                        StartHright = y
                    Catch
                    End Try

                ElseIf N = 6 Then
                    Try
                        StartSHowMenu = y
                    Catch
                    End Try
                End If
            End If
            N = N + 1
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds ReportSlipLaos for every sheet of the member in รหัสบุคคล. NOTE comes from the
    ''' ListView1 row whose first column equals that code. If several rows match, the last one wins;
    ''' if none match, NOTE stays empty.
    ''' </summary>
    Sub BEFORE_REPORT_SLIP()
        data_local.ReportSlipLaos.Rows.Clear()

        Dim NOTE As String = ""
        For L = 0 To ListView1.Items.Count - 1
            If ListView1.Items(L).SubItems(0).Text = รหัสบุคคล Then
                NOTE = "ท่าน: " & รหัสบุคคล & ", ชื่อ:" & ListView1.Items(L).SubItems(1).Text
            End If
        Next

        ' There are three passes over DataInDB, one per TYPE_LOTTO, so rows are grouped s4, then
        ' l4, then u4, and each group keeps DataInDB order. NO_GROUP is floored and padded to six
        ' digits: "12.7" becomes 12, which becomes "000012". Every row carries the same LTOTAL_c4
        ' and LCUST_PRICE text.
        For I = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "s4" Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : s4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_c4.Text & " ราคา/หน้า : " & LCUST_PRICE.Text, NOTE)
            End If
        Next

        ' This second pass is identical apart from the type filter "l4", and it appends after all
        ' s4 rows.
        For I = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "l4" Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : l4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_c4.Text & " ราคา/หน้า : " & LCUST_PRICE.Text, NOTE)
            End If
        Next

        ' The third pass, for "u4", runs last, so these rows end the report.
        For I = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "u4" Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : u4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_c4.Text & " ราคา/หน้า : " & LCUST_PRICE.Text, NOTE)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same layout as BEFORE_REPORT_SLIP but limited to the sheet in แผ่นที่. The sheet number is
    ''' added to NOTE, and the totals come from LTOTAL_p4 and LPAGE_PRICE instead.
    ''' </summary>
    Sub BEFORE_REPORT_SLIP_PAGE()
        data_local.ReportSlipLaos.Rows.Clear()

        Dim NOTE As String = ""
        For L = 0 To ListView1.Items.Count - 1
            If ListView1.Items(L).SubItems(0).Text = รหัสบุคคล Then
                NOTE = "ท่าน: " & รหัสบุคคล & ", ชื่อ:" & ListView1.Items(L).SubItems(1).Text & " แผ่นที่ : " & แผ่นที่
            End If
        Next

        For I = 0 To data_local.DataInDB.Rows.Count - 1
            ' Sheets are compared after the same floor-and-pad step on both sides, so แผ่นที่ "3"
            ' matches NO_GROUP 3.9, since both give "000003". VB's And does not short-circuit, so
            ' both CDec calls run on every row, even rows for other members or types. A
            ' non-numeric value raises an error there.
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "s4" And Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") = Format(Math.Floor(CDec(แผ่นที่)), "000000") Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : s4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_p4.Text & " ราคา/หน้า : " & LPAGE_PRICE.Text, NOTE)
            End If
        Next

        For I = 0 To data_local.DataInDB.Rows.Count - 1
            ' This is the l4 pass with the same sheet filter, appended after the s4 rows of that
            ' sheet.
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "l4" And Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") = Format(Math.Floor(CDec(แผ่นที่)), "000000") Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : l4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_p4.Text & " ราคา/หน้า : " & LPAGE_PRICE.Text, NOTE)
            End If
        Next

        For I = 0 To data_local.DataInDB.Rows.Count - 1
            ' The u4 pass for the same sheet completes the page.
            If data_local.DataInDB.Rows(I).Item("MEMBER_No").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I).Item("TYPE_LOTTO").ToString = "u4" And Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") = Format(Math.Floor(CDec(แผ่นที่)), "000000") Then
                data_local.ReportSlipLaos.AddReportSlipLaosRow("งวดที่ :" & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I).Item("NO_GROUP").ToString)), "000000") & " : แบบ : u4", data_local.DataInDB.Rows(I).Item("LAO_A").ToString, data_local.DataInDB.Rows(I).Item("LAO_B").ToString, data_local.DataInDB.Rows(I).Item("LAO_C").ToString, data_local.DataInDB.Rows(I).Item("LAO_PRICE").ToString, LTOTAL_p4.Text & " ราคา/หน้า : " & LPAGE_PRICE.Text, NOTE)
            End If
        Next
    End Sub
End Class
