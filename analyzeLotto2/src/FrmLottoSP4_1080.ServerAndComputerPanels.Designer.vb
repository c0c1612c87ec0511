Partial Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TimerPlaySoundArray As System.Windows.Forms.Timer
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ทำToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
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
    Friend WithEvents TimerLoadCOm As System.Windows.Forms.Timer
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelSHowError As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerError As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxKabEach As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid

End Class
