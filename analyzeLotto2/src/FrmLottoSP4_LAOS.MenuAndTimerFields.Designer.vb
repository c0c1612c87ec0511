Partial Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TimerShowSum As System.Windows.Forms.Timer
    Friend WithEvents com_use As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เครองทใชงานอยToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM01ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents คลกเพอเปลยนเครองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ลางขอมลแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents เปลยนชอเบอรโทรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Timer_Backup As System.Windows.Forms.Timer
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents เปลยนเลขแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_RunKey As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerConnection As System.Windows.Forms.Timer
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerCkhReg As System.Windows.Forms.Timer
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerFind As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ยายไปบคคลอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_CHK_SERVER As System.Windows.Forms.Timer
    Friend WithEvents Label_status As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TimerRow As System.Windows.Forms.Timer
    Friend WithEvents TimerGoTORows As System.Windows.Forms.Timer
    Friend WithEvents TimerPlaySoundArray As System.Windows.Forms.Timer
End Class
