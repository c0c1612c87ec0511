Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents LTOTAL_c23 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p23 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL23 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents com_use As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เครองทใชงานอยToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM01ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents คลกเพอเปลยนเครองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ลางขอมลแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents เปลยนชอเบอรโทรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents เปลยนเลขแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_RunKey As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_กรอกอย่างง่าย As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Ttod As System.Windows.Forms.TextBox
    Friend WithEvents Tdown As System.Windows.Forms.TextBox
    Friend WithEvents Tup As System.Windows.Forms.TextBox
    Friend WithEvents Tnum As System.Windows.Forms.TextBox
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
End Class
