' Totals amounts from the rows of the tb_Lotto table in data_local into three list views, L3down,
' L2tod and L3tod, with one Load method for each view that also sets PanelEx1's caption. Each
' method reads a row's number from column fpd and its amounts from _B and _C, and keeps or skips
' the row by its Win and Cmm columns. It then adds the amount to the list item whose index equals
' the number, keeping the running total as text in SubItems(1). Before a method runs, its view
' must hold an item at every index a number can reach, with a decimal in its second column, or
' CInt indexing and CDec fail. Each method ends by passing its view to Sort.
Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Every one of these fields holds its own identifier as text, e.g. fpd is "fpd", so column
    ''' names, the table name and the Win/Cmm category values compared below are those literal
    ''' strings.
    ''' </summary>
    Private ReadOnly _B As String = NameOf(_B)
    Private ReadOnly _C As String = NameOf(_C)
    Private ReadOnly Cmm As String = NameOf(Cmm)
    Private ReadOnly fpd As String = NameOf(fpd)
    Private ReadOnly M2 As String = NameOf(M2)
    Private ReadOnly M3 As String = NameOf(M3)
    Private ReadOnly M3d As String = NameOf(M3d)
    Private ReadOnly M3P2 As String = NameOf(M3P2)
    Private ReadOnly P2xd As String = NameOf(P2xd)
    Private ReadOnly P3d As String = NameOf(P3d)
    Private ReadOnly tb_Lotto As String = NameOf(tb_Lotto)
    Private ReadOnly W3 As String = NameOf(W3)
    Private ReadOnly W3d As String = NameOf(W3d)
    Private ReadOnly Win As String = NameOf(Win)

    ''' <summary>
    ''' Only rows whose fpd is exactly three characters count, and an empty _B or _C reads as zero.
    ''' Cmm W3 rows add _B, and _C if nonzero, to the exact number; Win M3 rows with Cmm W3d spread
    ''' _C over the number's other digit orders but not the number itself.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = P3d
        With data_local
            For i As Integer = 0 To .Tables(tb_Lotto).Rows.Count - 1
                Dim row_vl As String = .Tables(tb_Lotto).Rows(i)(fpd)
                Dim row_Cmm As String = ""
                Dim row_B As Decimal = 0
                Dim row_C As Decimal = 0
                If .Tables(tb_Lotto).Rows(i)(_B).ToString <> "" Then row_B = .Tables(tb_Lotto).Rows(i)(_B)
                If .Tables(tb_Lotto).Rows(i)(_C).ToString <> "" Then row_C = .Tables(tb_Lotto).Rows(i)(_C)
                If .Tables(tb_Lotto).Rows(i)(fpd).ToString.Length = 3 Then
                    ' Cmm W3 rows pass whatever Win holds, while W3d rows reach the spreading
                    ' branch only when Win is M3.
                    If .Tables(tb_Lotto).Rows(i)(Win).ToString = M3 OrElse .Tables(tb_Lotto).Rows(i)(Cmm).ToString = W3 Then
                        If IsNumeric(.Tables(tb_Lotto).Rows(i)(fpd)) And .Tables(tb_Lotto).Rows(i)(Cmm).ToString = W3 Then
                            L3down.Items(CInt(row_vl)).SubItems(1).Text = CDec(L3down.Items(CInt(row_vl)).SubItems(1).Text) + row_B
                        End If
                        If IsNumeric(row_vl) And .Tables(tb_Lotto).Rows(i)(Cmm).ToString = W3d And row_C <> 0 Then
                            Dim Pri_Num As Decimal = 0
                            Dim boll_3d As Boolean = False
                            Dim f1 As String = row_vl(0)
                            Dim f2 As String = row_vl(1)
                            Dim f3 As String = row_vl(2)
                            ' boll_3d is set when any two digits match, including all three, which
                            ' leaves fewer distinct orders.
                            If f1 = f2 Or f1 = f3 Or f2 = f3 Then boll_3d = True
                            Dim ar_list As New ArrayList
                            If boll_3d = True Then
                                Dim s_OP As String = ""
                                ' Puts the lone digit first and the pair after, e.g. "121" gives
                                ' s_OP "211", whose three orders below are 211, 121 and 112.
                                If f1 = f2 Then
                                    s_OP = f3 & f1 & f1
                                ElseIf f1 = f3 Then
                                    s_OP = f2 & f1 & f1
                                ElseIf f2 = f3 Then
                                    s_OP = f1 & f2 & f2
                                End If
                                ar_list.Add(s_OP(0) & s_OP(1) & s_OP(2))
                                ar_list.Add(s_OP(1) & s_OP(0) & s_OP(2))
                                ' For a number like "111", all three entries equal row_vl and are
                                ' skipped, so nothing is added.
                                ar_list.Add(s_OP(2) & s_OP(1) & s_OP(0))
                            Else
                                ' All digits differ, so all six orders are listed, e.g. "123"
                                ' yields 123, 132, 213, 231, 312 and 321.
                                ar_list.Add(f1 & f2 & f3)
                                ar_list.Add(f1 & f3 & f2)
                                ar_list.Add(f2 & f1 & f3)
                                ar_list.Add(f2 & f3 & f1)
                                ar_list.Add(f3 & f1 & f2)
                                ar_list.Add(f3 & f2 & f1)
                            End If
                            For k As Integer = 0 To ar_list.Count - 1
                                ' Skipping the entered number means "123" with _C of 10 adds 10
                                ' only to 132, 213, 231, 312 and 321.
                                If ar_list(k) = row_vl Then Continue For
                                L3down.Items(CInt(ar_list(k))).SubItems(1).Text = CDec(L3down.Items(CInt(ar_list(k))).SubItems(1).Text) + row_C
                            Next
                        End If
                        ' Runs after the _B addition above, so a W3 row with both amounts ends up
                        ' adding _B + _C to its own number.
                        If IsNumeric(row_vl) And .Tables(tb_Lotto).Rows(i)(Cmm).ToString = W3 And row_C <> 0 Then L3down.Items(CInt(row_vl)).SubItems(1).Text = CDec(L3down.Items(CInt(row_vl)).SubItems(1).Text) + row_C
                    End If
                End If
            Next
        End With
        Sort(L3down)
    End Sub


    ''' <summary>
    ''' Only two-character numeric fpd values on rows with Win M2 count, and only _B is added.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = P2xd
        With data_local
            For i As Integer = 0 To .Tables(tb_Lotto).Rows.Count - 1
                Dim row_vl As String = .Tables(tb_Lotto).Rows(i)(fpd)
                Dim row_Cmm As String = ""
                Dim row_B As Decimal = 0
                Dim row_C As Decimal = 0
                If .Tables(tb_Lotto).Rows(i)(_B).ToString <> "" Then row_B = .Tables(tb_Lotto).Rows(i)(_B)
                If .Tables(tb_Lotto).Rows(i)(_C).ToString <> "" Then row_C = .Tables(tb_Lotto).Rows(i)(_C)
                If .Tables(tb_Lotto).Rows(i)(fpd).ToString.Length = 2 Then
                    If .Tables(tb_Lotto).Rows(i)(Win).ToString = M2 Then
                        If Not IsNumeric(row_vl) Then Continue For
                        ' The item index comes from the string SortString returns, not from row_vl
                        ' as entered.
                        row_vl = SortString(row_vl)
                        L2tod.Items(CInt(row_vl)).SubItems(1).Text = CDec(L2tod.Items(CInt(row_vl)).SubItems(1).Text) + row_B
                    End If
                End If
            Next
        End With
        Sort(L2tod)
    End Sub


    ''' <summary>
    ''' Rows need an fpd of three or more characters and Win M2 or M3P2. Three-character values add
    ''' one amount to a single item, while longer numeric values split _B across every distinct
    ''' three-digit combination of their digits.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = P2xd
        With data_local
            For i As Integer = 0 To .Tables(tb_Lotto).Rows.Count - 1
                Dim row_vl As String = .Tables(tb_Lotto).Rows(i)(fpd)
                Dim row_Cmm As String = ""
                Dim row_B As Decimal = 0
                Dim row_C As Decimal = 0
                If .Tables(tb_Lotto).Rows(i)(_B).ToString <> "" Then row_B = .Tables(tb_Lotto).Rows(i)(_B)
                If .Tables(tb_Lotto).Rows(i)(_C).ToString <> "" Then row_C = .Tables(tb_Lotto).Rows(i)(_C)
                If .Tables(tb_Lotto).Rows(i)(fpd).ToString.Length < 3 Then Continue For
                If .Tables(tb_Lotto).Rows(i)(Win).ToString <> M2 And .Tables(tb_Lotto).Rows(i)(Win).ToString <> M3P2 Then Continue For
                ' A three-character M3P2 row whose Cmm is not M3d matches neither inner branch and
                ' adds nothing.
                If .Tables(tb_Lotto).Rows(i)(fpd).ToString.Length = 3 Then
                    ' This case adds _C; the Win M2 case below adds _B.
                    If .Tables(tb_Lotto).Rows(i)(Win).ToString = M3P2 And .Tables(tb_Lotto).Rows(i)(Cmm).ToString = M3d Then
                        If IsNumeric(row_vl) Then
                            row_vl = SortString(row_vl)
                            L3tod.Items(CInt(row_vl)).SubItems(1).Text = CDec(L3tod.Items(CInt(row_vl)).SubItems(1).Text) + row_C
                        End If
                        Continue For
                    End If
                    If .Tables(tb_Lotto).Rows(i)(Win).ToString = M2 Then
                        If IsNumeric(row_vl) Then
                            row_vl = SortString(row_vl)
                            L3tod.Items(CInt(row_vl)).SubItems(1).Text = CDec(L3tod.Items(CInt(row_vl)).SubItems(1).Text) + row_B
                        End If
                        Continue For
                    End If

                Else
                    ' ii, jj and t walk every ordered triple of distinct positions in x1, and each
                    ' triple becomes one candidate combination.
                    If IsNumeric(row_vl) Then
                        Dim li_2tod As New ArrayList
                        Dim x1 As String = row_vl
                        For ii As Integer = 0 To x1.Length - 1
                            Dim v1 As String = ""
                            For jj As Integer = 0 To x1.Length - 1
                                ' v1 holds position indices as text, and a character match against
                                ' jj (or t below) marks a repeated position, which is skipped.
                                v1 = ii
                                Dim OK1 As Boolean = False
                                For k As Integer = 0 To v1.Length - 1
                                    If v1(k) = jj.ToString Then OK1 = True
                                Next
                                If OK1 = True Then Continue For

                                For t As Integer = 0 To x1.Length - 1
                                    v1 = ii & jj
                                    Dim OK3 As Boolean = False
                                    For k As Integer = 0 To v1.Length - 1
                                        If v1(k) = t.ToString Then OK3 = True
                                    Next
                                    If OK3 = True Then Continue For

                                    v1 = v1 & t
                                    ' Each index character converts back to a position in x1, so
                                    ' v1 becomes the three digits found at those positions.
                                    v1 = x1(v1(0).ToString) & x1(v1(1).ToString) & x1(v1(2).ToString)
                                    Dim ar_v1(2) As String
                                    ar_v1(0) = v1(0)
                                    ar_v1(1) = v1(1)
                                    ar_v1(2) = v1(2)
                                    ' Sorting the digits ascending gives every order of the same
                                    ' three digits one key, e.g. positions 2, 0, 1 of "1234" give
                                    ' "312", stored as "123".
                                    Array.Sort(ar_v1)
                                    v1 = ""
                                    For Each b As String In ar_v1
                                        v1 &= b
                                    Next

                                    ' Keeps only the first occurrence of a key: "1123" yields 112,
                                    ' 113 and 123, with 123 reached from two position sets.
                                    Dim A1 As Boolean = False
                                    For k As Integer = 0 To li_2tod.Count - 1
                                        If li_2tod(k) = v1 Then A1 = True
                                    Next
                                    If A1 = False Then li_2tod.Add(v1)
                                Next
                            Next
                        Next

                        ' _B is divided by the number of distinct keys and CInt rounds each share,
                        ' so 100 over the four keys of "1234" adds 25 to each, and over the three
                        ' keys of "1123" adds 33 to each. A key such as "012" maps to item 12.
                        For A As Integer = 0 To li_2tod.Count - 1
                            Dim itemx As String = li_2tod(A)
                            L3tod.Items(CInt(itemx)).SubItems(1).Text = CDec(L3tod.Items(CInt(itemx)).SubItems(1).Text) + CInt(row_B / li_2tod.Count)
                        Next
                    End If
                End If
            Next
        End With
        ' Called only after every row has been added, as in the other two methods.
        Sort(L3tod)
    End Sub

End Class
