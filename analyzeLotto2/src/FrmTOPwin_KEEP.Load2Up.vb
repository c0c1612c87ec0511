' Builds running totals in the L2up list from the rows of one table in data_local. Each row's
' two-character key picks a list item by its numeric value, and each row carries two amounts.
' LOAD2UP reads every row and filters it by key length and by one column's value. It then adds the
' first amount either to the item for the key itself or, for keys holding a marker string, to a
' set of related items. For keys without markers, the second amount also goes to the item whose
' key has the two characters swapped. Totals are added onto the Decimal text already in each
' item's second column, so that column must hold numbers before the call.
Partial Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Nothing here clears column 1 first, so calling LOAD2UP again on the same list adds every
    ''' amount a second time.
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = L.str(374646)

        With data_local
            ' J holds the row key, T the swapped key (left empty when no swap applies), and T2 and
            ' T3 the row's first and second amounts.
            Dim J, T As String, T2, T3 As Decimal
            For i As Integer = 0 To .Tables(L.str(2554)).Rows.Count - 1
                J = .Tables(L.str(2554)).Rows(i).Item(L.str(4792))
                T = ""
                T2 = 0 : T3 = 0
                ' An empty cell leaves its amount at 0, so such a row still passes through the
                ' branches but changes no total.
                If .Tables(L.str(2554)).Rows(i).Item(L.str(4800)).ToString <> "" Then T2 = .Tables(L.str(2554)).Rows(i).Item(L.str(4800))
                If .Tables(L.str(2554)).Rows(i).Item(L.str(4828)).ToString <> "" Then T3 = .Tables(L.str(2554)).Rows(i).Item(L.str(4828))
                ' Only two-character keys go on, since the branches below read Chars(0) and
                ' Chars(1) of the key.
                If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Length <> 2 Then Continue For

                ' Rows whose value in this column differs from one fixed value are skipped
                ' entirely, so neither amount is counted for them.
                If .Tables(L.str(2554)).Rows(i).Item(L.str(311168)).ToString <> L.str(158676) Then Continue For
                ' When this other column matches, the row only adds its first amount to the item
                ' at the key itself; the expansion and swap steps are not applied.
                If .Tables(L.str(2554)).Rows(i).Item(L.str(345980)).ToString = L.str(345992) Then
                    If IsNumeric(J) Then L2up.Items(CInt(J)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(J)).SubItems(1).Text) + T2)
                Else
                    ' The swapped key is set only when the second amount's cell is non-empty and
                    ' the key contains neither marker string, so a key with a marker never
                    ' triggers the swap step below; for example, key 12 gives T = 21.
                    If .Tables(L.str(2554)).Rows(i).Item(L.str(4828)).ToString <> "" And _
                       .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.IndexOf(L.str(118380)) = -1 And .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.IndexOf(L.str(115112)) = -1 Then
                        T = .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0)
                    End If
                    ' One specific key is spread over ten fixed items, and each of them receives
                    ' the full first amount rather than a share of it.
                    If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString = L.str(345998) Then
                        Dim _7 As New ArrayList
                        _7.Add(L.str(345448))
                        _7.Add(L.str(180154))
                        _7.Add(L.str(346006))
                        _7.Add(L.str(346014))
                        _7.Add(L.str(346022))
                        _7.Add(L.str(346030))
                        _7.Add(L.str(346038))
                        _7.Add(L.str(346046))
                        _7.Add(L.str(346054))
                        _7.Add(L.str(346062))

                        For j2 As Integer = 0 To _7.Count - 1
                            L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text) + T2)
                        Next
                    ' Marker in the first position: the second character is kept and each of ten
                    ' prefixes is put before it, giving ten item keys that each get the first
                    ' amount.
                    ElseIf .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.IndexOf(L.str(118380)) = 0 Then
                        Dim _7 As New ArrayList
                        _7.Add(L.str(118374) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(109746) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118344) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118350) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118356) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118314) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118308) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118320) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118362) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))
                        _7.Add(L.str(118368) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(1))

                        For j2 As Integer = 0 To _7.Count - 1
                            L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text) + T2)
                        Next
                    ' Marker in the second position mirrors the branch above, keeping the first
                    ' character and appending each of ten suffixes; a key with the marker in both
                    ' positions never reaches here because the branch above takes it first.
                    ElseIf .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.IndexOf(L.str(118380)) = 1 Then
                        Dim _7 As New ArrayList
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118374))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(109746))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118344))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118350))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118356))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118314))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118308))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118320))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118362))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118368))

                        For j2 As Integer = 0 To _7.Count - 1
                            L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text) + T2)
                        Next
                    ' Second marker anywhere in the key: the first character is paired with every
                    ' suffix and then with every prefix placed in front of it, so both orders of
                    ' each pair are counted.
                    ElseIf .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.IndexOf(L.str(115112)) <> -1 Then
                        Dim _7 As New ArrayList
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118374))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(109746))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118344))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118350))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118356))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118314))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118308))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118320))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118362))
                        _7.Add(.Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) & L.str(118368))

                        ' The prefixes here are the same ten strings used as suffixes above, so
                        ' each guard skips the prefix equal to the first character; that doubled
                        ' key is already in the list, and without the guard its item would receive
                        ' the amount twice.
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118374) Then _7.Add(L.str(118374) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(109746) Then _7.Add(L.str(109746) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118344) Then _7.Add(L.str(118344) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118350) Then _7.Add(L.str(118350) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118356) Then _7.Add(L.str(118356) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118314) Then _7.Add(L.str(118314) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118308) Then _7.Add(L.str(118308) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118320) Then _7.Add(L.str(118320) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118362) Then _7.Add(L.str(118362) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))
                        If .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0) <> L.str(118368) Then _7.Add(L.str(118368) & .Tables(L.str(2554)).Rows(i).Item(L.str(4792)).ToString.Chars(0))

                        For j2 As Integer = 0 To _7.Count - 1
                            L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(_7.Item(j2))).SubItems(1).Text) + T2)
                        Next
                    Else
                        ' Any other key adds the first amount to its own item, and IsNumeric stops
                        ' a non-numeric key from being used as an index.
                        If IsNumeric(J) Then L2up.Items(CInt(J)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(J)).SubItems(1).Text) + T2)
                    End If
                    'สลับเลข
                    If T <> "" Then
                        ' Example: a key of 12 with amounts 5 and 3 that reaches the plain branch
                        ' adds 5 to item 12 there and 3 to item 21 here.
                        If IsNumeric(T) Then L2up.Items(CInt(T)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(T)).SubItems(1).Text) + T3)
                    End If
                End If
            Next
        End With
        ' Sort is called only once all totals are in place, after the last position-based update
        ' to the list.
        Sort(L2up)
    End Sub
#End Region
End Class
