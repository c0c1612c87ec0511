' Declares the main window as a DotNetBar Office2007RibbonForm whose ribbon tabs, panels, bars,
' buttons, combo items, status labels and two Windows Forms timers are held as WithEvents fields,
' alongside private mode, status and counter fields. WithEvents lets any method of this partial
' class attach to a control's events through a Handles clause, and assigning a new object to such
' a field moves those handlers to it. The imports bring OleDb, SqlClient, cryptography, WMI,
' threading and service-control namespaces, plus the project's own connection, config and text
' modules, into scope unqualified.
Imports System.Data.OleDb
Imports analyze_Lotto2.localcon
Imports analyze_Lotto2.ConfigFile
Imports analyze_Lotto2.Connect

Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports System.Management
Imports System.Threading
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports analyze_Lotto2.modGetTextBetween


Partial Public Class frmMain1
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Typed as the IContainer interface, so any container implementation can be assigned; it holds
    ''' Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend access makes each control reachable from other types in the same assembly, not only
    ''' from code inside this form.
    ''' </summary>
    Friend WithEvents tabStrip1 As DevComponents.DotNetBar.TabStrip
    Friend WithEvents labelStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents labelPosition As DevComponents.DotNetBar.LabelItem
    Friend WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents ribbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents ribbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ribbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItemGroup1 As DevComponents.DotNetBar.RibbonTabItemGroup
    ''' <summary>
    ''' DevComponents.Editors.ComboItem entries are list items for a DotNetBar combo, not standalone
    ''' controls.
    ''' </summary>
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Office2007StartButton is the DotNetBar application button drawn at the ribbon's corner.
    ''' </summary>
    Friend WithEvents ButtonFile As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents m6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents m7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents m8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem3 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents m5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Version As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem42 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonTabItem6 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ButtonItem43 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem45 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem47 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar10 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem53 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem54 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem55 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem56 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem57 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem58 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem48 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop, so its
    ''' handler may touch controls directly, but a slow handler blocks the whole form until it
    ''' returns.
    ''' </summary>
    Friend WithEvents TimerCkhReg As System.Windows.Forms.Timer
    Friend WithEvents ButtonItem50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem49 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Same Windows Forms timer kind as above, so its Tick never overlaps a running UI-thread
    ''' handler.
    ''' </summary>
    Friend WithEvents TimerUPDATE As System.Windows.Forms.Timer
    Friend WithEvents RibbonBar11 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents labelStatus2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem51 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelCOM As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem52 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Visual Basic identifiers may contain Unicode letters, so this Thai name is a valid field and
    ''' must be referenced exactly as written.
    ''' </summary>
    Friend WithEvents ลบชื่อลูกค้า As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonON_OFF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem61 As DevComponents.DotNetBar.ButtonItem


    ''' <summary>
    ''' With no As clause a field is typed Object, which compiles only with Option Strict Off, and
    ''' every later use of it is late-bound.
    ''' </summary>
    Dim P_MODE
    ''' <summary>
    ''' A String field starts as Nothing; calling a String method on it before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ServerMode As String
    ''' <summary>
    ''' Boolean fields such as this and the two below start as False until assigned.
    ''' </summary>
    Dim บังคับอับเดท As Boolean
    Dim formact As Boolean
    Dim POK As Boolean

    Dim t As Thread
    Dim tc As Boolean
    ''' <summary>
    ''' Integer fields start at 0, so this and the next one read 0 until a value is stored.
    ''' </summary>
    Dim lastqueryID_TH As Integer
    Dim lastqueryID_LA As Integer
    Dim UseronlineCount As Integer
    ''' <summary>
    ''' Starts False like the other Boolean fields.
    ''' </summary>
    Dim Logstatus As Boolean
    Dim IPCLICK As Integer
    ''' <summary>
    ''' Starts at 0 like the other Integer counters above.
    ''' </summary>
    Dim timetorafresh As Integer


End Class
