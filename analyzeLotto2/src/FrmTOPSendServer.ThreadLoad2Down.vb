' Totals two-character entries from a shared data set into the arr2down collection, then sets the
' ok2down flag. thLoad2Down walks each row of one table and keeps only rows whose text is exactly
' two characters and whose q109 and q99 values pass its filter. It reads two amounts from each
' kept row. Depending on the pattern in the row's text, the main amount goes to one key, to a
' fixed set of ten keys, or to a generated set of keys, while the second amount goes to the
' reversed two-character key. arr2down, data_local and ok2down are shared form state, and ok2down
' turns True only after every row has been added.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each of these read-only fields holds its own identifier as text through NameOf, so any
    ''' table, column or key written with one of these fields is exactly the field's name.
    ''' </summary>
    Private ReadOnly guty285 As String = NameOf(guty285)
    Private ReadOnly q109 As String = NameOf(q109)
    Private ReadOnly q138 As String = NameOf(q138)
    Private ReadOnly q144 As String = NameOf(q144)
    Private ReadOnly q99 As String = NameOf(q99)
    Private ReadOnly W12 As String = NameOf(W12)
    Private ReadOnly W13 As String = NameOf(W13)
    Private ReadOnly W136 As String = NameOf(W136)
    Private ReadOnly W140 As String = NameOf(W140)
    Private ReadOnly W16 As String = NameOf(W16)
    Private ReadOnly W17 As String = NameOf(W17)
    Private ReadOnly W196 As String = NameOf(W196)
    Private ReadOnly W21 As String = NameOf(W21)
    Private ReadOnly W25 As String = NameOf(W25)
    Private ReadOnly W30 As String = NameOf(W30)
    Private ReadOnly W37 As String = NameOf(W37)
    Private ReadOnly W39 As String = NameOf(W39)
    Private ReadOnly W4 As String = NameOf(W4)
    Private ReadOnly W41 As String = NameOf(W41)
    Private ReadOnly W47 As String = NameOf(W47)
    Private ReadOnly W51 As String = NameOf(W51)
    Private ReadOnly W58 As String = NameOf(W58)
    Private ReadOnly W6 As String = NameOf(W6)
    Private ReadOnly W63 As String = NameOf(W63)
    Private ReadOnly W64 As String = NameOf(W64)
    Private ReadOnly W67 As String = NameOf(W67)
    Private ReadOnly W69 As String = NameOf(W69)
    Private ReadOnly W71 As String = NameOf(W71)
    Private ReadOnly W74 As String = NameOf(W74)
    Private ReadOnly W75 As String = NameOf(W75)
    Private ReadOnly W77 As String = NameOf(W77)
    Private ReadOnly W78 As String = NameOf(W78)

    ''' <summary>
    ''' Adds to arr2down without clearing it first, so running it twice over the same data doubles
    ''' every total it touches.
    ''' </summary>
    Public Sub thLoad2Down()
        ' dtLoad2Down refers to the data_local object itself, and the table and every column are
        ' looked up by the field strings above.
        Dim dtLoad2Down As DataSet = data_local
        For no As Integer = 0 To dtLoad2Down.Tables(W64).Rows.Count - 1
            Dim lotto As String = dtLoad2Down.Tables(W64).Rows(no).Item(guty285)
            Dim runtod As String = ""
            ' number is the main amount from column q144 and numbert is the second amount from
            ' q138. Both stay 0 when the cell text is empty, and CDec throws on non-empty text
            ' that is not a number, which ends the method before ok2down is set.
            Dim number As Decimal = 0
            Dim numbert As Decimal = 0
            If dtLoad2Down.Tables(W64).Rows(no).Item(q144).ToString <> "" Then
                number = CDec(dtLoad2Down.Tables(W64).Rows(no).Item(q144))
            End If
            If dtLoad2Down.Tables(W64).Rows(no).Item(q138).ToString <> "" Then
                numbert = CDec(dtLoad2Down.Tables(W64).Rows(no).Item(q138))
            End If
            ' Rows whose text is not exactly two characters are passed over with no change to any
            ' total, which also keeps Chars(0) and Chars(1) below in range.
            If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Length = 2 Then
                ' Only q109 values W67 and W69 go on, and a W69 row also needs q99 equal to W74,
                ' otherwise the next check skips it.
                If (dtLoad2Down.Tables(W64).Rows(no).Item(q109).ToString <> W67) And (dtLoad2Down.Tables(W64).Rows(no).Item(q109).ToString <> W69) Then
                    Continue For
                End If
                If (dtLoad2Down.Tables(W64).Rows(no).Item(q109).ToString = W69) And (dtLoad2Down.Tables(W64).Rows(no).Item(q99).ToString <> W74) Then
                    Continue For
                End If
                ' For a W69/W74 row the q138 amount becomes the main amount and the second amount
                ' is cleared, so such a row adds nothing to a reversed key.
                If (dtLoad2Down.Tables(W64).Rows(no).Item(q109).ToString = W69) And (dtLoad2Down.Tables(W64).Rows(no).Item(q99).ToString = W74) Then
                    number = numbert
                    numbert = 0
                End If
                ' runtod is the two characters swapped, built only when q138 has text and the row
                ' matches neither the W77 nor the W196 pattern. Example: under W67, text "12" with
                ' q144 = 10 and q138 = 5 gives 10 to key "12" and 5 to key "21". For "11" both
                ' amounts land on the same key.
                If (dtLoad2Down.Tables(W64).Rows(no).Item(q138).ToString <> "") And (dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.IndexOf(W77) = -1) And (dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.IndexOf(W196) = -1) Then
                    runtod = dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1) & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0)
                End If
                ' The exact text W78 adds the full main amount to each of the ten fixed keys, so
                ' the row contributes ten times number in all.
                If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString = W78 Then
                    Dim arrKey As ArrayList = New ArrayList
                    arrKey.Add(W136)
                    arrKey.Add(W75)
                    arrKey.Add(W140)
                    arrKey.Add(W4)
                    arrKey.Add(W6)
                    arrKey.Add(W12)
                    arrKey.Add(W13)
                    arrKey.Add(W16)
                    arrKey.Add(W17)
                    arrKey.Add(W21)
                    For i As Integer = 0 To arrKey.Count - 1
                        arr2down(arrKey.Item(i)) = CDec(arr2down(arrKey.Item(i))) + number
                    Next
                ElseIf dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.IndexOf(W77) = 0 Then
                    Dim arrKey As ArrayList = New ArrayList
                    arrKey.Add(W30 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W25 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W37 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W39 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W41 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W47 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W51 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W58 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W63 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    arrKey.Add(W71 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(1))
                    For i As Integer = 0 To arrKey.Count - 1
                        arr2down(arrKey.Item(i)) = CDec(arr2down(arrKey.Item(i))) + number
                    Next
                ElseIf dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.IndexOf(W77) = 1 Then
                    Dim arrKey As ArrayList = New ArrayList
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W30)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W25)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W37)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W39)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W41)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W47)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W51)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W58)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W63)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W71)
                    For i As Integer = 0 To arrKey.Count - 1
                        arr2down(arrKey.Item(i)) = CDec(arr2down(arrKey.Item(i))) + number
                    Next
                ElseIf dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.IndexOf(W196) <> -1 Then
                    Dim arrKey As ArrayList = New ArrayList
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W30)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W25)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W37)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W39)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W41)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W47)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W51)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W58)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W63)
                    arrKey.Add(dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) & W71)
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W30 Then arrKey.Add(W30 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W25 Then arrKey.Add(W25 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W37 Then arrKey.Add(W37 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W39 Then arrKey.Add(W39 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W41 Then arrKey.Add(W41 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W47 Then arrKey.Add(W47 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W51 Then arrKey.Add(W51 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W58 Then arrKey.Add(W58 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W63 Then arrKey.Add(W63 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    If dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0) <> W71 Then arrKey.Add(W71 & dtLoad2Down.Tables(W64).Rows(no).Item(guty285).ToString.Chars(0))
                    ' Each entry in arrKey gets number once, so a key listed twice would be
                    ' credited twice. The conditions above are what stop that from happening for
                    ' the same-character pairing.
                    For i As Integer = 0 To arrKey.Count - 1
                        arr2down(arrKey.Item(i)) = CDec(arr2down(arrKey.Item(i))) + number
                    Next
                Else
                    ' Any other two-character text adds the main amount to its own key, but only
                    ' when it parses as a number. Non-numeric text is dropped without any error.
                    If IsNumeric(lotto) Then arr2down(lotto) = CDec(arr2down(lotto)) + number
                End If
                If runtod <> "" Then
                    ' The reversed key gets the second amount under the same numeric check. After
                    ' a W69/W74 row this adds 0.
                    If IsNumeric(runtod) Then arr2down(runtod) = CDec(arr2down(runtod)) + numbert
                End If
            End If
        Next
        ' Reached only after every row has been processed without an exception, so it marks that
        ' arr2down holds the complete totals for this pass.
        ok2down = True
    End Sub
End Class
