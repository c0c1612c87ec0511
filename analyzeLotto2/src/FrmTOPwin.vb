' Declares the designer-side half of a DotNetBar Office 2007 form: a constructor that builds its
' controls, disposal of its component container, eight text box fields and two public string
' fields that start empty.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Calls InitializeComponent so the text box fields are created before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal, and is skipped when it is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxX12 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX14 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX15 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX16 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX17 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TorunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PrunUp As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Both fields start as empty strings rather than Nothing, so reading them before assignment
    ''' gives an empty value.
    ''' </summary>
    Public winMode As String = ""
    Public winCid As String = ""
End Class
