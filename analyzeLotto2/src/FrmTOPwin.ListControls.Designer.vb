Partial Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents L2up As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LrunUp As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L3tod As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L2tod As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L3down As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L2down As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L3up As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lno As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LrunDown As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBoxX28 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KeepRunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KeepRunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod As DevComponents.DotNetBar.Controls.TextBoxX
End Class
