Partial Module LottoModule

    ' The table of data_local that Frm2tod reads the bets of. It holds its own name.
    Public Const LottoRow As String = "LottoRow"

End Module
