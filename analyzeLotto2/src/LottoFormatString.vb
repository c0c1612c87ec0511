''' <summary>
''' Number formats of the finders: each pads a number with zeros to the count of digits that its
''' name gives.
''' </summary>
Public Class LottoFormatString
    Public Const ThreeDigits As String = "000"
End Class
