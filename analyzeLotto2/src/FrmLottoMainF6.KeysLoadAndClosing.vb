' Routes keyboard shortcuts to the form's actions, saves on every close and prepares the grids
' when loading. ProcessCmdKey sees Escape and F1 to F12 before the focused control; closing by
' Escape raises FormClosing, so SAVE runs then too.
Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

    If keyData = Keys.Escape Then
      ' Inside DataGridView2, Escape only moves focus to DataGridView1 and, lacking a Return,
      ' still reaches the base handler; elsewhere it closes the form.
      If DataGridView2.Focused = False Then
        Me.Close()
        Return True
      Else
        DataGridView1.Focus()
      End If


    ElseIf keyData = Keys.F1 Then
      SumALL()
      Return True


    ElseIf keyData = Keys.F2 Then
      ' F2 also continues to the base handler after moving focus.
      Me.DataGridView2.Focus()

    ElseIf keyData = Keys.F3 Then
      KEEP()
      Return True

    ElseIf keyData = Keys.F4 Then
      PAY()
      Return True


    ElseIf keyData = Keys.F5 Then
      printF6()
      Return True


    ElseIf keyData = Keys.F6 Then
      ALLL()
      Return True


    ElseIf keyData = Keys.F7 Then
      KEEP2()
      Return True

    ElseIf keyData = Keys.F8 Then
      PAY2()
      Return True


    ElseIf keyData = Keys.F9 Then
      ALLL2()
      Return True


    ElseIf keyData = Keys.F10 Then
      ' These handlers receive Nothing as sender and event args, so they must not use either.
      ButtonX10_Click(Nothing, Nothing)
      Return True

    ElseIf keyData = Keys.F11 Then
      ButtonX11_Click(Nothing, Nothing)
      Return True

    ElseIf keyData = Keys.F12 Then
      ButtonF12_Click(Nothing, Nothing)
      Return True

    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

  Private Sub FrmLottoMainF5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    SAVE()
  End Sub

  Private Sub FrmLottoMainF5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    PanelEx3.Visible = False

    RunGrid()
    RunCus()
  End Sub
End Class
