' Stand-in for the Windows Forms web browser control (System.Windows.Forms.WebBrowser). Its browser
' engine is a renderer that Mono on Debian lacks: there the control never navigates and never raises
' DocumentCompleted. This plain control shows nothing. Navigating raises Navigating, fetches the
' address over HTTP off the UI thread, and then, back on the UI thread, keeps what came back as
' DocumentText and raises DocumentCompleted; a fetch that fails gives an empty document and
' DocumentCompleted all the same, as the engine does. Only the members that the program calls.
Imports System.ComponentModel
Imports System.Net
Imports System.Threading

Namespace PlainBrowser

    Public Class WebBrowser
        Inherits Control

        Private _url As Uri
        Private _bytes As Byte() = New Byte() {}
        Private _documentText As String = ""
        Private _document As Document
        ' Counts navigations, so that a fetch that a later navigation or Stop overtook is dropped.
        Private _navigation As Integer
        Private _uiThread As Control

        Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler
        Public Event Navigating As WebBrowserNavigatingEventHandler
        ''' <summary>The engine raises it when a page opens a window; this control runs no page.</summary>
        Public Event NewWindow As CancelEventHandler

        ''' <summary>Kept only: this control runs no script.</summary>
        Public Property ScriptErrorsSuppressed As Boolean

        ''' <summary>The address loaded or being loaded; setting it navigates there.</summary>
        Public Property Url As Uri
            Get
                Return _url
            End Get
            Set(ByVal value As Uri)
                Navigate(value)
            End Set
        End Property

        Public ReadOnly Property DocumentText As String
            Get
                Return _documentText
            End Get
        End Property

        ''' <summary>The last document loaded; Nothing before the first.</summary>
        Public ReadOnly Property Document As Document
            Get
                Return _document
            End Get
        End Property

        Public Sub Navigate(ByVal urlString As String)
            Dim address As Uri = Nothing
            Uri.TryCreate(urlString, UriKind.RelativeOrAbsolute, address)
            Navigate(address)
        End Sub

        ''' <summary>
        ''' An empty address (the designers set a relative "") loads nothing. Any other one is fetched
        ''' unless a Navigating handler cancels it.
        ''' </summary>
        Public Sub Navigate(ByVal url As Uri)
            If url Is Nothing OrElse url.OriginalString = "" Then
                _url = Nothing
                Return
            End If
            Dim e As New WebBrowserNavigatingEventArgs(url, "")
            RaiseEvent Navigating(Me, e)
            If e.Cancel Then Return
            _url = url
            _navigation += 1
            Dim navigation As Integer = _navigation
            Dim ui As Control = UiThread()
            ThreadPool.QueueUserWorkItem(
                Sub()
                    Dim bytes As Byte() = New Byte() {}
                    Dim charset As String = ""
                    Try
                        Using client As New WebClient()
                            bytes = client.DownloadData(url)
                            Dim type As String = client.ResponseHeaders("Content-Type")
                            If type IsNot Nothing Then charset = New Mime.ContentType(type).CharSet
                        End Using
                    Catch ex As Exception
                        ' Unreachable, refused or malformed: the document stays empty.
                    End Try
                    Try
                        ui.BeginInvoke(New MethodInvoker(Sub() Complete(navigation, url, bytes, charset)))
                    Catch ex As Exception
                        ' The control or its form is gone.
                    End Try
                End Sub)
        End Sub

        ''' <summary>Drops the navigation under way: it raises no DocumentCompleted.</summary>
        Public Sub [Stop]()
            _navigation += 1
        End Sub

        ''' <summary>
        ''' This control once it has a window. Before that (a hidden control, or a form that isn't
        ''' shown) a window of its own made on the navigating thread, so that a loop that waits on
        ''' Application.DoEvents there still sees the result.
        ''' </summary>
        Private Function UiThread() As Control
            If IsHandleCreated Then Return Me
            If _uiThread Is Nothing Then
                _uiThread = New Control() With {.Visible = False}
                Dim window As IntPtr = _uiThread.Handle ' reading Handle makes the window
            End If
            Return _uiThread
        End Function

        Private Sub Complete(ByVal navigation As Integer, ByVal url As Uri, ByVal bytes As Byte(), ByVal charset As String)
            If navigation <> _navigation OrElse IsDisposed Then Return
            _bytes = bytes
            _document = New Document(Me)
            Decode(charset)
            RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(url))
        End Sub

        ''' <summary>Reads the document's bytes as text in the named encoding, or the system's one.</summary>
        Friend Sub Decode(ByVal encodingName As String)
            Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
            Try
                If encodingName <> "" Then encoding = System.Text.Encoding.GetEncoding(encodingName)
            Catch ex As ArgumentException
            End Try
            _documentText = encoding.GetString(_bytes)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _uiThread IsNot Nothing Then _uiThread.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The loaded document: only its Encoding, which reads the document again in it.</summary>
    Public Class Document
        Private ReadOnly _browser As WebBrowser

        Friend Sub New(ByVal browser As WebBrowser)
            _browser = browser
        End Sub

        Public WriteOnly Property Encoding As String
            Set(ByVal value As String)
                _browser.Decode(value)
            End Set
        End Property
    End Class

End Namespace
