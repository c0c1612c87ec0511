Partial Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
