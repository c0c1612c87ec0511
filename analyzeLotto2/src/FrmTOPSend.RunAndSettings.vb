' Fills the form's list views with every lotto number and a second column, reads the saved limits
' from the Settings table into the Keep text boxes, and re-orders a list by its second column. Run
' builds the rows by index, so row i of each number list matches row i of Lno. Sort can only act
' on lists that Run has already filled.
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each list must be empty before this runs, since Items(i) is taken to be the row that was
    ''' just added; a second call would give each new label to an older row.
    ''' </summary>
    Sub Run()
        For i As Integer = 0 To 999
            ' The first 100 numbers fit in two digits, so all six lists get a real row here.
            If i <= 99 Then
                Lno.Items.Add(i + 1)

                ' The three-digit lists pad to three digits, so 5 shows as "005".
                L3up.Items.Add(Format((i), "000"))
                L3up.Items(i).SubItems.Add("1")

                L3down.Items.Add(Format((i), "000"))
                L3down.Items(i).SubItems.Add("1")

                L3tod.Items.Add(Format((i), "000"))
                L3tod.Items(i).SubItems.Add("1")

                Dim Lastindex2up As Integer = L2up.Items.Count
                L2up.Items.Add(Format((i), "00"))
                L2up.Items(i).SubItems.Add("1")

                Dim Lastindex2down As Integer = L2down.Items.Count
                L2down.Items.Add(Format((i), "00"))
                L2down.Items(i).SubItems.Add("1")

                Dim Lastindex2tod As Integer = L2tod.Items.Count
                L2tod.Items.Add(Format((i), "00"))
                L2tod.Items(i).SubItems.Add("1")
            Else
                ' For 100 to 999 the "00" format still prints every digit, so 250 shows as "250".
                ' The two-digit lists get blank rows so that every list keeps 1000 rows aligned by
                ' index.
                Lno.Items.Add(i + 1)

                L3up.Items.Add(Format((i), "00"))
                L3up.Items(i).SubItems.Add("1")

                L3down.Items.Add(Format((i), "00"))
                L3down.Items(i).SubItems.Add("1")

                L3tod.Items.Add(Format((i), "00"))
                L3tod.Items(i).SubItems.Add("1")

                Dim Lastindex2up As Integer = L2up.Items.Count
                L2up.Items.Add("")
                L2up.Items(i).SubItems.Add("")

                Dim Lastindex2down As Integer = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(i).SubItems.Add("")

                Dim Lastindex2tod As Integer = L2tod.Items.Count
                L2tod.Items.Add("")
                L2tod.Items(i).SubItems.Add("")
            End If

        Next

        ' The run lists hold only the single digits 0 to 9.
        For r As Integer = 0 To 9
            Dim Lastindexru As Integer = LrunUp.Items.Count
            LrunUp.Items.Add(Format((r), "0"))
            LrunUp.Items(r).SubItems.Add("1")

            Dim Lastindexrd As Integer = LrunDown.Items.Count
            LrunDown.Items.Add(Format((r), "0"))
            LrunDown.Items(r).SubItems.Add("1")

        Next

    End Sub
    ''' <summary>
    ''' Only the first row is read, so an empty Settings table throws here.
    ''' </summary>
    Sub LoadSettings()
        Dim ds = connect("select * from Settings")
        Keep2Up.Text = ds.Tables(0).Rows(0)("2up")
        Keep2Down.Text = ds.Tables(0).Rows(0)("2down")
        Keep3Up.Text = ds.Tables(0).Rows(0)("3up")
        Keep3Down.Text = ds.Tables(0).Rows(0)("3down")
        Keep2tod.Text = ds.Tables(0).Rows(0)("2Tod")
        Keep3tod.Text = ds.Tables(0).Rows(0)("3Tod")
        KeepRunUp.Text = ds.Tables(0).Rows(0)("RunUp")
        KeepRunDown.Text = ds.Tables(0).Rows(0)("RunDown")
    End Sub
    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim Column As ColumnHeader = LV.Columns(1)
        ' Column 1 is the second column, the one Run fills with "1".
        LV.ListViewItemSorter = New ListViewComparer(1, SortOrder.Descending)
        LV.Sort()
    End Sub
End Class
