Partial Module LottoModule

    ' The bet kinds that FrmLottoSP4_LAO_server reads from the codehead of a bet and reports by.
    Public Const UP As String = "บน"
    Public Const DOWN As String = "ล่าง"
    Public Const TOD As String = "โต๊ด"
    Public Const GROUP As String = "กลุ่ม"

    ' The position of FrmLottoSP4's customer panel that docks it at the bottom of the form.
    Public Const numberPosition As String = "controlCenter"

End Module
