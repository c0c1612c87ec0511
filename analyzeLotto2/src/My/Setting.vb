Namespace My

    ''' <summary>
    ''' The setting that FrmLottoSP4_server reads as My.Setting.intcurrency: the number format of
    ''' the totals it shows. Its text must read back with CDec, since the totals are summed again
    ''' from the labels.
    ''' </summary>
    Friend Module Setting
        Friend intcurrency As String = "#,##0.##"
    End Module

End Namespace
