' Holds the designer-side half of a partial form class: disposal of its component container, the
' controls it exposes with events, and many per-instance state fields with their starting values.
' When an instance is built, field initializers run top to bottom after the base form constructor
' and before the body of New. So every field below already holds its start value when New calls
' InitializeComponent. The imports make data access, threading, reporting, printing and Office
' interop names available throughout this file.
Imports System.Management
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Data
Imports analyze_Lotto2.ClsDB
Imports System.Text.RegularExpressions
Imports PrintableListView
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports DevComponents
Imports Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the container throws.
        Try
            ' The container is released only on an explicit dispose (disposing True) and only if
            ' it was created. On a finalizer pass, managed objects are left alone.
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
    ''' WithEvents lets handlers attach to these controls through Handles clauses. Assigning a new
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ButtonRows As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panelart As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TimerArt As System.Windows.Forms.Timer
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LTOTAL_c As System.Windows.Forms.Label
    Friend WithEvents LrunUp_c As System.Windows.Forms.Label
    Friend WithEvents L3tod_c As System.Windows.Forms.Label
    Friend WithEvents LrunDown_c As System.Windows.Forms.Label
    Friend WithEvents L2up_c As System.Windows.Forms.Label
    Friend WithEvents L3up_c As System.Windows.Forms.Label
    Friend WithEvents L2down_c As System.Windows.Forms.Label
    Friend WithEvents L3down_c As System.Windows.Forms.Label
    Friend WithEvents L2tod_c As System.Windows.Forms.Label
    Friend WithEvents LT3_c As System.Windows.Forms.Label
    Friend WithEvents LTrun_c As System.Windows.Forms.Label
    Friend WithEvents LT2_c As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c23 As System.Windows.Forms.Label

    Dim WidthInOut As Integer = 200
    ''' <summary>
    ''' Both fields start with identical text, so they compare equal until either one is reassigned.
    ''' </summary>
    Dim LAST_P1 As String = "าสพฟไสฟพา"
    Dim LAST_P2 As String = "าสพฟไสฟพา"
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = ""
    Dim LAST_NUMBER As String = ""
    Dim LAST_MM As String = ""

    Dim COUNT_BACKUP As Integer = 0
    Dim COUNT_BACKUP_OK As Integer = 0
    Dim COUNT_KEY As Integer = 0
    ''' <summary>
    ''' Date.Now is read once per instance, at construction time, not each time the field is used.
    ''' </summary>
    Dim lastkey As Date = Date.Now
    Dim MODE As String = ""
    Dim BackUpRows As Integer = 0
    Dim IS_INSERT As Boolean = False
    Dim INSERT_TIME As String = ""

    Dim TMP_MODE As String = ""
    Dim UP As String = "าสพ"
    Dim DOWN As String = "ฟไส"
    Dim TOD As String = "าส"
    Dim GROUP As String = "าสกร"

    ''' <summary>
    ''' This flag starts True, unlike most Boolean flags here, which default to False.
    ''' </summary>
    Dim ISbuSy As Boolean = True

    Dim Block2UP As Integer = 0
    Dim Block3UP As Integer = 0
    Dim Block2down As Integer = 0
    Dim Block3down As Integer = 0
    Dim Block2tod As Integer = 0
    Dim Block3tod As Integer = 0
    Dim BlockRunUp As Integer = 0
    Dim BlockRunDown As Integer = 0

    Dim Last_runUP As Decimal = 0
    Dim Last_2up As Decimal = 0
    Dim Last_3up As Decimal = 0

    Dim Last_2tod As Decimal = 0
    Dim Last_runDown As Decimal = 0

    Dim Last_2down As Decimal = 0
    Dim Last_3down As Decimal = 0
    Dim Last_3tod As Decimal = 0


    Dim keychange As Boolean = False

    Dim ISSAVE As Boolean = False

    Dim รหัสบุคคล As String = ""
    Dim แผ่นที่ As String = ""

    Dim ISfocus As Boolean = False
    Private n As String = ""
    Dim ts As System.Threading.Thread

    Dim tcs As Boolean

    Dim tr As System.Threading.Thread

    Dim tcr As Boolean

    Dim tb As System.Threading.Thread

    Dim tcb As Boolean
    Dim Art_Count As Integer = 0

    Dim custt As DataSet
    Dim t As System.Threading.Thread
    Dim tc As Boolean

    ''' <summary>
    ''' These class fields have no As clause, so they are typed Object. Each takes a boxed copy of
    ''' its Last_* value at construction, which is 0, and later changes to Last_2up and the others
    ''' do not flow into them. The initializer reads Last_2up correctly only because that field is
    ''' declared earlier.
    ''' </summary>
    Dim L2upT = Last_2up
    Dim L3upT = Last_3up

    Dim L2downT = Last_2down
    Dim L3downT = Last_3down

    Dim L2todT = Last_2tod
    Dim L3todT = Last_3tod

    Dim LrunUpT = Last_runUP
    Dim LrunDownT = Last_runDown

    ''' <summary>
    ''' These are also Object fields, each holding a boxed Integer 0, so any arithmetic on them is
    ''' resolved at run time rather than compile time.
    ''' </summary>
    Dim L2up_cT = 0
    Dim L3up_cT = 0

    Dim L2down_cT = 0
    Dim L3down_cT = 0

    Dim L2tod_cT = 0
    Dim L3tod_cT = 0

    Dim LrunUp_cT = 0
    Dim LrunDown_cT = 0

    Dim L2up_pT = 0
    Dim L3up_pT = 0

    Dim L2down_pT = 0
    Dim L3down_pT = 0

    Dim L2tod_pT = 0
    Dim L3tod_pT = 0

    Dim LrunUp_pT = 0
    Dim LrunDown_pT = 0

    Dim L_MODE = ""

    Dim ThredNo As Integer = 0
    Dim ThredRows As Integer = 0

    Dim NotGOTO As Boolean = False
    Dim ISCLICK As Boolean = False


    ''' <summary>
    ''' Starts True, so the first check of this flag sees a new key before any code clears it.
    ''' </summary>
    Dim NEW_KEY As Boolean = True


    Dim m_AlertOnLoad As DevComponents.DotNetBar.Balloon


    Dim ART_GROUP As Integer = 0

    Dim COM_ON As Integer = 0


    Dim SHOW_COLOR As Boolean = False

    Dim TMP_ID As String = ""

    Dim USE_SSSSOOUND As Boolean = False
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
    Dim Sound_Arr As String

    Dim lastqueryID As Integer = 0
    Dim numQusery As Integer = 0
    Dim lastload As Date = Date.Now

    ''' <summary>
    ''' Field initializers have already run when this body starts, so InitializeComponent sees every
    ''' state field at its declared start value.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
