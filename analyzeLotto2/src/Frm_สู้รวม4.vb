' Designer half of an Office 2007-style DotNetBar form: the constructor builds the controls,
' Dispose frees the component container, and the fields hold a load flag, an untyped list and a
' public flag that other code can read.
Imports System.Runtime.InteropServices
Imports ADODB
Imports DevComponents.DotNetBar
Imports analyze_Lotto2.ClassConnectionDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit Dispose, not on finalization, and only if the
        ' designer created one, since it can be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim IS_LOADed As Boolean = False
    Dim Num As New ArrayList()
    Public IS_OK As Boolean = False

End Class
