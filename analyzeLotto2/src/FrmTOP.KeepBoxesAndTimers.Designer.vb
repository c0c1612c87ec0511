Partial Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Keep3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod As DevComponents.DotNetBar.Controls.TextBoxX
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
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX6 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
