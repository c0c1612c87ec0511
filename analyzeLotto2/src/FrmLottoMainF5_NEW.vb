' Designer-generated partial form class that releases its component container on disposal, holds
' edit-state fields that start at zero, false or empty, and calls InitializeComponent from its
' constructor.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the container only on explicit disposal, and only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are still freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx

    Dim rnow As Integer = 0
    Dim cnow As Integer = 0
    Dim EditID As Integer = 0
    Public ISEDIT As Boolean = False
    Public ISEDIT2 As Boolean = False
    Public other_Name As String = ""
    ''' <summary>
    ''' The Long literal sets a start value of 999999999999, which is beyond Integer range.
    ''' </summary>
    Dim เก็บจ่ายedit As New Decimal(999999999999L)
    Private btnSelector As New Button
    Public isscreenShort As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
