Partial Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TimerIP As System.Windows.Forms.Timer
    Friend WithEvents Label_log As System.Windows.Forms.Label
    Friend WithEvents TimerServer As System.Windows.Forms.Timer
    Friend WithEvents TimerServer_Clear As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TimerCHKBLOCK As System.Windows.Forms.Timer
    Friend WithEvents PanelOnline As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Labelonline As System.Windows.Forms.Label
    Friend WithEvents TimerUserOnlineBlink As System.Windows.Forms.Timer
    Friend WithEvents TimerUserOnline As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timerสลับ As System.Windows.Forms.Timer
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents เมนูส่งออก As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonTabItemGroup3 As DevComponents.DotNetBar.RibbonTabItemGroup
    Friend WithEvents Labelแม่ As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TimerAreartOK As System.Windows.Forms.Timer
    Friend WithEvents TimerBlock As System.Windows.Forms.Timer
    Friend WithEvents WebBrowserBlock As PlainBrowser.WebBrowser
    Friend WithEvents ButtonItem60 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label_COMNAME As System.Windows.Forms.Label
    Friend WithEvents Label_REG_ALL As System.Windows.Forms.Label
    Friend WithEvents Label_IP_MAIN As System.Windows.Forms.Label
    Friend WithEvents Label_IP As System.Windows.Forms.Label
    Friend WithEvents WebBrowserRent As PlainBrowser.WebBrowser
    Friend WithEvents LabelALLonline As System.Windows.Forms.Label
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem

End Class
