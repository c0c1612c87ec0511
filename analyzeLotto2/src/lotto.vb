''' <summary>
''' The digit-kind values that FrmTOPwin compares a bet's digit column with. Each holds its own name.
''' </summary>
Public Class lotto
    Public Const two_Up_digit As String = "two_Up_digit"
    Public Const two_Down_digit As String = "two_Down_digit"
End Class
