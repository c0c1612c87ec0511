' Declares the designer half of a DotNetBar Office2007Form that shows figures for bet categories:
' labels named TOTAL_, PRICE_ and WIN_, unnamed caption labels, and a DataGridViewX with its text
' columns. The constructor runs InitializeComponent first, because every control field stays
' Nothing until that call assigns it. Public CUST_ID and CUST_NAME are plain string fields a
' caller can set after construction. The private WIN_ALL, WIN_NUM and DAteWin fields hold state
' for each instance that the class's members share.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field, so code in the same assembly can reach it and
    ''' methods can bind to its events with a Handles clause.
    ''' </summary>
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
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
    Friend WithEvents DataGridView1 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Each column of DataGridView1 has its own field, so code can refer to a column by name
    ''' instead of by index.
    ''' </summary>
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' WIN_ALL is created with the instance, so it is never Nothing at first use. The strings start
    ''' empty rather than Nothing, so string operations on them work before any assignment.
    ''' </summary>
    Dim WIN_ALL As New ArrayList
    Dim WIN_NUM As String = ""
    Dim DAteWin As String = ""
    ''' <summary>
    ''' A caller can set these public fields after New and before use. Both default to empty
    ''' strings.
    ''' </summary>
    Public CUST_ID As String = ""
    Public CUST_NAME As String = ""

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips disposal when the designer created no container. When disposing is False
        ' (the finalizer path), managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both cases, so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub

End Class
