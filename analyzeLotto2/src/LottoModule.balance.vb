Partial Module LottoModule

    ' The res_name of the kept-rate rows that Frm_สู้รวม leaves out of its upper and lower totals.
    Public Const keepRatewin_T As String = "keepRatewin_T"
    Public Const keepRatewin_B As String = "keepRatewin_B"

End Module
