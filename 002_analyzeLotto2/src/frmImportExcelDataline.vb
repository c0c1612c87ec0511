Imports LOCKQUERY.DBConnectClass
Imports System.io
Imports system.Data.OleDb
Imports System.ComponentModel
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent creates them, so any
    ''' constructor code that touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps components from being touched during finalization. The Nothing
        ' check covers a form that ended up with no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every path, so the form's own handle is released even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX

    Dim N_ERROR As String = ""
    Dim DATAType As DataSet
    ''' <summary>
    ''' Public and False by default, so a caller reading it after the form closes sees failure
    ''' unless the form has set it to True.
    ''' </summary>
    Public ISOK As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, so any code reading it must allow for the case where nothing has been
    ''' assigned yet.
    ''' </summary>
    Dim A_CUST As DataSet = Nothing
    Dim ISbusy As Boolean = False

End Class
