''' <summary>
''' The kinds of floating bet that FrmTOPwin_KEEP counts. Each holds its own name, as the kind
''' column stores it.
''' </summary>
Public Class STR_Supaka
    Public Const ลอยหน้า As String = "ลอยหน้า"
    Public Const ลอยV As String = "ลอยV"
End Class
