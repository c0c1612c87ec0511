' Declares the designer-managed half of a DotNetBar Office2007 form: the hosted controls as
' WithEvents fields, three per-instance state fields, a constructor and disposal. The constructor
' runs InitializeComponent. Dispose releases the components container only on an explicit dispose
' where the container exists, then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clauses bound to them follow whatever
    ''' instance is currently assigned to the field.
    ''' </summary>
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The four ColumnHeader fields declared next are sized for this ListView's columns.
    ''' </summary>
    Friend WithEvents L2TOD_KEEP As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ส่ง3บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents เก็บ3โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ส่ง3โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents เก็บ2โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ส่ง2โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents เก็บ2บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ส่ง2บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxESC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents เก็บ3บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents จ่าย3โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents จ่าย2บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents จ่าย3บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents จ่าย2โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label

    Dim IS_LOADed As Boolean = False

    ''' <summary>
    ''' The list is created with the form, so it is never Nothing, but as an ArrayList it stores
    ''' untyped Object items.
    ''' </summary>
    Dim Num As New ArrayList

    ''' <summary>
    ''' Public and initially False, so code outside the form can read it.
    ''' </summary>
    Public IS_OK As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the call when components is Nothing, and the check also skips it when
        ' disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every path, whether or not the container was released.
        MyBase.Dispose(disposing)
    End Sub

End Class
