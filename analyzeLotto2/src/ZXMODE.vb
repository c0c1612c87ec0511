''' <summary>
''' The mode marks that FrmLottoSP4_SEMI writes to its grid: ROXAG1 in column 2 of a row that
''' the form fills itself, and Ttod in column 4 when the second amount is a tod.
''' </summary>
Public Class ZXMODE
    Public Const ROXAG1 As String = "*"
    Public Const Ttod As String = "M-"
End Class
