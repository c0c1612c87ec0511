Partial Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TextB1 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents W9_AMT As System.Windows.Forms.TextBox
    Friend WithEvents W9 As System.Windows.Forms.TextBox
    Friend WithEvents TextW9 As System.Windows.Forms.TextBox
    Friend WithEvents P9_AMT As System.Windows.Forms.TextBox
    Friend WithEvents p9 As System.Windows.Forms.TextBox
    Friend WithEvents TextB9 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents W11_AMT As System.Windows.Forms.TextBox
    Friend WithEvents W11 As System.Windows.Forms.TextBox
    Friend WithEvents TextW11 As System.Windows.Forms.TextBox
    Friend WithEvents W10_AMT As System.Windows.Forms.TextBox
    Friend WithEvents W10 As System.Windows.Forms.TextBox
    Friend WithEvents TextW10 As System.Windows.Forms.TextBox
    Friend WithEvents P11_AMT As System.Windows.Forms.TextBox
    Friend WithEvents p11 As System.Windows.Forms.TextBox
    Friend WithEvents TextB11 As System.Windows.Forms.TextBox
    Friend WithEvents P10_AMT As System.Windows.Forms.TextBox
    Friend WithEvents p10 As System.Windows.Forms.TextBox
    Friend WithEvents TextB10 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ยอดรวมแผ่น As System.Windows.Forms.TextBox
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ซื้อสองตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่ง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ซื้อ4โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ซื้อ5โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tod2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่งบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่งล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ถูก4โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ถูก5โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
