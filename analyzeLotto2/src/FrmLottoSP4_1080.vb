' Declares form-level state for a partial Windows form class derived from the DotNetBar
' Office2007Form: four Windows Forms timers, plus labels, buttons, menu items, panels and text
' boxes, all held WithEvents, and thread, DataSet, balloon and string fields. Each of the four
' Thread fields is declared directly before a Boolean field. The file holds declarations only,
' with no methods.
Imports System.ServiceProcess
Imports System.Threading
Imports System.Net.Sockets
Imports TheTools.Tools
Imports analyze_Lotto2.clsUtil
Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid
Imports System.Text.RegularExpressions
Imports analyze_Lotto2.CLS_LOAD_FILE_KEY
Imports System.Threading.Thread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new object to any of these fields moves those handlers to the new object.
    ''' </summary>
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
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ลางขอมลแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents เปลยนชอเบอรโทรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Timer_Backup As System.Windows.Forms.Timer
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents เปลยนเลขแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_RunKey As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerConnection As System.Windows.Forms.Timer
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_กรอกอย่างง่าย As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Ttod As System.Windows.Forms.TextBox
    Friend WithEvents Tdown As System.Windows.Forms.TextBox
    Friend WithEvents Tup As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Held at class level, so a thread started in one method stays reachable after that method
    ''' returns; the Boolean declared after it starts as False until assigned.
    ''' </summary>
    Dim ts As Thread
    Dim tcs As Boolean
    Dim tr As Thread
    Dim tcr As Boolean
    Dim tb As Thread
    Dim tcb As Boolean
    ''' <summary>
    ''' Form-level DataSet, so any data loaded into it persists for the life of the form instance.
    ''' </summary>
    Dim custt As DataSet

    Dim t As Thread
    Dim tc As Boolean

    Dim m_AlertOnLoad As DevComponents.DotNetBar.Balloon
    ''' <summary>
    ''' Despite its name, this is a single String, not an array.
    ''' </summary>
    Dim Sound_Arr As String
End Class
