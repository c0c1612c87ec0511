' Holds the designer-side declarations of a customer balance form built on the DotNetBar
' Office2007Form: its labels, panels, buttons, a list view and a grid with its columns, plus a few
' per-instance state fields. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before handing off to the base form.
Imports MySql.Data.MySqlClient
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so Handles clauses elsewhere in the class can bind to their
    ''' events; each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents totalAll As System.Windows.Forms.Label
    Friend WithEvents TOTAL_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents TOTAL_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents TOTAL_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents PRICE_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents PRICE_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents PRICE_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents WIN_2หลังกลับ As System.Windows.Forms.Label
    Friend WithEvents WIN_3โต๊ดหน้า As System.Windows.Forms.Label
    Friend WithEvents WIN_2หน้ากลับ As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Grid column fields keep their declared names; code that looks a column up by name must use
    ''' these exact identifiers.
    ''' </summary>
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดซื้อ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สองตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สามตัวล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tod2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents โต๊ด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่งบน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วิ่งล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A new untyped list is created for each form instance, so its items come back as Object and
    ''' need casting.
    ''' </summary>
    Dim WIN_ALL As ArrayList = New ArrayList
    Dim WIN_NUM As String = ""
    Dim DAteWin As String = ""

    ''' <summary>
    ''' Public so any code holding the form instance can assign them; until assigned they hold empty
    ''' strings rather than Nothing.
    ''' </summary>
    Public CUST_ID As String = ""
    Public CUST_NAME As String = ""

    ''' <summary>
    ''' Any code that touches the control fields must run after InitializeComponent, or it will hit
    ''' Nothing references.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer, and
        ' only if a container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs unconditionally so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
