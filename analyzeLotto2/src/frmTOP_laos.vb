' A partial Windows form class that holds per-instance state fields, builds its designer controls
' when constructed, and frees its component container when disposed.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Threading
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim IS_LOADed As Boolean = False
    Dim com_use_name As String = ""
    Public GET_CUST_ID = ""
    Public MODE As String = ""
    ''' <summary>
    ''' CByte throws an OverflowException if Color2_R, Color2_G or Color2_B is outside 0 to 255, and
    ''' that failure would stop the form from being constructed.
    ''' </summary>
    Dim Color_Over As System.Drawing.Color = System.Drawing.Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
    Dim Num As New Collections.ArrayList
    Dim IS_CUST As Boolean = False
    Dim KEEP_ID1 As Integer = 0
    Dim KEEP_ID2 As Integer = 0
    Dim KEEP_ID3 As Integer = 0
    Dim chk As Boolean = False
    Dim หน้าต่าง_W As Integer = 992
    Dim หน้าต่าง_H As Integer = 780

    ''' <summary>
    ''' InitializeComponent must run first so that the designer's controls exist before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is only disposed when it exists and
        ' disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path so that the form's own resources are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
