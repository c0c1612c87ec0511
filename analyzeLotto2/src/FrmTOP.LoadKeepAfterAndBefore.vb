' Adjusts the count column (sub-item 1) of eight list views using joined rows of keep data.
' LoadKEEP_AFTER adds each row's lotto_count to the item at index last_KEEP in the list chosen by
' lotto_set. LoadKEEP_BEFORE subtracts the same amounts and then re-sorts all eight lists. Both
' exit at once when CheckBox1 is unchecked, and each raises a form-level field (KEEP_ID3 or
' KEEP_ID2) to the largest KEEP_ID it reads. load_load_keep2 refills data_local's DataKEEP2 table
' from lotto_keep, and BginEditALL and EndEditALL bracket bulk edits of the eight lists.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadKEEP_AFTER()
        If CheckBox1.Checked = False Then Exit Sub
        ' The join keeps only lotto_after1 rows whose set_name has a keep_lotto row. Descending
        ' KEEP_ID order does not change the totals, because each row only adds to one cell.
        Dim x_repeat As DataSet = connect("SELECT `lotto_after1`.*,KEEP_ID,lotto_set FROM lotto_after1,keep_lotto WHERE lotto_after1.set_name = keep_lotto.`set_name` ORDER BY KEEP_ID DESC,last_KEEP,COUNT DESC")
        Dim intKEEP As Integer

        ' Every row's last_KEEP is used directly as an item index, so it must name an existing
        ' item in the target list, or the indexer throws.
        For intKEEP = 0 To x_repeat.Tables(0).Rows.Count - 1

            ' This method only ever raises KEEP_ID3 and never resets it, so it holds the largest
            ' KEEP_ID seen across calls.
            KEEP_ID3 = Math.Max(KEEP_ID3, CInt(x_repeat.Tables(0).Rows(intKEEP)("KEEP_ID")))

            ' lotto_set picks the list: CN2 to L2up, CN3 to L3up, CL2 to L2down, CL3 to L3down,
            ' LR2P to L2tod, LR3P to L3tod, LRK to LrunUp and VRK to LrunDown. Any other value
            ' leaves every list unchanged.
            If x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CN2" Then
                ' The cell text is parsed as Decimal, increased and written back as text. For
                ' example, if item 5 shows "12" and the row has last_KEEP 5 and lotto_count 3, the
                ' cell becomes "15".
                L2up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CN3" Then
                L3up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CL2" Then
                L2down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CL3" Then
                L3down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LR2P" Then
                L2tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LR3P" Then
                L3tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LRK" Then
                LrunUp.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "VRK" Then
                LrunDown.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) + CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            End If
        Next

    End Sub


    ''' <summary>
    ''' Runs the same query and mapping as LoadKEEP_AFTER but subtracts. If the tables are unchanged
    ''' between the two calls, this undoes the earlier additions cell by cell.
    ''' </summary>
    Public Sub LoadKEEP_BEFORE()
        If CheckBox1.Checked = False Then Exit Sub
        Dim x_repeat As DataSet = connect("SELECT `lotto_after1`.*,KEEP_ID,lotto_set FROM lotto_after1,keep_lotto WHERE lotto_after1.set_name = keep_lotto.`set_name` ORDER BY KEEP_ID,last_KEEP,COUNT DESC")
        Dim intKEEP As Integer

        For intKEEP = 0 To x_repeat.Tables(0).Rows.Count - 1

            ' KEEP_ID2 is tracked separately from KEEP_ID3, and this method also only ever raises
            ' it.
            KEEP_ID2 = Math.Max(KEEP_ID2, CInt(x_repeat.Tables(0).Rows(intKEEP)("KEEP_ID")))

            If x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CN2" Then
                ' For example, a cell showing "15" with lotto_count 3 becomes "12". Nothing stops
                ' a cell from going below zero.
                L2up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CN3" Then
                L3up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CL2" Then
                L2down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "CL3" Then
                L3down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LR2P" Then
                L2tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L2tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LR3P" Then
                L3tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "LRK" Then
                LrunUp.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            ElseIf x_repeat.Tables(0).Rows(intKEEP)("lotto_set") = "VRK" Then
                LrunDown.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(x_repeat.Tables(0).Rows(intKEEP)("last_KEEP"))).SubItems(1).Text) - CDec(x_repeat.Tables(0).Rows(intKEEP)("lotto_count")))
            End If
        Next
        ' Re-sorting happens only here, after the subtraction, and not in LoadKEEP_AFTER.
        ' Selection index 0 chooses SortNUM, and any other index chooses Sort.
        If ComboBox1.SelectedIndex = 0 Then
            Call SortNUM(L2up)
            Call SortNUM(L3up)
            Call SortNUM(L2down)
            Call SortNUM(L3down)
            Call SortNUM(L2tod)
            Call SortNUM(L3tod)
            Call SortNUM(LrunUp)
            Call SortNUM(LrunDown)
        Else
            Call Sort(L2up)
            Call Sort(L3up)
            Call Sort(L2down)
            Call Sort(L3down)
            Call Sort(L2tod)
            Call Sort(L3tod)
            Call Sort(LrunUp)
            Call Sort(LrunDown)
        End If

    End Sub

    ''' <summary>
    ''' Clears DataKEEP2 first, so calling this again replaces the rows instead of appending
    ''' duplicates.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim x_repeat As DataSet = connect("SELECT * FROM `lotto_keep`")
        Dim intKEEP As Integer
        For intKEEP = 0 To x_repeat.Tables(0).Rows.Count - 1
            ' Copies DATE_KEEP, TIME and lotto_keep in that column order, each converted with
            ' CStr, into one new DataKEEP2 row per source row.
            LottoModule.data_local.DataKEEP2.AddDataKEEP2Row( _
                                            CStr(x_repeat.Tables(0).Rows(intKEEP)("DATE_KEEP")), _
                                            CStr(x_repeat.Tables(0).Rows(intKEEP)("TIME")), _
                                            CStr(x_repeat.Tables(0).Rows(intKEEP)("lotto_keep")))
        Next

    End Sub

    ''' <summary>
    ''' BeginUpdate stops each list view from repainting until its matching EndUpdate. Every call
    ''' here must be followed by EndEditALL, or the lists stay frozen.
    ''' </summary>
    Sub BginEditALL()
        Me.L2up.BeginUpdate()
        Me.L3up.BeginUpdate()
        Me.L2down.BeginUpdate()
        Me.L3down.BeginUpdate()
        Me.L2tod.BeginUpdate()
        Me.L3tod.BeginUpdate()
        Me.LrunDown.BeginUpdate()
        Me.LrunUp.BeginUpdate()
    End Sub

    ''' <summary>
    ''' Ends updates on the same eight lists that BginEditALL began, so the lists repaint once with
    ''' all pending changes.
    ''' </summary>
    Sub EndEditALL()
        Me.L2up.EndUpdate()
        Me.L3up.EndUpdate()
        Me.L2down.EndUpdate()
        Me.L3down.EndUpdate()
        Me.L2tod.EndUpdate()
        Me.L3tod.EndUpdate()
        Me.LrunDown.EndUpdate()
        Me.LrunUp.EndUpdate()
    End Sub

    ''' <summary>
    ''' Shared by Keep2Up and TextBoxX3. Right and Enter both move focus forward to Keep3Up, Left
    ''' moves back to KeepRunDown, and any other key is ignored.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown, TextBoxX3.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep3Up.Focus()
        End If
    End Sub

End Class
