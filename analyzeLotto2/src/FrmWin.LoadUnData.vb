' Lists the draws from the data_win_lotto table that carry one of eight fixed lotto_no values in
' the ListView L2, newest first. loadundata gets every row through connect as a DataSet and
' rebuilds L2 from it. Each matching row becomes an item with its row number, its date, a display
' string and the raw lotto_no.
Imports MySql.Data.MySqlClient
Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub loadundata()
        Dim ds As DataSet = connect("select date,lotto_no from data_win_lotto order by date desc")
        ' Clearing first means each call replaces the list rather than appending to it.
        L2.Items.Clear()
        ' This is the last row index, so an empty result gives -1, the loop never runs, and L2
        ' stays empty.
        Dim i As Integer = ds.Tables(0).Rows.Count - 1
        For j As Integer = 0 To i
            ' Only these eight exact strings add an item, and any other lotto_no is skipped.
            If ds.Tables(0).Rows(j)("lotto_no") = "" Then
                ' The number is j+1, the row's position among all the queried rows. Skipped rows
                ' therefore leave gaps: if only rows 0 and 2 match, the list shows 1 and 3.
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                L2.Items(L2.Items.Count - 1).SubItems.Add("")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "00-00-00" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                ' The display string puts a dash between the two digits of each group, so
                ' "00-00-00" becomes " 0-0 0-0 0-0".
                L2.Items(L2.Items.Count - 1).SubItems.Add(" 0-0 0-0 0-0")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "00-01-01" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                ' Three of the eight values ("", "00-01-01" and "08-08-16") get an empty display
                ' string.
                L2.Items(L2.Items.Count - 1).SubItems.Add("")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "01-01-02" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                L2.Items(L2.Items.Count - 1).SubItems.Add(" 0-1 0-1 0-2")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "02-02-04" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                L2.Items(L2.Items.Count - 1).SubItems.Add(" 0-2 0-2 0-4")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "04-04-08" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                L2.Items(L2.Items.Count - 1).SubItems.Add(" 0-4 0-4 0-8")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "08-08-16" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                L2.Items(L2.Items.Count - 1).SubItems.Add("")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            ElseIf ds.Tables(0).Rows(j)("lotto_no") = "16-16-32" Then
                L2.Items.Add(j + 1)
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("date"))
                ' The same digit split gives " 1-6 1-6 3-2" for "16-16-32".
                L2.Items(L2.Items.Count - 1).SubItems.Add(" 1-6 1-6 3-2")
                L2.Items(L2.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(j)("lotto_no"))
            End If
        Next
    End Sub
End Class
