' Code for the main ribbon form that exports the newest draw result to a comma-separated file and
' saves and restores the visual theme through theme.log under Path. It also sends the registered
' serials to a remote list page in an embedded browser, and re-checks the hardlock drive serial
' and the disk drive serials on each timer tick. The theme code keeps themeID_G in step with the
' applied style. The timer code keeps a running count in REGcount and can close the form.
' StartThread runs the registration check on a background thread held in t.
Imports System.Management
Imports System.Threading
Imports System.IO
Imports System.Text
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "export เลขไม่ออกรางวัล"
    ''' <summary>
    ''' The query takes only the newest lotto_runningnumber row (order by date DESC limit 1), so the
    ''' outer loop runs at most once. That row's number is then looked up in listrunning_now.
    ''' </summary>
    Private Sub ButtonItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem47.Click
        SaveFileDialog1.FileName = "เลขไม่ออกรางวัล" & Format(Date.Now, "yyyyMMdd")

        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub

        ' The writer overwrites any existing file and writes UTF-8. AutoFlush pushes each line out
        ' at once. The Finally block closes the file even if a query or a column conversion throws
        ' partway.
        Dim objwriter As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, Encoding.UTF8)
        objwriter.AutoFlush = True
        Try

        Dim ST_LISTRUNNO As String = ""

        Dim Loopi As Integer
        Dim XX As Integer

        Dim dataset As DataSet = connect("select * from lotto_runningnumber order by date DESC limit 1")

        Dim dataset2 As DataSet = connect("select * from listrunning_now")

        For Loopi = 0 To dataset.Tables(0).Rows.Count - 1 'หลัก

            ' "FFFFFF", an empty netprice and an empty type are what get written when no
            ' listrunning_now row matches the number.
            Dim st_Runno As String = "FFFFFF"


            Dim st_netprice As String = ""
            Dim st_type As String = ""


            For XX = 0 To dataset2.Tables(0).Rows.Count - 1

                ' The first matching row wins because of Exit For. Any later duplicates of the
                ' same listrunning_no are ignored.
                If dataset2.Tables(0).Rows(XX).Item("listrunning_no") = dataset.Tables(0).Rows(Loopi).Item("number") Then


                    st_Runno = dataset2.Tables(0).Rows(XX).Item("listrunning_no")
                    st_netprice = dataset2.Tables(0).Rows(XX).Item("listrunning_netprice")
                    st_type = dataset2.Tables(0).Rows(XX).Item("listrunning_type")
                    Exit For

                End If

            Next


            ' Commas inside prize_first and prize_last3 become spaces so each stays one CSV field,
            ' e.g. "123,456" is written as '123 456. An apostrophe is placed before the
            ' prize_first, number, number_type, running number and netprice values.
            objwriter.WriteLine("" & dataset.Tables(0).Rows(Loopi).Item("date") & ", '" & dataset.Tables(0).Rows(Loopi).Item("prize_first").Replace(",", " ") & ", " & dataset.Tables(0).Rows(Loopi).Item("prize_front3") & ", " & dataset.Tables(0).Rows(Loopi).Item("prize_last3").Replace(",", " ") & ", " & dataset.Tables(0).Rows(Loopi).Item("prize_last2") & ", " & dataset.Tables(0).Rows(Loopi).Item("running_up") & ", " & dataset.Tables(0).Rows(Loopi).Item("running_down") & ",'" & dataset.Tables(0).Rows(Loopi).Item("number") & ", '" & dataset.Tables(0).Rows(Loopi).Item("number_type") & ",'" & st_Runno & ", '" & st_netprice & ", " & st_type & "")
        Next
        Finally
            objwriter.Close()
        End Try
        ' The message is reached only when the export finishes without an exception. On failure
        ' the exception leaves the handler after Finally runs.
        MessageBox.Show("ข้อมูลถูกบันทึกไว้ที่ >> " + SaveFileDialog1.FileName)

    End Sub

    Private Sub ButtonItem46_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "ปุ่มตัวอย่างรายการข้อมูล"
    Private Sub ButtonItem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "ปุ่ม ลงข้อมูลผลรางวัล"
    Private Sub ButtonItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "viewdetail"
    Private Sub ButtonItem50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "สรุปตัวเลขร่วม"
    Private Sub ButtonItem51_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonItem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "ChangeTheme"
    ''' <summary>
    ''' themeID_G changes only after the file write succeeds. Any IO exception is swallowed, which
    ''' leaves both the file and themeID_G as they were.
    ''' </summary>
    Sub saveTheme(ByVal themeid As String)
        Try
            Dim writefile As New StreamWriter(Path & "/theme.log")
            writefile.Write(themeid)
            writefile.Close()
            themeID_G = themeid
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A missing theme.log is first created with "6". The first line is then read and mapped to a
    ''' style. Any value outside "1"–"6", including Nothing from an empty file, falls through to
    ''' Windows7Blue, the same as "6". themeID_G receives the raw value, so "9" stays "9" while
    ''' Windows7Blue is shown.
    ''' </summary>
    Sub loadTheme()
        Dim themefid As String
        Try
            If Not File.Exists(Path & "/theme.log") Then
                Dim writefile As New StreamWriter(Path & "/theme.log")
                writefile.Write("6")
                writefile.Close()
            End If

            Dim readf As New StreamReader(Path & "\theme.log", System.Text.Encoding.Default)

            themefid = readf.ReadLine()
            readf.Close()
            readf = Nothing
        Catch ex As Exception

        End Try

        If themefid = "1" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        ElseIf themefid = "2" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Silver
        ElseIf themefid = "3" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Black
        ElseIf themefid = "4" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007VistaGlass
        ElseIf themefid = "5" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
        ElseIf themefid = "6" Then
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        Else
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue

        End If

        themeID_G = themefid

    End Sub
    ''' <summary>
    ''' Each theme button applies its style at once and then persists the id. The id must match the
    ''' mapping in loadTheme for the choice to survive a restart.
    ''' </summary>
    Private Sub ButtonItem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem53.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        saveTheme("1")
    End Sub

    Private Sub ButtonItem54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem54.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Silver
        saveTheme("2")
    End Sub
    Private Sub ButtonItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem55.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Black
        saveTheme("3")
    End Sub

    Private Sub ButtonItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem56.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007VistaGlass
        saveTheme("4")
    End Sub

    Private Sub ButtonItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem57.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
        saveTheme("5")
    End Sub

    Private Sub ButtonItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem58.Click
        StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        saveTheme("6")
    End Sub

