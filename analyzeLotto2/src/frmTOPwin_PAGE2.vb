' Holds three public string fields, each starting empty, and its constructor calls
' InitializeComponent.
Partial Public Class FrmTOPwin_PAGE2
    Public winMode As String = ""
    Public winCid As String = ""
    Public winPage As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
