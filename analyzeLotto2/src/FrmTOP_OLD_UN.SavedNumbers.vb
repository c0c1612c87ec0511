' Saved-number rows in eight list views are highlighted in orange, and rows left unhighlighted can
' then be pruned. loadUn reads the `user_logic_saveno` rows and picks the list from each row's
' logic key. Each row's "no" value is the item index that gets painted orange. delnoUn then
' removes every item whose first subitem is not orange, so it must run after the marking, or it
' empties every list. load_load_keep2 refills the local DataKEEP2 table from
' `user_setup_combination`. BginEditALL and EndEditALL bracket bulk list changes.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub delnoUn()
        ' N counts the items removed so far in the current list. Each Remove shifts later items
        ' left by one, so i - N is where the item that started at index i now sits. Example: with
        ' items A, B, C and A unmarked, i = 0 removes A and sets N to 1, then i = 1 reads index 0,
        ' which is now B.
        Dim N As Integer = 0
        ' The upper bound is fixed when the loop starts, which is why the index is shifted by N
        ' instead of shrinking the loop.
        For i As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L2up.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        ' N is reset because each list tracks its own removals.
        N = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L3up.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L2down.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L3down.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L2tod.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                L3tod.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                LrunUp.Items(i - N).Remove()
                N = N + 1
            End If
        Next
        N = 0
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i - N).SubItems(0).ForeColor <> Color.Orange Then
                LrunDown.Items(i - N).Remove()
                N = N + 1
            End If
        Next
    End Sub

    '함수명. 로또 데이타 조회 및 대입
    Sub loadUn()
        Dim N1 As DataSet = connect("SELECT * FROM `user_logic_saveno`")
        ' Each row's "no" value must be a valid item index in the chosen list. A row whose logic
        ' key matches none of the branches is skipped.
        For i As Integer = 0 To N1.Tables(0).Rows.Count - 1
            If N1.Tables(0).Rows(i)("logic") = "UP2" Then
                ' Both the first and second subitems are coloured, but delnoUn tests only the
                ' first subitem.
                L2up.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L2up.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "UP3" Then
                L3up.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L3up.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "DOWN2" Then
                L2down.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L2down.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "DOWN3" Then
                L3down.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L3down.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "TOD2" Then
                L2tod.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L2tod.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "TOD3" Then
                L3tod.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                L3tod.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "runUP" Then
                LrunUp.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                LrunUp.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            ElseIf N1.Tables(0).Rows(i)("logic") = "runDown" Then
                LrunDown.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(0).ForeColor = Color.Orange
                LrunDown.Items(CInt(N1.Tables(0).Rows(i)("no"))).SubItems(1).ForeColor = Color.Orange
            End If
        Next
    End Sub


    Sub load_load_keep2()
        ' The table is cleared first so that loading again replaces the rows instead of appending
        ' duplicates.
        data_local.DataKEEP2.Rows.Clear()
        Dim N1 As DataSet = connect("SELECT * FROM `user_setup_combination` ")
        ' Each source row is copied into DataKEEP2 with its no, number1 and number2 columns, in
        ' that order.
        For i As Integer = 0 To N1.Tables(0).Rows.Count - 1
            'DataKEEP2
            data_local.DataKEEP2.AddDataKEEP2Row(N1.Tables(0).Rows(i)("no"), N1.Tables(0).Rows(i)("number1"), N1.Tables(0).Rows(i)("number2"))
        Next

    End Sub


    Sub BginEditALL()
        ' BeginUpdate stops each list from repainting until EndUpdate is called, so EndEditALL
        ' must follow, or the lists stay frozen.
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()

    End Sub

    Sub EndEditALL()
        ' This ends the updates started in BginEditALL and lets each list redraw once with all of
        ' its changes.
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()

    End Sub

End Class
