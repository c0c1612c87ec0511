''' <summary>
''' Loads the m_recommed.php page for COM_ID from the KPHostname server into the embedded browser,
''' and resets RETURN_OK to False on every load.
''' </summary>
Public Class FormTranFer2
    Public COM_ID As String
    Public RETURN_OK As Boolean = False
    Private Sub FormTranFer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RETURN_OK = False
        WebBrowser1.Url = New System.Uri(KPHostname & "/m_recommed.php?com_id=" & COM_ID, System.UriKind.Absolute)
    End Sub
End Class
