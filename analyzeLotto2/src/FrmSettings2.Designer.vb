<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TrunDown1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrunUP1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T2tod1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3Down1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T2DOwn1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3UP1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T2UP1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrunDown3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrunDown4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrunDown6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunDown5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents T3tod5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3tod6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUP5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2tod5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwn5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UP5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UP5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents B_2DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_3UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_2UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_RUNDOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_RUNUP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_3TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_2TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_3DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TrunDownMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TrunUPMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3todMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2todMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3DownMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2DOwnMax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3UPmax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2UPmax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents C_RUNDOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_RUNUP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_3TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_2TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_3DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_2DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_3UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents C_2UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents U_RUNDOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_RUNUP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_2TOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_2DOWN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_3UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents U_2UP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
