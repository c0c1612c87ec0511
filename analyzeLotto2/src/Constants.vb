''' <summary>
''' The columns of data_local.DataInDB that FrmLottoSP4.BeforeReport copies, by position, and
''' the bet kinds (the Chanel column) that it sorts them by.
''' </summary>
Partial Public Class Constants
    Public Const Number As Integer = 0
    Public Const PodType_No As Integer = 1
    Public Const PodText_No As Integer = 2
    Public Const price_pay_no As Integer = 3
    Public Const bet_type_No As Integer = 4
    Public Const rate_No As Integer = 5
    Public Const cust_id_No As Integer = 6
    Public Const price_get_no As Integer = 7

    Public Const M4 As String = "บน"
    Public Const M3 As String = "โต๊ด"
    Public Const L61 As String = "ล่าง"
    Public Const L72 As String = "กลุ่ม"
    Public Const M2 As String = "บน-โต๊ด"
    Public Const L62 As String = "บน-ล่าง"
    Public Const L71 As String = "บน-กลุ่ม"
End Class
