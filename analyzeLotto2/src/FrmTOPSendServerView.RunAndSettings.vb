' Builds the starting tables of the form. Run fills each number list with its rows and a "0"
' second column. LoadSettings puts 0 into each Keep box. Sort orders a list by its second column,
' with Descending passed to the comparer. Run finds rows by position, so it expects the lists to
' be empty when it starts.
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form
    Private ReadOnly nF1 As String = "0"
    Private ReadOnly nf2 As String = "00"
    Private ReadOnly nF3 As String = "000"
    Private ReadOnly w1 As String = "0"

    'ชุดที่ 1
    Sub Run()
        Dim ix As Integer = 0
        ' Each pass adds row i to all seven lists, so a row lines up across them; for i = 42, Lno
        ' gets "43", the three-digit lists get "042" and the two-digit lists get "42".
        For i = 0 To 999
            If i <= 99 Then

                Lno.Items.Add(CStr(i + 1))
                Dim gno As String = Format(i, nF3)
                L3up.Items.Add(gno)
                ' Items(i) is the row just added only if the list started empty; a second call
                ' would put the new sub-item on an older row.
                L3up.Items(i).SubItems.Add(w1)


                L3down.Items.Add(gno)
                L3down.Items(i).SubItems.Add(w1)

                L3tod.Items.Add(gno)
                L3tod.Items(i).SubItems.Add(w1)

                Dim k As Integer = L2up.Items.Count
                L2up.Items.Add(Format(i, nf2))
                L2up.Items(i).SubItems.Add(w1)

                Dim k1 As Integer = L2down.Items.Count
                L2down.Items.Add(Format(i, nf2))
                L2down.Items(i).SubItems.Add(w1)

                Dim k2 As Integer = L2tod.Items.Count
                L2tod.Items.Add(Format(i, nf2))
                L2tod.Items(i).SubItems.Add(w1)

            Else

                Lno.Items.Add(CStr(i + 1))

                L3up.Items.Add(Format(i, nF3))
                L3up.Items(i).SubItems.Add(w1)

                L3down.Items.Add(Format(i, nF3))
                L3down.Items(i).SubItems.Add(w1)

                L3tod.Items.Add(Format(i, nF3))
                L3tod.Items(i).SubItems.Add(w1)


                Dim k As Integer = L2up.Items.Count
                ' Past 99 the two-digit lists get a blank row with a blank second column, keeping
                ' them 1000 rows long like the others.
                L2up.Items.Add("")
                L2up.Items(i).SubItems.Add("")

                Dim k1 As Integer = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(i).SubItems.Add("")

                Dim k2 As Integer = L2tod.Items.Count
                L2tod.Items.Add("")
                L2tod.Items(i).SubItems.Add("")

            End If
        Next

        ix = 0
        ' ix moves in step with i, giving rows "0" through "9", each with a "0" second column.
        For i = 0 To 9

            Dim u As Integer = LrunUp.Items.Count
            LrunUp.Items.Add(Format(ix, nF1))
            LrunUp.Items(ix).SubItems.Add(w1)

            Dim d As Integer = LrunDown.Items.Count
            LrunDown.Items.Add(Format(ix, nF1))
            LrunDown.Items(ix).SubItems.Add(w1)

            ix = ix + 1
        Next

    End Sub

    Sub LoadSettings()
        ' The Integer 0 is converted to the string "0" when it is assigned to Text.
        Keep2Up.Text = 0
        Keep2Down.Text = 0
        Keep3Up.Text = 0
        Keep3Down.Text = 0

        Keep2tod.Text = 0
        Keep3tod.Text = 0
        KeepRunUp.Text = 0
        KeepRunDown.Text = 0
    End Sub
    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim intColumn As Integer = 1
        Dim col As ColumnHeader = LV.Columns(intColumn)
        Dim Order As SortOrder = SortOrder.Descending
        ' Column 1 is the second column, the one Run fills with "0".
        LV.ListViewItemSorter = New ListViewComparer(intColumn, Order)
        LV.Sort()
    End Sub
End Class
