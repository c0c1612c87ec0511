''' <summary>
''' Names of data_local's tables that the number screens read by name.
''' </summary>
Public Class TABLE_DATA_local
    Public Const KEEP As String = "KEEP"
End Class
