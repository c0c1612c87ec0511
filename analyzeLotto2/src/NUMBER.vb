''' <summary>
''' The first amount that FrmLottoSP4_SEMI writes on a row that carries only a tod amount.
''' </summary>
Public Class NUMBER
    Public Const Ttod As String = "0"
End Class
