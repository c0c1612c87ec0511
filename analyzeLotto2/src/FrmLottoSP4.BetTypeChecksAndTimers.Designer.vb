Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Buttonซ่อน As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Buttonอย่างง่าย As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxกลับ As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMoney As System.Windows.Forms.CheckBox
    Friend WithEvents TimerCkhReg As System.Windows.Forms.Timer
    Friend WithEvents Check2Tod As System.Windows.Forms.CheckBox
    Friend WithEvents Check3Down As System.Windows.Forms.CheckBox
    Friend WithEvents Check2Down As System.Windows.Forms.CheckBox
    Friend WithEvents Check2UP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3Tod As System.Windows.Forms.CheckBox
    Friend WithEvents Check3UP As System.Windows.Forms.CheckBox
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Timerขยายหน้าจอ As System.Windows.Forms.Timer
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerFind As System.Windows.Forms.Timer
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ยายไปบคคลอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_CHK_SERVER As System.Windows.Forms.Timer
    Friend WithEvents Label_status As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TimerRow As System.Windows.Forms.Timer
    Friend WithEvents TimerGoTORows As System.Windows.Forms.Timer
    Friend WithEvents TimerPlaySoundArray As System.Windows.Forms.Timer
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ทำToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
End Class
