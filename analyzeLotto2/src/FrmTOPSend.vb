Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent runs, so any code added to
    ''' this constructor that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False this runs from the finalizer, and the managed components must
        ' not be touched then. AndAlso also skips the call when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's own handle and controls are released after the
        ' container's components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Num starts empty for each new form and stores items as Object, so each item must be cast
    ''' back to its type when it is read.
    ''' </summary>
    Dim Num As New ArrayList
End Class
