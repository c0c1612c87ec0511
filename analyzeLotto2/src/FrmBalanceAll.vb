' Declares the designer half of a DotNetBar Office2007-style form: its labels, two C1FlexGrid
' grids, two timers, a button, panels, and the working state its other code shares. That state
' comes in parallel groups repeated without a suffix or with suffixes 2, 3 and 4, matching the
' four thread fields. The constructor builds the controls through InitializeComponent, and Dispose
' releases the component container before the base form disposes itself.
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls; assigning a new
    ''' instance to a field rewires those handlers to it.
    ''' </summary>
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents รวมยอดขาย As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ราคา As System.Windows.Forms.Label
    Friend WithEvents รวมยอด As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents เหลือยอดขาย As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ส่วนลด As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Labelเลข As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Labelกำไร As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelLOSE As System.Windows.Forms.Label
    Friend WithEvents LabelWIN As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DG2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' The lists are created with the form, so they are never Nothing, but nothing here fills them.
    ''' </summary>
    Dim WIN_ALL As New ArrayList
    Dim WIN_ALL2 As New ArrayList
    Dim KEEP_ALL As New ArrayList
    Dim KEEP_ALL2 As New ArrayList
    ''' <summary>
    ''' The string fields start as empty strings rather than Nothing, so they can be compared or
    ''' concatenated before being assigned.
    ''' </summary>
    Dim WIN_NUM_T1 As String = ""
    Dim WIN_NUM_T2 As String = "", WIN_NUM_T3 As String = "", WIN_NUM_T4 As String = ""
    Dim DAteWin As String = ""
    ''' <summary>
    ''' These DataSets start as Nothing, so code that reads them must check that they were loaded
    ''' first.
    ''' </summary>
    Dim a_WIN_ALL As DataSet = Nothing, a_numAll As DataSet = Nothing, a_numCUT As DataSet = Nothing
    Dim ยอดขายTotal As Decimal = 0, ยอดขายTotal2 As Decimal = 0, ยอดขายTotal3 As Decimal = 0, ยอดขายTotal4 As Decimal = 0
    ''' <summary>
    ''' The threads are only declared; none is created or started here.
    ''' </summary>
    Dim th1, th2, th3, th4 As System.Threading.Thread
    Dim ตัวถูก1 As New ArrayList, ตัวถูก2 As New ArrayList, ตัวถูก3 As New ArrayList, ตัวถูก4 As New ArrayList
    ''' <summary>
    ''' Each of these four lines holds the same six WIN_ and LOSE_ figures, one line per suffix
    ''' group, all starting at zero.
    ''' </summary>
    Dim WIN_NUM As Decimal = 0, WIN_Max As Decimal = 0, WIN_Min As Decimal = 0, LOSE_NUM As Decimal = 0, LOSE_Max As Decimal = 0, LOSE_Min As Decimal = 0
    Dim WIN_NUM2 As Decimal = 0, WIN_Max2 As Decimal = 0, WIN_Min2 As Decimal = 0, LOSE_NUM2 As Decimal = 0, LOSE_Max2 As Decimal = 0, LOSE_Min2 As Decimal = 0
    Dim WIN_NUM3 As Decimal = 0, WIN_Max3 As Decimal = 0, WIN_Min3 As Decimal = 0, LOSE_NUM3 As Decimal = 0, LOSE_Max3 As Decimal = 0, LOSE_Min3 As Decimal = 0
    Dim WIN_NUM4 As Decimal = 0, WIN_Max4 As Decimal = 0, WIN_Min4 As Decimal = 0, LOSE_NUM4 As Decimal = 0, LOSE_Max4 As Decimal = 0, LOSE_Min4 As Decimal = 0

    Dim SEND_ชุด As Decimal = 0, SEND_PRICE_TOTAL As Decimal = 0, SEND_DIS_PRICE As Decimal = 0, SEND_PRICE As Decimal = 0, SEND_PER As Decimal = 0
    ''' <summary>
    ''' Starts at -1, outside the zero-based row indexes, so it matches no real row until it is
    ''' assigned.
    ''' </summary>
    Dim Rnow As Integer = -1

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so no control can
    ''' be used before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed components are left alone. MyBase.Dispose still runs in
        ' both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
