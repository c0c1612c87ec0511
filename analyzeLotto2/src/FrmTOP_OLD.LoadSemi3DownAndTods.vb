' Recomputes per-number sales totals for three list views (L3down, L2tod, L3tod) from the rows of
' one table in data_local, named by the shared Tb field. Each routine walks every row, reads the
' number from CLSB and the amounts from NT and NN, and filters rows by the codes in FSB and NNB.
' It then adds amounts into the second column of the list item whose index is the number's integer
' value. Totals are added onto whatever text that column already holds, so each routine relies on
' the items existing and holding numeric text. Each routine sets PanelEx1's caption first and ends
' by calling Sort on its list.
Imports C1.Win.C1FlexGrid
Imports DevComponents.Editors

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Name of the table in data_local that all three routines read; it has to be set before any of
    ''' them is called.
    ''' </summary>
    Dim Tb As String

#Region "รวม 2 ตัว กับ 3 ตัว"

#Region "3 ตัวบน "
    ''' <summary>
    ''' Adds exact and permuted amounts for three-digit numbers into L3down; the item index comes
    ''' from the number's value, so "012" lands on item 12.
    ''' </summary>
    Sub LOAD_SEMI_3Down()
        PanelEx1.Text = "3 ตัวบน (ยอดขาย คำนวณใหม่หลังคีย์ เรียบร้อย)"
        Dim ds As DataSet = data_local
        For ROWS As Integer = 0 To ds.Tables(Tb).Rows.Count - 1
            Dim NUM_CLSB As String = ds.Tables(Tb).Rows(ROWS)("CLSB")
            Dim nn As String = ""
            Dim BT As Decimal = 0
            Dim BN As Decimal = 0

            ' An empty or null NT or NN cell gives "" from ToString, so its amount stays zero and
            ' the conversion is never tried.
            If ds.Tables(Tb).Rows(ROWS)("NT").ToString <> "" Then
                BT = ds.Tables(Tb).Rows(ROWS)("NT")
            End If
            If ds.Tables(Tb).Rows(ROWS)("NN").ToString <> "" Then
                BN = ds.Tables(Tb).Rows(ROWS)("NN")
            End If

            ' Rows whose CLSB is not exactly three characters long are not counted here. Other rows
            ' count only when FSB is "BGN" or NNB is "YY".
            If ds.Tables(Tb).Rows(ROWS)("CLSB").ToString.Length <> 3 Then
            ElseIf ds.Tables(Tb).Rows(ROWS)("FSB").ToString <> "BGN" AndAlso ds.Tables(Tb).Rows(ROWS)("NNB").ToString <> "YY" Then
            Else
                ' NT is added for the exact number unless NNB is "YY"; those rows are handled by
                ' the block at the end instead.
                If IsNumeric(ds.Tables(Tb).Rows(ROWS)("CLSB")) And ds.Tables(Tb).Rows(ROWS)("NNB").ToString <> "YY" Then
                    L3down.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text = CDec(L3down.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text) + BT
                End If
                If ds.Tables(Tb).Rows(ROWS)("NNB").ToString = "เต็ง" And BN <> 0 Then
                    Dim nd As Decimal = 0
                    Dim dbl_nb As Boolean = False
                    Dim n1 As String = NUM_CLSB.Chars(0)
                    Dim n2 As String = NUM_CLSB.Chars(1)
                    Dim n3 As String = NUM_CLSB.Chars(2)
                    ' A repeated digit leaves only three distinct orderings. The lone digit is
                    ' moved to the front, so "121" becomes "211" and the orderings are 211, 121
                    ' and 112; "111" yields 111 three times.
                    If n1 = n2 Or n1 = n3 Or n2 = n3 Then
                        dbl_nb = True
                    End If
                    Dim ALL_STR As New ArrayList
                    If dbl_nb = True Then
                        Dim num_dbl As String = ""
                        If n1 = n2 Then
                            num_dbl = n3 + n1 + n1
                        ElseIf n1 = n3 Then
                            num_dbl = n2 + n1 + n1
                        ElseIf n2 = n3 Then
                            num_dbl = n1 + n2 + n2
                        End If
                        ALL_STR.Add(num_dbl.Chars(0) + num_dbl.Chars(1) + num_dbl.Chars(2))
                        ALL_STR.Add(num_dbl.Chars(1) + num_dbl.Chars(0) + num_dbl.Chars(2))
                        ALL_STR.Add(num_dbl.Chars(2) + num_dbl.Chars(1) + num_dbl.Chars(0))
                    Else
                        ALL_STR.Add(n1 + n2 + n3)
                        ALL_STR.Add(n1 + n3 + n2)
                        ALL_STR.Add(n2 + n1 + n3)
                        ALL_STR.Add(n2 + n3 + n1)
                        ALL_STR.Add(n3 + n1 + n2)
                        ALL_STR.Add(n3 + n2 + n1)
                    End If
                    ' BN goes to every ordering except the number itself: for "123" with BN 10,
                    ' items 132, 213, 231, 312 and 321 each gain 10. A triple digit such as "111"
                    ' adds nothing.
                    For i As Integer = 0 To ALL_STR.Count - 1
                        If ALL_STR(i) = NUM_CLSB Then
                        Else
                            L3down.Items.Item(CInt(ALL_STR(i))).SubItems(1).Text = CDec(L3down.Items.Item(CInt(ALL_STR(i))).SubItems(1).Text) + BN
                        End If
                    Next
                End If
                ' With NNB "YY", the NN amount goes to the exact number only.
                If ds.Tables(Tb).Rows(ROWS)("NNB").ToString = "YY" And BN <> 0 Then
                    L3down.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text = CDec(L3down.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text) + BN
                End If
            End If

        Next

        ' Sorting runs once, after every row has been summed.
        Sort(L3down)
    End Sub

