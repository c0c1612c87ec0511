''' <summary>
''' Names the tables that FrmTOP.thLoad3UP reads from a loaded DataSet.
''' </summary>
Public Class DbProvider
    Public Class LottoTables
        Public Const tbank As String = "tbank"
    End Class
End Class
