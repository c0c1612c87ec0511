Partial Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
