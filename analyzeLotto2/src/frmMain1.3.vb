' Handles the main form's lifetime and a few start-up helpers: activation starts the server timer
' and refreshes the online-user query, deactivation stops that timer, and closing signs the user
' out and releases the network and database handles. ReadReg loads a registration code from a text
' file, and อ่านตั้งค่า copies settings from the first sysinfo row into shared variables. A WMI
' watcher, once started with StartDetection, calls Arrived on each event it receives.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports JRO
Imports System.IO
Imports PrintableListView
Imports System.Management
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub frmMain1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Nothing runs until PROGRAMS_LOADED is set, so activations during start-up only update
        ' formact.
        If PROGRAMS_LOADED = True Then
            If ISSERVERRRR = True Then
                ' A 200 ms interval means that while this form has focus in server mode,
                ' TimerServer ticks about five times a second.
                TimerServer.Interval = 200
                TimerServer.Enabled = True
            End If

            query_useronline()
        End If
        formact = True
    End Sub
    Private Sub frmMain1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If PROGRAMS_LOADED = True Then

            ' The server timer runs only while the form is active, and Activated restarts it.
            TimerServer.Enabled = False

        End If
        formact = False
    End Sub

    Private Sub frmMain1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If POK = True Then
            Call UserOnline_Disconnect(Label_COMNAME.Text)

            LOG(login_username & " : ออกจากระบบ", True)

            ' The timer is disabled before its handler is called directly, so one final tick runs
            ' and the timer cannot fire again during shutdown.
            TimerLog.Enabled = False
            Call TimerLog_Tick(Nothing, Nothing)
        End If
        ' Each close has its own Try, so a failure on one handle does not stop the rest from being
        ' closed.
        Try
            UDP_FindServer.Close()
        Catch ex As Exception

        End Try
        Try
            UDP_REC.Close()
        Catch

        End Try
        Try
            Aconn.Close()
        Catch

        End Try
        Try
            MSSQL.conn.Close()
        Catch

        End Try
    End Sub
    Private Function IsAdmin() As Boolean
        Dim User = My.User
        Return User.IsInRole(ApplicationServices.BuiltInRole.Administrator)
    End Function
    Public Sub ReadReg()
        Try
            Dim objReader As New System.IO.StreamReader(Path & "\reg.txt", System.Text.Encoding.Default)

            Dim sLine As String
            Dim sLine1() As String
            Whilecount = 0
            ' Every line is read, but only the last line read survives the loop.
            Do While objReader.Peek() <> -1
                sLine = objReader.ReadLine()
                sLine1 = sLine.Split("|")

                If Not chkWhileLoop(WhilecountTotal, "ReadReg") Then Exit Do

            Loop
            objReader.Close()
            objReader = Nothing

            ' Line-break characters are stripped and the text is trimmed, so "ABC" followed by CR
            ' LF becomes "ABC".
            RegCode = Trim(sLine.ToString.Replace(Chr(10), "").Replace(Chr(13), ""))

        Catch ex As Exception
            ' A missing or unreadable file gives an empty RegCode, and so does an empty file,
            ' because sLine is then Nothing and the call on it throws.
            RegCode = ""
        End Try
    End Sub

    Public Sub อ่านตั้งค่า()
        ' Only row 0 is read, so an empty sysinfo table throws here and the error reaches the
        ' caller.
        Dim ds As DataSet = connect("select * from sysinfo")
        เรียงเลข = ds.Tables(0).Rows(0).Item("เรียงเลข")
        ตัดแบบรวม = ds.Tables(0).Rows(0).Item("ตัดแบบรวม")
        ปุ่มแทรกแถว = ds.Tables(0).Rows(0).Item("ปุ่มแทรกแถว")
        TimeCount = ds.Tables(0).Rows(0).Item("ระยะเวลาUpdateอัตโนม้ติ").ToString
        บังคับอับเดท = ds.Tables(0).Rows(0).Item("บังคับอับเดท")
        แสดงสีตามรายชื่อ = ds.Tables(0).Rows(0).Item("แสดงสีตามรายชื่อ")
        VOTE_DATE = ds.Tables(0).Rows(0).Item("VOTE_DATE").ToString
        LAST_REPORT1 = ds.Tables(0).Rows(0).Item("LAST_REPORT1")
        LAST_REPORT2 = ds.Tables(0).Rows(0).Item("LAST_REPORT2")
        ไม่แสดงยอดเก็บ0 = ds.Tables(0).Rows(0).Item("ไม่แสดงยอดเก็บ0")
        Try
            ' This column is the only one read inside a Try; if the read fails, notify_un keeps
            ' its previous value.
            notify_un = ds.Tables(0).Rows(0).Item("ลบkey")
        Catch ex As Exception

        End Try
        ShowRows = ds.Tables(0).Rows(0).Item("เลือกแสดง1แถว")
        ปัดเลข = ds.Tables(0).Rows(0).Item("ปัดเลข")
        Color1_R = ds.Tables(0).Rows(0).Item("Color1_R")
        Color1_G = ds.Tables(0).Rows(0).Item("Color1_G")
        Color1_B = ds.Tables(0).Rows(0).Item("Color1_B")
        Color2_R = ds.Tables(0).Rows(0).Item("Color2_R")
        Color2_G = ds.Tables(0).Rows(0).Item("Color2_G")
        Color2_B = ds.Tables(0).Rows(0).Item("Color2_B")
        Auto_3UPto3TOD = ds.Tables(0).Rows(0).Item("Auto_3UPto3TOD")
        Auto_3TODto3UP = ds.Tables(0).Rows(0).Item("Auto_3TODto3UP")
        GarphCUTMode = ds.Tables(0).Rows(0).Item("GarphCUTMode")
    End Sub

#Region "USBSTORAGE"
    Private WithEvents m_MediaConnectWatcher As ManagementEventWatcher

    Public Sub StartDetection()
        Dim query As New WqlEventQuery("__InstanceCreationEvent")
        ' The watcher is declared WithEvents, so assigning it here connects Arrived to its
        ' EventArrived event.
        m_MediaConnectWatcher = New ManagementEventWatcher
        m_MediaConnectWatcher.Query = query
        m_MediaConnectWatcher.Start()
    End Sub

    Private Sub Arrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs) Handles m_MediaConnectWatcher.EventArrived
        Dim baseObj As ManagementBaseObject = e.NewEvent
        Dim Instance As ManagementBaseObject = CType(baseObj("TargetInstance"), ManagementBaseObject)
        ' Creation events are ignored, while deletion events and any other event class run
        ' StartThread and then show REGcount in LabelItem1.
        Select Case baseObj.ClassPath.ClassName
            Case "__InstanceCreationEvent"

            Case "__InstanceDeletionEvent"
                StartThread()
                LabelItem1.Text = REGcount

            Case Else
                StartThread()
                LabelItem1.Text = REGcount
        End Select
    End Sub
#End Region
End Class
