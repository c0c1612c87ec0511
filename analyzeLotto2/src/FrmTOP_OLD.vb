' Designer-generated partial form whose constructor builds its controls and whose Dispose releases
' the designer's component container before the base form cleans up.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports PrintableListView


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's disposal runs in every case, whatever disposing is.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public COMMNOO As String = ""
    Dim IS_LOADed As Boolean = False
    Dim Num As New ArrayList()
    Dim หน้าต่าง_W As Integer = 991
    Dim หน้าต่าง_H As Integer = 713

End Class
