' Resets the web_load_1 flag to False whenever the WebAll1 browser finishes loading a document.
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub WebAll1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebAll1.DocumentCompleted
        web_load_1 = False


    End Sub


End Class
