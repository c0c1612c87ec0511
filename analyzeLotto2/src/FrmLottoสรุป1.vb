''' <summary>
''' Class with one public string field that starts out empty.
''' </summary>
Public Class FrmLottoสรุป1
    Public isscreenShort As String = ""

End Class
