' Declares the designer half of a DotNetBar Office2007-styled form: the constructor builds every
' control through InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base form. The class body is mostly WithEvents fields for text boxes
' and labels, laid out as parallel rows named by a prefix plus a bet-type suffix. Two public
' string fields, winMode and winCid, are the only plain data this class holds, and callers can set
' them from outside.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every WithEvents control field below stays Nothing until InitializeComponent assigns it, so
    ''' any constructor code that reads or writes a control has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created when the designer adds container-owned components, so it can
        ' be Nothing; the check avoids a null dereference. When disposing is False (finalizer
        ' path), managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components existed, so the form's window handle and child controls
        ' are always released through the base class.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' P, Buy, PER, DISPER and TTOTAL each have exactly eight boxes with the suffixes 3Up, 2Up,
    ''' 3tod, 2tod, 3Down, 2Down, runUp and runDown, forming a grid; the To prefix has only four of
    ''' them (3Down, 2Down, 3Up, runUp). Because the fields are WithEvents, assigning a new control
    ''' to one moves any Handles-clause handlers onto it.
    ''' </summary>
    Friend WithEvents To3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents To3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents P3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TorunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BuyrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BuyrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Buy3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PERrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PERrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PER3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DISPERrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPERrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DISPER3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TTOTALrunUp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTALrunDown As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL3tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL2tod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TTOTAL3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelN3 As System.Windows.Forms.Label
    Friend WithEvents LabelN2 As System.Windows.Forms.Label
    Friend WithEvents LabelN1 As System.Windows.Forms.Label
    Friend WithEvents Total_Buy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Total_WIN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' VB allows Unicode letters in identifiers, so these Thai-named fields are ordinary members;
    ''' renaming one means updating every reference to it as well as the designer assignment.
    ''' </summary>
    Friend WithEvents T_สถานะ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกคงเหลือ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกถูก As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX16 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกหักPER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออก As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TALL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both start as empty strings, so a caller that never sets them leaves them empty rather than
    ''' Nothing. As public fields, they are set directly with no validation.
    ''' </summary>
    Public winMode As String = ""
    Public winCid As String = ""

End Class
