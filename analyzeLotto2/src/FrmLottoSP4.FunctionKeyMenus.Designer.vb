Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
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
    Friend WithEvents SF7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SF9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ยอดรวมอนดบสงสดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ยอดรวมสงออกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตงคาหวกระดาษToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
