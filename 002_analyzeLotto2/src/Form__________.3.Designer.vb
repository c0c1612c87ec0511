Partial Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
