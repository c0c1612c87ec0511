''' <summary>
''' The modes of Frm2Down: which date its totals are read by. Each holds its own name.
''' </summary>
Public Class GetCurrentTime
    Public Const yyyyMMdd As String = "yyyyMMdd"
    Public Const yyyyMMdd_UP As String = "yyyyMMdd_UP"
    Public Const YYYYMMDD_YODSUAN As String = "YYYYMMDD_YODSUAN"
End Class
