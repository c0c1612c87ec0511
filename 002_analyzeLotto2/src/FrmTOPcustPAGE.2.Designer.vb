Partial Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