#End Region

#Region "2 ตัวบน"
    Sub LOAD_SEMI_2Tod()
        PanelEx1.Text = "2 ตัวบน (ยอดขาย คำนวณใหม่หลังคีย์ เรียบร้อย)"
        Dim ds As DataSet = data_local
        For bROWS As Integer = 0 To ds.Tables(Tb).Rows.Count - 1
            Dim NUM_CLSB As String = ds.Tables(Tb).Rows(bROWS)("CLSB")
            Dim str_nn As String = ""
            Dim NT As Decimal = 0
            Dim NN As Decimal = 0

            ' As above, an empty NT or NN stays zero; only NT is added into L2tod.
            If ds.Tables(Tb).Rows(bROWS)("NT").ToString <> "" Then
                NT = ds.Tables(Tb).Rows(bROWS)("NT")
            End If
            If ds.Tables(Tb).Rows(bROWS)("NN").ToString <> "" Then
                NN = ds.Tables(Tb).Rows(bROWS)("NN")
            End If
            ' Only rows whose FSB is "YYTT" and whose CLSB is two characters long are counted.
            ' The SortString result picks the item, so numbers that give the same string share one
            ' total.
            If ds.Tables(Tb).Rows(bROWS)("CLSB").ToString.Length <> 2 Then
            ElseIf (ds.Tables(Tb).Rows(bROWS)("FSB").ToString <> "YYTT") Then
            ElseIf IsNumeric(NUM_CLSB) Then
                NUM_CLSB = SortString(NUM_CLSB)
                L2tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text = CDec(L2tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text) + NT
            End If
        Next
        Sort(L2tod)
    End Sub
#End Region

