''' <summary>
''' A settings dialog that loads four values from the config row with n=2 into four text boxes, lets
''' the user edit them, and reports the outcome through IS_OK. Each text box replaces empty or
''' non-numeric input when it loses focus. Button1 closes the dialog with IS_OK set to True, and
''' Button2 closes it with IS_OK set to False, so callers should read IS_OK after the dialog has
''' closed.
''' </summary>
Public Class FormSet_runUp

    ''' <summary>
    ''' This is True only after Button1 closes the form, and closing it any other way leaves the
    ''' False value set at Load.
    ''' </summary>
    Public IS_OK As Boolean = False
    Private Sub FormSet_3tod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Resetting the flag on every Load keeps a reused form instance from reporting a True left
        ' over from an earlier session.
        IS_OK = False
        Dim Ds As DataSet
        ' Rows(0) assumes the query returns a row, and it throws if config has no n=2 entry.
        Ds = LottoModule.connect("select * from config where n=2")
        TextBox_over.Text = Ds.Tables(0).Rows(0).Item("val")
        TextBox_up.Text = Ds.Tables(0).Rows(0).Item("val3")
        TextBox_2up.Text = Ds.Tables(0).Rows(0).Item("val4")
        TextBox_3up.Text = Ds.Tables(0).Rows(0).Item("val5")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        IS_OK = True
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        IS_OK = False
        Me.Close()
    End Sub


    Private Sub TextBox_over_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_over.KeyUp
        ' Pressing Enter moves the user on to the next box without using the mouse.
        If (e.KeyData = Keys.Enter) Then
            TextBox_up.Focus()
        End If
    End Sub

    Private Sub TextBox_over_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_over.LostFocus
        ' Input such as "" or "12a" becomes "xxxx", which is itself non-numeric, so the box keeps
        ' failing IsNumeric until a number is typed.
        If TextBox_over.Text = "" Then TextBox_over.Text = "xxxx"
        If Not IsNumeric(TextBox_over.Text) Then
            TextBox_over.Text = "xxxx"
        End If

    End Sub

    Private Sub TextBox_over_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_over.TextChanged

    End Sub


    Private Sub TextBox_add_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


        If (e.KeyData = Keys.Enter) Then
            Button1.Focus()

        End If
    End Sub

    Private Sub TextBox_up_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_up.LostFocus
        ' This follows the same replace-with-"xxxx" rule as TextBox_over.
        If TextBox_up.Text = "" Then TextBox_up.Text = "xxxx"
        If Not IsNumeric(TextBox_up.Text) Then
            TextBox_up.Text = "xxxx"
        End If

    End Sub

    Private Sub TextBox_up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_up.TextChanged

    End Sub

    Private Sub TextBox_add_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TextBox_add_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox_2down_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox_2down_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox_2up_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_2up.LostFocus
        ' This follows the same replace-with-"xxxx" rule as TextBox_over.
        If TextBox_2up.Text = "" Then TextBox_2up.Text = "xxxx"
        If Not IsNumeric(TextBox_2up.Text) Then
            TextBox_2up.Text = "xxxx"
        End If


    End Sub


    Private Sub TextBox_2up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_2up.TextChanged

    End Sub

    Private Sub TextBox_3up_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_3up.LostFocus
        ' This follows the same replace-with-"xxxx" rule as TextBox_over.
        If TextBox_3up.Text = "" Then TextBox_3up.Text = "xxxx"
        If Not IsNumeric(TextBox_3up.Text) Then
            TextBox_3up.Text = "xxxx"
        End If

    End Sub


    Private Sub TextBox_3up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_3up.TextChanged

    End Sub

   
End Class
