' Designer half of a DotNetBar Office 2007-styled form: the constructor builds the controls
' through InitializeComponent, Dispose releases the component container, and the fields hold the
' buttons, dialogs and grid columns plus three integer state values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents control field is Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no component was added, and disposing is False on the
        ' finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields, and assigning a new control moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents รหัส As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วชื่ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents บ้าน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents จำนวน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดซื้อ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดถูก As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents เก็บ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents จ่าย As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดตรง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดวิ่ง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonF12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Form-level state that starts at 0 for each new form instance.
    ''' </summary>
    Dim rnow As Integer = 0
    Dim cnow As Integer = 0

    Dim EditID As Integer = 0
End Class
