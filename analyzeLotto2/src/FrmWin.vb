' Declares part of a DevComponents Office 2007 style window: WithEvents fields for buttons, a
' panel, a label, list column headers and a group of check boxes, plus a busy flag and the
' construction and disposal steps. The constructor runs InitializeComponent first, and Dispose
' releases the components container before handing off to the base form.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any procedure with a Handles clause naming one of these controls receive its
    ''' events, and assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Checktod2_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2UP_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunDown_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3UP_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckrunUP_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2DOwn_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxtod_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3Down_UN2 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Field initializers run before the constructor body, so this is already True when New starts.
    ''' </summary>
    Dim Pro_busy As Boolean = True

    ''' <summary>
    ''' The control fields have no initializer and stay Nothing until assigned, so setup that
    ''' touches them belongs after the InitializeComponent call.
    ''' </summary>
    Sub New()

        ' This call is required by Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, and the Nothing check
        ' covers a form whose container was never created; the base call still runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
