' Dialog that shows three numeric settings read from the first row of the 智能一般設定 table, keeps each
' text box numeric when it loses focus, and records in the public IS_OK flag whether the user
' closed it with Button1 (True) or Button2 (False). Pressing Enter moves focus from TextBox_over
' to TextBox_down, then to Button1. Nothing here writes the values back; IS_OK is public so the
' code that opened the form can check it after Close.
Imports MySql.Data.MySqlClient
Public Class FormSet_runDown
    ''' <summary>
    ''' Starts False and is reset on every Load, so closing through the window's own close button
    ''' also leaves it False.
    ''' </summary>
    Public IS_OK As Boolean = False

    Private Sub FormSet_3tod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
        ' Only row 0 is read, so the table must hold at least one row or the Rows(0) lookups
        ' throw.
        Dim DS As DataSet = LottoModule.connect("SELECT * FROM 智能一般設定")
        TextBox_over.Text = DS.Tables(0).Rows(0).Item("電話通知過")
        TextBox_down.Text = DS.Tables(0).Rows(0).Item("單個最低")
        TextBox_2down.Text = DS.Tables(0).Rows(0).Item("同組2個最低")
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
        If e.KeyData = Keys.Enter Then
            TextBox_down.Focus()
        End If
    End Sub
    Private Sub TextBox_over_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_over.LostFocus
        ' Blank or non-numeric text such as "abc" reverts to "0"; IsNumeric accepts decimals, so
        ' "3.5" is kept.
        If TextBox_over.Text = "" Then
            TextBox_over.Text = "0"
        End If
        If Not IsNumeric(TextBox_over.Text) Then
            TextBox_over.Text = "0"
        End If
    End Sub
    Private Sub TextBox_over_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_over.TextChanged

    End Sub

    Private Sub TextBox_add_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_down.KeyUp
        If e.KeyData = Keys.Enter Then
            Button1.Focus()
        End If
    End Sub

    Private Sub TextBox_add_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_down.LostFocus
        ' Unlike the other two boxes, this one falls back to "2" rather than "0".
        If TextBox_down.Text = "" Then
            TextBox_down.Text = "2"
        End If
        If Not IsNumeric(TextBox_down.Text) Then
            TextBox_down.Text = "2"
        End If
    End Sub

    Private Sub TextBox_add_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_down.TextChanged

    End Sub

    Private Sub TextBox_2down_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_2down.LostFocus
        ' Same fallback as TextBox_over; this box has no Enter handler, so Enter does not move
        ' focus from it.
        If TextBox_2down.Text = "" Then
            TextBox_2down.Text = "0"
        End If
        If Not IsNumeric(TextBox_2down.Text) Then
            TextBox_2down.Text = "0"
        End If
    End Sub

    Private Sub TextBox_2down_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_2down.TextChanged

    End Sub
End Class
