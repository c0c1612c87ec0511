Imports System.Net
Imports System.ComponentModel

Public Class FrmDownloadFiles
    ''' <summary>
    ''' Name of the file currently downloading. DL sets it and the completion handler reads it to
    ''' find and move the file, so it stays valid only because ISLoading allows one download at a
    ''' time.
    ''' </summary>
    Dim F_NAME As String = ""
    ''' <summary>
    ''' Set when a download starts and cleared on every completion path and on Load. While it is
    ''' True, DL refuses to start another download.
    ''' </summary>
    Dim ISLoading As Boolean = False

    ''' <summary>
    ''' Starts one asynchronous download and places the progress panel at (x, y), which callers set
    ''' to the clicked button's location. It returns at once, and the progress and completion
    ''' handlers finish the work later.
    ''' </summary>
    Public Sub DL(URL As String, x As Integer, y As Integer)
        If (ISLoading = True) Then
            MessageBox.Show("Downloading is progressing....please wait....", "DownLoading", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ISLoading = True

            PanelDownload.Visible = True
            PanelDownload.Location = New Point(x, y)

            Dim client As New WebClient()

            AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
            AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted

            F_NAME = URL.Substring(URL.LastIndexOf("/") + 1, URL.Length - URL.LastIndexOf("/") - 1)
            ' The file is first saved as Path + F_NAME. It is moved into the HTML folder only
            ' after it completes successfully. The events are raised through the calling thread's
            ' synchronization context, so the handlers can update controls directly.
            client.DownloadFileAsync(New Uri(URL), Path + F_NAME)
            Label1.Text = "Downloading file: " + F_NAME
        End If

    End Sub
    ''' <summary>
    ''' Updates the bar, the byte label and the panel caption on each progress event.
    ''' </summary>
    Private Sub client_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        ' TotalBytesToReceive is -1 when the server sends no length, so the guard shows 0% rather
        ' than a negative value. For example, 512000 of 1024000 bytes gives 50.00%.
        Dim percentage As Double = If(totalBytes > 0, bytesIn / totalBytes * 100, 0)


        ' The bar gets the whole part of the percentage only, so 49.87 becomes 49.
        ProgressBarX1.Value = Integer.Parse(Math.Truncate(percentage).ToString())
        Label2.Text = FormatFileSize(bytesIn) + " of " + FormatFileSize(totalBytes) + " (" + Format(percentage, "0.00") + "%)"
        PanelDownload.Text = ProgressBarX1.Value & "%"

    End Sub

    ''' <summary>
    ''' A failed or cancelled download resets the state and refreshes the buttons, and it skips the
    ''' move. A successful one moves the file into the HTML folder first.
    ''' </summary>
    Private Sub client_DownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            ISLoading = False
            Label1.Text = "Download Failed"
            PanelDownload.Visible = False
            If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message)
            CheckFilesdownloads()
            Return
        End If
        Try
            ' File.Move throws if the destination already exists. The error is shown, but the flag
            ' and panel are still reset below, so later downloads are not blocked.
            System.IO.File.Move(Path + F_NAME, Path + "\HTML\" + F_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ISLoading = False
        Label1.Text = "Download Complete"
        PanelDownload.Visible = False
        CheckFilesdownloads()
    End Sub

    ''' <summary>
    ''' Re-checking on activate and deactivate keeps the Open and Download buttons in line with what
    ''' is on disk.
    ''' </summary>
    Private Sub FrmDownloadFiles_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CheckFilesdownloads()
    End Sub

    Private Sub FrmDownloadFiles_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        CheckFilesdownloads()
    End Sub

    ''' <summary>
    ''' The HTML folder is created here because File.Move in the completion handler needs the
    ''' destination directory to exist.
    ''' </summary>
    Private Sub FrmDownloadFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ISLoading = False
        If Not (System.IO.Directory.Exists(Path + "\HTML")) Then
            System.IO.Directory.CreateDirectory(Path + "\HTML")
        End If

        CheckFilesdownloads()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each expected file in the HTML folder, shows its Open button if the file exists and its
    ''' Download button if not, so exactly one of each pair is visible.
    ''' </summary>
    Public Sub CheckFilesdownloads()
        If (System.IO.File.Exists(Path + "\HTML\jquery.mobile-1.1.0.min.js") = True) Then
            ButtonX1Open.Visible = True
            ButtonX1Download.Visible = False
        Else
            ButtonX1Open.Visible = False
            ButtonX1Download.Visible = True
        End If

        ' This CSS file uses the ButtonX6 and ButtonX8 pair. That pair is separate from
        ' ButtonX6Open and ButtonX6Download, which belong to lotto_cpl.min.js below.
        If (System.IO.File.Exists(Path + "\HTML\jquery.mobile-1.1.0.min.css") = True) Then
            ButtonX6.Visible = True
            ButtonX8.Visible = False
        Else
            ButtonX6.Visible = False
            ButtonX8.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\jquery.min.js") = True) Then
            ButtonX2Open.Visible = True
            ButtonX2Download.Visible = False
        Else
            ButtonX2Open.Visible = False
            ButtonX2Download.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\lotto_cpl.min.css") = True) Then
            ButtonX3Open.Visible = True
            ButtonX3Download.Visible = False
        Else
            ButtonX3Open.Visible = False
            ButtonX3Download.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\search_lotto.html") = True) Then
            ButtonX4Open.Visible = True
            ButtonX4Download.Visible = False
        Else
            ButtonX4Open.Visible = False
            ButtonX4Download.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\search_result.php") = True) Then
            ButtonX7_Open.Visible = True
            ButtonX7Download.Visible = False
        Else
            ButtonX7_Open.Visible = False
            ButtonX7Download.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\search_template.js") = True) Then
            ButtonX5Open.Visible = True
            ButtonX5Download.Visible = False
        Else
            ButtonX5Open.Visible = False
            ButtonX5Download.Visible = True
        End If

        If (System.IO.File.Exists(Path + "\HTML\lotto_cpl.min.js") = True) Then
            ButtonX6Open.Visible = True
            ButtonX6Download.Visible = False
        Else
            ButtonX6Open.Visible = False
            ButtonX6Download.Visible = True
        End If

    End Sub

    Private Sub ButtonX1Open_Click(sender As Object, e As EventArgs) Handles ButtonX1Open.Click
        ' Process.Start on a file path opens the file with the program associated with its type.
        Process.Start(Path + "\HTML\jquery.mobile-1.1.0.min.js")
    End Sub

    Private Sub ButtonX1Download_Click(sender As Object, e As EventArgs) Handles ButtonX1Download.Click
        ' sender is late-bound to read the button's Location, so the progress panel appears over
        ' the button that was clicked.
        DL("http://js.files.example/jquery.mobile-1.1.0.min.js", sender.Location.X, sender.Location.Y)
    End Sub

    Private Sub ButtonX2Download_Click(sender As Object, e As EventArgs) Handles ButtonX2Download.Click
        DL("http://js.files.example/jquery.min.js", sender.Location.X, sender.Location.Y)
    End Sub

    Private Sub ButtonX2Open_Click(sender As Object, e As EventArgs) Handles ButtonX2Open.Click
        Process.Start(Path + "\HTML\jquery.min.js")
    End Sub

    Private Sub ButtonX3Download_Click(sender As Object, e As EventArgs) Handles ButtonX3Download.Click
        DL("http://css.files.example/lotto_cpl.min.css", sender.Location.X, sender.Location.Y)
    End Sub

    Private Sub ButtonX3Open_Click(sender As Object, e As EventArgs) Handles ButtonX3Open.Click
        Process.Start(Path + "\HTML\lotto_cpl.min.css")
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to ButtonX4Download and fetches search_lotto.html.
    ''' ButtonX2_Click below is likewise wired to ButtonX4Open.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX4Download.Click
        DL("http://www.files.example/search_lotto.html", sender.Location.X, sender.Location.Y)
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX4Open.Click
        Process.Start(Path + "\HTML\search_lotto.html")
    End Sub

    Private Sub ButtonX5Open_Click(sender As Object, e As EventArgs) Handles ButtonX5Open.Click
        Process.Start(Path + "\HTML\search_template.js")
    End Sub

    Private Sub ButtonX6Open_Click(sender As Object, e As EventArgs) Handles ButtonX6Open.Click
        Process.Start(Path + "\HTML\lotto_cpl.min.js")
    End Sub

    Private Sub ButtonX5Download_Click(sender As Object, e As EventArgs) Handles ButtonX5Download.Click
        DL("http://www.files.example/search_template.js", sender.Location.X, sender.Location.Y)
    End Sub

    Private Sub ButtonX6Download_Click(sender As Object, e As EventArgs) Handles ButtonX6Download.Click
        DL("http://js.files.example/lotto_cpl.min.js", sender.Location.X, sender.Location.Y)
    End Sub

    ''' <summary>
    ''' Opens the HTML folder itself rather than a file inside it.
    ''' </summary>
    Private Sub ButtonX2_Click_1(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Process.Start(Path + "\HTML")
    End Sub

    ''' <summary>
    ''' One handler serves both LabelX10 and ButtonX3 and opens the server page in the default
    ''' browser.
    ''' </summary>
    Private Sub openphp(sender As Object, e As EventArgs) Handles LabelX10.Click, ButtonX3.Click
        Dim PHP_LINK As String = "http://www.webhost.example/server/"
        Process.Start(PHP_LINK)
    End Sub

    ''' <summary>
    ''' Wired to ButtonX7_Open, the button that CheckFilesdownloads shows when search_result.php
    ''' exists.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX7_Open.Click
        Process.Start(Path + "\HTML\search_result.php")
    End Sub

    Private Sub PanelDownload_Click(sender As Object, e As EventArgs) Handles PanelDownload.Click

    End Sub

    ''' <summary>
    ''' Pairs with ButtonX7_Open and fetches search_result.php.
    ''' </summary>
    Private Sub ButtonX7Download_Click(sender As Object, e As EventArgs) Handles ButtonX7Download.Click
        DL("http://www.files.example/search_result.php", sender.Location.X, sender.Location.Y)
    End Sub

    ''' <summary>
    ''' Opens the server-side script page in the default browser. Nothing is downloaded here.
    ''' </summary>
    Private Sub ButtonX4_Click_1(sender As Object, e As EventArgs) Handles ButtonX4.Click
        Dim PHP_LINK As String = "http://www.webhost.example/server/create%20databases.php"
        Process.Start(PHP_LINK)
    End Sub

    ''' <summary>
    ''' Opens the delete_old_data.php page in the default browser.
    ''' </summary>
    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        Dim PHP_LINK As String = "http://www.webhost.example/server/delete_old_data.php"
        Process.Start(PHP_LINK)
    End Sub

    ''' <summary>
    ''' ButtonX8 is the Download half of the jquery.mobile CSS pair.
    ''' </summary>
    Private Sub ButtonX8_Click(sender As Object, e As EventArgs) Handles ButtonX8.Click
        DL("http://css.files.example/jquery.mobile-1.1.0.min.css", sender.Location.X, sender.Location.Y)
    End Sub

    ''' <summary>
    ''' ButtonX6 is the Open half of that pair.
    ''' </summary>
    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        Process.Start(Path + "\HTML\jquery.mobile-1.1.0.min.css")
    End Sub
End Class
