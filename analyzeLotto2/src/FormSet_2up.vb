''' <summary>
''' Shows the stored '2up_append' setting in TextBox_over, lets the user edit it and TextBox_add,
''' and records in IS_OK which button closed the form. Enter moves focus from TextBox_over to
''' TextBox_add to Button1. When a box loses focus, any blank or non-numeric text is replaced with a
''' numeric default.
''' </summary>
Public Class FormSet_2up
    Public IS_OK As Boolean = False
    Private Sub FormSet_3tod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on every load, so closing by any means other than Button1 leaves False.
        IS_OK = False
        'TEXTBOX
        Dim ds As DataSet = LottoModule.connect("SELECT * FROM `cfg_set` WHERE `cfg` ='2up_append' LIMIT 1")
        ' Requires the query to return at least one row, because Rows(0) fails on an empty table.
        TextBox_over.Text = ds.Tables(0).Rows(0)("val")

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
        ' For example, "" or "abc" both become "0".
        If TextBox_over.Text = "" Then TextBox_over.Text = "0"
        If Not IsNumeric(TextBox_over.Text) Then TextBox_over.Text = "0"
    End Sub

    Private Sub TextBox_over_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_over.TextChanged

    End Sub

    Private Sub TextBox_add_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_add.KeyUp
        If e.KeyData = Keys.Enter Then
            Button1.Focus()
        End If
    End Sub

    Private Sub TextBox_add_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_add.LostFocus
        ' Unlike TextBox_over, this box's default is "999999".
        If TextBox_add.Text = "" Then TextBox_add.Text = "999999"
        If Not IsNumeric(TextBox_add.Text) Then TextBox_add.Text = "999999"
    End Sub

    Private Sub TextBox_add_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_add.TextChanged

    End Sub
End Class
