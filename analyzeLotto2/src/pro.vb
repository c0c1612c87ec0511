''' <summary>
''' Column names of a customer row that the account book reads.
''' </summary>
Public Class pro
    Public Const CUST_ID As String = "CUST_ID"
    Public Const CUST_NAME As String = "CUST_NAME"
    Public Const DEFAULT_BSALES As String = "DEFAULT_BSALES"
    Public Const Field_Type As String = "Field_Type"
    Public Const INTEREST As String = "INTEREST"
    Public Const LEFT_MAX_ROW As String = "LEFT_MAX_ROW"
    Public Const LIMIT_RUN As String = "LIMIT_RUN"
    Public Const TELNO As String = "TELNO"
    Public Const UP_LW_TYPE As String = "UP_LW_TYPE"
    Public Const WINPERCENT As String = "WINPERCENT"
End Class
