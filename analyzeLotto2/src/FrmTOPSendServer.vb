' Holds the designer-created controls and form-level state of a DotNetBar Office2007 form. The
' state comes in matching sets per category (2up, 3down, tod, run): a Decimal maximum, an
' ArrayList, a Boolean flag and a Thread slot, eight of each. Field initializers run before
' InitializeComponent in the constructor. Dispose releases the designer component container before
' the base form.
Imports System.Threading
Imports System.IO.Path
Imports System.IO.File
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewBefore As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TimerCheckCut As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Untyped, so it holds an Object. It is read from My.Settings once, when each form instance is
    ''' created.
    ''' </summary>
    Public CUT_MODE = My.Settings.CUT_MODE
    Public CUT_CUST = ""
    ''' <summary>
    ''' Records the moment this form instance was constructed.
    ''' </summary>
    Private ST As Date = Date.Now
    ''' <summary>
    ''' Every per-category maximum starts at zero.
    ''' </summary>
    Dim M_2upMax As Decimal = 0
    Dim M_3upMax As Decimal = 0
    Dim M_2downMax As Decimal = 0
    Dim M_3downMax As Decimal = 0
    Dim M_2todMax As Decimal = 0
    Dim M_3todMax As Decimal = 0
    Dim M_runUpMax As Decimal = 0
    Dim M_runDownMax As Decimal = 0
    ''' <summary>
    ''' Declared without a type, so it is an Object that starts as Nothing.
    ''' </summary>
    Dim MAX
    Dim th1 As Thread
    Dim th2 As Thread
    Dim th3 As Thread
    Dim th4 As Thread
    Dim th5 As Thread
    Dim th6 As Thread
    Dim th7 As Thread
    Dim th8 As Thread
    ''' <summary>
    ''' One list per category, matching the M_ maximum fields above.
    ''' </summary>
    Dim arr2Up As New ArrayList
    Dim arr2down As New ArrayList
    Dim arr3Up As New ArrayList
    Dim arr3down As New ArrayList

    Dim arr3tod As New ArrayList
    Dim arr2tod As New ArrayList
    Dim arrrunUp As New ArrayList
    Dim arrrundown As New ArrayList

    ''' <summary>
    ''' Each category flag starts False.
    ''' </summary>
    Dim ok2Up As Boolean = False
    Dim ok2down As Boolean = False
    Dim ok3Up As Boolean = False
    Dim ok3down As Boolean = False
    Dim ok3tod As Boolean = False
    Dim ok2tod As Boolean = False
    Dim okrunUp As Boolean = False
    Dim okrundown As Boolean = False

    Dim Num As New ArrayList
    ''' <summary>
    ''' Starts True, unlike the per-category flags.
    ''' </summary>
    Dim isbusy As Boolean = True
    Dim หน้าต่าง_W As Integer = 991
    Dim หน้าต่าง_H As Integer = 740

    ''' <summary>
    ''' Field initializers such as CUT_MODE and ST have already run when InitializeComponent is
    ''' called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization;
        ' the base Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
