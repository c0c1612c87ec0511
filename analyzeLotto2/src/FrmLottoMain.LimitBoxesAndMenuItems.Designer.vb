Partial Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ทำใบปะหนาF5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents แกไขToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ลบToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ดงขอมลจากโปรแกรมคดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ttod2_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Ttod_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP_UN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CheckBox2UP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents Checktod2_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunDown_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunUP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxtod_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3Down_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2DOwn_UN As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3UP_UN As System.Windows.Forms.CheckBox
    Friend WithEvents T5tod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T5tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T4tod_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T4tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents เซฟรปใบปะหนาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents เซฟรปใบสรปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
