''' <summary>
''' Column names of the amounts that FrmTOPwin_KEEP reads from a kept bet's row.
''' </summary>
Public Class PayColName
    Public Const CanDown_Price2 As String = "CanDown_Price2"
    Public Const CanDown_Price3 As String = "CanDown_Price3"
End Class
