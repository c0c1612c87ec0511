''' <summary>
''' Texts of the winner page's title and progress panel. Each holds its own name.
''' </summary>
Public Class systemLang
    Public Const TOP_text_labelTitle_message As String = "TOP_text_labelTitle_message"
    Public Const TOP_text_labelPC_message As String = "TOP_text_labelPC_message"
End Class
