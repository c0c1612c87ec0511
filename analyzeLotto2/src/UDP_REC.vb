Imports System.Net.Sockets
Imports System.Text
Imports System.Net
Imports System.Threading
Partial Public Class UDP_REC

    ''' <summary>
    ''' Listening socket, bound to the port typed in txtSocket when Button1_Click runs, and closed
    ''' again by Button2_Click or when the form closes.
    ''' </summary>
    Public receivingUdpClient As UdpClient
    ''' <summary>
    ''' Receive overwrites this endpoint with each sender's address. Any with port 0 means a
    ''' datagram from any host is accepted.
    ''' </summary>
    Public RemoteIpEndPoint As New System.Net.IPEndPoint(System.Net.IPAddress.Any, 0)
    Public ThreadReceive As Thread
    Dim SocketNO As Integer
    Dim GLOIP As System.Net.IPAddress = Nothing
    Dim GLOINTPORT As Integer
    Dim bytCommand As Byte() = New Byte() {}
    ''' <summary>
    ''' Separate client used only to send replies. Button1_Click closes and recreates it on every
    ''' start.
    ''' </summary>
    Dim udpClient As New UdpClient()
    Public COM_N As String
    ''' <summary>
    ''' Ensures the form hides itself only on its first load.
    ''' </summary>
    Dim loaded As Integer = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts listening as soon as the form loads. The handler ignores its arguments, so
        ' Nothing is passed.
        Button1_Click(Nothing, Nothing)
        If loaded = 0 Then
            Me.Hide()
        End If
        loaded = 1
    End Sub
    Public Sub ReceiveMessages()

        Try
            ' Blocks this worker thread until one datagram arrives.
            Dim strA1() As Byte = receivingUdpClient.Receive(RemoteIpEndPoint)
            Dim ip As String = RemoteIpEndPoint.Address.ToString
            Dim bitA As New System.Collections.BitArray(strA1)

            ' Only a payload that decodes to exactly "COM" gets a reply. For example, "COM " or
            ' "com" would be ignored.
            If New String(System.Text.Encoding.ASCII.GetChars(strA1)) = ("COM") Then
                Dim logLine As String = Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & " " & ip & vbCrLf
                ' The log update and the reply run on the form's thread because this method runs
                ' on a worker thread.
                Me.BeginInvoke(Sub()
                                   TextBox1.Text = Me.TextBox1.Text & logLine
                                   cmdSend_Click(ip)
                               End Sub)
            End If

            ' Each thread handles a single datagram and then starts a new thread for the next one,
            ' so listening is a chain of threads rather than a loop.
            NewInitialize()
        Catch ex As Exception
            debugSMS(ex.Message)
            ' No new thread is started after an abort or once the socket is gone, which ends the
            ' chain. Other errors restart listening.
            If Not TypeOf ex Is ThreadAbortException AndAlso receivingUdpClient.Client IsNot Nothing Then
                NewInitialize()
            End If
        End Try

    End Sub
    Public Sub NewInitialize()
        debugSMS("Thread busy")
        ThreadReceive = New Thread(New ThreadStart(AddressOf ReceiveMessages))
        ThreadReceive.Start()
    End Sub
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click

        TextBox1.Text = Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & " Clear " & vbCrLf

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            TextBox1.Text = Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & " Start !" & vbCrLf
            ' CInt throws on non-numeric text. The Catch below then shows the message and leaves
            ' the buttons unchanged.
            SocketNO = CInt(txtSocket.Text)
            receivingUdpClient = New UdpClient(SocketNO)
            udpClient.Close()
            udpClient = New UdpClient()
            ThreadReceive = New Thread(New ThreadStart(AddressOf ReceiveMessages))
            ThreadReceive.Start()
            TextBox1.Enabled = True
            Button2.Enabled = True
            Button1.Enabled = False
            txtSocket.ReadOnly = True
            frmMain1.Labelแม่.Visible = True
        Catch ex As Exception
            debugSMS(ex.Message)
            TextBox1.Text = TextBox1.Text & vbCrLf & ex.Message
        End Try
    End Sub


    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            receivingUdpClient.Close()
            udpClient.Close()
            ThreadReceive.Abort()
        Catch ex As Exception
            debugSMS(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Stops the receive chain before closing the sockets it reads from.
            ThreadReceive.Abort()
            receivingUdpClient.Close()
            udpClient.Close()
            TextBox1.Text = Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & " Start !" & vbCrLf
            TextBox1.Enabled = False
            Button2.Enabled = False
            Button1.Enabled = True
            txtSocket.ReadOnly = False
        Catch ex As Exception
            debugSMS(ex.Message)
        End Try
    End Sub

    Private Sub cmdSend_Click(ByVal ip As String)

        Dim intBytesSent As Integer
        Dim varData As String
        Try
            GLOIP = System.Net.IPAddress.Parse(ip)
            ' Replies go to the sender's address but always to port 1334, whatever port the
            ' request came from.
            GLOINTPORT = 1334
            ' Connect sets the default destination, so the following Send needs no endpoint.
            udpClient.Connect(GLOIP, GLOINTPORT)

            ' The payload is the prefix "return Set " followed by the Encrypt1 result for
            ' Settingstring.
            varData = "return Set " & Form_เข้ารหัส.Encrypt1(Settingstring, "YOUR_ENCRYPTION_KEY")

            bytCommand = System.Text.Encoding.ASCII.GetBytes(varData)
            intBytesSent = udpClient.Send(bytCommand, bytCommand.Length)

            TextBox1.Text = Me.TextBox1.Text & Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & " " & RemoteIpEndPoint.Address.ToString & vbCrLf

        Catch ex As Exception
            debugSMS(ex.Message)
            TextBox1.Text = TextBox1.Text & ex.Message & vbCrLf
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hiding rather than closing keeps the sockets and the receive thread alive, because
        ' Form1_Closing is not run.
        Me.Hide()


    End Sub
End Class
