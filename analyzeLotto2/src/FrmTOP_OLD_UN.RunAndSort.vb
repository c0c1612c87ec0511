' Fills a set of ListView controls with every two-digit and three-digit number plus a ten-row run
' list, then reorders any one list on request. Run rebuilds all lists from scratch and gives each
' row a second column taken from dbNum1. Sort and SortNUM then attach a comparer to a single list
' and sort it. Run clears each control's sorter before adding rows, so the rows stay in counting
' order until one of the sort methods sets a new comparer.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Run only reads this field, so whatever it holds at call time becomes the second column of
    ''' every row it creates.
    ''' </summary>
    Dim dbNum1 As String

    Public Sub Run()
        Lno.Items.Clear()
        L2up.Items.Clear()
        L3up.Items.Clear()
        L2down.Items.Clear()
        L3down.Items.Clear()
        L2tod.Items.Clear()
        L3tod.Items.Clear()
        LrunDown.Items.Clear()
        LrunUp.Items.Clear()

        ' Removing the sorters keeps AddRange from reordering rows as they are added, so each list
        ' starts in plain counting order.
        Lno.ListViewItemSorter = Nothing
        L2up.ListViewItemSorter = Nothing
        L3up.ListViewItemSorter = Nothing
        L2down.ListViewItemSorter = Nothing
        L3down.ListViewItemSorter = Nothing
        L2tod.ListViewItemSorter = Nothing
        L3tod.ListViewItemSorter = Nothing
        LrunDown.ListViewItemSorter = Nothing
        LrunUp.ListViewItemSorter = Nothing

        Dim Lnom As New List(Of ListViewItem)
        Dim ListL2U As New List(Of ListViewItem)
        Dim ListL3U As New List(Of ListViewItem)
        Dim ListL3D As New List(Of ListViewItem)
        Dim ListL3T As New List(Of ListViewItem)
        Dim ListL2D As New List(Of ListViewItem)
        Dim ListL2T As New List(Of ListViewItem)

        ' One pass over 0 to 999 feeds both the 100-row two-digit lists and the 1000-row
        ' three-digit lists.
        Dim i As Integer = 0
        Do While i <= 999
            If i <= 99 Then
                Dim Lno As ListViewItem
                ' Row numbers start at 1, so i = 7 shows as "8" and the list ends at "1000".
                Lno = New ListViewItem(CStr(i + 1))

                Dim LL2D As ListViewItem
                ' For i = 7 the two-digit lists show "07", while the three-digit lists below show
                ' "007".
                LL2D = New ListViewItem(Format(i, "00"))
                LL2D.SubItems.Add(dbNum1)
                Dim Lpic2D As ListViewItem
                Lpic2D = New ListViewItem(Format(i, "00"))
                Lpic2D.SubItems.Add(dbNum1)

                Dim Lpic3DU As ListViewItem
                Lpic3DU = New ListViewItem(Format(i, "000"))
                Lpic3DU.SubItems.Add(dbNum1)
                Dim Lpic3DD As ListViewItem
                Lpic3DD = New ListViewItem(Format(i, "000"))
                Lpic3DD.SubItems.Add(dbNum1)
                Dim Lpic3DT As ListViewItem
                Lpic3DT = New ListViewItem(Format(i, "000"))
                Lpic3DT.SubItems.Add(dbNum1)

                Dim LL2U As ListViewItem
                LL2U = New ListViewItem(Format(i, "00"))
                LL2U.SubItems.Add(dbNum1)

                Lnom.Add(Lno)

                ListL3U.Add(Lpic3DU)
                ListL3D.Add(Lpic3DD)
                ListL3T.Add(Lpic3DT)

                ListL2U.Add(Lpic2D)
                ListL2D.Add(LL2D)
                ListL2T.Add(LL2U)
            Else
                Dim Lno As ListViewItem
                Lno = New ListViewItem(CStr(i + 1))
                Dim Lpic2DD As ListViewItem
                Lpic2DD = New ListViewItem(Format(i, "00"))
                Lpic2DD.SubItems.Add(dbNum1)

                Dim Lpic3DDD As ListViewItem
                Lpic3DDD = New ListViewItem(Format(i, "00"))
                Lpic3DDD.SubItems.Add(dbNum1)

                Dim Lpic3DUUU As ListViewItem
                Lpic3DUUU = New ListViewItem(Format(i, "00"))
                Lpic3DUUU.SubItems.Add(dbNum1)

                Lnom.Add(Lno)

                ListL3U.Add(Lpic2DD)
                ListL3D.Add(Lpic3DDD)
                ListL3T.Add(Lpic3DUUU)
            End If

            i += 1
        Loop

        Dim iL As Integer = 0
        Dim Lall2 As New List(Of ListViewItem)
        Dim Lall As New List(Of ListViewItem)
        ' LrunUp and LrunDown each get ten rows, "00" through "09".
        Do While iL <= 9
            Dim Lnoa, Lnoaa As ListViewItem
            Lnoa = New ListViewItem(Format(iL, "00"))
            Lnoa.SubItems.Add(dbNum1)

            Lnoaa = New ListViewItem(Format(iL, "00"))
            Lnoaa.SubItems.Add(dbNum1)
            Lall2.Add(Lnoa)
            Lall.Add(Lnoaa)
            iL += 1
        Loop

        ' Each control receives all its rows in a single AddRange call rather than one row at a
        ' time.
        Lno.Items.AddRange(Lnom.ToArray)
        L3up.Items.AddRange(ListL3U.ToArray)
        L3down.Items.AddRange(ListL3D.ToArray)
        L3tod.Items.AddRange(ListL3T.ToArray)
        L2up.Items.AddRange(ListL2U.ToArray)
        L2down.Items.AddRange(ListL2D.ToArray)
        L2tod.Items.AddRange(ListL2T.ToArray)
        LrunUp.Items.AddRange(Lall2.ToArray)
        LrunDown.Items.AddRange(Lall.ToArray)

    End Sub

    ''' <summary>
    ''' A ComboBox1 selection of 0 sorts by the first column ascending. Any other value, including
    ''' -1 for no selection, sorts by the second column descending. When the second column is
    ''' chosen, LV must have at least two columns, because LV.Columns(colIndex) is read first.
    ''' </summary>
    Public Sub Sort(ByVal LV As ListView)
        Dim colIndex As Integer = 1
        If ComboBox1.SelectedIndex = 0 Then
            colIndex = 0
        End If

        Dim Clmn As ColumnHeader = LV.Columns(colIndex)
        Dim Srt_Order As SortOrder = SortOrder.Descending
        If ComboBox1.SelectedIndex = 0 Then
            Srt_Order = SortOrder.Ascending
        End If

        ' The new comparer replaces any earlier one and stays on the control after LV.Sort applies
        ' it.
        LV.ListViewItemSorter = New ListViewComparer(colIndex, Srt_Order)
        'do the actual sorting
        LV.Sort()
    End Sub

    ''' <summary>
    ''' Always sorts by the first column ascending, whatever ComboBox1 shows.
    ''' </summary>
    Public Sub SortNUM(ByVal LV As ListView)
        Dim colIndex As Integer = 0
        Dim Clmn As ColumnHeader = LV.Columns(colIndex)
        Dim Srt_Order As SortOrder = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(colIndex, Srt_Order)
        'do the actual sorting
        LV.Sort()
    End Sub

End Class
