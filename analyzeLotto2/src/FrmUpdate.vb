Imports System.Diagnostics
Imports System.IO
''' <summary>
''' Finds an update package address, downloads the package, runs it and then ends the program. On
''' load, two embedded browsers request pages. WebBrowser2_DocumentCompleted scans the second page's
''' text for a known address prefix, sets the full and short file names, and enables Button1. Timer4
''' keeps re-requesting both pages while no address is known. Button1 sends the user down one of two
''' paths: an FTP path (LOADnowFTP, Timer2, BackgroundWorker1, with Timer1 polling a shared byte
''' counter) or an HTTP path (LoadnowHTTP, DL, WebClient events). A failed FTP run falls back to
''' HTTP, and both paths end by starting the downloaded file and calling End.
''' </summary>
Public Class FrmUpdate

    Dim UpdateUrl As String = "updates_peek/"
    ''' <summary>
    ''' Whole address text read from the second page. Empty means no usable address yet, which
    ''' Button1_Click and Timer4_Tick both test.
    ''' </summary>
    Dim Updatefilename_FULL As String = ""
    ''' <summary>
    ''' Name of the local copy. For two of the matched prefixes it holds the whole address rather
    ''' than its last segment.
    ''' </summary>
    Dim Updatefilename_SHORT As String = ""
    Dim VERSION_HTTP As String = KPHostname & "/V_Autolottov11.html"
    Dim GETUpdateHTTP As String = KPHostname & "/V_Updatev11.html"
    Dim FtpUsername As String = "FTP_USERNAME"
    Dim FtpPassowrd As String = "FTP_PASSWORD"
    ''' <summary>
    ''' Files written by the FTP worker; RunWorkerCompleted treats exactly 1 as success.
    ''' </summary>
    Dim NFilesUpdate As Integer = 0
    ''' <summary>
    ''' Picks the path in Button1_Click: False means FTP, True means HTTP. The worker sets it True
    ''' as it starts, so any retry after an FTP attempt goes over HTTP.
    ''' </summary>
    Dim updateFTP As Boolean = False
    ''' <summary>
    ''' Written by the worker thread and read by Timer1 on the UI thread to show progress. Nothing
    ''' in the form resets it.
    ''' </summary>
    Dim ByteFTPAll As Long = 0
    ''' <summary>
    ''' Returning True marks Escape as handled, so it is not passed on to the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Stops the polling timer so it does not keep navigating the browsers while the form closes.
    ''' </summary>
    Private Sub FrmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer4.Enabled = False
    End Sub
    ''' <summary>
    ''' Clears any earlier address and starts both page loads. WebBrowser2_DocumentCompleted fills
    ''' the address later, and Timer4 retries while it stays empty.
    ''' </summary>
    Private Sub FrmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ishowinternet = 0
        Updatefilename_FULL = ""
        Updatefilename_SHORT = ""
        Button1.Enabled = False
        Button1.Text = "Bạn herf vào đây để tải phần mềm update."
        Label7.Text = "Settings - Version: " & ProgramVersion
        PanelEx3.Visible = True
        WebBrowser2.Navigate(GETUpdateHTTP)
        WebBrowser1.Navigate(VERSION_HTTP)
        Timer4.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs on the worker thread started by Timer2_Tick. It reads the whole file into memory, then
    ''' writes it into the program folder. Success is signalled only through NFilesUpdate, not
    ''' through e.Result.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        updateFTP = True
        Dim request As System.Net.FtpWebRequest
        Dim response As System.Net.FtpWebResponse
        Dim responseStream As Stream
        Dim target As New Uri(UpdateUrl & Updatefilename_SHORT)

        Dim memoryStream As New MemoryStream
        Dim nread As Integer = 0
        Dim buffer() As Byte
        Dim read As Integer

        request = CType(System.Net.WebRequest.Create(target), System.Net.FtpWebRequest)
        request.Credentials = New System.Net.NetworkCredential(FtpUsername, FtpPassowrd)
        request.Timeout = 60000
        request.KeepAlive = False
        request.UseBinary = True
        request.Method = "RETR"

        ' If connecting fails, NFilesUpdate is left unchanged, so RunWorkerCompleted reports
        ' failure and falls back to HTTP.
        Try
            response = DirectCast(request.GetResponse, System.Net.FtpWebResponse)
        Catch ex As Exception
            MessageBox.Show("Update failed: " & ex.Message, "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        responseStream = response.GetResponseStream

        ReDim buffer(256)

        read = responseStream.Read(buffer, 0, buffer.Length)
        nread = read
        ' Loop through the buffer until the buffer is empty
        Do While (read > 0)
            memoryStream.Write(buffer, 0, read)
            read = responseStream.Read(buffer, 0, buffer.Length)
            nread += read
            ByteFTPAll += read
        Loop
        memoryStream.Flush()
        memoryStream.Seek(0, SeekOrigin.Begin)

        responseStream.Close()
        response.Close()

        Dim fstream As FileStream = Nothing
        Dim written As Boolean = False
        ' Write errors are swallowed and leave written False, so the run counts as failed. Finally
        ' closes the file even if a write threw.
        Try
            fstream = File.OpenWrite(Path & "\" & Updatefilename_SHORT)
            memoryStream.WriteTo(fstream)
            memoryStream.Close()
            fstream.Flush()
            fstream.Close()
            written = True

        Catch
        Finally
            If fstream IsNot Nothing Then fstream.Close()
        End Try
        If written AndAlso File.Exists(Path & "\" & Updatefilename_SHORT) = True Then NFilesUpdate += 1

    End Sub

    ''' <summary>
    ''' Rough progress while the worker runs: megabytes times 3, shown full once above 32 MB.
    ''' Example: 10,000,000 bytes gives 30, and 33,000,000 bytes gives 100. If setting the value
    ''' throws, the bar is shown full.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = "Đang Update file: "
        Try
            ProgressBarX1.Maximum = 100
            If ByteFTPAll / 1000000 > 32 Then
                ProgressBarX1.Value = 100
            Else
                ProgressBarX1.Value = ByteFTPAll / 1000000 * 3
            End If
        Catch ex As Exception
            ProgressBarX1.Maximum = 100
            ProgressBarX1.Value = 100
        End Try
        Label2.Text = "file: " & Updatefilename_SHORT & Environment.NewLine & "dung luong: " & FormatFileSize(ByteFTPAll)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the worker ends. Exactly one written file hands off to Timer3 to
    ''' launch it; any other count retries over HTTP.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Timer1.Enabled = False
        If NFilesUpdate <> 1 Then
            MessageBox.Show("Update ko thanh cong, hãy bấm chữ ""Update chua thanh cong, bấm de update ngay!"" nhé bạn.", "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LoadnowHTTP()
        Else
            Timer3.Enabled = True
            Label1.Text = "Download file thành công..."
            ProgressBarX1.Maximum = 100
            ProgressBarX1.Value = 100
            Label2.Text = "thanh công: " & 1 & "/" & 1
            ButtonX1.Enabled = False
            ButtonX1.Text = "Start phần mềm chạy SOFT ... đóng phần mềm cũ để bắt đầu cài đặt."
        End If
    End Sub


    ''' <summary>
    ''' End stops the whole process at once, without raising further form events.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        End
    End Sub

    ''' <summary>
    ''' One-shot: it disables itself first so the worker is started only once, and starts Timer1
    ''' alongside to show progress.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Timer1.Enabled = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' One-shot after a successful FTP download. Path already ends in a backslash from LOADnowFTP,
    ''' so the name is appended directly. If Process.Start throws, Shell is tried instead; either
    ''' way the program ends.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        MessageBox.Show("Phần mềm update thành công, đang khởi động lại phần mềm", "Chú ý", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Try
            Dim p As New Process
            p = Process.Start(Path & Updatefilename_SHORT, "")
        Catch ex As Exception
            Shell(Path & Updatefilename_SHORT, vbNormalFocus)
        End Try
        End
    End Sub

    ''' <summary>
    ''' With no address, it re-requests the page and asks the user to update by hand. Otherwise it
    ''' uses FTP until updateFTP becomes True, then HTTP.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Updatefilename_FULL = "" Then
            WebBrowser2.Navigate(GETUpdateHTTP)
            MessageBox.Show("Update đang hỏng. Hãy làm theo hướng dẫn trong bảng chất vấn để UPDATE phần mềm thủ công.", "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf updateFTP = False Then
            LOADnowFTP()
        Else
            LoadnowHTTP()
        End If
    End Sub

    ''' <summary>
    ''' DoEvents lets the hidden panel repaint before continuing. Path becomes the running
    ''' assembly's folder with its trailing backslash, e.g. C:\App\prog.exe gives C:\App\. Timer2
    ''' starts the worker on its next tick, so this returns at once.
    ''' </summary>
    Public Sub LOADnowFTP()
        PanelEx3.Visible = False
        Application.DoEvents()

        Path = System.Reflection.Assembly.GetExecutingAssembly().Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)
        Label1.Text = "Loading update file: "
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Maps the found address to a download address. The first prefix is used as is; the other two
    ''' keep only the last segment under KPHostname's Archive folder, so an address ending in
    ''' /pack.exe becomes KPHostname &amp; "/Archive/pack.exe". If no prefix matches, nothing is
    ''' downloaded.
    ''' </summary>
    Public Sub LoadnowHTTP()
        Dim URL As String = Updatefilename_FULL
        If URL.IndexOf("http://share.mail.qq.com/") <> -1 Then
            DL(URL)
        ElseIf URL.IndexOf("http://files3.example/update/Archive/") <> -1 Then
            DL(KPHostname & "/Archive/" & URL.Substring(URL.LastIndexOf("/") + 1))
        ElseIf URL.IndexOf("http://files8.example/update/Arch") <> -1 Then
            DL(KPHostname & "/Archive/" & URL.Substring(URL.LastIndexOf("/") + 1))
        End If
    End Sub
    ''' <summary>
    ''' Local file name shared by DL and client_DownloadCompleted.
    ''' </summary>
    Dim F_NAME As String = ""

    ''' <summary>
    ''' Uses the address's last segment as the local name and deletes an older copy first. If that
    ''' deletion fails, it returns before downloading. The download runs asynchronously and is
    ''' finished in client_DownloadCompleted.
    ''' </summary>
    Public Sub DL(ByVal URL As String)
        F_NAME = URL.Substring(URL.LastIndexOf("/") + 1, URL.Length - URL.LastIndexOf("/") - 1)
        If File.Exists(Path & F_NAME) Then
            Try
                File.Delete(Path & F_NAME)
            Catch ex As Exception
                MessageBox.Show("Ko xóa được file update cũ, bấm chữ update ngay sẽ hỏng.", "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
        PanelEx3.Visible = False
        Label2.Text = ""
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = 100

        Dim client As New System.Net.WebClient()
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
        client.DownloadFileAsync(New Uri(URL), Path & F_NAME)
        Label1.Text = "Downloading file: " & F_NAME
    End Sub

    ''' <summary>
    ''' A percentage is computed only when the server reports a total size; otherwise the bar stays
    ''' at 0. Example: 512,000 of 2,048,000 bytes gives 25. Truncation makes 99.9 show as 99.
    ''' </summary>
    Private Sub client_ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        Dim percentage As Double = 0
        If totalBytes > 0 Then percentage = bytesIn / totalBytes * 100
        ProgressBarX1.Value = Integer.Parse(Math.Truncate(percentage).ToString())
        Label2.Text = "Đã tải được: " & FormatFileSize(bytesIn) & "/" & FormatFileSize(totalBytes) & "(" & Format(percentage, "##0.#") & "%)"
    End Sub
    ''' <summary>
    ''' A file that is empty, or whose download errored or was cancelled, is deleted first. A
    ''' missing file then means failure, and the panel is shown again for a retry; otherwise the
    ''' file is started and the program ends.
    ''' </summary>
    Private Sub client_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If File.Exists(Path & F_NAME) Then
            If FileLen(Path & F_NAME) = 0 OrElse e.Error IsNot Nothing OrElse e.Cancelled Then
                File.Delete(Path & F_NAME)
            End If
        End If
        If File.Exists(Path & F_NAME) = False Then
            MessageBox.Show("Download rỗng, mời chạy lại phần mềm update.", "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            PanelEx3.Visible = True
            Exit Sub
        End If
        Label2.Text = "Download thành công."
        MessageBox.Show("Phần mềm update thành công, đang khởi động lại phần mềm", "Chú ý", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Dim p As New Process
        p = Process.Start(Path & F_NAME, "")
        Me.Close()
        End
    End Sub
    ''' <summary>
    ''' Counts page reads that gave no address. The manual download prompt appears only when the
    ''' count reaches exactly 2, not on later failures.
    ''' </summary>
    Dim ishowinternet As Integer = 0
    ''' <summary>
    ''' A new-window request from the version page starts Timerclose, which closes frmMain1 on its
    ''' next tick.
    ''' </summary>
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow
        Timerclose.Enabled = True
    End Sub

    Private Sub Timerclose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerclose.Tick
        Timerclose.Enabled = False
        frmMain1.Close()
    End Sub
    ''' <summary>
    ''' Treats the whole trimmed page text as the update address and tests the prefixes in order.
    ''' The longer files8 prefix is tested before the shorter one, so an address matching both gets
    ''' a last-segment short name rather than the whole address.
    ''' </summary>
    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        Button1.Enabled = False
        Dim URL As String = WebBrowser2.DocumentText
        Try
            URL = Trim(URL)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If URL.IndexOf("http://share.mail.qq.com/") <> -1 Then
            Updatefilename_FULL = URL
            Updatefilename_SHORT = URL.Substring(URL.LastIndexOf("/") + 1, URL.Length - URL.LastIndexOf("/") - 1)
        ElseIf URL.IndexOf("http://files8.example/update/Archive/") <> -1 Then
            Updatefilename_FULL = URL
            Updatefilename_SHORT = URL.Substring(URL.LastIndexOf("/") + 1, URL.Length - URL.LastIndexOf("/") - 1)
        ElseIf URL.IndexOf("http://files3.example/update/Archive/") <> -1 Then
            Updatefilename_FULL = URL
            Updatefilename_SHORT = URL
        ElseIf URL.IndexOf("http://files8.example/update/Arch") <> -1 Then
            Updatefilename_FULL = URL
            Updatefilename_SHORT = URL
        End If
        ' Deleting an existing local copy selects FTP, and a failed delete selects HTTP. If no
        ' copy exists, updateFTP keeps its current value.
        If Updatefilename_FULL <> "" Then
            Button1.Enabled = True
            Button1.Text = "Update bằng cách downloading và cài tay."
            If File.Exists(Path & Updatefilename_SHORT) Then
                Try
                    File.Delete(Path & Updatefilename_SHORT)
                    updateFTP = False
                Catch ex As Exception
                    updateFTP = True
                End Try
            End If
        End If
        If Updatefilename_FULL = "" Then
            Button1.Text = "Bạn herf vào đây để tải phần mềm update."
            ishowinternet = ishowinternet + 1
            If ishowinternet = 2 Then
                MessageBox.Show("Bạn herf vào đây để tải phần mềm update.", "Lỗi", MessageBoxButtons.OK)
                Process.Start("http://files3.example/update/V_AutoLotto_Update.html")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps ticking until the form closes, but reloads both pages and keeps Button1 disabled only
    ''' while no address has been found.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Updatefilename_FULL = "" Then
            Button1.Enabled = False
            Button1.Text = "Kiểm tra internet ... hoặc lỗi download bản cập nhập."
            WebBrowser1.Navigate(VERSION_HTTP)
            WebBrowser2.Navigate(GETUpdateHTTP)
        End If
    End Sub
End Class
