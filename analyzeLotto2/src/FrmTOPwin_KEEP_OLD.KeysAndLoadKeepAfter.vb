' Gives the form keyboard shortcuts, turns mouse-wheel turns over Lno into arrow-key presses, and
' adds amounts from a query into eight list views. LoadKEEP_AFTER reads one table from connect and
' sends each row to one list, chosen by a type column, where the row's amount is added to an
' existing item.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    '---------Print on F1, close on Escape--------------
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message _
    , ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' ProcessCmdKey sees keys before the focused control does, so F1 and Escape work whatever
        ' has focus. Returning True stops any further handling of the key.
        If keyData = Keys.F1 Then
            Call print()
            Return True
        ElseIf keyData = Keys.Escape Then

            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' WinForms raises MouseWheel with HandledMouseEventArgs, so this cast works. Setting
        ' Handled stops Lno's own scrolling, leaving the sent keys as the only movement.
        Dim eh As HandledMouseEventArgs = e
        eh.Handled = True
        ' SendKeys types into whatever has focus, so Lno must take focus first.
        Lno.Focus()
        ' A positive Delta means the wheel turned away from the user. Each wheel event sends ten
        ' UP or ten DOWN presses, so one event moves the selection ten rows.
        If e.Delta > 0 Then
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
        Else
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    Public Sub LoadKEEP_AFTER()
        Dim ds As DataSet = connect("5V=F")
        ' Totals are never reset, so calling this twice adds every amount twice.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' A row whose type matches none of these strings is skipped.
            If ds.Tables(0).Rows(i)("4 4F") = "5C2" Then

                ' The index column picks the item. Its second column's text is parsed as Decimal,
                ' the row's amount is added, and the sum is written back, so rows with the same
                ' index add up: "100" plus 50 becomes "150".
                L2up.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L2up.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "5C3" Then
                L3up.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L3up.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "5C4" Then
                L2down.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L2down.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "5C5" Then
                L3down.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L3down.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "5C6" Then
                L2tod.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L2tod.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "10" Then
                ' This branch and the ones below repeat the same addition on other list views.
                L3tod.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(L3tod.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "11" Then
                LrunUp.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(LrunUp.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            ElseIf ds.Tables(0).Rows(i)("4 4F") = "2CD" Then
                LrunDown.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text = CDec(LrunDown.Items(ds.Tables(0).Rows(i)("4?")).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("4<4C"))
            End If
        Next
    End Sub
End Class
