Partial Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
