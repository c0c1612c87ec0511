Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelSp As DevComponents.DotNetBar.PanelEx
    Friend WithEvents CheckBoxCal As System.Windows.Forms.CheckBox
    Friend WithEvents TimerISError As System.Windows.Forms.Timer
    Friend WithEvents PanelServer As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Labelshowkey As System.Windows.Forms.Label
    Friend WithEvents ButtonShowkey As System.Windows.Forms.Button
    Friend WithEvents CheckBoxMoney2 As System.Windows.Forms.CheckBox
    Friend WithEvents L1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelCOM As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonMMain As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonCust As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelSHowError As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerError As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonKAB As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonSound As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonRows As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonRefreshCust As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panelart As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerArt As System.Windows.Forms.Timer
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents เปลยนจำนวนเงนเชนอตราแลกเปลยนเปนเงนบาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents พมพยอดของแผนทเลอกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
