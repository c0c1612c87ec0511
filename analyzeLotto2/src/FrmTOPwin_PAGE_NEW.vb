' A partial form class built on the DotNetBar Office2007Form. It holds WithEvents references to
' text boxes, two list views with their column headers, and a Windows Forms timer. It also has
' three public string fields that start empty and can be set by code that opens the form. The
' constructor calls InitializeComponent, and Dispose releases the component container before the
' base cleanup runs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Container for non-control components; it may be Nothing, which Dispose checks before using
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Keep3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX22 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TRUN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX21 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX19 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Keep2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents L5tod As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L4tod As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents T5tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T4tod As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' These start as empty strings, so reading them before a caller assigns a value never gives
    ''' Nothing.
    ''' </summary>
    Public winMode As String = ""
    Public winCid As String = ""
    Public winPage As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True; when it is False, managed
        ' objects are left alone, and a Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base cleanup runs whichever branch was taken, after the container is released.
        MyBase.Dispose(disposing)
    End Sub

End Class
