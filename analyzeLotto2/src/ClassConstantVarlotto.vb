''' <summary>
''' Column names of the branch row that FrmTOPcustPAGE.PrintALL prints on its report.
''' </summary>
Public Class ClassConstantVarlotto
    Public Const BRANCH_NAME As String = "BRANCH_NAME"
    Public Const BRANCH_ADDRESS As String = "BRANCH_ADDRESS"
    Public Const BRANCH_PHONE As String = "BRANCH_PHONE"
End Class
