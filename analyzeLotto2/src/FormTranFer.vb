''' <summary>
''' Shows a page from the KPHostname server in the embedded browser, with its query built from
''' MODEEE and COM_ID. Callers must set both before the form loads, since Load reads them once;
''' Escape closes the form.
''' </summary>
Public Class FormTranFer
    Public COM_ID As String
    Public MODEEE As String = ""
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.Escape) Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FormTranFer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Url = New System.Uri(KPHostname & "/m_tran.php?mode=" & MODEEE & "&com_id=" & COM_ID, System.UriKind.Absolute)
    End Sub
End Class
