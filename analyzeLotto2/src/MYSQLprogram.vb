''' <summary>
''' The bet-kind names of FrmLottoSP4_1080, which its UP, DOWN, TOD and GROUP take when the
''' form is made, and the amount (SUM) a new row starts from.
''' </summary>
Public Class MYSQLprogram
    Public Const UP As String = "บน"
    Public Const DOWN As String = "ล่าง"
    Public Const TOD As String = "โต๊ด"
    Public Const GROUP As String = "กลุ่ม"
    Public Shared SUM As String = ""
End Class
