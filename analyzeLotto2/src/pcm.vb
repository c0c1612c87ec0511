''' <summary>
''' The mode that the risk window opens FormGarphTOP in.
''' </summary>
Public Class pcm
    Public Const mode As String = "mode"
End Class
