' Overlays each customer_price Total onto the matching ListView2 row, colouring negative rows red,
' then sums the third column into totalAll. loadcust_price runs after loadcust and only updates
' rows already in ListView2.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub FrmBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        loadcust()
        loadcust_price()

    End Sub
    Sub sumListviewAll()

        '''''''''''''''''''''''''''SUM All
        Dim totalSum As Decimal
        totalSum = 0

        For rec As Integer = 0 To ListView2.Items.Count - 1
            ' Empty cells, such as rows with no price, are skipped and add nothing.
            If ListView2.Items(rec).SubItems(2).Text <> "" Then
                totalSum += CDec(ListView2.Items(rec).SubItems(2).Text)
            End If
        Next

        ' For example, 5 shows as "00,005.00".
        Me.totalAll.Text = Format(totalSum, "00,000.00")

        If totalSum < 0 Then
            Me.totalAll.BackColor = Color.Red
        Else
            Me.totalAll.BackColor = Color.Green
        End If
    End Sub


    Sub loadcust_price()
        Dim sql As String = ""

        sql = "select * from customers_price order by tod2 desc"
        Dim ds As DataSet = connect(sql)

        For row As Integer = 0 To ListView2.Items.Count - 1
            For row_cust_price As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' A row matches when its first column equals tod2; Exit For keeps only the first
                ' match with a non-empty Total.
                If ListView2.Items(row).SubItems(0).Text = ds.Tables(0).Rows(row_cust_price)("tod2") Then
                    If ds.Tables(0).Rows(row_cust_price)("Total").ToString <> "" Then
                        ' For example, 1234.5 becomes "01,234.50", then "01234.50", so
                        ' sumListviewAll can parse it with CDec.
                        ListView2.Items(row).SubItems(2).Text = Format(CDec(ds.Tables(0).Rows(row_cust_price)("Total").ToString), "00,000.00").Replace(",", "")
                        If CDec(ds.Tables(0).Rows(row_cust_price)("Total").ToString) < 0 Then
                            ListView2.Items(row).ForeColor = Color.Red
                        End If
                        Exit For
                    End If
                End If
            Next
        Next

        sumListviewAll()

    End Sub
    
End Class
