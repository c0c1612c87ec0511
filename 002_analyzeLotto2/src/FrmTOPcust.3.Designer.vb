Partial Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
