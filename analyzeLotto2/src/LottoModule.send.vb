Partial Module LottoModule

    ' The column of a bet's kind and the two kinds that FrmTOPwin.Load2Down counts; each holds its
    ' own name.
    Public ReadOnly case_type2 As String = NameOf(case_type2)
    Public ReadOnly aHead As String = NameOf(aHead)
    Public ReadOnly bHead As String = NameOf(bHead)

End Module
