Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every control declared below is created inside InitializeComponent, so any code in this
    ''' constructor that touches a control must come after this call or it will find Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer, where other managed objects may
        ' already be gone, so the container is only released on an explicit Dispose. components
        ' stays Nothing when no container-owned component was added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whichever branch was taken, so the base form still releases its window
        ' handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Untyped ArrayList: items come back as Object and must be cast when read.
    ''' </summary>
    Dim Num As New ArrayList
    ''' <summary>
    ''' Public so code outside the form can set it before use. It starts as an empty string rather
    ''' than Nothing, so string calls on it do not need a null check.
    ''' </summary>
    Public KEEPID As String = ""

End Class
