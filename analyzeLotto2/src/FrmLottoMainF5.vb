<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents วิ่งล่าง As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents โต๊ด4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents โต๊ด5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx

    ''' <summary>
    ''' rnow, cnow and EditID all start at 0 on each new form instance. They are not shared between
    ''' open forms.
    ''' </summary>
    Private rnow As Integer = 0
    Private cnow As Integer = 0
    Private EditID As Integer = 0
    ''' <summary>
    ''' ISEDIT and ISEDIT2 are Public, so code outside the form can set them. A newly constructed
    ''' form starts with both False.
    ''' </summary>
    Public ISEDIT As Boolean = False
    Public ISEDIT2 As Boolean = False
    ''' <summary>
    ''' This Button is created with the form, but nothing shown here adds it to Controls. It is not
    ''' displayed unless other code adds it.
    ''' </summary>
    Private btnSelector As New Button
    ''' <summary>
    ''' The D suffix makes this literal a Decimal. The value has twelve digits and exceeds Integer's
    ''' maximum of 2,147,483,647, so narrowing it to Integer would overflow.
    ''' </summary>
    Private เก็บจ่ายedit As Decimal = 999999999999D
    Public isscreenShort As String = ""

    ''' <summary>
    ''' Every control field above stays Nothing until InitializeComponent assigns it. Any code
    ''' touching a control must run after this call, not before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Joined only now: Mono raises RowsRemoved while InitializeComponent adds the columns.
        AddHandler DataGridView1.RowsRemoved, AddressOf DataGridView1_RowsRemoved
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check matters because components is only created when the form holds a
        ' component that needs container disposal. Without the check, disposing would throw a
        ' NullReferenceException. MyBase.Dispose runs on every path, including when disposing is
        ' False, so the base form always releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Mono raises RowsRemoved again while it disposes the grid, after the boxes it sums.
        RemoveHandler DataGridView1.RowsRemoved, AddressOf DataGridView1_RowsRemoved
        MyBase.Dispose(disposing)
    End Sub

End Class
