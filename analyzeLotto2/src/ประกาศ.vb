''' <summary>
''' Holds the lottery title that FrmTOP_OLD.พิมพ์แบบ3 puts before the draw on its report.
''' </summary>
Public Module ประกาศ
    Public หวย2 As String = ""
End Module
