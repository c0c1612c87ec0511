''' <summary>
''' The menu window's setting boxes: the send screen's one-number slip runs the queries that
''' tb_setting4 and tb_setting30 hold.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmMenu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Created in InitializeComponent at (12, 12), with tb_setting30 below it at (12, 40); both are
    ''' 360 wide.
    ''' </summary>
    Friend WithEvents tb_setting4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents tb_setting30 As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Both boxes stay Nothing until InitializeComponent runs here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.tb_setting4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tb_setting30 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        Me.tb_setting4.Location = New System.Drawing.Point(12, 12)
        Me.tb_setting4.Name = "tb_setting4"
        Me.tb_setting4.Size = New System.Drawing.Size(360, 22)
        Me.tb_setting30.Location = New System.Drawing.Point(12, 40)
        Me.tb_setting30.Name = "tb_setting30"
        Me.tb_setting30.Size = New System.Drawing.Size(360, 22)
        Me.ClientSize = New System.Drawing.Size(384, 74)
        Me.Controls.Add(Me.tb_setting4)
        Me.Controls.Add(Me.tb_setting30)
        Me.Name = "frmMenu"
        Me.ResumeLayout(False)
    End Sub

End Class
