Partial Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents คนหาตวเลของรหสToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L4tod_c As System.Windows.Forms.Label
    Friend WithEvents L5tod_c As System.Windows.Forms.Label
    Friend WithEvents L5tod_p As System.Windows.Forms.Label
    Friend WithEvents L5tod As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents L4tod_p As System.Windows.Forms.Label
    Friend WithEvents L4tod As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents PanelAudio As System.Windows.Forms.Panel
    Friend WithEvents labelStatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelSHowError2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonF11 As System.Windows.Forms.Button
    Friend WithEvents LabelF11 As System.Windows.Forms.Label
    Friend WithEvents Label_msg_45T As System.Windows.Forms.Label
End Class
