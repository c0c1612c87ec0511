''' <summary>
''' Column of the runno table that numbers the rounds sent out.
''' </summary>
Public Class LAOG
    Public Const VERSION As String = "VERSION"
End Class
