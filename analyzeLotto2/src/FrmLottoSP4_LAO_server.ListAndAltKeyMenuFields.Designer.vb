Partial Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TimerAuto As System.Windows.Forms.Timer
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TimerShowSum As System.Windows.Forms.Timer
    Friend WithEvents เครองทใชงานอยToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HhkhkhkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ2ตวบนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
