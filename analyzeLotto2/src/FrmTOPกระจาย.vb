' Partial designer class for a DotNetBar Office2007Form, holding two public untyped fields, a
' private ArrayList and four buttons plus two button items declared WithEvents so handlers can
' attach; the constructor builds the controls and Dispose releases the component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' No As clause, so this is an Object field starting as an empty string; being Public, other
    ''' classes can assign it.
    ''' </summary>
    Public CUST_ID = ""
    Public IS_กระจาย = ""
    Dim Num As New ArrayList

    ''' <summary>
    ''' InitializeComponent creates the controls, so nothing may touch the button fields before it
    ''' runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check covers a form with no container-owned components, and only an explicit
        ' dispose (disposing True) releases them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem

End Class
