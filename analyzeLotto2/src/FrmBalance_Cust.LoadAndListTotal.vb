' Sets up the balance form on load, then totals ListView2's third column into totalAll, showing
' red for a negative sum and green otherwise.
Imports MySql.Data.MySqlClient
Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub FrmBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ds_win As DataSet = connect("select * from g_lotto_win ")
        If ds_win.Tables(0).Rows.Count <> 0 Then

            ' Only the first row's win_name is shown, and an empty table leaves the label
            ' unchanged.
            LabelWin.Text = ds_win.Tables(0).Rows(0)("win_name")

        End If


        loadcust()


        loadcust_price()


        ' Width and height are checked separately, so either small dimension maximizes the form,
        ' but only a narrow screen also runs ButtonX2_Click.
        If Screen.PrimaryScreen.Bounds.Width <= 1024 Then
            Me.WindowState = FormWindowState.Maximized
            ButtonX2_Click(Nothing, Nothing)


        End If
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized

        End If


    End Sub


    Sub sumListviewAll()
        Dim sum2 As Decimal = 0
        For i As Integer = 0 To ListView2.Items.Count - 1
            ' Blank cells are skipped, and other text is converted to Decimal, so "500" and "-200"
            ' sum to 300.
            If ListView2.Items(i).SubItems(2).Text <> "" Then
                sum2 += ListView2.Items(i).SubItems(2).Text
            End If

        Next

        totalAll.Text = Format(sum2, "#,##0").Replace("(", "").Replace(")", "")

        ' A zero total counts as non-negative and shows green.
        If sum2 < 0 Then
            totalAll.BackColor = Color.Red
        Else
            totalAll.BackColor = Color.Green
        End If
    End Sub

End Class
