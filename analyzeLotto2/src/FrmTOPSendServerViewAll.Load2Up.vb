' Adds up amounts from the rows of one table in data_local into the second column of the L2up
' list, and treats each two-character key in column 4792 as an index into that list. Each row
' gives a key plus two optional decimal amounts, _P and _T, where a blank cell counts as zero. The
' key's form picks the rows that receive _P: the key alone, a fixed set of ten, a family built
' from one of its characters, or a larger combined family. A key can also add _T to its reversed
' key. Totals are added to the text already in the list and are not reset, so L2up must hold
' numeric text in SubItems(1) for every index reached before this runs.
Imports System.Net.Sockets
Imports analyze_Lotto2.LottoModule
Imports StringProtection
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LOAD2UP()

        ' Sets the panel caption to a fixed decoded string before the totals are built.
        PanelEx1.Text = ProtectedStrings.Decode(374646)

        With data_local
            ' Walks every row of the decoded table by index; when the table has no rows the list
            ' is left untouched.
            For i As Integer = 0 To .Tables(ProtectedStrings.Decode(2554)).Rows.Count - 1
                ' The key is the two-digit value whose integer form is used as an index into
                ' L2up.Items, so "07" lands on item 7.
                Dim NoL As String = .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792))
                Dim NoL_D As String = ""
                ' The amounts start at zero so that a blank cell adds nothing instead of failing
                ' CDec.
                Dim _P As Decimal = Decimal.Zero
                Dim _T As Decimal = Decimal.Zero
                ' _P is the amount added for every key the row expands to.
                If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4800)).ToString() <> "" Then _P = CDec(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4800)))
                ' _T is used only for the reversed key built below; it never goes to the main key.
                If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4828)).ToString() <> "" Then _T = CDec(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4828)))
                ' Keys of any length other than two are skipped entirely and add no amount at all.
                If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString().Length = 2 Then
                    ' Rows whose status column differs from the expected decoded value are skipped
                    ' before any amount is added.
                    If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(311168)).ToString() <> ProtectedStrings.Decode(158676) Then Continue For
                    ' When this column matches, the key is used only as it stands: there is no
                    ' expansion, no reversal and no _T.
                    If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(345980)).ToString() = ProtectedStrings.Decode(345992) Then
                        ' The IsNumeric guard means a non-numeric key on this path changes
                        ' nothing.
                        If IsNumeric(NoL) Then L2up.Items(CInt(NoL)).SubItems(1).Text = CDec(L2up.Items(CInt(NoL)).SubItems(1).Text) + _P
                    Else
                        ' The reversed key is formed only when the _T column is non-blank and the
                        ' key contains neither marker. For example, key "37" with both markers
                        ' absent gives NoL_D "73".
                        If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4828)).ToString() <> "" And .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString().IndexOf(ProtectedStrings.Decode(118380)) = -1 And .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString.IndexOf(ProtectedStrings.Decode(115112)) = -1 Then
                            ' Swaps the two characters: the first character appended is the second
                            ' one of the key.
                            NoL_D = .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0)
                        End If

                        ' An exact match on this special key is tested first, so it takes this
                        ' branch even if it also contains a marker.
                        If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString() = ProtectedStrings.Decode(345998) Then
                            ' Builds ten fixed keys, and each one receives the full _P.
                            Dim aL As New ArrayList
                            aL.Add(ProtectedStrings.Decode(345448))
                            aL.Add(ProtectedStrings.Decode(180154))
                            aL.Add(ProtectedStrings.Decode(346006))
                            aL.Add(ProtectedStrings.Decode(346014))
                            aL.Add(ProtectedStrings.Decode(346022))
                            aL.Add(ProtectedStrings.Decode(346030))
                            aL.Add(ProtectedStrings.Decode(346038))
                            aL.Add(ProtectedStrings.Decode(346046))
                            aL.Add(ProtectedStrings.Decode(346054))
                            aL.Add(ProtectedStrings.Decode(346062))
                            ' Each listed key receives the full _P, so the row's amount counts ten
                            ' times across the list and is not divided among the keys.
                            For k As Integer = 0 To aL.Count - 1
                                L2up.Items(CInt(aL(k))).SubItems(1).Text = CDec(L2up.Items(CInt(aL(k))).SubItems(1).Text) + _P
                            Next
                        ' A marker in the first position makes the key stand for all ten prefixes
                        ' joined to its second character.
                        ElseIf .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString().IndexOf(ProtectedStrings.Decode(118380)) = 0 Then
                            Dim aL As New ArrayList
                            ' Each entry is one of the ten decoded prefixes followed by the key's
                            ' second character.
                            aL.Add(ProtectedStrings.Decode(118374) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(109746) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118344) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118350) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118356) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118314) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118308) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118320) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118362) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))
                            aL.Add(ProtectedStrings.Decode(118368) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(1))

                            ' CInt turns each built two-character string into its list index, so
                            ' each built key must be numeric and within the range of L2up.Items.
                            For k As Integer = 0 To aL.Count - 1
                                L2up.Items(CInt(aL(k))).SubItems(1).Text = CDec(L2up.Items(CInt(aL(k))).SubItems(1).Text) + _P
                            Next

                        ' A marker in the second position is the mirror case: the first character
                        ' is kept and joined to each of the ten values.
                        ElseIf .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString().IndexOf(ProtectedStrings.Decode(118380)) = 1 Then
                            Dim aL As New ArrayList
                            ' The same ten decoded values used as prefixes above are used here as
                            ' suffixes.
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118374))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(109746))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118344))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118350))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118356))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118314))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118308))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118320))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118362))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118368))
                            ' Adds _P to each of the ten built keys.
                            For k As Integer = 0 To aL.Count - 1
                                L2up.Items(CInt(aL(k))).SubItems(1).Text = CDec(L2up.Items(CInt(aL(k))).SubItems(1).Text) + _P
                            Next
                        ' The second marker anywhere in the key builds both families: first
                        ' character plus each value, then each value plus first character.
                        ElseIf .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString().IndexOf(ProtectedStrings.Decode(115112)) <> -1 Then
                            Dim aL As New ArrayList
                            ' These ten entries pair the first character with each value in the
                            ' suffix position.
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118374))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(109746))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118344))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118350))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118356))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118314))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118308))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118320))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118362))
                            aL.Add(.Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) & ProtectedStrings.Decode(118368))
                            ' The second family skips the value that equals the first character,
                            ' because that doubled pair is already in the first family. The list
                            ' therefore holds 19 keys when the character is one of the ten values,
                            ' and 20 otherwise.
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118374) Then aL.Add(ProtectedStrings.Decode(118374) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(109746) Then aL.Add(ProtectedStrings.Decode(109746) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118344) Then aL.Add(ProtectedStrings.Decode(118344) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118350) Then aL.Add(ProtectedStrings.Decode(118350) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118356) Then aL.Add(ProtectedStrings.Decode(118356) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118314) Then aL.Add(ProtectedStrings.Decode(118314) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118308) Then aL.Add(ProtectedStrings.Decode(118308) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118320) Then aL.Add(ProtectedStrings.Decode(118320) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118362) Then aL.Add(ProtectedStrings.Decode(118362) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))
                            If .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0) <> ProtectedStrings.Decode(118368) Then aL.Add(ProtectedStrings.Decode(118368) & .Tables(ProtectedStrings.Decode(2554)).Rows(i).Item(ProtectedStrings.Decode(4792)).ToString()(0))

                            ' Each key in the combined family receives _P once.
                            For k As Integer = 0 To aL.Count - 1
                                L2up.Items(CInt(aL(k))).SubItems(1).Text = CDec(L2up.Items(CInt(aL(k))).SubItems(1).Text) + _P
                            Next
                        Else

                            ' Plain keys that match no special form add _P only to their own item,
                            ' and only when numeric.
                            If IsNumeric(NoL) Then L2up.Items(CInt(NoL)).SubItems(1).Text = CDec(L2up.Items(CInt(NoL)).SubItems(1).Text) + _P
                        End If


                        ' NoL_D is non-empty only when the reversal step ran, so here _T goes only
                        ' to the swapped key. For example, key "37" with _P 10 and _T 5 adds 10 to
                        ' item 37 and 5 to item 73.
                        If NoL_D <> "" Then
                            ' A reversed key whose item number is outside L2up.Items would fail
                            ' CInt indexing, the same as the forward key.
                            If IsNumeric(NoL_D) Then L2up.Items(CInt(NoL_D)).SubItems(1).Text = CDec(L2up.Items(CInt(NoL_D)).SubItems(1).Text) + _T
                        End If
                    End If
                End If

            Next
        End With


    End Sub


End Class
