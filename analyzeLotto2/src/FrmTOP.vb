' Declares a DotNetBar Office 2007–style form, its controls and the per-instance fields the form's
' logic reads and writes. Field initializers run inside the constructor before
' InitializeComponent, so the lists, flags and colours exist before any control is created. The
' Dispose override releases the designer's component container and then the base form.
Imports System.Data.OleDb
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimerCheckCut As System.Windows.Forms.Timer
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem

    Dim IS_LOADed As Boolean = False
    Dim com_use_name As String = ""
    ''' <summary>
    ''' With no As clause, a class-level field is typed Object; it starts as an empty string but can
    ''' hold any value.
    ''' </summary>
    Public GET_CUST_ID = ""

    Dim ใช่คำนวนแบบใหม่ As Boolean = True
    ''' <summary>
    ''' The thread fields are Nothing until assigned, so code must check them before calling Join or
    ''' Abort.
    ''' </summary>
    Dim th1 As System.Threading.Thread
    Dim th2 As System.Threading.Thread
    Dim th3 As System.Threading.Thread
    Dim th4 As System.Threading.Thread
    Dim th5 As System.Threading.Thread
    Dim th6 As System.Threading.Thread
    Dim th7 As System.Threading.Thread
    Dim th8 As System.Threading.Thread
    Dim thALL1 As System.Threading.Thread
    Dim thALL2 As System.Threading.Thread

    ''' <summary>
    ''' The eight lists pair by suffix with the eight ok flags below, for example arr3tod with
    ''' ok3tod.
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
    ''' All flags start False; ok0 has no matching list.
    ''' </summary>
    Dim ok2Up As Boolean = False
    Dim ok2down As Boolean = False
    Dim ok3Up As Boolean = False
    Dim ok3down As Boolean = False
    Dim ok3tod As Boolean = False
    Dim ok2tod As Boolean = False
    Dim okrunUp As Boolean = False
    Dim okrundown As Boolean = False
    Dim ok0 As Boolean = False
    Dim formatNum As String = ""

    ''' <summary>
    ''' Colour is a value type, so each colour is fixed from the LottoModule values at construction;
    ''' later changes to those values do not reach this form.
    ''' </summary>
    Dim Color_Over As System.Drawing.Color = System.Drawing.Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
    Dim Color_Normal As System.Drawing.Color = System.Drawing.Color.FromArgb(CByte(LottoModule.Color1_R), CByte(LottoModule.Color1_G), CByte(LottoModule.Color1_B))

    Dim Num As New ArrayList
    Dim IS_CUST As Boolean = False
    Dim KEEP_ID1 As Integer = 0
    Dim KEEP_ID2 As Integer = 0
    Dim KEEP_ID3 As Integer = 0
    Dim chk As Boolean = False

    Dim หน้าต่าง_W As Integer = 992
    Dim หน้าต่าง_H As Integer = 780

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer; the base
        ' form is disposed in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
