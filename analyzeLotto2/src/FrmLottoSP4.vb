Imports System.Threading
Imports System.Management

Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports DevComponents.DotNetBar

Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.SuperGrid
Imports analyze_Lotto2.ClsINPUT

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonF10 As System.Windows.Forms.Button
    Friend WithEvents LabelF10 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' The labels L2up_p to LTOTAL_p and L2up_c to LTOTAL_c form two parallel sets with the same
    ''' stems, one ending in _p and one in _c. L3up_p and L3up_c are the ones SUM_group updates,
    ''' alongside the overall L3up.
    ''' </summary>
    Friend WithEvents L2up_p As System.Windows.Forms.Label
    ''' <summary>
    ''' SUM_group adds count × P1 here only when its cust equals รหัสบุคคล and its page equals
    ''' แผ่นที่. It reads the current text back with CDec first, so the label must already hold
    ''' numeric text, such as "0", or the addition throws.
    ''' </summary>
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
    ''' <summary>
    ''' SUM_group adds count × P1 here whenever its cust equals รหัสบุคคล, whatever the page. This
    ''' total therefore covers every sheet of that person, while L3up_p grows only for the current
    ''' one.
    ''' </summary>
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
    Friend WithEvents Timerโพกัสแผ่น As System.Windows.Forms.Timer
    Friend WithEvents ชวยเหลอToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เทคนคการกรอกจวเลขToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอกจะไดตวเลขดงน00112233445566778899ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอก9จะไดตวเลขดงน09192939495969798999ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอก5จะไดตวเลขดงน50515253545556575859958575654535251505ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Code running on ts, tr, tb or t must not touch controls directly. Windows Forms controls may
    ''' only be used on the thread that created them, so updates from these threads go through
    ''' Invoke or BeginInvoke.
    ''' </summary>
    Dim ts As Thread
    Dim tcs As Boolean
    Dim tr As Thread
    Dim tcr As Boolean
    Dim tb As Thread
    Dim tcb As Boolean
    ''' <summary>
    ''' Dataปิด and Dataอั้น are Nothing until assigned, and so is custt. Reading .Tables on any of
    ''' them before then throws NullReferenceException.
    ''' </summary>
    Dim custt As DataSet
    Private t As Threading.Thread
    Private tc As Boolean

    Dim m_AlertOnLoad As DevComponents.DotNetBar.Balloon


    Dim Sound_Arr As String

End Class
