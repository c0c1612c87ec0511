''' <summary>
''' The second-amount modes of a row of FrmLottoSP4_1080 (column 4): tod puts the second amount
''' on the tod of the number, rod on the reversed number, and th_rod on the lower three digits.
''' </summary>
Public Class artmode
    Public Const tod As String = "tod"
    Public Const rod As String = "กลับ"
    Public Const th_rod As String = "ล่าง"
End Class
