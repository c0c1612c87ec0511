Partial Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Tamper As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ttambon As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Thouse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Ttod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP_PER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tpay_debt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tpay_sp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tbank_no As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tbank_type As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tbank_name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tbank_province As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tbank_branch As DevComponents.DotNetBar.Controls.TextBoxX
End Class
