' Declares the designer half of a DotNetBar Office2007Form: its constructor, its dispose logic,
' and the labels, panels, radio buttons, button, list view and timers it shows, plus the counters,
' flags and lists the form's logic keeps between events. The constructor must call
' InitializeComponent before any of these controls exist, and Dispose later frees the designer's
' component container before the base form tears down.
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent has to run first; until it does, every control field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if freeing the container
        ' throws.
        Try
            ' Skipped when called from a finalizer (disposing False) or when no component
            ' container was created.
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
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Lper2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Ltotal1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Labelnumover As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Both timers raise Tick events only through handlers attached via WithEvents.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Timer5 As System.Windows.Forms.Timer

    Private N_MIN As Integer = 99999999
    Private N_MAX As Integer = 0
    Private G_MAX As Integer = 0
    Public STTR As String = ""
    Public return_ได้ As String = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374)
    Public return_เสีย As String = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374)
    Public ISSUMonly As Boolean = False
    ''' <summary>
    ''' Typed Object, so it can hold a value of any type; it starts as an empty string.
    ''' </summary>
    Public mode As Object = ""
    Public KEEP_LOCK As String = ""
    ''' <summary>
    ''' Both lists are untyped ArrayLists, so items must be cast when read back.
    ''' </summary>
    Dim KEEP_ARR As New ArrayList
    Dim arrtod As New ArrayList
    ''' <summary>
    ''' Starts True, so the form counts as busy until something clears it.
    ''' </summary>
    Dim isp_busy As Boolean = True
    Dim N_RUN As Integer = 999
    Dim N_WIDTH As Integer = 1
    Dim Price_Over As Integer = 0
    Dim N_FORMAT As String = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(141286)
    Dim P_TOTAL As Integer = 0
    Dim N_HAVE As Integer = 0
    Dim N_OVER As Integer = 0
    Dim เสียตำสุด As Integer = 0
    Dim ได้ตำสุด As Integer = 0
    Dim arrnum As New ArrayList

    ''' <summary>
    ''' Stays Nothing until a column is assigned.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Declared without As, so ptX and ptY are implicitly Object.
    ''' </summary>
    Dim ptX, ptY
    Dim IS_DRAG As Boolean = False

End Class
