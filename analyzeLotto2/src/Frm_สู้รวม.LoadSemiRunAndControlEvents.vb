' Adds prices from BOOKTARANG rows into the run-up and run-down lists, re-orders the result lists
' when the combo box changes, sorts the kept-number lists by a chosen column, and closes the form
' with or without copying the kept lists out. The two load routines write status text to PanelEx1
' and add into items that already exist, so each run list must already hold an item at every digit
' index before they run. The confirm click refuses to act while PanelEx1 is visible, then
' snapshots four KEEP lists into arrays and sets IS_OK True; the escape click sets IS_OK False.
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LOAD_SEMI_RunUp()
        PanelEx1.Text = "กำลังโหลดเชิงรูด(บน)"
        Dim ds As DataSet = data_local
        For i As Integer = 0 To ds.Tables("BOOKTARANG").Rows.Count - 1
            Dim CX As String = ds.Tables("BOOKTARANG").Rows(i)("two")
            Dim StrSpace As String = ""
            Dim price As Decimal = 0, ratio As Decimal = 0
            ' A blank price cell leaves price at 0, so the row adds nothing instead of failing in
            ' CDec.
            If ds.Tables("BOOKTARANG").Rows(i)("price").ToString <> "" Then
                price = CDec(ds.Tables("BOOKTARANG").Rows(i)("price"))
            End If
            ' Only rows whose "two" value is a single character and whose typepay equals the
            ' literal in the ElseIf reach the Else branch; the first two branches skip every other
            ' row.
            If ds.Tables("BOOKTARANG").Rows(i)("two").ToString.Length <> 1 Then


            ElseIf ds.Tables("BOOKTARANG").Rows(i)("typepay").ToString <> "ไม่รับจริง" Then
            Else
                If IsNumeric(CX) Then
                    ' The digit is used as the item index, so "7" updates item 7; with price 50
                    ' and a current text of "100", the text becomes "150". The existing text must
                    ' parse as a decimal or CDec throws.
                    Me.LrunUp.Items.Item(CInt(CX)).SubItems(1).Text = CDec(LrunUp.Items.Item(CInt(CX)).SubItems(1).Text) + (price)
                End If
            End If

        Next
        ' Sorting runs once, after all rows are added, so the order reflects the final totals.
        Me.Sort(LrunUp)
    End Sub
    Sub LOAD_SEMI_RunDown()
        PanelEx1.Text = "กำลังโหลดเชิงรูด(ล่าง)"

        Dim ds As DataSet = data_local
        For i As Integer = 0 To ds.Tables("BOOKTARANG").Rows.Count - 1
            Dim CX As String = ds.Tables("BOOKTARANG").Rows(i)("two")
            Dim StrSpace As String = ""
            Dim price As Decimal = 0, ratio As Decimal = 0
            If ds.Tables("BOOKTARANG").Rows(i)("price").ToString <> "" Then
                price = CDec(ds.Tables("BOOKTARANG").Rows(i)("price"))
            End If
            If ds.Tables("BOOKTARANG").Rows(i)("two").ToString.Length <> 1 Then


            ElseIf ds.Tables("BOOKTARANG").Rows(i)("typepay").ToString <> "จริง" Then
            Else
                If IsNumeric(CX) Then
                    ' A numeric but non-digit value cannot reach here, because the length check
                    ' allows only one character.
                    Me.LrunDown.Items.Item(CInt(CX)).SubItems(1).Text = CDec(LrunDown.Items.Item(CInt(CX)).SubItems(1).Text) + (price)
                End If
            End If

        Next
        Me.Sort(LrunDown)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The IS_LOADed check keeps the selection event from re-sorting lists that are not yet
        ' filled.
        If IS_LOADed = True Then


            ' Index 0 applies SortNUM to all eight result lists; any other index applies Sort to
            ' the same eight.
            If ComboBox1.SelectedIndex = 0 Then

                SortNUM(L2up)
                SortNUM(L3up)
                SortNUM(L2down)
                SortNUM(L3down)
                SortNUM(L2tod)
                SortNUM(L3tod)
                SortNUM(LrunUp)
                SortNUM(LrunDown)

            Else

                Sort(L2up)
                Sort(L3up)
                Sort(L2down)
                Sort(L3down)
                Sort(L2tod)
                Sort(L3tod)
                Sort(LrunUp)
                Sort(LrunDown)

            End If
        End If
    End Sub

    Private Sub TextBoxXF1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxXF1.MouseClick
        ' PanelEx1 is visible while loading is in progress, so confirming is blocked until it
        ' finishes.
        If PanelEx1.Visible = True Then
            MessageBox.Show("กำลังประมวลผล กรุณารอประมาณ 1 นาที", "เตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Clearing first means repeated confirms replace the arrays instead of appending duplicate
        ' entries.
        arr3UPkeep.Clear()
        arr2UPkeep.Clear()
        arr2TODkeep.Clear()
        arr3TODkeep.Clear()
        For i As Integer = 0 To L3up_KEEP.Items.Count - 1
            ' Each entry keeps only column 0 and column 2 text of the row, as strings; column 1 is
            ' not copied.
            Dim arr As Object() = {L3up_KEEP.Items(i).SubItems(0).Text, L3up_KEEP.Items(i).SubItems(2).Text}
            arr3UPkeep.Add(arr)
        Next
        For i As Integer = 0 To L2UP_KEEP.Items.Count - 1
            Dim arr As Object() = {L2UP_KEEP.Items(i).SubItems(0).Text, L2UP_KEEP.Items(i).SubItems(2).Text}
            arr2UPkeep.Add(arr)
        Next
        For i As Integer = 0 To L3tod_KEEP.Items.Count - 1
            Dim arr As Object() = {L3tod_KEEP.Items(i).SubItems(0).Text, L3tod_KEEP.Items(i).SubItems(2).Text}
            arr3TODkeep.Add(arr)
        Next
        For i As Integer = 0 To L2TOD_KEEP.Items.Count - 1
            Dim arr As Object() = {L2TOD_KEEP.Items(i).SubItems(0).Text, L2TOD_KEEP.Items(i).SubItems(2).Text}
            arr2TODkeep.Add(arr)
        Next

        ' IS_OK True marks the confirm path; TextBoxESC sets it False before closing the same way.
        IS_OK = True
        Me.Close()

    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxXF1.TextChanged

    End Sub

    ''' <summary>
    ''' Each button sorts three keep lists by one column: 0 here, 1 and 2 in ButtonX3 and ButtonX4.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SORT_NUM_3UP(0)
        SORT_NUM_3tod(0)
        SORT_NUM_2UP(0)
    End Sub
    Sub SORT_NUM_3UP(ByVal cl As Integer)
        Dim header As ColumnHeader = L3up_KEEP.Columns.Item(cl)
        Dim sortDir As SortOrder
        ' Column 0 sorts ascending and any other column sorts descending; the other two sort
        ' routines use the same rule.
        If cl = 0 Then
            sortDir = SortOrder.Ascending
        Else
            sortDir = SortOrder.Descending
        End If
        L3up_KEEP.ListViewItemSorter = New ListViewComparer(cl, sortDir)
        L3up_KEEP.Sort()
    End Sub
    Sub SORT_NUM_3tod(ByVal cl As Integer)
        Dim header As ColumnHeader = Me.L3tod_KEEP.Columns.Item(cl)
        Dim sortDir As SortOrder
        If cl = 0 Then
            sortDir = SortOrder.Ascending
        Else
            sortDir = SortOrder.Descending
        End If
        L3tod_KEEP.ListViewItemSorter = New ListViewComparer(cl, sortDir)
        L3tod_KEEP.Sort()
    End Sub
    Sub SORT_NUM_2UP(ByVal cl As Integer)
        Dim header As ColumnHeader = Me.L2UP_KEEP.Columns.Item(cl)
        Dim sortDir As SortOrder
        If cl = 0 Then
            sortDir = SortOrder.Ascending
        Else
            sortDir = SortOrder.Descending
        End If
        L2UP_KEEP.ListViewItemSorter = New ListViewComparer(cl, sortDir)
        L2UP_KEEP.Sort()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub

    Private Sub TextBoxESC_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxESC.MouseClick
        IS_OK = False
        Me.Close()
    End Sub

    Private Sub TextBoxESC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxESC.TextChanged

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        SORT_NUM_3UP(1)
        SORT_NUM_3tod(1)
        SORT_NUM_2UP(1)
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SORT_NUM_3UP(2)
        SORT_NUM_3tod(2)
        SORT_NUM_2UP(2)
    End Sub

End Class
