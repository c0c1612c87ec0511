Partial Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Keep3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX22 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TRUN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX21 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
