' Adds up bet prices per number into the run lists and controls sorting, cross-highlighting and
' closing of this form. LOAD_SEMI_RunUp and LOAD_SEMI_RunDown read table1 of
' LottoModule.data_local, add each usable row's Price into column 1 of the LrunUp or LrunDown item
' whose index is the row's Bnumber, then sort that list. ComboBox1 switches eight lists between
' SortNUM and Sort once IS_LOADed is set. Selecting a row in L3up_KEEP highlights related rows in
' L2UP_KEEP and L3tod_KEEP, and the two buttons close the form with IS_OK telling the caller which
' one was used.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub LOAD_SEMI_RunUp()
        ' PanelEx1's caption reports progress, and B_F1 reads the same panel to decide whether
        ' closing is allowed.
        PanelEx1.Text = "กำลังคำนวณประมาณการ RunUp"

        With LottoModule.data_local
            For I = 0 To .Tables("table1").Rows.Count - 1
                Dim bnumber As String = .Tables("table1").Rows(I)("Bnumber")
                Dim mstring As String = ""
                Dim mcheckprice As Decimal = 0
                Dim SBET As Decimal = 0

                ' A Price that prints as an empty string leaves mcheckprice at 0, so that row adds
                ' nothing to the total.
                If .Tables("table1").Rows(I)("Price").ToString <> "" Then
                    mcheckprice = .Tables("table1").Rows(I)("Price")
                End If

                ' Rows whose Bnumber is a single character never reach the run lists.
                If .Tables("table1").Rows(I)("Bnumber").ToString.Length = 1 Then
                    '1 หลัก
                    Continue For
                Else
                    If .Tables("table1").Rows(I)("name").ToString = "กลับ" Then Continue For
                    If IsNumeric(bnumber) = True Then
                        ' Bnumber picks the list item by index, so "05" and "5" both reach item 5.
                        ' For example, with Price 50 and the item showing "30", column 1 becomes
                        ' 80. A non-numeric cell text makes CDec throw.
                        Me.LrunUp.Items(CInt(bnumber)).SubItems(1).Text = CDec(Me.LrunUp.Items(CInt(bnumber)).SubItems(1).Text) + mcheckprice
                    End If
                End If
            Next
        End With

        ' Sorting runs only after every row has been added, so the order reflects final totals.
        Sort(Me.LrunUp)
    End Sub

    Public Sub LOAD_SEMI_RunDown()
        PanelEx1.Text = "กำลังคำนวณประมาณการ RunDown"


        With LottoModule.data_local
            For I = 0 To .Tables("table1").Rows.Count - 1
                Dim bnumber As String = .Tables("table1").Rows(I)("Bnumber")
                Dim mstring As String = ""
                Dim mcheckprice As Decimal = 0
                Dim SBET As Decimal = 0

                If .Tables("table1").Rows(I)("Price").ToString <> "" Then
                    mcheckprice = .Tables("table1").Rows(I)("Price")
                End If

                If .Tables("table1").Rows(I)("Bnumber").ToString.Length = 1 Then
                    '1 หลัก
                    Continue For
                Else
                    If .Tables("table1").Rows(I)("name").ToString = "กลับ" Then Continue For
                    If IsNumeric(bnumber) = True Then
                        ' Same accumulation as LOAD_SEMI_RunUp, applied to LrunDown.
                        Me.LrunDown.Items(CInt(bnumber)).SubItems(1).Text = CDec(Me.LrunDown.Items(CInt(bnumber)).SubItems(1).Text) + mcheckprice
                    End If
                End If
            Next
        End With

        Sort(Me.LrunDown)
    End Sub
    '//////////////////////////////--> runup ที่ดูยอด

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Without this guard, sorting would run while the lists are still being filled during
        ' load.
        If Me.IS_LOADed = True Then
            ' Index 0 applies SortNUM to all eight lists; any other index applies Sort.
            If Me.ComboBox1.SelectedIndex = 0 Then

                SortNUM(Me.L2up)
                SortNUM(Me.L3up)
                SortNUM(Me.L2down)
                SortNUM(Me.L3down)
                SortNUM(Me.L2tod)
                SortNUM(Me.L3tod)
                SortNUM(Me.LrunUp)
                SortNUM(Me.LrunDown)
            Else

                Sort(Me.L2up)
                Sort(Me.L3up)
                Sort(Me.L2down)
                Sort(Me.L3down)
                Sort(Me.L2tod)
                Sort(Me.L3tod)
                Sort(Me.LrunUp)
                Sort(Me.LrunDown)
            End If
        End If
    End Sub


    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_F2.Click
        ' Column 0 is passed, so each of the three lists sorts ascending by its first column.
        SORT_NUM_3UP(0)
        SORT_NUM_3tod(0)
        SORT_NUM_2UP(0)
    End Sub
    Public Sub SORT_NUM_3UP(ByVal cl As Integer)
        ' cl must be a valid column index, or Columns(cl) throws before any sorting happens.
        Dim Colind As ColumnHeader = L3up_KEEP.Columns(cl)
        Dim Ordr As SortOrder
        ' Only column 0 sorts ascending; for example, cl = 1 gives a descending sort.
        If cl = 0 Then Ordr = SortOrder.Ascending Else Ordr = SortOrder.Descending
        Dim itemComparer As ListViewComparer
        itemComparer = New ListViewComparer(cl, Ordr)
        L3up_KEEP.ListViewItemSorter = itemComparer
        L3up_KEEP.Sort()
    End Sub
    Public Sub SORT_NUM_3tod(ByVal cl As Integer)
        Dim Colind As ColumnHeader = L3tod_KEEP.Columns(cl)
        Dim Ordr As SortOrder
        If cl = 0 Then Ordr = SortOrder.Ascending Else Ordr = SortOrder.Descending
        Dim itemComparer As ListViewComparer
        itemComparer = New ListViewComparer(cl, Ordr)
        L3tod_KEEP.ListViewItemSorter = itemComparer
        L3tod_KEEP.Sort()
    End Sub
    Public Sub SORT_NUM_2UP(ByVal cl As Integer)
        Dim Colind As ColumnHeader = L2UP_KEEP.Columns(cl)
        Dim Ordr As SortOrder
        If cl = 0 Then Ordr = SortOrder.Ascending Else Ordr = SortOrder.Descending
        Dim itemComparer As ListViewComparer
        itemComparer = New ListViewComparer(cl, Ordr)
        L2UP_KEEP.ListViewItemSorter = itemComparer
        L2UP_KEEP.Sort()
    End Sub

    Private Sub TextBoxESC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub L3up_KEEP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3up_KEEP.SelectedIndexChanged
        ' Clears highlights from the previous selection before marking new matches.
        For I = 0 To L3tod_KEEP.Items.Count - 1
            L3tod_KEEP.Items(I).BackColor = Color.Empty
        Next
        For I = 0 To L2UP_KEEP.Items.Count - 1
            L2UP_KEEP.Items(I).BackColor = Color.Empty
        Next

        Try
            For I = 0 To L2UP_KEEP.Items.Count - 1

                ' Substring(1, 2) drops the first character, so "583" looks for "83".
                ' SelectedIndexChanged also fires when the selection is cleared; SelectedItems(0)
                ' then throws and the Catch ends the search with nothing highlighted.
                Dim LL2 As String = L3up_KEEP.SelectedItems(0).SubItems(0).Text.Substring(1, 2)
                If L2UP_KEEP.Items(I).SubItems(0).Text = LL2 Then
                    L2UP_KEEP.EnsureVisible(I)
                    ' Exit For stops at the first match, so at most one row is highlighted.
                    L2UP_KEEP.Items(I).BackColor = Color.LightPink : Exit For
                End If
            Next
        Catch ex As Exception

        End Try

        Try
            For I = 0 To L3tod_KEEP.Items.Count - 1
                ' A row matches only if its first column equals exactly the text SortString
                ' returns for the selected number.
                Dim r As String = SortString(L3up_KEEP.SelectedItems(0).SubItems(0).Text)
                If L3tod_KEEP.Items(I).SubItems(0).Text = r Then
                    L3tod_KEEP.EnsureVisible(I)
                    L3tod_KEEP.Items(I).BackColor = Color.LightPink : Exit For
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub L2UP_KEEP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2UP_KEEP.SelectedIndexChanged

    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_F1.Click
        ' Closing is refused while PanelEx1 is visible, unless its caption is the one fixed
        ' message checked here.
        If Me.PanelEx1.Visible = True And Me.PanelEx1.Text <> "มันน้อยดี..อย่าโลภ" Then
            MessageBox.Show("กำลัง...คำนวณประมาณการณ์ยอด(1) รอจนเสร็จก่อน", "หัวหน้า คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        End If
        ' IS_OK set to True tells the code that opened the form to accept the result.
        IS_OK = True
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ESC.Click

        ' The escape button always closes without accepting, even while a calculation caption is
        ' showing.
        IS_OK = False
        Me.Close()
    End Sub
End Class
