''' <summary>
''' The bet kinds that FormFindNumber reads from the lottery type columns. Each holds its own name.
''' </summary>
Public Class LottoNumberType
    Public Const NumberRunTod3 As String = "NumberRunTod3"
    Public Const NumberRunUp3 As String = "NumberRunUp3"
    Public Const NumberTod3 As String = "NumberTod3"
End Class
