Partial Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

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
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerFind As System.Windows.Forms.Timer
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer_CHK_SERVER As System.Windows.Forms.Timer
    Friend WithEvents Label_status As System.Windows.Forms.Label
    Friend WithEvents TimerRow As System.Windows.Forms.Timer
    Friend WithEvents TimerGoTORows As System.Windows.Forms.Timer
    Friend WithEvents TimerPlaySoundArray As System.Windows.Forms.Timer
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelSp As DevComponents.DotNetBar.PanelEx
    Friend WithEvents CheckBoxCal As System.Windows.Forms.CheckBox
    Friend WithEvents TimerISError As System.Windows.Forms.Timer
    Friend WithEvents Timerเลขปิด As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxMoney2 As System.Windows.Forms.CheckBox
    Friend WithEvents TimerError As System.Windows.Forms.Timer
    Friend WithEvents ButtonKAB As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonSound As DevComponents.DotNetBar.ButtonX

End Class
