Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Escape closes the form and F1 prints the summary, whichever control has focus; both are
    ''' marked as handled here, and other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        If keyData = Keys.F1 Then
            printF6()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Sub FrmLottoMainF5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Runs when the form opens: PanelEx3 is hidden first, then RunGrid and RunCus load the data,
    ''' and the window is maximized only after both have returned.
    ''' </summary>
    Private Sub FrmLottoMainF5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PanelEx3.Visible = False
        ' The wait cursor stays up for both loads and goes back to the default only after RunCus
        ' returns.
        Me.Cursor = Cursors.WaitCursor
        RunGrid()
        RunCus()
        Me.Cursor = Cursors.Default
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
