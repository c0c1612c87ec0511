<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents L2UP_เก็บ As System.Windows.Forms.Label
    Friend WithEvents L2UP_ขาย As System.Windows.Forms.Label
    Friend WithEvents L2UP_ส่งออก As System.Windows.Forms.Label
    Friend WithEvents L2UP_คงหลือ As System.Windows.Forms.Label
    Friend WithEvents L2UP_เสี่ยงเสีย As System.Windows.Forms.Label
    Friend WithEvents L2UP_เสี่งได้ As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_ได้ As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_เสีย As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_คงเหลือ As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_ส่งออก As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_ขาย As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_เก็บ As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L3UP_เก็บ As System.Windows.Forms.Label
    Friend WithEvents L3UP_ขาย As System.Windows.Forms.Label
    Friend WithEvents L3UP_ส่งออก As System.Windows.Forms.Label
    Friend WithEvents L3UP_เหลือ As System.Windows.Forms.Label
    Friend WithEvents L3UP_เสีย As System.Windows.Forms.Label
    Friend WithEvents L3UP_ได้ As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_เก็บ As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_ขาย As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_ส่งออก As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_เหลือ As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_เสีย As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_ได้ As System.Windows.Forms.Label
    Friend WithEvents L2TOD_ได้ As System.Windows.Forms.Label
    Friend WithEvents L2TOD_เสีย As System.Windows.Forms.Label
    Friend WithEvents L2TOD_เหลือ As System.Windows.Forms.Label
    Friend WithEvents L2TOD_ส่ง As System.Windows.Forms.Label
    Friend WithEvents L2TOD_ขาย As System.Windows.Forms.Label
    Friend WithEvents L2TOD_เก็บ As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents L3TOD_เก็บ As System.Windows.Forms.Label
    Friend WithEvents L3TOD_ขาย As System.Windows.Forms.Label
    Friend WithEvents L3TOD_ส่ง As System.Windows.Forms.Label
    Friend WithEvents L3TOD_เหลือ As System.Windows.Forms.Label
    Friend WithEvents L3TOD_เสีย As System.Windows.Forms.Label
    Friend WithEvents L3TOD_ได้ As System.Windows.Forms.Label
    Friend WithEvents LrunUP_ได้ As System.Windows.Forms.Label
    Friend WithEvents LrunUP_เสีย As System.Windows.Forms.Label
    Friend WithEvents LrunUP_เหลือ As System.Windows.Forms.Label
    Friend WithEvents LrunUP_ส่ง As System.Windows.Forms.Label
    Friend WithEvents LrunUP_ขาย As System.Windows.Forms.Label
    Friend WithEvents LrunUP_เก็บ As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LrunDown_ได้ As System.Windows.Forms.Label
    Friend WithEvents LrunDown_เสีย As System.Windows.Forms.Label
    Friend WithEvents LrunDown_เหลือ As System.Windows.Forms.Label
    Friend WithEvents LrunDown_ส่ง As System.Windows.Forms.Label
    Friend WithEvents LrunDown_ขาย As System.Windows.Forms.Label
    Friend WithEvents LrunDown_เก็บ As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents total_win1 As System.Windows.Forms.Label
    Friend WithEvents total_win2 As System.Windows.Forms.Label
    Friend WithEvents total_lost1 As System.Windows.Forms.Label
    Friend WithEvents total_lost2 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LrunDown_per As System.Windows.Forms.Label
    Friend WithEvents L2UP_per As System.Windows.Forms.Label
    Friend WithEvents LrunUP_per As System.Windows.Forms.Label
    Friend WithEvents L3TOD_per As System.Windows.Forms.Label
    Friend WithEvents L2TOD_per As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_per As System.Windows.Forms.Label
    Friend WithEvents L3UP_per As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_per As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LrunDown_in As System.Windows.Forms.Label
    Friend WithEvents L2UP_in As System.Windows.Forms.Label
    Friend WithEvents LrunUP_in As System.Windows.Forms.Label
    Friend WithEvents L3TOD_in As System.Windows.Forms.Label
    Friend WithEvents L2TOD_in As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_in As System.Windows.Forms.Label
    Friend WithEvents L3UP_in As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_in As System.Windows.Forms.Label
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents total_ขาย2 As System.Windows.Forms.Label
    Friend WithEvents total_ขาย1 As System.Windows.Forms.Label
    Friend WithEvents total_in2 As System.Windows.Forms.Label
    Friend WithEvents total_in1 As System.Windows.Forms.Label
    Friend WithEvents total_ส่ง2 As System.Windows.Forms.Label
    Friend WithEvents total_ส่ง1 As System.Windows.Forms.Label
    Friend WithEvents total_เหลือ2 As System.Windows.Forms.Label
    Friend WithEvents total_เหลือ1 As System.Windows.Forms.Label
    Friend WithEvents total_per2 As System.Windows.Forms.Label
    Friend WithEvents total_per1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LrunDown_เลข As System.Windows.Forms.Label
    Friend WithEvents LrunUP_เลข As System.Windows.Forms.Label
    Friend WithEvents L2UP_เลข As System.Windows.Forms.Label
    Friend WithEvents L2DOWN_เลข As System.Windows.Forms.Label
    Friend WithEvents L3UP_เลข As System.Windows.Forms.Label
    Friend WithEvents L3DOWN_เลข As System.Windows.Forms.Label
    Friend WithEvents L3TOD_เลข As System.Windows.Forms.Label
    Friend WithEvents L2TOD_เลข As System.Windows.Forms.Label
End Class
