Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents พมพสลป80mmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพA4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพยอดของรหสทเลอกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพสลป80mmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพA4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents แสดงยอดรายแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelonline As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timeronline As System.Windows.Forms.Timer
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelselectNo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelselectPage As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelselectNanr As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonPrintSlip As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonPrintA4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonPosition As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Labelshowun As System.Windows.Forms.Label
    Friend WithEvents ButtonShowUn As System.Windows.Forms.Button
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents L2 As System.Windows.Forms.ListView
End Class
