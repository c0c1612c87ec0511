Partial Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents ButtonItem62 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer_CHK_SERVER As System.Windows.Forms.Timer
    Friend WithEvents Label_ปิดเปิดadmin As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer_ปิดเปิดadmin As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents QatCustomizeItem1 As DevComponents.DotNetBar.QatCustomizeItem
    Friend WithEvents TimerHide As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimerLog As System.Windows.Forms.Timer
    Friend WithEvents ButtonItem65 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem66 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents เริ่มงวดใหม่ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel7 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem7 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItemGroup2 As DevComponents.DotNetBar.RibbonTabItemGroup
    Friend WithEvents RibbonBar13 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem73 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B_ALL_LAOS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบข้อมูลเก่า2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents เริ่มงวดใหม่2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบตัวเลข2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบทุกเครื่อง2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบตัวเลขเครื่องนี้2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบชื่อลูกค้า2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบทีละคน2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลบทุกคน2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar12 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents เริ่มงวดใหม่1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents เริ่มงวดใหม่_Loas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label_MAIN As System.Windows.Forms.Label

    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ตั้งค่ายอดเก็บ2 As DevComponents.DotNetBar.ButtonItem
End Class
