' Dialog that loads over_num from the first row of tb_credit_pang_3tod into TextBox_over and lets
' the user edit it and TextBox_add. IS_OK is reset to False on load, becomes True only through
' Button1, and Button2 closes with it False. Enter moves focus from TextBox_over to TextBox_add,
' then to Button1.
Option Strict Off
Option Explicit On
Public Class FormSet_3tod
    Public IS_OK As Boolean = False
    Private Sub FormSet_3tod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
        Dim ds As DataSet = LottoModule.connect("SELECT * FROM `tb_credit_pang_3tod`")
        ' Only row 0 is read, so the table must hold at least one row.
        TextBox_over.Text = ds.Tables(0).Rows(0)("over_num")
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
            TextBox_add.Focus()
        End If
    End Sub

    Private Sub TextBox_over_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_over.LostFocus
        ' When focus leaves, blank or non-numeric text such as "12a" becomes "0".
        If TextBox_over.Text = "" Then
            TextBox_over.Text = "0"
        End If
        If Not IsNumeric(TextBox_over.Text) Then
            TextBox_over.Text = "0"
        End If
    End Sub

    Private Sub TextBox_over_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_over.TextChanged

    End Sub

    Private Sub TextBox_add_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_add.KeyUp
        If e.KeyData = Keys.Enter Then
            Button1.Focus()
        End If
    End Sub

    Private Sub TextBox_add_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_add.LostFocus
        ' Same rule as TextBox_over: blank or non-numeric text becomes "0".
        If TextBox_add.Text = "" Then
            TextBox_add.Text = "0"
        End If
        If Not IsNumeric(TextBox_add.Text) Then
            TextBox_add.Text = "0"
        End If
    End Sub

    Private Sub TextBox_add_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_add.TextChanged

    End Sub
End Class
