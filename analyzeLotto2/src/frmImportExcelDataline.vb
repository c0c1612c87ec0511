Imports LOCKQUERY.DBConnectClass
Imports System.io
Imports system.Data.OleDb
Imports System.ComponentModel
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent creates them, so any
    ''' constructor code that touches a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps components from being touched during finalization. The Nothing
        ' check covers a form that ended up with no container.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes Timer1 and ToolTip1, because
            ' InitializeComponent constructs both with Me.components as their owner.
            components.Dispose()
        End If
        ' This runs on every path, so the form's own handle is released even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this control; the field stays Nothing until
    ''' InitializeComponent assigns it and places it at the top of the right-hand column.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons with "" and concatenation work
    ''' before any assignment.
    ''' </summary>
    Dim N_ERROR As String = ""
    ''' <summary>
    ''' Has no initializer, so it is Nothing until some code assigns a DataSet; reading Tables from
    ''' it before then throws.
    ''' </summary>
    Dim DATAType As DataSet
    ''' <summary>
    ''' Public and False by default, so a caller reading it after the form closes sees failure
    ''' unless the form has set it to True.
    ''' </summary>
    Public ISOK As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, so any code reading it must allow for the case where nothing has been
    ''' assigned yet.
    ''' </summary>
    Dim A_CUST As DataSet = Nothing
    ''' <summary>
    ''' Starts False, so the form begins in the not-busy state.
    ''' </summary>
    Dim ISbusy As Boolean = False

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label17 = New System.Windows.Forms.Label
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxPage = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBoxcust = New System.Windows.Forms.ComboBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.PanelExtype1 = New DevComponents.DotNetBar.PanelEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.Label13 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelExtype2 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(690, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 26)
        Me.Label17.Text = "Label17"
        '
        'ButtonX6
        '
        Me.ButtonX6.Location = New System.Drawing.Point(840, 10)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX6.Text = "ButtonX6"
        '
        'ButtonX5
        '
        Me.ButtonX5.Location = New System.Drawing.Point(690, 40)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX5.Text = "ButtonX5"
        '
        'PanelEx1
        '
        Me.PanelEx1.Location = New System.Drawing.Point(840, 40)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(140, 26)
        Me.PanelEx1.Text = "PanelEx1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(690, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 26)
        Me.Label1.Text = "Label1"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(10, 320)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(660, 300)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'PanelEx2
        '
        Me.PanelEx2.Location = New System.Drawing.Point(190, 250)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(300, 80)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx2.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(280, 26)
        Me.Label2.Text = "Label2"
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Location = New System.Drawing.Point(10, 40)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(280, 26)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(840, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 26)
        Me.Label3.Text = "Label3"
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(690, 100)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX4.Text = "ButtonX4"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(840, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 26)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(690, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 26)
        Me.Label5.Text = "Label5"
        '
        'PanelEx3
        '
        Me.PanelEx3.Location = New System.Drawing.Point(840, 130)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(140, 26)
        Me.PanelEx3.Text = "PanelEx3"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(690, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 26)
        Me.Label7.Text = "Label7"
        '
        'TextBoxPage
        '
        Me.TextBoxPage.Location = New System.Drawing.Point(840, 160)
        Me.TextBoxPage.Name = "TextBoxPage"
        Me.TextBoxPage.Size = New System.Drawing.Size(140, 26)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(690, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 26)
        Me.Label8.Text = "Label8"
        '
        'ComboBoxcust
        '
        Me.ComboBoxcust.Location = New System.Drawing.Point(840, 190)
        Me.ComboBoxcust.Name = "ComboBoxcust"
        Me.ComboBoxcust.Size = New System.Drawing.Size(140, 26)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 10)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(660, 300)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(690, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 26)
        Me.Label6.Text = "Label6"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(840, 220)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 26)
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(690, 500)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(300, 120)
        '
        'PanelExtype1
        '
        Me.PanelExtype1.Location = New System.Drawing.Point(690, 250)
        Me.PanelExtype1.Name = "PanelExtype1"
        Me.PanelExtype1.Size = New System.Drawing.Size(140, 26)
        Me.PanelExtype1.Text = "PanelExtype1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(840, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 26)
        Me.Label10.Text = "Label10"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(690, 280)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(140, 26)
        Me.LabelX2.Text = "LabelX2"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(840, 280)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(140, 26)
        Me.LabelX1.Text = "LabelX1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(690, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 26)
        Me.Label9.Text = "Label9"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(840, 310)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 26)
        Me.Label12.Text = "Label12"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(690, 340)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 26)
        Me.Label11.Text = "Label11"
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(840, 340)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX1.Text = "ButtonX1"
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(690, 370)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX2.Text = "ButtonX2"
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(840, 370)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(140, 26)
        Me.LabelX4.Text = "LabelX4"
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(690, 400)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(140, 26)
        Me.ButtonX3.Text = "ButtonX3"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(840, 400)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 26)
        Me.Label13.Text = "Label13"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(690, 430)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(140, 26)
        Me.CheckBox1.Text = "CheckBox1"
        '
        'PanelExtype2
        '
        Me.PanelExtype2.Location = New System.Drawing.Point(840, 430)
        Me.PanelExtype2.Name = "PanelExtype2"
        Me.PanelExtype2.Size = New System.Drawing.Size(140, 26)
        Me.PanelExtype2.Text = "PanelExtype2"
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(690, 460)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(140, 26)
        Me.LabelX7.Text = "LabelX7"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ColumnHeader11"
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader2"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 120
        '
        'frmImportExcelDataline
        '
        Me.ClientSize = New System.Drawing.Size(1000, 630)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ButtonX6)
        Me.Controls.Add(Me.ButtonX5)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxPage)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxcust)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.PanelExtype1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PanelExtype2)
        Me.Controls.Add(Me.LabelX7)
        Me.Name = "frmImportExcelDataline"
        Me.Text = "frmImportExcelDataline"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