#Region "3 ตัวโต๊ด"
    ''' <summary>
    ''' Adds tod amounts into L3tod: a three-digit number goes to one item, and a longer YYTT number
    ''' is spread over its three-digit combinations.
    ''' </summary>
    Sub LOAD_SEMI_3Tod()
        PanelEx1.Text = "3 ตัวโต๊ด (ยอดขาย คำนวณใหม่หลังคีย์ เรียบร้อย)"
        Dim ds As DataSet = data_local
        For ROWS As Integer = 0 To ds.Tables(Tb).Rows.Count - 1
            Dim NUM_CLSB As String = ds.Tables(Tb).Rows(ROWS)("CLSB")
            Dim str_nn As String = ""
            Dim NT As Decimal = 0
            Dim NN As Decimal = 0

            If ds.Tables(Tb).Rows(ROWS)("NT").ToString <> "" Then
                NT = ds.Tables(Tb).Rows(ROWS)("NT")
            End If
            If ds.Tables(Tb).Rows(ROWS)("NN").ToString <> "" Then
                NN = ds.Tables(Tb).Rows(ROWS)("NN")
            End If

            If ds.Tables(Tb).Rows(ROWS)("CLSB").ToString.Length < 3 Then
            ElseIf ds.Tables(Tb).Rows(ROWS)("FSB").ToString <> "YYTT" And ds.Tables(Tb).Rows(ROWS)("FSB").ToString <> "YYTTT" Then
            ElseIf ds.Tables(Tb).Rows(ROWS)("CLSB").ToString.Length = 3 Then
                ' A YYTTT row counts only when NNB is "YYT" and then adds NN, while a YYTT row
                ' adds NT. Both index through SortString, so different orderings of the same
                ' digits can land on one item.
                If ds.Tables(Tb).Rows(ROWS)("FSB").ToString = "YYTTT" And ds.Tables(Tb).Rows(ROWS)("NNB").ToString = "YYT" Then
                    If IsNumeric(NUM_CLSB) Then
                        NUM_CLSB = SortString(NUM_CLSB)
                        L3tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text = CDec(L3tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text) + NN
                    End If
                ElseIf (ds.Tables(Tb).Rows(ROWS)("FSB").ToString = "YYTT") Then
                    If IsNumeric(NUM_CLSB) Then
                        NUM_CLSB = SortString(NUM_CLSB)
                        L3tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text = CDec(L3tod.Items.Item(CInt(NUM_CLSB)).SubItems(1).Text) + NT
                    End If
                End If
            ElseIf IsNumeric(NUM_CLSB) And ds.Tables(Tb).Rows(ROWS)("FSB").ToString = "YYTT" Then
                ' A longer YYTT number is split into every set of three digits taken from distinct
                ' positions. Each set is sorted ascending and kept once, so "1123" gives 112, 113
                ' and 123.
                Dim ALL_STRING As New ArrayList
                Dim NUM As String = NUM_CLSB
                ' i, j and K are positions within NUM. The earlier positions are turned into a
                ' string and compared character by character with the next position, so no
                ' position is used twice within one triple.
                For i As Integer = 0 To NUM.Length - 1
                    Dim str_st As String = ""
                    For j As Integer = 0 To NUM.Length - 1
                        str_st = i
                        Dim DD As Boolean = False
                        For M As Integer = 0 To str_st.Length - 1
                            If Not (str_st(M).ToString = j.ToString) Then
                            Else
                                DD = True
                            End If
                        Next
                        If DD = False Then
                            For K As Integer = 0 To NUM.Length - 1
                                Dim str_new As String = i & j
                                Dim DD1 As Boolean = False
                                For M As Integer = 0 To str_new.Length - 1
                                    If Not (str_new(M).ToString = K.ToString) Then
                                    Else
                                        DD1 = True
                                    End If
                                Next
                                If DD1 = False Then
                                    str_new &= K
                                    ' The three position digits pick characters from NUM; for
                                    ' example, positions 0, 2 and 3 of "1123" give "123". Sorting
                                    ' the single characters ascending turns every ordering of the
                                    ' same digits into one string.
                                    str_new = NUM.Chars(CInt(str_new(0).ToString())) & NUM.Chars(CInt(str_new(1).ToString())) & NUM.Chars(CInt(str_new(2).ToString()))
                                    Dim T(2) As String
                                    T(0) = str_new(0)
                                    T(1) = str_new(1)
                                    T(2) = str_new(2)
                                    Dim MSG As String() = T
                                    System.Array.Sort(MSG)
                                    str_new = ""
                                    For Each s_T As String In MSG : str_new += s_T : Next
                                    Dim DD_ As Boolean = False
                                    ' A linear search keeps each sorted triple once; with four
                                    ' digits, the 24 ordered picks shrink to the three in the
                                    ' example above.
                                    For kkk As Integer = 0 To ALL_STRING.Count - 1
                                        If ALL_STRING(kkk) = str_new Then
                                            DD_ = True
                                        End If
                                    Next
                                    If DD_ = False Then
                                        ALL_STRING.Add(str_new)
                                    End If
                                End If
                            Next
                        End If
                    Next
                Next
                For kkk As Integer = 0 To ALL_STRING.Count - 1
                    Dim chk As String = ALL_STRING(kkk)
                    ' NT is divided evenly over the combinations and rounded per item by CInt:
                    ' "1123" with NT 100 gives 100 / 3 = 33.33, so 112, 113 and 123 each gain 33.
                    L3tod.Items.Item(CInt(chk)).SubItems(1).Text = CDec(L3tod.Items.Item(CInt(chk)).SubItems(1).Text) + CInt(NT / ALL_STRING.Count)
                Next
            End If
        Next
        Sort(L3tod)
    End Sub

#End Region

#End Region

End Class
