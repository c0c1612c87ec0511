' Designer-side partial of a form built on the DotNetBar Office2007Form, declaring the grid
' columns, text boxes, a button and a checkbox as WithEvents fields so Handles clauses can bind to
' them. It also holds three integer state fields that start at zero. The constructor runs
' InitializeComponent, and Dispose releases the shared components container before deferring to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls, and WithEvents lets their
    ''' events be handled declaratively.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกคงเหลือ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกถูก As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX16 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออกหักPER As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_ส่งออก As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T_สถานะ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These text-box columns make every cell in their grid show and edit plain text.
    ''' </summary>
    Friend WithEvents ลำดับ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents รหัส As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents วชื่ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents บ้าน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents จำนวน As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดซื้อ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดถูก As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents เก็บ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents จ่าย As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดตรง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดวิ่ง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ยอดเรียง As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' rnow and cnow are private and start at zero, so only this class can move them.
    ''' </summary>
    Private rnow As Integer = 0
    Private cnow As Integer = 0
    ''' <summary>
    ''' At class level Dim means Private, so EditID is hidden like rnow and cnow.
    ''' </summary>
    Dim EditID As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing, and it is released only on an explicit Dispose, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This always runs, so the base form releases its own resources even when there is no
        ' container.
        MyBase.Dispose(disposing)
    End Sub
End Class
