Imports DevComponents.DotNetBar
Partial Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ttod2_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Ttod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tother_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tother As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents พมพใบปะหนาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพใบปะหนาสำเนาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพใบสรปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพใบสรปมสำเนาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