#End Region

#Region "ตรวจสอบการ Block Key"
    Private Sub TimerWeb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Check_key_Block()
    End Sub

    ''' <summary>
    ''' Builds a quoted, comma-separated list from the first element of each arrSN_NAME entry, e.g.
    ''' entries A and B give 'A','B'. A non-empty ลงทะเบียนผ่านHardlock replaces the list entirely.
    ''' An empty result means no request is made.
    ''' </summary>
    Sub Check_key_Block()

        debugSMS("MD162")
        Dim text As String = ""
        Dim Loop_SN As Integer
        For Loop_SN = 0 To arrSN_NAME.Count - 1
            If text = "" Then
                text = "'" & arrSN_NAME(Loop_SN)(0) & "'"
            Else
                text = text & ("," & "'" & arrSN_NAME(Loop_SN)(0) & "'")
            End If
        Next


        If ลงทะเบียนผ่านHardlock <> "" Then
            text = ลงทะเบียนผ่านHardlock
        End If

        If text = "" Then Exit Sub



        ' The list is Base64-encoded and passed as the sn_coms query value to the loadlist page on
        ' KPHostname.
        WebBrowserBlock.Url = New System.Uri(KPHostname & "/loadlist?sn_coms=" & Encode_Base64(text))

    End Sub
#End Region

#Region "ButtonItem48_Click_1"

    Private Sub ButtonItem48_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem48.Click

        ' Manual import is refused only when Server_STATUS is "1" and the login mode is anything
        ' other than Client_Only. Every other combination opens the import dialog modally.
        If (Server_STATUS = "1" And program_login_mode <> "Client_Only") Then
            MessageBox.Show("ยังไม่สามารถใส่ข้อมูลผลล่าสุดในจุดนี้ได้ทั้ง ๆ ที่เป็นโปรแกรมมาสเตอร์กรุณาให้ข้อมูลถูกต้อง", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            Dim F As New frmImportExcelDataManual
            F.ShowDialog()
        End If
    End Sub

#End Region

#Region "TimerCKH_TICK"

    Private Sub TimerCkhReg_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCkhReg.Tick
        ' The timer is stopped while the tick runs, so the modal dialogs below cannot trigger
        ' overlapping ticks. It is re-enabled at the end.
        TimerCkhReg.Enabled = False

        If CheckHardlockPath <> "" Then

            debugSMS("MD106")

            Dim sn_COM As String = DriveSN_ตรวจสอบ(CheckHardlockPath)

            ' On a mismatch with REG_COM_CODE, the form closes unless the dialog reports ISOK.
            If sn_COM <> REG_COM_CODE Then
                FormMessagebox_Hardlock.ShowDialog()
                If FormMessagebox_Hardlock.ISOK = False Then Me.Close()
            End If

        End If


        'ตรวจสอบ HDD

        If CheckSN_HDD <> "" Then

            Dim FoundSN As Boolean = False

            Try

                Dim mo As ManagementObject

                Dim moSearch As New ManagementObjectSearcher( _
                                "Select * from Win32_DiskDrive")
                For Each mo In moSearch.Get
                    Try
                        ' Each disk's SerialNumber is trimmed, passed through rot13 and uppercased
                        ' before comparison. A disk whose property cannot be read is skipped by
                        ' the inner Catch. A failing WMI query leaves FoundSN False, so the serial
                        ' dialog is shown.
                        Dim Regis As String = rot13(Trim(mo("SerialNumber").ToString)).ToUpper()
                        If CheckSN_HDD = Regis Then
                            FoundSN = True
                        End If

                    Catch ex As Exception

                    End Try

                Next
            Catch ex As Exception

            End Try

            If FoundSN = False Then
                ' The dialog receives C_DES and the expected serial. The form closes unless ISOK
                ' is set.
                FormMessagebox_Serials.dddrive = C_DES
                FormMessagebox_Serials.SN = CheckSN_HDD
                FormMessagebox_Serials.ShowDialog()
                If FormMessagebox_Serials.ISOK = False Then Me.Close()
            End If
        End If

        ' REGcount counts finished checks and is displayed in LabelItem1.
        REGcount = REGcount + 1
        LabelItem1.Text = REGcount
        TimerCkhReg.Enabled = True
    End Sub

#End Region


#Region "ThreadsWork StartThread"
    ''' <summary>
    ''' t is a shared field, and IsBackground keeps the thread from holding the process open at
    ''' exit. tc is cleared before Start, and ProcessThread runs ตรวจสอบการลงทะเบียน off the UI
    ''' thread.
    ''' </summary>
    Sub StartThread()
        'Thread Processing

        t = New Threading.Thread(AddressOf Me.ProcessThread)
        t.IsBackground = True

        tc = False
        t.Start()
    End Sub


    'Main Thread Processing
    Private Sub ProcessThread()

        ตรวจสอบการลงทะเบียน()

    End Sub
#End Region


End Class
