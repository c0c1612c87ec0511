Partial Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
