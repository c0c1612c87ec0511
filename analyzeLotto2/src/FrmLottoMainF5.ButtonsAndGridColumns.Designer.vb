Partial Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TextBoxX32 As System.Windows.Forms.TextBox
    Friend WithEvents PTT9 As System.Windows.Forms.TextBox
    Friend WithEvents PTT8 As System.Windows.Forms.TextBox
    Friend WithEvents PTT4 As System.Windows.Forms.TextBox
    Friend WithEvents PTT6 As System.Windows.Forms.TextBox
    Friend WithEvents PTT2 As System.Windows.Forms.TextBox
    Friend WithEvents PTT7 As System.Windows.Forms.TextBox
    Friend WithEvents PTT3 As System.Windows.Forms.TextBox
    Friend WithEvents PTT5 As System.Windows.Forms.TextBox
    Friend WithEvents PTT1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tt3_text As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents t12 As System.Windows.Forms.TextBox
    Friend WithEvents p12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX12 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents t5T As System.Windows.Forms.TextBox
    Friend WithEvents p5T As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX5T As System.Windows.Forms.TextBox
    Friend WithEvents t4T As System.Windows.Forms.TextBox
    Friend WithEvents p4T As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX4T As System.Windows.Forms.TextBox
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ตรง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่ง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tod2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่งบน As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
