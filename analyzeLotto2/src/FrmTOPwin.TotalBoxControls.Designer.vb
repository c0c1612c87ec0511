Partial Class FrmTOPwin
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
    Friend WithEvents TextBoxX19 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents To2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TorunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX30 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX31 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX32 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX33 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX34 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX35 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX36 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX37 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX38 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
