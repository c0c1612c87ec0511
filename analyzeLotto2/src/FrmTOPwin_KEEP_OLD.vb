' Partial Windows form that declares total-related labels and DevComponents text boxes, carries
' two public string fields, builds its controls in the constructor and frees its component
' container on disposal.
Imports analyze_Lotto2.ClsMain
Imports System.Media
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelN2 As System.Windows.Forms.Label
    Friend WithEvents LabelN1 As System.Windows.Forms.Label
    Friend WithEvents Total_Buy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Total_WIN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Both fields start as empty strings and are public, so any code holding the form can read or
    ''' set them.
    ''' </summary>
    Public winMode As String = ""
    Public winCid As String = ""

    ''' <summary>
    ''' Controls exist only after InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal (disposing True), and only when a
        ' container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
