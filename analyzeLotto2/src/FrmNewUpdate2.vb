Imports System.Net
Imports System.Threading 'import threading

Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports System.Text
Imports System.IO
Imports System.Data.DataSet
Imports C1.Win.C1FlexGrid


''' <summary>
''' Downloads a list of files from a remote update endpoint, fetches each listed file one at a time,
''' then fetches and runs a setup program and ends the process. LOADnow downloads the list
''' synchronously into update.txt, splits it into Nfiles and starts TimerDownloadAll. Each tick of
''' that timer waits while ISLoading is set; otherwise it starts an asynchronous DL for the next
''' entry, using NumF both as the next index and as the count of files started. Once the list is
''' exhausted, the timer checks that the files exist, downloads Setup.exe synchronously and enables
''' Timer3, which launches it and exits. DL and the completed handler share F_NAME and ISLoading,
''' which keeps the timer from starting a new download while one is in progress.
''' </summary>
Public Class FrmNewUpdate2
    Dim Nfiles As New ArrayList
    Dim num As Integer = 0
    Dim Maxnum As Long = 0
    Dim NumF As Integer = 0
    Dim fnow As String = ""
    Dim NFilesUpdate As Integer = 0

    Dim Linkss As String = KPHostname & "/update_new/IXRIRA/" & ("update.php")
    Dim Linkss_System As String = KPHostname & "/update_new/IXRIRA/" & ("getdll.php")
    Dim F_NAME As String = ""
    Dim ISLoading As Boolean = False

    ''' <summary>
    ''' Sets ISLoading first, and the async branch relies on client_DownloadCompleted to clear it.
    ''' When NumF is 1 the file is always saved as update.txt. Otherwise it is saved under the text
    ''' after the last slash, so a URL ending in /a/b.zip is saved as Path &amp; "b.zip".
    ''' </summary>
    Public Sub DL(ByVal URL As String, Optional ByVal waitdownload As Boolean = False)

        ISLoading = True
        Dim wClient As New WebClient()
        AddHandler wClient.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler wClient.DownloadFileCompleted, AddressOf client_DownloadCompleted

        If NumF = 1 Then
            F_NAME = Path & "update.txt"
        Else
            F_NAME = Path & URL.Substring(URL.LastIndexOf("/") + 1, URL.Length - URL.LastIndexOf("/") - 1)
        End If

        ' DownloadFile does not raise DownloadFileCompleted, so after a successful wait the caller
        ' has to clear ISLoading itself. Only a WebException clears it here, and the caller
        ' detects the missing file by checking whether it exists.
        If waitdownload = True Then
            Try
                wClient.DownloadFile(New Uri(URL), F_NAME)
            Catch ex As WebException
                ISLoading = False
            End Try
        Else

            'asynchronous download: DownloadFileAsync(url,file path)

            wClient.DownloadFileAsync(New Uri(URL), F_NAME)

        End If
        

    End Sub

    Private Sub client_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
       
        Dim ReceiveByte As Double = Double.Parse(e.BytesReceived.ToString())
        Dim TotalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        ' TotalBytesToReceive is -1 when the size is unknown, so the guard yields 0 in that case.
        ' For example, 512 of 2048 bytes gives 25, shown as 25.0%.
        Dim PerCent As Double = If(TotalBytes > 0, (ReceiveByte / TotalBytes) * 100, 0)
        
        ProgressBarX1.Value = Integer.Parse(Math.Truncate(PerCent).ToString())

        Label2.Text = FormatFileSize(ReceiveByte) & " of " & FormatFileSize(TotalBytes) & "  (" & Format(PerCent, "0.0") & "%)"

    End Sub

    Private Sub client_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Removes a partial file after an error or cancel, so the existence checks in
        ' TimerDownloadAll report it as missing.
        If (e.Error IsNot Nothing OrElse e.Cancelled) AndAlso System.IO.File.Exists(F_NAME) Then
            System.IO.File.Delete(F_NAME)
        End If
        ISLoading = False
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FrmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        

        Label7.Text = "Newest version: " & ProgramVersion

        PanelEx3.Visible = True

        WebBrowser1.Navigate(KPHostname & "/update/kp.htm")
    End Sub
    Public Sub LOADnow()

        PanelEx3.Visible = False
        ' Lets the hidden panel repaint before the blocking download of the list starts.
        Application.DoEvents()

        Path = System.Reflection.Assembly.GetExecutingAssembly().Location
        ' Keeps the folder of the running assembly with its trailing backslash, for example
        ' C:\App\x.exe becomes C:\App\.
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)

        ' Deleting the old list means the existence check below reflects only this download.
        If (System.IO.File.Exists(Path & "update.txt")) Then
            System.IO.File.Delete(Path & "update.txt")
        End If
        NumF = 1
        DL(Linkss & "UPDATE_LIST_SUFFIX", True)

        If Not (System.IO.File.Exists(Path & "update.txt")) Then
            Label1.Text = "File not found!"
            MessageBox.Show("You haven't internet connection !")
        Else

            Dim reader As New StreamReader(Path & "update.txt", System.Text.Encoding.GetEncoding("UTF-8"), False)
            Dim str As String = reader.ReadToEnd
            reader.Close()
            ' Splits the list on CRLF; blank lines, including one left by a trailing newline, are
            ' skipped below.
            Dim Files() As String = Split(str, vbCrLf)

            For Each s As String In Files
                If (Not s = "") Then
                    Nfiles.Add(s)

                End If
           
            Next
            ' Resets NumF so it becomes the index of the first entry for TimerDownloadAll.
            NumF = 0

            Label1.Text = "File not found!"

            ' Cleared by hand because the synchronous DL never raises the completed event.
            ISLoading = False
            TimerDownloadAll.Enabled = True


        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = "Download"
        ProgressBarX1.Maximum = Maxnum
        ProgressBarX1.Value = num
        Label2.Text = "File(s): " & NumF & "/" & Nfiles.Count & Environment.NewLine & "<" & fnow & ">: " & num & " /s"
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        End
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        ' Disabling the timer first means Setup.exe is launched only once before End terminates
        ' the process.
        Timer3.Enabled = False

        Shell(Path & "Setup.exe", AppWinStyle.NormalFocus)
        End


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LOADnow()
    End Sub

    Private Sub TimerDownloadAll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDownloadAll.Tick
        ' Disabled while the tick runs and re-enabled only on the waiting and downloading paths,
        ' so it keeps polling until verification.
        TimerDownloadAll.Enabled = False

        If ISLoading = True Then
            TimerDownloadAll.Enabled = True
            Exit Sub
        End If

        ' With three entries, successive idle ticks start indexes 0, 1 and 2; when NumF reaches 3,
        ' the next idle tick moves on to verification.
        If NumF <= Nfiles.Count - 1 Then

            fnow = Nfiles(NumF)
            NumF = NumF + 1
            Label1.Text = "File(s): " & NumF & "/" & Nfiles.Count & vbCrLf & "Downloading :" & fnow

            Me.DL(Linkss & fnow, False)

            TimerDownloadAll.Enabled = True
            Exit Sub
        End If
       
        
        Dim Canfinish As Boolean = False
        For n As Integer = 0 To Nfiles.Count - 1
            Dim ff As String = Nfiles(n)
            ' The first entry is checked under the name update.txt. Every missing file is
            ' reported, and the tick then returns without re-enabling the timer, so the update
            ' stops.
            If n = 0 Then ff = "update.txt"
            If Not (System.IO.File.Exists(Path & "\" & ff)) Then
                MessageBox.Show("Failed to exrtact the zip file :" & ff & " ...", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Canfinish = True

            End If
        Next
        If Canfinish Then Exit Sub


        Me.DL(Linkss_System & "SETUP_FILE_SUFFIX", True)


        If Not (System.IO.File.Exists(Path & "Setup.exe")) Then
            MessageBox.Show("You haven't internet connection !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Timer3 runs Setup.exe and ends the process on its next tick.
        Timer3.Enabled = True
        Label1.Text = "Successfully,Now restarting .. Please wait!"
        Label2.Text = "File(s): " & NumF & "/" & Nfiles.Count
        ButtonX1.Enabled = False
        ButtonX1.Text = "Restarting AP"

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Me.Close()
        FrmUpdate.ShowDialog()
    End Sub
End Class
