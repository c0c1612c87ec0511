' Moves stake amounts between two ListViews of three-digit numbers, L3tod and L3up, and logs each
' move through INSERT_ก่อนกระจาย and INSERT_หลังกระจาย under the IDD key. The first phase takes
' each L3tod number with a repeated digit and splits its stake into rounded thirds across its
' three orderings in L3up. The second phase groups L3up numbers with three distinct digits by
' sorted digit set. Where six rows share a set and the smallest stake is positive, it takes that
' minimum, rounded up, from each row and credits six times it to the sorted number in L3tod.
' Checkboxes on Formถามส่งออก choose which phases run, and SumALLonly follows if either did.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Both phases edit the SubItems text in place. They act on disjoint numbers, because the first
    ''' handles only numbers with a repeated digit and the second skips those, so running both does
    ''' not move one stake twice.
    ''' </summary>
    Sub กระจายเลข(ByVal IDD As String)


        If Formถามส่งออก.CheckBox1.Checked = True Then '1000 บน
            PanelEx1.Text = 3
            Dim i As Integer
            For i = 0 To L3tod.Items.Count - 1
                Dim A As String
                Dim B As String
                Dim C As String
                Dim CQ As Boolean

                'IsFalse ถอดสูตร
                Dim IsFalse As Boolean = False

                ' The "3L" prefix is stripped before the digits are read. Remaining text shorter
                ' than three characters makes Chars throw, and this loop has no handler.
                Dim intnum As String = L3tod.Items(i).SubItems(0).Text.Replace("3L", "")
                Dim AsFocus As Object = L3tod.Items(i).SubItems(1).Text
                A = intnum.ToString.Chars(0)
                B = intnum.ToString.Chars(1)
                C = intnum.ToString.Chars(2)
                ' CQ is true for one repeated pair, such as 112, and also for a triple, such as
                ' 111.
                CQ = (A = B) Or (A = C) Or (B = C)

                If CQ Then '4 เดียว
                    IsFalse = True
                End If

                ' A zero or empty stake has nothing to spread, even when the number has a repeated digit.
                If L3tod.Items(i).SubItems(1).Text = "" OrElse CDec(AsFocus) = 0 Then '4 แม่
                    IsFalse = False
                End If
                If IsFalse Then

                    Dim ABC As String = ""

                    ' ABC puts the unpaired digit first and the pair after it, so 112, 121 and 211
                    ' all give 211. A triple such as 111 takes the first branch and stays 111.
                    If A = B Then ' ABB ACC
                        ABC = C & A & A
                    ElseIf A = C Then
                        ABC = B & A & A
                    ElseIf B = C Then
                        ABC = A & B & B
                    End If

                    INSERT_ก่อนกระจาย(IDD, "3on", intnum, AsFocus)
                    ' AsFocus holds this row's own stake text, so the subtraction sets the row to
                    ' zero.
                    L3tod.Items(i).SubItems(1).Text = CDec(L3tod.Items(i).SubItems(1).Text) - AsFocus


                    ' Orderings 0-1-2, 1-0-2 and 2-1-0 of ABC give the three arrangements of a
                    ' pair and a single digit, for example 211, 121 and 112. Math.Round on this
                    ' Double quotient rounds halves to even. A stake of 100 sends 33 to each (99
                    ' in all), and a quotient of 4.5 becomes 4.
                    INSERT_หลังกระจาย(IDD, "3on", ABC.Chars(0) & ABC.Chars(1) & ABC.Chars(2), Math.Round(AsFocus / 3))
                    INSERT_หลังกระจาย(IDD, "3on", ABC.Chars(1) & ABC.Chars(0) & ABC.Chars(2), Math.Round(AsFocus / 3))
                    INSERT_หลังกระจาย(IDD, "3on", ABC.Chars(2) & ABC.Chars(1) & ABC.Chars(0), Math.Round(AsFocus / 3))
                    Dim ii As Integer
                    ' Each ordering has its own If, so a row receives every share that matches it.
                    ' For 111 all three orderings are equal, and that row gets three shares. An
                    ' ordering with no L3up row is only logged.
                    For ii = 0 To L3up.Items.Count - 1
                        If L3up.Items(ii).SubItems(0).Text.Replace("3L", "") = ABC.Chars(0) & ABC.Chars(1) & ABC.Chars(2) Then
                            L3up.Items(ii).SubItems(1).Text = CDec(L3up.Items(ii).SubItems(1).Text) + Math.Round(AsFocus / 3)
                        End If
                        If L3up.Items(ii).SubItems(0).Text.Replace("3L", "") = ABC.Chars(1) & ABC.Chars(0) & ABC.Chars(2) Then '01xx
                            L3up.Items(ii).SubItems(1).Text = CDec(L3up.Items(ii).SubItems(1).Text) + Math.Round(AsFocus / 3)
                        End If
                        If L3up.Items(ii).SubItems(0).Text.Replace("3L", "") = ABC.Chars(2) & ABC.Chars(1) & ABC.Chars(0) Then '01xx
                            L3up.Items(ii).SubItems(1).Text = CDec(L3up.Items(ii).SubItems(1).Text) + Math.Round(AsFocus / 3)
                        End If
                    Next

                End If
            Next
        End If


        If Formถามส่งออก.CheckBox2.Checked = True Then '1000 ล่าง
            PanelEx1.Text = 4
            ' RowToArray holds one String array per digit set: index 0 is the digits in ascending
            ' order, index 1 the smallest stake seen, and index 2 the number of rows matched.
            Dim RowToArray As Collections.ArrayList = New Collections.ArrayList
            Dim i As Integer
            For i = 0 To L3up.Items.Count - 1
                Try

                    ' Empty or non-numeric stake text fails conversion here. The Catch shows the
                    ' message, and the loop continues with the next row.
                    Dim AsFocus As Decimal = L3up.Items(i).SubItems(1).Text
                    If Not AsFocus = 0 Then
                        Dim intnum As String = L3up.Items(i).SubItems(0).Text.Replace("3L", "")

                        Dim A As String = intnum.Chars(0).ToString
                        Dim B As String = intnum.Chars(1).ToString
                        Dim C As String = intnum.Chars(2).ToString
                        Dim Q As String = ""
                        Dim Q2 As String = ""
                        Dim Q3 As String = ""

                        Dim CQ As Boolean = (A = B) Or (A = C) Or (B = C)
                        If CQ = True Then '4 เดียว
                            Exit Try
                        End If

                        ' With three distinct digits the remaining digit is the middle one. For
                        ' example, 382 gives Q = 2, Q3 = 8 and Q2 = 3, so intnum becomes 238 and
                        ' every ordering shares one key.
                        Q3 = Math.Max(CInt(A), CInt(B))
                        Q3 = Math.Max(CInt(Q3), CInt(C))
                        Q = Math.Min(CInt(A), CInt(B))
                        Q = Math.Min(CInt(Q), CInt(C))

                        Q2 = intnum.Replace(Q, "").Replace(Q3, "") 'ตรงกลาง

                        intnum = Q & Q2 & Q3

                        Dim IndexOf As Integer = -1
                        Dim i2 As Integer
                        For i2 = 0 To RowToArray.Count - 1
                            If RowToArray(i2)(0) = intnum Then
                                IndexOf = i2
                                Exit For
                            End If
                        Next
                        If Not IndexOf = -1 Then
                            ' The count grows by one per row, not per distinct ordering, so a
                            ' number listed twice in L3up counts twice.
                            RowToArray(IndexOf)(1) = Math.Min(CDec(RowToArray(IndexOf)(1)), CDec(AsFocus))
                            RowToArray(IndexOf)(2) = CInt(RowToArray(IndexOf)(2)) + 1

                        Else
                            Dim NewItemArray(3) As String
                            NewItemArray(0) = intnum
                            NewItemArray(1) = CDec(AsFocus)
                            NewItemArray(2) = 1

                            RowToArray.Add(NewItemArray)
                        End If

                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            Next
            Dim ii As Integer
            For ii = 0 To RowToArray.Count - 1
                ' A group that contains a negative or zero stake has a minimum at or below zero
                ' and is skipped.
                If CInt(RowToArray(ii)(2)) = 6 And CDec(RowToArray(ii)(1)) > 0 Then
                    Dim A As String = RowToArray(ii)(0).ToString.Chars(0)
                    Dim B As String = RowToArray(ii)(0).ToString.Chars(1)
                    Dim C As String = RowToArray(ii)(0).ToString.Chars(2)
                    Dim DecToInt As Decimal = RowToArray(ii)(1)
                    ' Each ordering gives up the rounded-up amount, and the any-order side gets
                    ' that amount times six. For example, 10.5 takes 11 from each (66 in
                    ' all) and adds 66.
                    INSERT_ก่อนกระจาย(IDD, "3on", A & B & C, Math.Ceiling(DecToInt))
                    INSERT_ก่อนกระจาย(IDD, "3on", A & C & B, Math.Ceiling(DecToInt))
                    INSERT_ก่อนกระจาย(IDD, "3on", B & A & C, Math.Ceiling(DecToInt))
                    INSERT_ก่อนกระจาย(IDD, "3on", B & C & A, Math.Ceiling(DecToInt))
                    INSERT_ก่อนกระจาย(IDD, "3on", C & A & B, Math.Ceiling(DecToInt))
                    INSERT_ก่อนกระจาย(IDD, "3on", C & B & A, Math.Ceiling(DecToInt))
                    Dim ix As Integer
                    ' The six orderings are distinct, so a row matches at most one branch. Because
                    ' the rounded-up amount can exceed the minimum, a row whose stake is exactly
                    ' 10.5 ends at -0.5.
                    For ix = 0 To L3up.Items.Count - 1
                        If L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = A & B & C Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        ElseIf L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = A & C & B Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        ElseIf L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = B & A & C Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        ElseIf L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = B & C & A Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        ElseIf L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = C & A & B Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        ElseIf L3up.Items(ix).SubItems(0).Text.Replace("3L", "") = C & B & A Then
                            L3up.Items(ix).SubItems(1).Text = CDec(L3up.Items(ix).SubItems(1).Text) - Math.Ceiling(DecToInt)
                        End If
                    Next
                    INSERT_หลังกระจาย(IDD, "3on", RowToArray(ii)(0), Math.Ceiling(DecToInt) * 6)
                    Dim iv As Integer
                    ' Only the first L3tod row with the sorted number receives the credit. If
                    ' there is no such row, the amount is recorded only by INSERT_หลังกระจาย.
                    For iv = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(iv).SubItems(0).Text.Replace("3L", "") = RowToArray(ii)(0) Then
                            L3tod.Items(iv).SubItems(1).Text = CDec(L3tod.Items(iv).SubItems(1).Text) + Math.Ceiling(DecToInt) * 6
                            Exit For
                        End If
                    Next
                End If
            Next

        End If

        ' SumALLonly runs once after whichever phases ran, and not at all when neither box is
        ' checked.
        If Formถามส่งออก.CheckBox1.Checked = True Or Formถามส่งออก.CheckBox2.Checked = True Then
            SumALLonly()
        End If
    End Sub

End Class
