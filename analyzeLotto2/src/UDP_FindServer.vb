Imports System.Net
Imports System.Net.Sockets
Imports System.Text


Public Class UDP_FindServer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound to the port typed in txtSocket when Button1_Click runs; every receive thread reads
    ''' from this one client, and Form1_Closing and Button2_Click close it.
    ''' </summary>
    Public receivingUdpClient As UdpClient
    ''' <summary>
    ''' Receive overwrites this with the sender's address and port, so ReceiveMessages reads the
    ''' replying host's IP from it right after each datagram.
    ''' </summary>
    Public RemoteIpEndPoint As New IPEndPoint(IPAddress.Any, 0)
    ''' <summary>
    ''' Holds only the most recently started receive thread; NewInitialize replaces it after each
    ''' datagram, and the stop and select handlers abort whichever one it refers to.
    ''' </summary>
    Public ThreadReceive As Threading.Thread
    Private SocketNO As Integer
    Private GLOIP As IPAddress
    Private GLOINTPORT As Integer
    Private bytCommand() As Byte = {}
    ''' <summary>
    ''' Used only to send probes; Button2_Click closes it and makes a fresh one.
    ''' </summary>
    Private sendingUdpClient As New System.Net.Sockets.UdpClient

    Public SQL_SERVER As String = ""
    Public SERVER_RETURN As String = ""
    Private isStart As Boolean = False
    Public isload As Integer = 0
    Public ShowMSSQL As Boolean = False
    Public ShowMysql As Boolean = False
    ''' <summary>
    ''' Kept parallel to ListView1.Items: each row added also adds one string here at the same
    ''' index, so ButtonX1_Click can map a selected row back to its entry, which has the form
    ''' "name-address||rest".
    ''' </summary>
    Dim arr As ArrayList = New ArrayList()
    ''' <summary>
    ''' Taken around starting a receive thread and around aborting it, so an abort from the UI
    ''' cannot interleave with ThreadReceive being reassigned.
    ''' </summary>
    Private ReadOnly receiveLock As New Object

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub UDP_FindServer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ListView1.Items.Clear()

    End Sub

    ''' <summary>
    ''' Adds the local host as an MSSQL entry when ShowMSSQL is set; its stored string ends at "||",
    ''' while SHoW_MySQL appends "mysql".
    ''' </summary>
    Sub SHoW_MSSQL()
        If Me.ShowMSSQL Then
            Dim arraymutiple As String = System.Net.Dns.GetHostName() & "-" & System.Net.Dns.GetHostName() & "||"

            ListView1.Items.Add(Net.Dns.GetHostName() & " ( MSSQL ) ")

            ' Image index 2 marks local entries; servers found over the network get index 0 in
            ' AddFoundServer.
            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 2

            arr.Add(arraymutiple)
        End If
        
    End Sub
    Sub SHoW_MySQL()
        If Me.ShowMysql Then
            Dim arraymutiple As String = System.Net.Dns.GetHostName() & "-" & System.Net.Dns.GetHostName() & "||mysql"

            ListView1.Items.Add(Net.Dns.GetHostName() & " ( MYSQL ) ")

            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 2

            arr.Add(arraymutiple)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread via Invoke from ReceiveMessages; it adds the row and its arr entry
    ''' together so their indices stay aligned, then hides the empty-result panel.
    ''' </summary>
    Private Sub AddFoundServer(ByVal strItem As String, ByVal arraymutiple As String)
        ListView1.Items.Add(strItem)

        ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
        arr.Add(arraymutiple)

        If ListView1.Items.Count <> 0 Then
            Me.PanelEx2.Visible = False
        End If
    End Sub

    Public Sub ReceiveMessages()
        Try
            ' Blocks until one datagram arrives on the bound port; each thread handles exactly one
            ' datagram and then starts a successor.
            Dim receiveBytes() As Byte = receivingUdpClient.Receive(RemoteIpEndPoint)
            Dim strSourceAddress As String = RemoteIpEndPoint.Address.ToString

            Dim returnData As String = System.Text.ASCIIEncoding.ASCII.GetChars(receiveBytes)
            ' Only replies carrying the same marker as the probe are treated as servers; any other
            ' datagram is ignored but still starts a new receive thread.
            If returnData.IndexOf("BCSGSQL") <> -1 Then
                Dim strstring As String = Form_เข้ารหัส.Decrypt1(returnData.Replace("BCSGSQL", ""), "DECRYPTION_KEY_PLACEHOLDER")
                Dim arrnetwork() As String = strstring.Split("|")

                Dim arraymutiple As String = arrnetwork(0) & "-" & strSourceAddress & strstring.Substring(strstring.IndexOf("||"))

                ' ListView1 belongs to the UI thread, so the add is marshalled there and this
                ' thread waits until it finishes.
                Me.Invoke(New Action(Of String, String)(AddressOf AddFoundServer), arrnetwork(0) & "-" & strSourceAddress, arraymutiple)

            End If
            Call NewInitialize()
        Catch e As Exception
            debugSMS(e.Message)
            ' An abort from the UI ends the chain of threads here; any other failure starts a new
            ' listener as long as the client and its socket are still present.
            If Not TypeOf e Is Threading.ThreadAbortException AndAlso receivingUdpClient IsNot Nothing AndAlso receivingUdpClient.Client IsNot Nothing Then Call NewInitialize()

        End Try


    End Sub
    Sub NewInitialize()
        debugSMS("New Thread")
        SyncLock receiveLock
            ThreadReceive = New Threading.Thread(AddressOf ReceiveMessages)
            ThreadReceive.Start()
        End SyncLock
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            ' CInt throws on non-numeric text and the UdpClient constructor throws if the port is
            ' taken; both go to the Catch with the buttons unchanged.
            SocketNO = CInt(Me.txtSocket.Text)
            receivingUdpClient = New UdpClient(SocketNO)

            ThreadReceive = New Threading.Thread(AddressOf ReceiveMessages)
            ThreadReceive.Start()

            Button2.Enabled = True
            Button1.Enabled = False
            txtSocket.ReadOnly = True
        Catch ex As Exception
            debugSMS(ex.Message)
            MessageBox.Show(ex.Message, "Note", MessageBoxButtons.OK, MessageBoxIcon.Error)

           
        End Try
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            receivingUdpClient.Close()
        Catch ex As Exception
            debugSMS(ex.Message)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try
            ' Aborting first keeps the pending receive from starting a successor; closing the
            ' client afterwards releases the port for the next Button1_Click.
            ThreadReceive.Abort()
            receivingUdpClient.Close()
            sendingUdpClient.Close()
            sendingUdpClient = New System.Net.Sockets.UdpClient

            Button2.Enabled = False
            Button1.Enabled = True
            txtSocket.ReadOnly = False
        Catch ex As Exception

        End Try
        
    End Sub
    ''' <summary>
    ''' Sends one probe per local network, to the last address ipRange returns for it; the progress
    ''' bar counts networks.
    ''' </summary>
    Private Sub cmdSend_Click()

        ' UDP Client
        Dim ipList As New ArrayList()
        ipList = IPStuff.IP_list

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ipList.Count

        Dim i As Integer
        For i = 0 To ipList.Count - 1
            Dim bytSent As Integer = 0
            ' Each IP_list entry is indexed as a pair: element 0 is the network, element 1 its
            ' mask.
            Dim GLO_IP_net As String = ipList(i)(0)
            Dim GLO_IP_mask As String = ipList(i)(1)
            Dim ipRangeList As List(Of String) = IPStuff.ipRange(GLO_IP_net, GLO_IP_mask)

            GLOIP = IPAddress.Parse(ipRangeList(ipRangeList.Count - 1))
            GLOINTPORT = 1333

            ' Connect on a UdpClient only sets the default destination, so Send needs no address
            ' and the same client can be reconnected each pass.
            sendingUdpClient.Connect(GLOIP, GLOINTPORT)

            bytCommand = System.Text.Encoding.ASCII.GetBytes("BCSGSQL")

            bytSent = sendingUdpClient.Send(bytCommand, bytCommand.Length)


            ProgressBar1.Value = i + 1
        Next
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.SERVER_RETURN = "0"
        Me.PanelEx2.Visible = False
        ShowMSSQL = False
        ShowMysql = False
        Me.Hide()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' With exactly one row, that row is taken whether or not it is selected; otherwise a
        ' selection is required.
        If ListView1.Items.Count = 1 Then
            Me.SQL_SERVER = arr(0)
            SyncLock receiveLock
                ThreadReceive.Abort()
            End SyncLock
            ShowMSSQL = False
            ShowMysql = False
            Me.Hide()
            Me.isStart = False
            Me.SERVER_RETURN = "0"

            Me.PanelEx2.Visible = False

            ListView1.Items.Clear()
            arr.Clear()
        ElseIf ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("ยังไม่ได้เลือก SQL HOST", "Note", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else

            ' Valid because arr and ListView1.Items were filled in the same order.
            Me.SQL_SERVER = arr(ListView1.SelectedItems.Item(0).Index)
            SyncLock receiveLock
                ThreadReceive.Abort()
            End SyncLock
            ShowMSSQL = False
            ShowMysql = False
            Me.Hide()
            Me.isStart = False
            Me.SERVER_RETURN = "0"
            Me.PanelEx2.Visible = False
            ListView1.Items.Clear()
            arr.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Last step of a scan after Timerstart and TimerChk2: hides the progress panel and shows the
    ''' empty-result panel if nothing replied.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.PanelEx1.Visible = False
        If Me.ListView1.Items.Count = 0 Then

            Me.PanelEx2.Visible = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts a scan: clears earlier results, starts listening, sends probes, then arms TimerChk2.
    ''' </summary>
    Private Sub Timerstart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerstart.Tick
        Me.Cursor = Cursors.WaitCursor
        Timerstart.Enabled = False
        isStart = True
        Me.ProgressBar1.Value = 0
        Me.SQL_SERVER = ""
        Me.PanelEx1.Visible = True
        ListView1.Items.Clear()
        arr.Clear()

        ' The first scan binds the port through Button1_Click; later scans reuse the bound client
        ' and only start a new receive thread.
        If Me.isload = 0 Then
            Call Button1_Click(Nothing, Nothing)
        Else
            Call NewInitialize()
        End If
        Me.isload = 1
        Call cmdSend_Click()
        TimerChk2.Enabled = True
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.PanelEx2.Visible = False
        Timerstart.Enabled = True
    End Sub

    ''' <summary>
    ''' If nothing has answered yet, probes every address of each network except the last one from
    ''' ipRange, which cmdSend_Click already covered; a list of 254 entries sends 253 probes with
    ''' the bar's maximum at 253.
    ''' </summary>
    Private Sub TimerChk2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerChk2.Tick
        TimerChk2.Enabled = False
        Dim ipList As New ArrayList()
        ipList = IPStuff.IP_list
        If ListView1.Items.Count = 0 Then

            Dim i As Integer
            For i = 0 To ipList.Count - 1
                Dim bytSent As Integer = 0
                Dim GLO_IP_net As String = ipList(i)(0)
                Dim GLO_IP_mask As String = ipList(i)(1)
                Dim ipRangeList As List(Of String) = IPStuff.ipRange(GLO_IP_net, GLO_IP_mask)
                ProgressBar1.Value = 0
                ProgressBar1.Maximum = ipRangeList.Count - 1
                For x = 0 To ipRangeList.Count - 2

                    GLOIP = IPAddress.Parse(ipRangeList(x))
                    GLOINTPORT = 1333

                    sendingUdpClient.Connect(GLOIP, GLOINTPORT)

                    bytCommand = System.Text.Encoding.ASCII.GetBytes("BCSGSQL")

                    bytSent = sendingUdpClient.Send(bytCommand, bytCommand.Length)


                    ProgressBar1.Value = x + 1
                Next
            Next

        End If
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Both double-click events lead to the same selection handler, and either fires it only when a
    ''' row is selected.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count <> 0 Then Call ButtonX1_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count <> 0 Then Call ButtonX1_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
