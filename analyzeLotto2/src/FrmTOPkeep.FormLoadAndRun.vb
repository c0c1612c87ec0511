' Builds and resets the number tables of the keep form. Run fills nine list views with one row per
' number and appends matching zero entries to the parallel arr lists; Run1 lays out the same rows
' one item at a time. AddNum adds an amount to the first matching row of Num. Loading the form
' zeroes the eight Keep text boxes before Timer1 is enabled, and closing it clears CUST_ID.
' SortNum and Sort attach a ListViewComparer and sort a list view, and Run detaches those sorters
' again so rows go in by index.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds Nprice to one amount column of the Num row whose element 0 matches NN: element 1 for
    ''' "บน", 2 for "ล่าง", 3 for "โต๊ด". For example, if Num(4) is {"12", 50, 0, 0}, AddNum("12",
    ''' 20, "บน") leaves Num(4)(1) at 70. An NN with no row, or an Ntype outside the three, leaves
    ''' Num unchanged, and the current value must convert with CDec.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        '--เปรียบเทียบ Array
        For I = 0 To Num.Count - 1

            ' The match is exact string equality after CStr, so "07" and "7" are different numbers
            ' here.
            If CStr(Num(I)(0)) = NN Then
                If Ntype = "บน" Then
                    Num(I)(1) = CDec(Num(I)(1)) + Nprice
                ElseIf Ntype = "ล่าง" Then
                    Num(I)(2) = CDec(Num(I)(2)) + Nprice
                ElseIf Ntype = "โต๊ด" Then
                    Num(I)(3) = CDec(Num(I)(3)) + Nprice
                End If
                ' Leaving on the first match means only one row is ever updated, even if NN
                ' appears more than once in Num.
                Exit For
            End If
        Next
    End Sub

    Private Sub FrmTOPkeep_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close request, including one that a later handler cancels, so CUST_ID is
        ' empty afterwards either way.
        CUST_ID = ""
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The Keep boxes are set to "0" before Timer1 is enabled, so they already hold a value
        ' when it first ticks.
        LoadSettings()

        Timer1.Enabled = True
    End Sub


    Sub Run()

        Lno.Items.Clear()
        L2up.Items.Clear()
        L3up.Items.Clear()
        L2down.Items.Clear()
        L3down.Items.Clear()
        L2tod.Items.Clear()
        L3tod.Items.Clear()
        LrunDown.Items.Clear()
        LrunUp.Items.Clear()
        ' A ListView that still has a sorter sorts as items are added. Clearing the sorters left
        ' by SortNum or Sort keeps insertion order, so item index N stays the row for number N in
        ' every view.
        Lno.ListViewItemSorter = Nothing
        L2up.ListViewItemSorter = Nothing
        L3up.ListViewItemSorter = Nothing
        L2down.ListViewItemSorter = Nothing
        L3down.ListViewItemSorter = Nothing
        L2tod.ListViewItemSorter = Nothing
        L3tod.ListViewItemSorter = Nothing
        LrunDown.ListViewItemSorter = Nothing
        LrunUp.ListViewItemSorter = Nothing

        ' Items are gathered first and each view is filled with one AddRange below rather than
        ' with a thousand separate Adds.
        Dim ItemsLno As New List(Of ListViewItem)
        Dim ItemsL2up As New List(Of ListViewItem)
        Dim ItemsL3up As New List(Of ListViewItem)
        Dim ItemsL2down As New List(Of ListViewItem)
        Dim ItemsL3down As New List(Of ListViewItem)

        Dim ItemsL2Tod As New List(Of ListViewItem)
        Dim ItemsL3Tod As New List(Of ListViewItem)

        Dim ItemsRunUp As New List(Of ListViewItem)
        Dim ItemsRunDown As New List(Of ListViewItem)
        Dim N As Integer = 0
        ' N runs from 0 to 999, giving 1000 rows in Lno and in each three- and two-digit view; Lno
        ' shows N + 1, so its rows read 1 to 1000.
        While N <= 999
            If N <= 99 Then
                ' (อัน)บน()ล่าง()โต๊ด
                Dim item As New ListViewItem(N + 1)

                ' Format with "00" pads only to two digits: 7 gives "07" and 123 gives "123".
                ' Three-digit labels below 100 therefore use "000" to show three digits.
                Dim itemTodL3up As New ListViewItem(Format(N, "000"))
                itemTodL3up.SubItems.Add("*")
                Dim itemTodL3down As New ListViewItem(Format(N, "000"))
                itemTodL3down.SubItems.Add("*")
                Dim itemTodL3tod As New ListViewItem(Format(N, "000"))
                itemTodL3tod.SubItems.Add("*")

                Dim itemTodL2up As New ListViewItem(Format(N, "00"))
                itemTodL2up.SubItems.Add("*")
                Dim itemTodL2down As New ListViewItem(Format(N, "00"))
                itemTodL2down.SubItems.Add("*")
                Dim itemTodL2tod As New ListViewItem(Format(N, "00"))
                itemTodL2tod.SubItems.Add("*")

                ItemsLno.Add(item)

                ItemsL3up.Add(itemTodL3up)
                ItemsL3down.Add(itemTodL3down)
                ItemsL3tod.Add(itemTodL3tod)
                ItemsL2up.Add(itemTodL2up)
                ItemsL2down.Add(itemTodL2down)
                ItemsL2tod.Add(itemTodL2tod)

                ' The two-digit arrays get entries only while N is 0 to 99, so each Run adds 100
                ' zeros to arr2Up, arr2down and arr2tod, 1000 to each arr3 list and 10 to each
                ' arrrun list.
                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)
                arr2Up.Add(0)
                arr2down.Add(0)
                arr2tod.Add(0)
            Else
                Dim item As New ListViewItem(N + 1)
                ' From 100 upward "00" already yields all three digits, for example 456 gives
                ' "456", so the three-digit views need no extra padding here.
                Dim itemTodL3up As New ListViewItem(Format(N, "00"))
                itemTodL3up.SubItems.Add("*")
                Dim itemTodL3down As New ListViewItem(Format(N, "00"))
                itemTodL3down.SubItems.Add("*")
                Dim itemTodL3tod As New ListViewItem(Format(N, "00"))
                itemTodL3tod.SubItems.Add("*")

                ItemsLno.Add(item)
                ItemsL3up.Add(itemTodL3up)
                ItemsL3down.Add(itemTodL3down)
                ItemsL3tod.Add(itemTodL3tod)


                ' The two-digit views still get a row for N from 100 to 999 so they keep the same
                ' row count as Lno. When ไม่แสดงยอดเก็บ0 is True these filler rows are blank;
                ' otherwise they show "**" and "*", always in black.
                If ไม่แสดงยอดเก็บ0 = True Then
                    Dim itemTodL2up As New ListViewItem("")
                    itemTodL2up.SubItems.Add("")
                    itemTodL2up.SubItems(0).ForeColor = Color.Black
                    itemTodL2up.SubItems(1).ForeColor = Color.Black
                    Dim itemTodL2down As New ListViewItem("")
                    itemTodL2down.SubItems.Add("")
                    itemTodL2down.SubItems(0).ForeColor = Color.Black
                    itemTodL2down.SubItems(1).ForeColor = Color.Black
                    Dim itemTodL2tod As New ListViewItem("")
                    itemTodL2tod.SubItems.Add("")
                    itemTodL2tod.SubItems(0).ForeColor = Color.Black
                    itemTodL2tod.SubItems(1).ForeColor = Color.Black

                    ItemsL2up.Add(itemTodL2up)
                    ItemsL2down.Add(itemTodL2down)
                    ItemsL2tod.Add(itemTodL2tod)
                Else
                    Dim itemTodL2up As New ListViewItem("**")
                    itemTodL2up.SubItems.Add("*")
                    itemTodL2up.SubItems(0).ForeColor = Color.Black
                    itemTodL2up.SubItems(1).ForeColor = Color.Black
                    Dim itemTodL2down As New ListViewItem("**")
                    itemTodL2down.SubItems.Add("*")
                    itemTodL2down.SubItems(0).ForeColor = Color.Black
                    itemTodL2down.SubItems(1).ForeColor = Color.Black
                    Dim itemTodL2tod As New ListViewItem("**")
                    itemTodL2tod.SubItems.Add("*")
                    itemTodL2tod.SubItems(0).ForeColor = Color.Black
                    itemTodL2tod.SubItems(1).ForeColor = Color.Black

                    ItemsL2up.Add(itemTodL2up)
                    ItemsL2down.Add(itemTodL2down)
                    ItemsL2tod.Add(itemTodL2tod)
                End If

                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)
            End If
            N += 1
        End While



        N = 0
        ' The running-digit views get exactly ten rows, 0 to 9, with one zero appended per row to
        ' arrrunUp and arrrundown.
        While N <= 9
            Dim item As New ListViewItem(Format(N, "0"))
            item.SubItems.Add("*")

            Dim item2 As New ListViewItem(Format(N, "0"))
            item2.SubItems.Add("*")

            ItemsRunUp.Add(item)

            ItemsRunDown.Add(item2)


            arrrunUp.Add(0)
            arrrundown.Add(0)
            N += 1
        End While


        ' The views are filled only after the loops end, so every view gets its whole row set in a
        ' single call.
        Lno.Items.AddRange(ItemsLno.ToArray)
        L3up.Items.AddRange(ItemsL3up.ToArray)
        L3down.Items.AddRange(ItemsL3down.ToArray)
        L3tod.Items.AddRange(ItemsL3tod.ToArray)

        L2up.Items.AddRange(ItemsL2up.ToArray)
        L2down.Items.AddRange(ItemsL2down.ToArray)
        L2tod.Items.AddRange(ItemsL2tod.ToArray)


        LrunUp.Items.AddRange(ItemsRunUp.ToArray)
        LrunDown.Items.AddRange(ItemsRunDown.ToArray)
    End Sub

    ''' <summary>
    ''' Builds the same rows as Run but adds straight to the views. Items(N) addresses the item just
    ''' added only if each view starts empty and has no sorter, because Run1 clears neither.
    ''' Three-digit labels below 100 use "00" here, so 7 shows "07" rather than the "007" that Run
    ''' gives.
    ''' </summary>
    Sub Run1()
        Dim N As Integer = 0
        While N <= 999
            If N <= 99 Then
                ' (อัน)บน()ล่าง()โต๊ด
                Lno.Items.Add(N + 1)
                L3up.Items.Add(Format(N, "00"))
                L3up.Items(N).SubItems.Add("*")
                L3down.Items.Add(Format(N, "00"))
                L3down.Items(N).SubItems.Add("*")
                L3tod.Items.Add(Format(N, "00"))
                L3tod.Items(N).SubItems.Add("*")
                Dim ca As Integer
                ca = L2up.Items.Count
                L2up.Items.Add(Format(N, "00"))
                L2up.Items(N).SubItems.Add("*")


                ca = L2down.Items.Count
                L2down.Items.Add(Format(N, "00"))
                L2down.Items(N).SubItems.Add("*")

                ca = L2tod.Items.Count
                L2tod.Items.Add(Format(N, "00"))
                L2tod.Items(N).SubItems.Add("*")

                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)
                arr2Up.Add(0)
                arr2down.Add(0)
                arr2tod.Add(0)
            Else
                Lno.Items.Add(N + 1)
                L3up.Items.Add(Format(N, "00"))
                L3up.Items(N).SubItems.Add("*")


                L3down.Items.Add(Format(N, "00"))
                L3down.Items(N).SubItems.Add("*")
                L3tod.Items.Add(Format(N, "00"))
                L3tod.Items(N).SubItems.Add("*")

                ' Same filler rule as in Run: ไม่แสดงยอดเก็บ0 chooses blank two-digit rows or "**"
                ' and "*" rows for N from 100 to 999.
                If ไม่แสดงยอดเก็บ0 = True Then
                    Dim ca As Integer
                    ca = L2up.Items.Count
                    L2up.Items.Add("")
                    L2up.Items(N).SubItems.Add("")
                    L2up.Items(N).SubItems(0).ForeColor = Color.Black
                    L2up.Items(N).SubItems(1).ForeColor = Color.Black


                    ca = L2down.Items.Count
                    L2down.Items.Add("")
                    L2down.Items(N).SubItems.Add("")
                    L2down.Items(N).SubItems(0).ForeColor = Color.Black
                    L2down.Items(N).SubItems(1).ForeColor = Color.Black

                    ca = L2tod.Items.Count
                    L2tod.Items.Add("")
                    L2tod.Items(N).SubItems.Add("")
                    L2tod.Items(N).SubItems(0).ForeColor = Color.Black
                    L2tod.Items(N).SubItems(1).ForeColor = Color.Black
                Else
                    Dim ca As Integer
                    ca = L2up.Items.Count
                    L2up.Items.Add("**")
                    L2up.Items(N).SubItems.Add("*")
                    L2up.Items(N).SubItems(0).ForeColor = Color.Black
                    L2up.Items(N).SubItems(1).ForeColor = Color.Black


                    ca = L2down.Items.Count
                    L2down.Items.Add("**")
                    L2down.Items(N).SubItems.Add("*")
                    L2down.Items(N).SubItems(0).ForeColor = Color.Black
                    L2down.Items(N).SubItems(1).ForeColor = Color.Black

                    ca = L2tod.Items.Count
                    L2tod.Items.Add("**")
                    L2tod.Items(N).SubItems.Add("*")
                    L2tod.Items(N).SubItems(0).ForeColor = Color.Black
                    L2tod.Items(N).SubItems(1).ForeColor = Color.Black

                End If

                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)
            End If
            N += 1
        End While

        N = 0
        ' As in Run, ten running-digit rows 0 to 9 are added, each with a zero in arrrunUp and
        ' arrrundown.
        While N <= 9

            Dim ca As Integer
            ca = LrunUp.Items.Count
            LrunUp.Items.Add(Format(N, "0"))
            LrunUp.Items(N).SubItems.Add("*")


            ca = LrunDown.Items.Count
            LrunDown.Items.Add(Format(N, "0"))
            LrunDown.Items(N).SubItems.Add("*")

            arrrunUp.Add(0)
            arrrundown.Add(0)
            N += 1
        End While

    End Sub

    ''' <summary>
    ''' Each Keep box gets the Integer 0, which becomes the text "0" on assignment; all eight are
    ''' reset.
    ''' </summary>
    Public Sub LoadSettings()

        Keep2Up.Text = 0
        Keep2Down.Text = 0

        Keep3Up.Text = 0
        Keep3Down.Text = 0

        Keep2tod.Text = 0
        Keep3tod.Text = 0

        KeepRunUp.Text = 0
        KeepRunDown.Text = 0


    End Sub

    ''' <summary>
    ''' Sorts LV ascending on column 0, the number label, using ListViewComparer. The comparer stays
    ''' attached, so the view keeps sorting as items are added until Run clears it.
    ''' </summary>
    Sub SortNum(ByVal LV As ListViewEx)
        Dim sortKey As Integer = 0
        'order, ascending or descending.
        Dim NewSortOrder As SortOrder = Windows.Forms.SortOrder.Ascending
        Dim ch As ColumnHeader = LV.Columns(sortKey)
        LV.ListViewItemSorter = New ListViewComparer(sortKey, NewSortOrder)
        LV.Sort()
    End Sub

    ''' <summary>
    ''' Sorts LV descending on column 1, the sub-item next to each number that starts out as "*". As
    ''' with SortNum, the comparer stays on the view until Run removes it.
    ''' </summary>
    Sub Sort(ByVal LV As ListViewEx)
        Dim sortKey As Integer = 1
        'order, ascending or descending.
        Dim NewSortOrder As SortOrder = Windows.Forms.SortOrder.Descending
        Dim ch As ColumnHeader = LV.Columns(sortKey)
        LV.ListViewItemSorter = New ListViewComparer(sortKey, NewSortOrder)
        LV.Sort()
    End Sub

End Class
