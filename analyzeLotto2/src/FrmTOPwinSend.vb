' Designer half of a DotNetBar Office2007Form that builds its controls through InitializeComponent
' and frees its component container on disposal. Public fields let callers pass values in or read
' them back; no code in this file uses them.
Imports System.Data.OleDb
Imports System.Windows.Forms.SendKeys
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' These public fields start as empty strings, zero or False, so a caller that sets none of
    ''' them gets these defaults.
    ''' </summary>
    Public winMode As String = ""
    Public winCid As String = ""
    Public Return_Win_Price As Decimal = 0
    Public AutoClose As Boolean = False
    Public จำนวนครั้งที่ส่งออก As String = ""

    ''' <summary>
    ''' The controls exist only after InitializeComponent runs, so any setup that touches them must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when no container-held components were added, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these text boxes.
    ''' </summary>
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX12 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX14 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX15 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX16 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX17 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TorunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PrunUp As DevComponents.DotNetBar.Controls.TextBoxX
End Class
