Partial Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents สามหน้า2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents สามหน้า1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents สามล่าง2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents สามล่าง1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents สองล่าง As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents สามบน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents สองบน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Checktod2_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunDown_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunUP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxtod_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3Down_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2DOwn_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3UP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2UP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents L2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
End Class
