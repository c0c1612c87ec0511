' The form's routines tally ticket amounts by number. Each Load routine scans every row of
' data_local's TICKET table, keeps rows whose NUM length and TYPE (and sometimes REF) match its
' bet kind, and adds the row's amount into column 1 of a list view row indexed by the number:
' L2tod, L3tod, LrunUp or LrunDown. Each routine first writes a progress message to PanelEx3.
' SumALL then totals column 1 of all six list views, L2up and L3up included, into the matching
' text boxes, so it must run after the Load routines. Every list view must already hold a row at
' each index a ticket number can reach, with numeric text in column 1.
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' These labels route rows: LINE_TOD_TH feeds Load2Tod and Load3Tod, LINE_TOD2_TH feeds
    ''' LoadRunUp and Load3Tod, LINE_TOP_TH feeds LoadRunDown, and LINE_TOD3_RES is matched against
    ''' REF for three-digit LINE_TOD2_TH rows.
    ''' </summary>
    Dim LINE_TOD2_TH, LINE_TOD3_RES, LINE_TOD_TH, LINE_TOP_TH As String

    Sub Load2Tod()
        Me.PanelEx3.Text = "กำลังวิเคราะห์เลข 2 ตัวโต๊ด...."
        With data_local
            For i As Integer = 0 To .Tables("TICKET").Rows.Count - 1
                Dim LFind As String = .Tables("TICKET").Rows(i)("NUM")

                Dim Rdown As String = ""
                Dim Rtop As Decimal = 0
                Dim Rtod As Decimal = 0
                ' A blank TOP or TOD cell leaves the amount at 0; any other value must convert to
                ' Decimal, or CType throws.
                If (.Tables("TICKET").Rows(i)("TOP").ToString <> "") Then Rtop = CType(.Tables("TICKET").Rows(i)("TOP"), Decimal)
                If (.Tables("TICKET").Rows(i)("TOD").ToString <> "") Then Rtod = CType(.Tables("TICKET").Rows(i)("TOD"), Decimal)
                ' Only two-character numbers of type LINE_TOD_TH are counted; every other row
                ' jumps to EndLoop, which is just the Next of the row loop.
                If (.Tables("TICKET").Rows(i)("NUM").ToString.Length <> 2) Then
                    GoTo EndLoop
                Else
                    If .Tables("TICKET").Rows(i)("TYPE").ToString <> LINE_TOD_TH Then
                        GoTo EndLoop
                    End If
                    If IsNumeric(LFind) Then
                        ' The key returned by SortString becomes the row index through CInt, so
                        ' the key "12" updates L2tod row 12.
                        LFind = SortString(LFind)
                        With L2tod
                            ' Because Rtop is Decimal, + adds numerically rather than
                            ' concatenating: column text "50" plus a TOP of 20 stores "70". This
                            ' routine adds the TOP amount, not TOD.
                            .Items(CInt(LFind)).SubItems(1).Text = .Items(CInt(LFind)).SubItems(1).Text + Rtop
                        End With
                    End If
                End If
EndLoop:
            Next
        End With
    End Sub
    Sub Load3Tod()
        Me.PanelEx3.Text = "กำลังวิเคราะห์เลข 3 ตัวโต๊ด...."

        With data_local
            For i As Integer = 0 To .Tables("TICKET").Rows.Count - 1
                Dim LFind As String = .Tables("TICKET").Rows(i)("NUM")

                Dim Rdown As String = ""
                Dim Rtop As Decimal = 0
                Dim Rtod As Decimal = 0

                If (.Tables("TICKET").Rows(i)("TOP").ToString <> "") Then Rtop = CType(.Tables("TICKET").Rows(i)("TOP"), Decimal)
                If (.Tables("TICKET").Rows(i)("TOD").ToString <> "") Then Rtod = CType(.Tables("TICKET").Rows(i)("TOD"), Decimal)
                ' Numbers shorter than three digits are skipped. Exactly three digits take the
                ' direct branch below. Four or more take the permutation branch, which accepts
                ' either TYPE label.
                If .Tables("TICKET").Rows(i)("NUM").ToString.Length < 3 Then
                    GoTo EndLoop
                Else
                    If (.Tables("TICKET").Rows(i)("TYPE").ToString <> LINE_TOD_TH) And (.Tables("TICKET").Rows(i)("TYPE").ToString <> LINE_TOD2_TH) Then
                        GoTo EndLoop
                    Else
                        If .Tables("TICKET").Rows(i)("NUM").ToString.Length = 3 Then
                            ' A three-digit LINE_TOD2_TH row counts only when its REF equals
                            ' LINE_TOD3_RES, and it adds its TOD amount. A LINE_TOD_TH row adds
                            ' its TOP amount instead.
                            If (.Tables("TICKET").Rows(i)("TYPE").ToString = LINE_TOD2_TH) And .Tables("TICKET").Rows(i)("REF").ToString = LINE_TOD3_RES Then
                                If IsNumeric(LFind) Then
                                    LFind = SortString(LFind)
                                    With L3tod
                                        .Items(CInt(LFind)).SubItems(1).Text = .Items(CInt(LFind)).SubItems(1).Text + Rtod
                                    End With
                                End If
                            Else
                                If (.Tables("TICKET").Rows(i)("TYPE").ToString = LINE_TOD_TH) Then
                                    If IsNumeric(LFind) Then
                                        LFind = SortString(LFind)
                                        With L3tod
                                            .Items(CInt(LFind)).SubItems(1).Text = .Items(CInt(LFind)).SubItems(1).Text + Rtop
                                        End With
                                    End If
                                End If
                            End If
                        Else
                            If IsNumeric(LFind) Then
                                ' LLR collects each distinct sorted three-digit combination of the
                                ' number's digits, and the row's TOP amount is then split evenly
                                ' among those combinations.
                                Dim LLR As New ArrayList
                                Dim L As String = LFind
                                ' j, i1 and i3 walk positions in L. L2 holds the chosen positions
                                ' as digit characters, so the character checks below can reject a
                                ' position already taken.
                                For j As Integer = 0 To L.Length - 1
                                    Dim L2 As String = ""
                                    For i1 As Integer = 0 To L.Length - 1
                                        L2 = j
                                        Dim s As Boolean = False
                                        For i2 As Integer = 0 To L2.Length - 1
                                            If L2(i2) = (i1).ToString Then
                                                s = True
                                            End If
                                        Next
                                        ' Skips an i1 equal to j, so the first two positions
                                        ' always differ.
                                        If s = True Then GoTo EndFor1
                                        For i3 As Integer = 0 To L.Length - 1
                                            L2 = j & i1
                                            Dim s1 As Boolean = False
                                            For i4 As Integer = 0 To L2.Length - 1
                                                If L2(i4) = (i3).ToString Then
                                                    s1 = True
                                                End If
                                            Next
                                            If s1 = True Then GoTo EndFor2
                                            L2 &= i3
                                            ' Each position character is turned back into an index
                                            ' into L, giving three digits of the number in the
                                            ' chosen order.
                                            L2 = L(L2(0).ToString) & L(L2(1).ToString) & L(L2(2).ToString)
                                            'หา Permutation 3 หลักสำหรับเลขโต๊ด 1+2
                                            Dim S12(2) As String
                                            S12(0) = L2(0)
                                            S12(1) = L2(1)
                                            S12(2) = L2(2)
                                            ' Sorting collapses every ordering of the same three
                                            ' digits to one key, so "321" and "213" both become
                                            ' "123".
                                            Array.Sort(S12)
                                            L2 = ""
                                            For Each item As String In S12
                                                L2 &= item
                                            Next
                                            Dim Found As Boolean = False
                                            ' The linear search keeps keys unique. "1123" yields
                                            ' 112, 113 and 123, because positions {0,2,3} and
                                            ' {1,2,3} both give 123.
                                            For i5 As Integer = 0 To LLR.Count - 1
                                                If LLR(i5) = L2 Then
                                                    Found = True
                                                End If
                                            Next
                                            If Found = False Then
                                                LLR.Add(L2)
                                            End If
EndFor2:
                                        Next
EndFor1:
                                    Next
                                Next
                                'ค้นหา
                                For i4 As Integer = 0 To LLR.Count - 1
                                    Dim Lt As String = LLR(i4)
                                    With L3tod
                                        ' Worked example: "1234" with a TOP of 100 gives four keys
                                        ' (123, 124, 134, 234), and each row gains CInt(25) = 25.
                                        ' CInt rounds half to even, so a TOP of 10 gives 2.5,
                                        ' stored as 2. A TOP of 100 over three keys gives 33 each,
                                        ' so the shares need not add up to TOP.
                                        .Items(CInt(Lt)).SubItems(1).Text = CDec(.Items(CInt(Lt)).SubItems(1).Text) + CInt(Rtop / LLR.Count)
                                    End With
                                Next
                            End If
                        End If
                    End If
                End If
EndLoop:
            Next
        End With
    End Sub

    Sub LoadRunUp()
        Me.PanelEx3.Text = "กำลังวิเคราะห์เลขวิ่งบน..."

        With data_local
            For i As Integer = 0 To .Tables("TICKET").Rows.Count - 1
                Dim LFind As String = .Tables("TICKET").Rows(i)("NUM")

                Dim Rdown As String = ""
                Dim Rtop As Decimal = 0
                Dim Rtod As Decimal = 0

                If (.Tables("TICKET").Rows(i)("TOP").ToString <> "") Then Rtop = CType(.Tables("TICKET").Rows(i)("TOP"), Decimal)
                ' Only single-digit LINE_TOD2_TH rows count here. The digit itself is the LrunUp
                ' row index (0 to 9), and the TOP amount is added.
                If .Tables("TICKET").Rows(i)("NUM").ToString.Length <> 1 Then
                    GoTo EndLoop
                Else
                    If (.Tables("TICKET").Rows(i)("TYPE").ToString <> LINE_TOD2_TH) Then
                        GoTo EndLoop

                    Else
                        If IsNumeric(LFind) Then
                            With LrunUp
                                .Items(CInt(LFind)).SubItems(1).Text = .Items(CInt(LFind)).SubItems(1).Text + Rtop
                            End With


                        End If
                    End If
                End If
EndLoop:
            Next
        End With
    End Sub
    Sub LoadRunDown()
        Me.PanelEx3.Text = "กำลังวิเคราะห์เลขวิ่งล่าง..."
        With data_local
            For i As Integer = 0 To .Tables("TICKET").Rows.Count - 1
                Dim LFind As String = .Tables("TICKET").Rows(i)("NUM")

                Dim Rdown As String = ""
                Dim Rtop As Decimal = 0
                Dim Rtod As Decimal = 0

                If (.Tables("TICKET").Rows(i)("TOP").ToString <> "") Then Rtop = CType(.Tables("TICKET").Rows(i)("TOP"), Decimal)
                ' This uses the same single-digit rule as LoadRunUp, but selects LINE_TOP_TH rows
                ' and adds their TOP amount into LrunDown.
                If .Tables("TICKET").Rows(i)("NUM").ToString.Length <> 1 Then
                    GoTo EndLoop
                Else
                    If (.Tables("TICKET").Rows(i)("TYPE").ToString <> LINE_TOP_TH) Then
                        GoTo EndLoop

                    Else
                        If IsNumeric(LFind) Then
                            With LrunDown
                                .Items(CInt(LFind)).SubItems(1).Text = .Items(CInt(LFind)).SubItems(1).Text + Rtop
                            End With


                        End If
                    End If
                End If
EndLoop:
            Next
        End With
    End Sub

    Sub SumALL()
        ' Clearing the progress text marks the end of the analysis. The totals reflect only what
        ' the list views hold at this moment.
        Me.PanelEx3.Text = ""
        Dim Sum2tod As Decimal
        Dim Sum2Up As Decimal = 0
        Dim Sum3Up As Decimal = 0
        Dim Sum3tod As Decimal = 0
        Dim SumRunUp As Decimal = 0
        Dim SumRunDown As Decimal = 0

        ' Each loop converts column 1 with CDec, which throws if any counted row holds non-numeric
        ' text. Sum2tod has no initializer but starts at the Decimal default of 0.
        For i As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' Rows whose first column is empty are skipped.
                Sum2Up += CDec(L2up.Items(i).SubItems(1).Text)
            End If
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                Sum3Up += CDec(L3up.Items(i).SubItems(1).Text)
            End If
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                Sum2tod += CDec(L2tod.Items(i).SubItems(1).Text)
            End If
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                Sum3tod += CDec(L3tod.Items(i).SubItems(1).Text)
            End If
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                SumRunUp += CDec(LrunUp.Items(i).SubItems(1).Text)
            End If
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                SumRunDown += CDec(LrunDown.Items(i).SubItems(1).Text)
            End If
        Next
        ' Each Decimal total is converted implicitly to its string form for display.
        T2Up.Text = Sum2Up
        T3Up.Text = Sum3Up
        T2tod.Text = Sum2tod
        T3tod.Text = Sum3tod
        TrunUp.Text = SumRunUp
        TrunDown.Text = SumRunDown
    End Sub
End Class
