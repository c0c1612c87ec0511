Imports System.Text
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.IO
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Net
Imports System.Threading
Imports C1.Win.C1FlexGrid

Partial Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " test "
    ''' <summary>
    ''' Handles the FTP exchange and the rental checks behind the registration form. Writekey2
    ''' uploads the machine ID. GetFileSize and three download routines read server files completely
    ''' into memory and decode them as UTF-8 into ACT_NOW or fromserver. The rental buttons compare
    ''' ACT_NOW with the ID in TextBox1 and set ISOK, ISTrial and IS_RENT before closing.
    ''' loadWEBRENT sends every listed ID to a web endpoint. check_DATA then looks in the reply for
    ''' a time-based MD5 token per ID: on a match it saves the rental and closes, and otherwise it
    ''' shows a message chosen from the reply's content.
    ''' </summary>
    Public Sub Writekey2(ByVal hostname As String)
        ' UPLOAD STEP
        Dim data2() = System.Text.Encoding.ASCII.GetBytes(TextBox1.Text)
        ' This writes before/<ID>.txt, the same file downloadM_Before reads. Later activations on
        ' this machine therefore find their own ID and take the short path.
        Dim request2 As FtpWebRequest = DirectCast(FtpWebRequest.Create("ftp://" & hostname & "/domains/files.example/public_html/before/" & TextBox1.Text & ".txt"), FtpWebRequest)
        request2.Credentials = New NetworkCredential(FtpUsername & "@files.example", FtpPassowrd)
        request2.Method = WebRequestMethods.Ftp.UploadFile
        Dim rs As System.IO.Stream = request2.GetRequestStream()
        rs.Write(data2, 0, data2.Length)
        rs.Close()
        rs.Dispose()
        'END UPLOAD
    End Sub

#End Region

    ''' <summary>
    ''' Returns the size the server reports for the file, or 0 on any error, because the exception
    ''' is swallowed.
    ''' </summary>
    Private Function GetFileSize(ByVal url As String) As Long
        Dim fileSize As Long = 0

        Try
            Dim req As FtpWebRequest = DirectCast(WebRequest.Create(New Uri(url)), FtpWebRequest)
            req.Method = System.Net.WebRequestMethods.Ftp.GetFileSize
            req.UseBinary = True
            req.Credentials = New NetworkCredential(FtpUsername, FtpPassowrd)
            Dim rsp As FtpWebResponse = DirectCast(req.GetResponse(), FtpWebResponse)
            Dim strm As Stream = rsp.GetResponseStream()
            fileSize = rsp.ContentLength
            strm.Close()
            rsp.Close()
        Catch e As Exception
        End Try

        Return fileSize

    End Function

    Sub downloadM_Rent(ByVal servername As String)
        Dim Filesize As Long
        Dim actualNumBytes As Integer

        ' The file name is the ID currently in TextBox1, so TextBox1 must hold that ID before this
        ' runs.
        Dim URI As New Uri("ftp://" & servername & "/domains/files.example/public_html/Rent/" & TextBox1.Text & ".txt")
        Dim bArr As Byte()
        Dim msDownload = New MemoryStream()
        actualNumBytes = 0
        Dim ftpReq As FtpWebRequest = DirectCast(FtpWebRequest.Create(URI), FtpWebRequest)
        ftpReq.Credentials = New NetworkCredential(FtpUsername, FtpPassowrd)
        ftpReq.Timeout = 60000
        ftpReq.KeepAlive = False
        ftpReq.UseBinary = True
        ftpReq.Method = WebRequestMethods.Ftp.DownloadFile
        ' All failures are swallowed, and ACT_NOW keeps whatever value it had before. The callers'
        ' comparison with TextBox1 then decides the outcome.
        Try
            Dim ftpResp As FtpWebResponse = DirectCast(ftpReq.GetResponse(), FtpWebResponse)
            Filesize = GetFileSize("ftp://" & servername & "/domains/files.example/public_html/Rent/" & TextBox1.Text & ".txt")
            Dim responseStream As Stream = ftpResp.GetResponseStream()                'Get file response
            bArr = New Byte(1024) {}
            Dim readCount As Integer = responseStream.Read(bArr, 0, bArr.Length)     'Read the bytes from the buffer (MAX of 1025 bytes at a time)
            actualNumBytes = readCount
            ' Reading continues until Read returns 0, which marks the end of the FTP stream.
            While readCount > 0
                msDownload.Write(bArr, 0, readCount)
                readCount = responseStream.Read(bArr, 0, bArr.Length)
                actualNumBytes += readCount
            End While

            msDownload.Flush()
            ' The memory stream is rewound so that the reader starts at the first byte instead of
            ' the end.
            msDownload.Seek(0, SeekOrigin.Begin)
            responseStream.Close()
            ftpResp.Close()
            Dim reader As New StreamReader(msDownload, System.Text.Encoding.UTF8)
            ' The text is taken without trimming. A trailing newline or space in the server file
            ' therefore stops it from equalling the ID.
            ACT_NOW = reader.ReadToEnd
            reader.Close()
        Catch ex As Exception
        End Try
    End Sub
    Sub downloadM_Before(ByVal servername As String)
        Dim Filesize As Long
        Dim actualNumBytes As Integer

        ' Reads the "before" entry for the current ID. ActivateOnline compares the result with
        ' TextBox1 to skip its ID prompt.
        Dim URI As New Uri("ftp://" & servername & "/domains/files.example/public_html/before/" & TextBox1.Text & ".txt")
        Dim bArr As Byte()
        Dim msDownload = New MemoryStream()
        actualNumBytes = 0
        Dim ftpReq As FtpWebRequest = DirectCast(FtpWebRequest.Create(URI), FtpWebRequest)
        ftpReq.Credentials = New NetworkCredential(FtpUsername, FtpPassowrd)
        ftpReq.Timeout = 60000
        ftpReq.KeepAlive = False
        ftpReq.UseBinary = True
        ftpReq.Method = WebRequestMethods.Ftp.DownloadFile
        Try
            Dim ftpResp As FtpWebResponse = DirectCast(ftpReq.GetResponse(), FtpWebResponse)
            Filesize = GetFileSize("ftp://" & servername & "/domains/files.example/public_html/before/" & TextBox1.Text & ".txt")
            Dim responseStream As Stream = ftpResp.GetResponseStream()                'Get file response
            bArr = New Byte(1024) {}
            Dim readCount As Integer = responseStream.Read(bArr, 0, bArr.Length)     'Read the bytes from the buffer (MAX of 1025 bytes at a time)
            actualNumBytes = readCount
            While readCount > 0
                msDownload.Write(bArr, 0, readCount)
                readCount = responseStream.Read(bArr, 0, bArr.Length)
                actualNumBytes += readCount
            End While

            msDownload.Flush()
            msDownload.Seek(0, SeekOrigin.Begin)
            responseStream.Close()
            ftpResp.Close()
            Dim reader As New StreamReader(msDownload, System.Text.Encoding.UTF8)
            ACT_NOW = reader.ReadToEnd
            reader.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other two readers, this one shows an error on failure and stores its result in
    ''' fromserver, which ActivateOnline checks for "VQA", empty, or another ID.
    ''' </summary>
    Sub downloadM()
        Dim Filesize As Long
        Dim actualNumBytes As Integer

        Dim URI As New Uri(UpdateUr2)
        Dim bArr As Byte()
        Dim msDownload = New MemoryStream()
        actualNumBytes = 0
        Dim ftpReq As FtpWebRequest = DirectCast(FtpWebRequest.Create(URI), FtpWebRequest)
        ftpReq.Credentials = New NetworkCredential(FtpUsername, FtpPassowrd)
        ftpReq.Timeout = 60000
        ftpReq.KeepAlive = False
        ftpReq.UseBinary = True
        ftpReq.Method = WebRequestMethods.Ftp.DownloadFile
        Try
            Dim ftpResp As FtpWebResponse = DirectCast(ftpReq.GetResponse(), FtpWebResponse)
            Filesize = GetFileSize(UpdateUr2)
            Dim responseStream As Stream = ftpResp.GetResponseStream()                'Get file response
            bArr = New Byte(1024) {}
            Dim readCount As Integer = responseStream.Read(bArr, 0, bArr.Length)     'Read the bytes from the buffer (MAX of 1025 bytes at a time)
            actualNumBytes = readCount
            While readCount > 0
                msDownload.Write(bArr, 0, readCount)
                readCount = responseStream.Read(bArr, 0, bArr.Length)
                actualNumBytes += readCount
            End While

            msDownload.Flush()
            msDownload.Seek(0, SeekOrigin.Begin)
            responseStream.Close()
            ftpResp.Close()
            Dim reader As New StreamReader(msDownload, System.Text.Encoding.UTF8)
            fromserver = reader.ReadToEnd
            reader.Close()

        Catch ex As Exception
            MessageBox.Show(("Error check update."))
        End Try
    End Sub


    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ButtonX5.Expanded = True
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ' The after-payment timer runs only while programs are not yet loaded. It is turned off
        ' again after the dialog closes, because ShowDialog blocks until then.
        If PROGRAMS_LOADED = False Then
            TimerCHKAfterpay.Enabled = True
        Else
            TimerCHKAfterpay.Enabled = False
        End If
        ' COM_ID is the text after the last hyphen of the ID, or the whole ID if it has none
        ' (LastIndexOf returns -1, so the start index is 0). For example, "ABC-123" gives "123".
        FormTranFer2.COM_ID = TextBox1.Text.Substring(TextBox1.Text.LastIndexOf("-") + 1)
        FormTranFer2.ShowDialog()
        TimerCHKAfterpay.Enabled = False
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ButtonX8.Expanded = True
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Path = System.Reflection.Assembly.GetExecutingAssembly.Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)

        downloadM_Rent("10.files.example")

        If ACT_NOW = TextBox1.Text Then
            ISTrial = False
            ISOK = True
            Me.Close()
        Else
            MessageBox.Show("ไม่สามารถแอคทิเวทได้  กรุณาลงทะเบียนสำหรับวินโดว์ 64บิท")
        End If
    End Sub

    ''' <summary>
    ''' The button caption shows progress during the blocking download. It is restored only on
    ''' failure, because success closes the form.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ButtonX8.Text = "กำลังโหลดข้อมูล..."
        If lang = "eng" Then
            ButtonX8.Text = "Load data..."
        End If
        ButtonX8.Enabled = False
        Path = System.Reflection.Assembly.GetExecutingAssembly.Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)
        downloadM_Rent("11.files.example")

        ' A Rent file whose content equals this ID grants rental use, and COM_FOR_CLOUD records
        ' the ID.
        If ACT_NOW = TextBox1.Text Then
            ISTrial = False
            ISOK = True
            IS_RENT = True
            COM_FOR_CLOUD = TextBox1.Text
            Me.Close()
        Else
            MessageBox.Show("ไม่สามารถเปิดใช้งาน  กรุณาแจ้งจำนวนโปรแกรมที่ลงทะเบียนผ่านไลน์แอดมิน(ตรวจสอบค่าธรรมเนียม) ")
            ButtonX8.Text = "โหลดข้อมูลใหม่..."
            If lang = "eng" Then
                ButtonX8.Text = "Reload data..."
            End If
            ButtonX8.Enabled = True
        End If
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Path = System.Reflection.Assembly.GetExecutingAssembly.Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)
        downloadM_Rent("12.files.example")

        If ACT_NOW = TextBox1.Text Then
            ISTrial = False
            ISOK = True
            Me.Close()
        Else
            MessageBox.Show("ไม่สามารถเปิดใช้งาน  กรุณาแจ้งจำนวนโปรแกรมที่ลงทะเบียนผ่านไลน์แอดมิน(ตรวจสอบค่าธรรมเนียม) ")

        End If
    End Sub

    ''' <summary>
    ''' These three menu items run the same activation flow, each against a different FTP host.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        ActivateOnline("11.files.example")
    End Sub

    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        ActivateOnline("10.files.example")
    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ActivateOnline("12.files.example")
    End Sub
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        แสดงError = True
        loadWEBRENT()
    End Sub
    Sub loadWEBRENT()

        IS_LOAD_WEB = False
        ButtonX8.Text = "กำลังโหลดข้อมูล..."
        If lang = "eng" Then
            ButtonX8.Text = "Load data..."
        End If
        ButtonX8.Enabled = False

        Dim com As String = ""
        ' Builds a comma-separated list of quoted IDs. For example, the rows A and B give 'A','B'.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If com = "" Then
                com = "'" & ListView1.Items(i).SubItems(0).Text & "'"
            Else
                com &= "," & "'" & ListView1.Items(i).SubItems(0).Text & "'"
            End If
        Next
        Dim response As String = WEB_LOAD_GET(KPHostname & "/TEST_MAXLOTTO_UTF8_XE_HEX/check_rent.php?com=" & com)

        check_DATA(response)
        ' A reply longer than 200 characters triggers one retry with KPHostname switched between
        ' its HTTP and HTTPS forms. ischeckrent2 prevents a second retry.
        If response.Length > 200 And ischeckrent2 = False Then

            If KPHostname = KPHostnameHTTP Then
                KPHostname = KPHostnameHTTPS
            Else
                KPHostname = KPHostnameHTTP
            End If
            ischeckrent2 = True
            ButtonItem10_Click(Nothing, Nothing)
        End If
    End Sub

    Sub check_DATA(ByVal responseData As String)
        ' The caption and enabled state are restored first, so the button is usable again whatever
        ' the reply.
        IS_LOAD_WEB = True
        ButtonX8.Text = "โหลดข้อมูลใหม่..."
        If lang = "eng" Then
            ButtonX8.Text = "Reload data..."
        End If
        ButtonX8.Enabled = True
        Dim page_content As String = responseData
        Dim SEACH_NUMBER As Boolean = False
        Dim IDMOBILE As String = ""
        Dim UTC_TODAY As DateTime = DateTime.UtcNow

        For i As Integer = 0 To ListView1.Items.Count - 1
            ' For each ID, the token is the lowercase MD5 of the time shifted from UTC to UTC+7
            ' and formatted down to the second, followed by the year, the ID and the salt. The
            ' shift can roll the hour and day over, e.g. 20:00 UTC becomes 03:00 the next day.
            ' Because the token changes every second, the reply must contain the hash for exactly
            ' the second computed here, and the first matching ID wins.
            IDMOBILE = MD5(Format(UTC_TODAY.AddHours(7), "yyyy-MM-dd-HH:mm:ss") & UTC_TODAY.AddHours(7).Year & ListView1.Items(i).SubItems(0).Text & "YOUR_SALT").ToLower
            If page_content.IndexOf(IDMOBILE) <> -1 Then
                SEACH_NUMBER = True
                COM_FOR_CLOUD = ListView1.Items(i).SubItems(0).Text
                Exit For
            End If
        Next
        If SEACH_NUMBER = True Then
            ' A pending payment window and its timer are shut down. Errors are ignored in case
            ' that form is not open.
            Try
                TimerCHKAfterpay.Enabled = False
                FormTranFer2.Close()
            Catch ex As Exception
            End Try
            FormMessagebox.Color = 1
            FormMessagebox.PanelEx1.Text = " - " & page_content.Replace(IDMOBILE, "") & vbNewLine & "   คำเตือน ให้เอาเลขนี้เข้าไปค้นหาเพื่อเมลล์ให้ยืนยันการลงทะเบียน"

            FormMessagebox.ShowDialog()
            การลงทะเบียน = "เอา" & page_content.Replace(IDMOBILE, "") & "เข้าไปค้นหาเพื่อเมลล์ให้ยืนยันการลงทะเบียน"

            ' After the token is removed, the reply is shown to the user. The full reply is then
            ' saved, and the flags are set before the form closes. Execution then continues past
            ' the If block to set LOAD_AT1 to 0.
            saveRENT(page_content)
            SaveHistoryRent()
            ISTrial = False
            ISOK = True
            IS_RENT = True
            Me.Close()
        Else
            ' Failed replies are sorted in this order: an expiry text, a reply exactly 42
            ' characters long, a not-found text, and anything else as a connection failure. The
            ' last two are shown only when แสดงError is set.
            If page_content.IndexOf("วันที่เช่าหมดอายุแล้ว") <> -1 Then
                If แสดงError Or เปิดเช่าครั้งแรก = True Then
                    FormMessagebox.PanelEx1.Text = " - " & page_content.Replace("วันที่เช่าหมดอายุแล้ว", "")
                    FormMessagebox.ShowDialog()
                End If
            ElseIf page_content.Length = 42 Then
                If แสดงError Or เปิดเช่าครั้งแรก = True Then
                    FormMessagebox.PanelEx1.Text = " - " & "วันที่เช่าหมดอายุแล้ว " & Format(Date.Now, "dd-MM-yyyy") & vbNewLine & "   สำหรับท่านที่ต้องการเช่าโปรแกรมต่อ ติดต่อเอเจนหวยใกล้บ้านท่าน ของสมุทรสาคร น่าน นครพนม กระทุ่มแบน"
                    FormMessagebox.ShowDialog()
                End If
            ElseIf page_content.IndexOf("ไม่พบข้อความ") <> -1 Then
                If แสดงError Then
                    FormMessagebox.PanelEx1.Text = " - " & "ไม่พบข้อความ  กรุณาติดต่อเจ้าหน้าที่"
                    FormMessagebox.ShowDialog()
                End If
            Else

                If แสดงError Then
                    FormMessagebox.PanelEx1.Text = " - " & "ไม่สามารถเชื่อมต่อฐานข้อมูล  กรุณาติดต่อเจ้าหน้าที่"
                    FormMessagebox.ShowDialog()
                End If
            End If
            เปิดเช่าครั้งแรก = False
            Exit Sub
        End If
        LOAD_AT1 = 0
    End Sub
    ''' <summary>
    ''' Hashes the ASCII bytes of the input, so any non-ASCII character is hashed as "?". Each byte
    ''' becomes two lowercase hex digits, which gives a 32-character string.
    ''' </summary>
    Function MD5(ByVal strString As String) As String
        Dim ascii As New System.Text.ASCIIEncoding
        Dim btIn() As Byte = ascii.GetBytes(strString)
        Dim strResult As String = ""
        Dim hasher As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim btOut() As Byte = hasher.ComputeHash(btIn)
        For Each b As Byte In btOut
            strResult += b.ToString("x2")
        Next
        Return strResult
    End Function
End Class
