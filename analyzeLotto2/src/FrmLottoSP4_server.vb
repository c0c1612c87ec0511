' Declares the labels, timers, context menus, panels, tooltip and C1FlexGrid of a
' designer-generated partial form derived from DotNetBar's Office2007Form, along with thread and
' balloon fields. Because the controls are declared WithEvents, any method of the class can attach
' to their events with Handles clauses. Assigning a new instance to one of these fields moves
' those handlers to the new object. Every field stays Nothing until it is assigned.
Imports analyze_Lotto2.funcLotto
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LTOTAL_c23 As System.Windows.Forms.Label
    Friend WithEvents LTrun As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL23 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Together with Timeronline, these are the three timers on the form; their Tick events can be
    ''' bound with Handles, and they raise nothing until enabled.
    ''' </summary>
    Friend WithEvents TimerAutoconvert As System.Windows.Forms.Timer
    Friend WithEvents TimerMax As System.Windows.Forms.Timer
    ''' <summary>
    ''' Two context menus follow, each with its own menu items; an item does nothing on click unless
    ''' a handler is attached to it.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents พมพยอดของแผนทเลอกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพสลป80mmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพA4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents พมพยอดของรหสทเลอกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพสลป80mmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพA4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แสดงยอดรายแผนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Labelonline As System.Windows.Forms.Label
    Friend WithEvents Timeronline As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents คนหาตวเลของรหสToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because DG is declared WithEvents, replacing the grid instance also moves any Handles-bound
    ''' grid events to the new object.
    ''' </summary>
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents L4tod_c As System.Windows.Forms.Label
    Friend WithEvents L5tod_c As System.Windows.Forms.Label
    Friend WithEvents L5tod_p As System.Windows.Forms.Label
    Friend WithEvents L5tod As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents L4tod_p As System.Windows.Forms.Label
    Friend WithEvents L4tod As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx



    'พวกนี้ไว้เช็คเลขสุดท้าย


    Private t As Thread

    Dim tc As Boolean 'เอาไว้ เช็ค ว่าถ้า เลื่อนแถว cell pint_all ไม่ให้มันแสดง ยอดรวม ถี่เคิน


    ''' <summary>
    ''' Kept as a field so a DotNetBar Balloon stays referenced after it is created; it is Nothing
    ''' until then.
    ''' </summary>
    Dim m_AlertOnLoad As DevComponents.DotNetBar.Balloon

    ''' <summary>
    ''' A second Thread field, separate from t, so two background threads can be tracked at once.
    ''' </summary>
    Dim thbackup1 As Thread

End Class
