''' <summary>
''' Texts, SQL and column names of the customer list's cap check. Each holds its own name.
''' </summary>
Public Class DB
    Public Const CAN_CHANGE As String = "CAN_CHANGE"
    Public Const COMINGSOON As String = "COMINGSOON"
    Public Const Select_อ_น_ID As String = "Select_อ_น_ID"
    Public Const ตังด_ม As String = "ตังด_ม"
    Public Const ตังเล_ก As String = "ตังเล_ก"
    Public Const ตังเล_ก2 As String = "ตังเล_ก2"
    Public Const ม_ถกเล_ยน As String = "ม_ถกเล_ยน"
    Public Const อ_น As String = "อ_น"
    Public Const อ_น2ต_ว_บน As String = "อ_น2ต_ว_บน"
    Public Const อ_น2ต_ว_ล_ง As String = "อ_น2ต_ว_ล_ง"
    Public Const อ_น2โต_ด As String = "อ_น2โต_ด"
    Public Const อ_น3ต_ว_บน As String = "อ_น3ต_ว_บน"
    Public Const อ_น3ต_ว_ล_ง As String = "อ_น3ต_ว_ล_ง"
    Public Const อ_น3โต_ด As String = "อ_น3โต_ด"
    Public Const อ_นว_งบน As String = "อ_นว_งบน"
    Public Const อ_นว_งล_ง As String = "อ_นว_งล_ง"
End Class
