<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents L2up As System.Windows.Forms.Label
    Friend WithEvents L3up As System.Windows.Forms.Label
    Friend WithEvents L2down As System.Windows.Forms.Label
    Friend WithEvents L3down As System.Windows.Forms.Label
    Friend WithEvents L2tod As System.Windows.Forms.Label
    Friend WithEvents LrunUp As System.Windows.Forms.Label
    Friend WithEvents L3tod As System.Windows.Forms.Label
    Friend WithEvents LrunDown As System.Windows.Forms.Label
    Friend WithEvents LTrun As System.Windows.Forms.Label
    Friend WithEvents LT2 As System.Windows.Forms.Label
    Friend WithEvents LT3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents L2up_p As System.Windows.Forms.Label
    Friend WithEvents L3up_p As System.Windows.Forms.Label
    Friend WithEvents L2down_p As System.Windows.Forms.Label
    Friend WithEvents L3down_p As System.Windows.Forms.Label
    Friend WithEvents L2tod_p As System.Windows.Forms.Label
    Friend WithEvents LrunUp_p As System.Windows.Forms.Label
    Friend WithEvents L3tod_p As System.Windows.Forms.Label
    Friend WithEvents LrunDown_p As System.Windows.Forms.Label
    Friend WithEvents LTrun_p As System.Windows.Forms.Label
    Friend WithEvents LT2_p As System.Windows.Forms.Label
    Friend WithEvents LT3_p As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents L2up_c As System.Windows.Forms.Label
    Friend WithEvents L3up_c As System.Windows.Forms.Label
    Friend WithEvents L2down_c As System.Windows.Forms.Label
    Friend WithEvents L3down_c As System.Windows.Forms.Label
    Friend WithEvents L2tod_c As System.Windows.Forms.Label
    Friend WithEvents LrunUp_c As System.Windows.Forms.Label
    Friend WithEvents L3tod_c As System.Windows.Forms.Label
    Friend WithEvents LrunDown_c As System.Windows.Forms.Label
    Friend WithEvents LTrun_c As System.Windows.Forms.Label
    Friend WithEvents LT2_c As System.Windows.Forms.Label
    Friend WithEvents LT3_c As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Ltime As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerShowSum As System.Windows.Forms.Timer
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LTOTAL_c23 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p23 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL23 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents com_use As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เครองทใชงานอยToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM01ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents คลกเพอเปลยนเครองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Backup As System.Windows.Forms.Timer
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Timer_RunKey As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerConnection As System.Windows.Forms.Timer
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Ttod As System.Windows.Forms.TextBox
    Friend WithEvents Tdown As System.Windows.Forms.TextBox
    Friend WithEvents Tup As System.Windows.Forms.TextBox
    Friend WithEvents Tnum As System.Windows.Forms.TextBox
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxกลับ As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMoney As System.Windows.Forms.CheckBox
    Friend WithEvents TimerCkhReg As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxTod As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDown As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Label_status As System.Windows.Forms.Label
    Friend WithEvents Timer_CHK_SERVER As System.Windows.Forms.Timer

    Private Sound As New System.Media.SoundPlayer()
    Private LAST_P1 As String = ""
    Private LAST_P2 As String = ""
    Private LAST_MODE As String = ""
    Private LAST_NUM As String = ""
    Private LAST_NUMBER As String = ""
    Private LAST_MM As String = ""
    Private MODE As String = ""
    Private IS_INSERT As Boolean = False
    Private INSERT_TIME As String = ""
    Private TMP_MODE As String = ""
    Private UP As String = ""
    Private DOWN As String = ""
    Private TOD As String = ""
    Private GROUP As String = ""
    Private ISbuSy As Boolean = True
    Private Block2UP As Integer = 0
    Private Block3UP As Integer = 0
    Private Block2down As Integer = 0
    Private Block3down As Integer = 0
    Private Block2tod As Integer = 0
    Private Block3tod As Integer = 0
    Private BlockRunUp As Integer = 0
    Private BlockRunDown As Integer = 0
    Private Last_runUP As Decimal = 0D
    Private Last_2up As Decimal = 0D
    Private Last_3up As Decimal = 0D
    Private Last_2tod As Decimal = 0D
    Private Last_runDown As Decimal = 0D
    Private Last_2down As Decimal = 0D
    Private Last_3down As Decimal = 0D
    Private Last_3tod As Decimal = 0D
    Private keychange As Boolean = False
    Private ISSAVE As Boolean = False
    Private รหัสบุคคล As String = ""
    Private แผ่นที่ As String = ""
    Private ISfocus As Boolean = False
    Private n As String = ""
    Private ts As System.Threading.Thread
    Private tcs As Boolean
    Private tb As System.Threading.Thread
    Private tcb As Boolean
    Private custt As DataSet
    Private t As System.Threading.Thread
    Private tc As Boolean
    Private L2upT As Object = Last_2up
    Private L3upT As Object = Last_3up
    Private L2downT As Object = Last_2down
    Private L3downT As Object = Last_3down
    Private L2todT As Object = Last_2tod
    Private L3todT As Object = Last_3tod
    Private LrunUpT As Object = Last_runUP
    Private LrunDownT As Object = Last_runDown
    Private L2up_cT As Object = 0
    Private L3up_cT As Object = 0
    Private L2down_cT As Object = 0
    Private L3down_cT As Object = 0
    Private L2tod_cT As Object = 0
    Private L3tod_cT As Object = 0
    Private LrunUp_cT As Object = 0
    Private LrunDown_cT As Object = 0
    Private L2up_pT As Object = 0
    Private L3up_pT As Object = 0
    Private L2down_pT As Object = 0
    Private L3down_pT As Object = 0
    Private L2tod_pT As Object = 0
    Private L3tod_pT As Object = 0
    Private LrunUp_pT As Object = 0
    Private LrunDown_pT As Object = 0
    Private L_MODE As Object = ""
    Private NEW_KEY As Boolean = True
    Private m_AlertOnLoad As DevComponents.DotNetBar.Balloon
    Private ART_GROUP As Integer = 0
    Private COM_ON As Integer = 0
    Private SHOW_COLOR As Boolean = False
    Private typecsutid As String = ""
    Private typecsutname As String = ""
    Private SELECTROW As Integer = 0
    Private SELECTMODE As String = ""
    Private LOADding As Boolean = False
    Private SEARCH_COM As String = ""
    Private IS_SHOW_NEW As Boolean = False
End Class
