''' <summary>
''' The BET_TYPE values that the send screens pick rows by. Each holds its own name, as the
''' BET_TYPE column stores it.
''' </summary>
Public Class FrmBETTYPE
    Public Const B3T_REV As String = "B3T_REV"
    Public Const B3T_2TODUP As String = "B3T_2TODUP"
End Class
