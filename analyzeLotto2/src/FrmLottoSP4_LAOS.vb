' Declares the designer half of a DevComponents Office2007Form window: the controls it hosts, many
' per-instance state fields, disposal and the constructor. Field initializers run in declaration
' order when the form is constructed, before the constructor body calls InitializeComponent. Every
' WithEvents control field stays Nothing until that call assigns it, and Handles-clause handlers
' attach as each field is set. Dispose releases the component container first and then hands off
' to the base form.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports ESPK
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Management
Imports Microsoft.Win32
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if releasing the container throws, so the
        ' window handle and base resources are still freed.
        Try
            ' disposing is False on the finalizer path. In that case the managed container is left
            ' alone, because its objects may already be finalized. The container can also be
            ' Nothing when no container-owned components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a control to one of these fields moves any Handles-clause
    ''' handlers onto the new instance. Friend exposes the fields to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL As System.Windows.Forms.Label
    Friend WithEvents L_live As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 and Timer2 are Windows Forms timers, so their Tick events run on the UI thread.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' These menu item fields follow the designer pattern of caption text plus ToolStripMenuItem.
    ''' Renaming one means updating every Handles clause that names it.
    ''' </summary>
    Friend WithEvents ชวยเหลอToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตวอยางการกรอกบนแถบสเหลองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100จะได25บน100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100กดEnterจะได25บน100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เรมแรกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Ltime As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c2 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p2 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c4 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p4 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelAudio As System.Windows.Forms.Panel

    ''' <summary>
    ''' LAST_P1 and LAST_P2 start with identical non-empty text, so an equality test between them
    ''' succeeds until one is reassigned.
    ''' </summary>
    Dim LAST_P1 As String = "â"
    Dim LAST_P2 As String = "â"
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = ""
    Dim LAST_NUMBER As String = ""
    Dim LAST_MM As String = ""
    Dim COUNT_BACKUP As Integer = 0
    Dim COUNT_BACKUP_OK As Integer = 0
    Dim COUNT_KEY As Integer = 0
    ''' <summary>
    ''' lastkey is stamped once at construction time, so any elapsed-time check against it counts
    ''' from the moment the form was created until the field is reassigned.
    ''' </summary>
    Dim lastkey As DateTime = Date.Now
    Dim ตัวคูณ As Decimal = 0
    Dim MODE As String = ""
    Dim IS_INSERT As Boolean = False
    Dim INSERT_TIME As String = ""
    Dim TMP_MODE As String = ""
    ''' <summary>
    ''' UP, DOWN, TOD and GROUP are plain Dim fields, not Const. Each form instance holds its own
    ''' copy, and code can reassign them.
    ''' </summary>
    Dim UP As String = "ตรง"
    Dim DOWN As String = "โต"
    Dim TOD As String = "โต๊ด"
    Dim GROUP As String = "กลุ่ม"

    ''' <summary>
    ''' ISbuSy starts True, unlike every other Boolean flag here, which starts False.
    ''' </summary>
    Dim ISbuSy As Boolean = True


    ''' <summary>
    ''' All block and run counters start at zero for each new form instance.
    ''' </summary>
    Dim Block2UP As Integer = 0
    Dim Block3UP As Integer = 0
    Dim Block2down As Integer = 0
    Dim Block3down As Integer = 0
    Dim Block2tod As Integer = 0
    Dim Block3tod As Integer = 0

    Dim BlockRunUp As Integer = 0
    Dim BlockRunDown As Integer = 0

    Dim Last_4 As Decimal = 0
    Dim Last_4mid As Decimal = 0
    Dim Last_4mini As Decimal = 0
    Dim keychange As Boolean = False

    Dim ISSAVE As Boolean = False
    Dim รหัสบุคคล As String = ""
    Dim แผ่นที่ As String = ""

    Dim ISfocus As Boolean = False
    Dim n As String = ""
    ''' <summary>
    ''' The thread fields start as Nothing and their paired Boolean flags start False until code
    ''' assigns them.
    ''' </summary>
    Dim ts As System.Threading.Thread
    Dim tcs As Boolean
    Dim tr As System.Threading.Thread
    Dim tcr As Boolean
    Dim tb As System.Threading.Thread
    Dim tcb As Boolean
    Dim custt As DataSet

    Dim t As System.Threading.Thread
    Dim tc As Boolean
    ''' <summary>
    ''' Fields declared without an As clause are typed Object, because Option Infer does not apply
    ''' to fields. Initializers run top to bottom, so L2upT receives a boxed copy of Last_4's
    ''' Decimal 0. L2up_cT and L2up_pT hold boxed Integer 0. A later change to Last_4 does not
    ''' update L2upT, L2upT2 or L2upT3.
    ''' </summary>
    Dim L2upT = Last_4
    Dim L2up_cT = 0
    Dim L2up_pT = 0

    Dim L2upT2 = Last_4
    Dim L2up_cT2 = 0
    Dim L2up_pT2 = 0

    Dim L2upT3 = Last_4
    Dim L2up_cT3 = 0
    Dim L2up_pT3 = 0
    Dim L_MODE = ""
    Dim ThredNo As Integer = 0
    Dim ThredRows As Integer = 0
    Dim NotGOTO As Boolean = False
    Dim ISCLICK As Boolean = False
    Dim NEW_KEY As Boolean = True
    ''' <summary>
    ''' m_AlertOnLoad is Nothing until a balloon is created and assigned.
    ''' </summary>
    Private m_AlertOnLoad As DevComponents.DotNetBar.Balloon
    Dim ART_GROUP As Integer = 0
    Dim COM_ON As Integer = 0
    Dim SHOW_COLOR As Boolean = False
    Dim TMP_ID As String = ""
    ''' <summary>
    ''' lastload, like lastkey, holds the construction-time clock value until it is reassigned.
    ''' </summary>
    Dim lastload As DateTime = Date.Now
    Dim บังคับปิด As Boolean = False
    Dim typecsutid As String = ""
    Dim typecsutname As String = ""
    Dim ssshowErr As Boolean = False
    Dim LastCust As String = ""
    Dim LastPage As String = ""
    Dim SELECTROW As Integer = 0
    Dim SELECTMODE As String = ""
    Dim LOADding As Boolean = False
    Dim SEARCH_COM As String = ""
    Dim IS_SHOW_NEW As Boolean = False
    Dim STOP_GO As Boolean = False

    ''' <summary>
    ''' Sound_Arr has no initializer, so it starts as Nothing. Members called on it directly will
    ''' throw until it is assigned.
    ''' </summary>
    Dim Sound_Arr As String
    Dim USE_SSSSOOUND As Boolean = False

    ''' <summary>
    ''' All field initializers above have already run when this body starts. Code that touches any
    ''' control field has to come after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
