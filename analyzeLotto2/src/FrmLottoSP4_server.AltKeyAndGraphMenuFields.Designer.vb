Partial Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Button17 As System.Windows.Forms.Button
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
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TimerShowSum As System.Windows.Forms.Timer
    Friend WithEvents เครองทใชงานอยToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HhkhkhkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents กราฟ2ตวบนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ3ตวบนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ2ตวลางToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ3ตวลางToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ2ตวโตดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟ3ตวโตดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฝวงบนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟวงลางToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
