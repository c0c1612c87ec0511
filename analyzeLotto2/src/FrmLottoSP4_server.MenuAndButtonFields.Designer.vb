Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Ltime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents เมนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ยอดรวมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ยอดสงออกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF6 As System.Windows.Forms.ToolStripMenuItem
End Class
