Imports analyze_Lotto2.databaseManager
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each form instance has its own list. ArrayList stores items as Object, so values must be
    ''' cast back when read.
    ''' </summary>
    Dim Num As New ArrayList()

    ''' <summary>
    ''' InitializeComponent creates every control field, and they stay Nothing until it runs. Any
    ''' code that touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed components must
        ' not be touched then. The container is also Nothing when no component needing one was
        ' added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, and only after the container, so timers and other
        ' contained components are released before the form itself.
        MyBase.Dispose(disposing)
    End Sub
End Class
