' Designer-generated partial class for a balance window built on the DevComponents DotNetBar
' Office2007Form. The constructor builds the controls, and Dispose releases the designer's
' component container before the base form disposes itself. The fields are labels, three buttons
' and two list column headers, with no logic of their own. Two ArrayLists and three strings hold
' per-instance state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent must run before anything else touches the form, so that the WithEvents
    ''' control fields below refer to live controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True), not from
        ' finalization, and is skipped when no components were ever added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's handle and child controls are released
        ' even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents SEND_PRICE_TOTAL As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents SEND_PRICE As System.Windows.Forms.Label
    Friend WithEvents SEND_ชุด As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents SEND_NET As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TOTAL_, PRICE_ and WIN_ labels each use the same three suffixes, one label per suffix
    ''' for each prefix.
    ''' </summary>
    Friend WithEvents TOTAL_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents TOTAL_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents TOTAL_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents PRICE_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents PRICE_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents PRICE_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents WIN_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents WIN_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents WIN_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim makes these Private, and each form instance starts with its own empty,
    ''' untyped lists, so items must be cast when read.
    ''' </summary>
    Dim WIN_ALL As New ArrayList
    Dim WIN_ALL2 As New ArrayList

    ''' <summary>
    ''' Starting at "" rather than Nothing lets string members such as Length be called before any
    ''' assignment.
    ''' </summary>
    Dim WIN_NUM As String = ""
    Dim DAteWin As String = ""
    ''' <summary>
    ''' Public, unlike the two strings above, so code outside the form can read or set it.
    ''' </summary>
    Public WIN_NUM_Form As String = ""

End Class
