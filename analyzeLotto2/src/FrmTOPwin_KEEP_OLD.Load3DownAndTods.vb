' Accumulates totals from the rows of the first table in data_local into three list views, L3down,
' L2tod and L3tod, where the item at position n belongs to the number n. Each loader reads the
' number from the "top 3 " column and the amounts from Pert3 and Pert32, treating blank amounts as
' zero. It filters rows by the number's length and by the match and Type codes, then adds amounts
' to column 1 of the matching items. Item text is parsed with CDec and rewritten, so each list
' view must already hold numeric text at every index a number can reach. Each loader passes its
' list view to Sort only after every row has been added.
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Load3Down"

    ''' <summary>
    ''' Only rows whose number has exactly three characters and whose match code is "3" or whose
    ''' Type is "44" take part; within them, the Type decides which items receive which amount.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "กำลังประมวลผล L3Down ..."
        Dim data As DataSet
        data = data_local

        Dim RowNo As Integer
        Dim number As String = ""
        Dim SpanNo As String
        Dim Pert3, Pert32 As Decimal

        Dim N3D, N3D1, N3D2, N3D_b As String '''ตัวแปร 3D
        Dim list3D As ArrayList
        Dim isBreak3D As Boolean
        Dim N3D_3D As Decimal
        For RowNo = 0 To data.Tables(0).Rows.Count - 1 ''นับแถวตามจำนอน record
            ' Assigning a DBNull to a String fails, so every row is expected to carry a value in
            ' "top 3 ".
            SpanNo = data.Tables(0).Rows(RowNo)("top 3 ")
            number = ""
            Pert3 = 0
            Pert32 = 0

            ' A blank amount cell keeps the zero set just above, so a missing amount adds nothing.
            If data.Tables(0).Rows(RowNo)("Pert3").ToString <> "" Then Pert3 = data.Tables(0).Rows(RowNo)("Pert3")
            If data.Tables(0).Rows(RowNo)("Pert32").ToString <> "" Then Pert32 = data.Tables(0).Rows(RowNo)("Pert32")


            If (data.Tables(0).Rows(RowNo)("top 3 ").ToString.Length <> 3) Then GoTo cont


            ' Rows pass when match is "3" or Type is "44"; a row with match "5" and Type "4" is
            ' skipped.
            If (data.Tables(0).Rows(RowNo)("match").ToString <> "3") AndAlso (data.Tables(0).Rows(RowNo)("Type").ToString <> "44") Then GoTo cont

            If (IsNumeric(data.Tables(0).Rows(RowNo)("top 3 ")) And data.Tables(0).Rows(RowNo)("Type").ToString <> "44") Then

                ' The number's value is the item index, so "045" updates item 45. Type "44" rows
                ' never get Pert3 and are left to the block further down.
                L3down.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text = CDec(L3down.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text) + Pert3

            End If

            '''''''''''''''''''''''(BT)'''
            If IsNumeric(SpanNo) And data.Tables(0).Rows(RowNo)("Type").ToString = "4" And Pert32 <> 0 Then
                N3D_3D = 0
                isBreak3D = False

                ' Type "4" rows spread Pert32 over the other orderings of the same three digits,
                ' leaving out the number itself, which already received Pert3 above.
                N3D = SpanNo.Chars(0)
                N3D1 = SpanNo.Chars(1)
                N3D2 = SpanNo.Chars(2)
                If (N3D = N3D1 Or N3D = N3D2 Or N3D1 = N3D2) Then isBreak3D = True
                list3D = New ArrayList
                If isBreak3D Then
                    N3D_b = ""
                    If N3D = N3D1 Then
                        ' With a repeated digit, the single digit goes first and the pair after
                        ' it: "121" gives "211", and the three lines below turn that into "211",
                        ' "121" and "112", the only distinct orderings.
                        N3D_b = N3D2 & N3D & N3D
                    ElseIf N3D = N3D2 Then
                        N3D_b = N3D1 & N3D & N3D
                    ElseIf N3D1 = N3D2 Then
                        N3D_b = N3D & N3D1 & N3D1
                    End If


                    ' For "111" all three entries equal the number itself and are skipped, so
                    ' nothing is added.
                    list3D.Add(N3D_b.Chars(0) & N3D_b.Chars(1) & N3D_b.Chars(2))
                    list3D.Add(N3D_b.Chars(1) & N3D_b.Chars(0) & N3D_b.Chars(2))
                    list3D.Add(N3D_b.Chars(2) & N3D_b.Chars(1) & N3D_b.Chars(0))
                Else
                    ' All digits differ, so every permutation is listed: "123" yields 123, 132,
                    ' 213, 231, 312 and 321.
                    list3D.Add(N3D & N3D1 & N3D2)
                    list3D.Add(N3D & N3D2 & N3D1)
                    list3D.Add(N3D1 & N3D & N3D2)
                    list3D.Add(N3D1 & N3D2 & N3D)
                    list3D.Add(N3D2 & N3D & N3D1)
                    list3D.Add(N3D2 & N3D1 & N3D)
                End If

                Dim ii As Integer
                For ii = 0 To list3D.Count - 1
                    ' Skipping the number's own ordering keeps Pert32 off it, so "123" adds Pert32
                    ' to five items.
                    If list3D(ii) = SpanNo Then GoTo contbreak
                    L3down.Items.Item(CInt(list3D(ii))).SubItems.Item(1).Text = CDec(L3down.Items.Item(CInt(list3D(ii))).SubItems.Item(1).Text) + Pert32
contbreak:
                Next
            End If

            '''''''''''''''''''''''(BT)'''

            If IsNumeric(SpanNo) And data.Tables(0).Rows(RowNo)("Type").ToString = "44" And Pert32 <> (0) Then
                ' Type "44" rows add only Pert32, and only to the number's own item, whatever
                ' their match code.
                L3down.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text = CDec(L3down.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text) + Pert32

            End If

cont:
        Next
        ' Sorting happens once, after every row has been summed.
        Sort(L3down)
    End Sub

#End Region

#Region "Load2D"
    ''' <summary>
    ''' Adds each two-character number's Pert3 amount to L2tod, using only rows with match "42".
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "กำลังประมวลผล L2Tod ..."
        Dim data As DataSet
        data = data_local

        Dim RowNo As Integer
        Dim number As String = ""
        Dim SpanNo As String
        Dim Pert2, PertTop As Decimal

        For RowNo = 0 To data.Tables(0).Rows.Count - 1 ''นับแถวตามจำนอน record

            SpanNo = data.Tables(0).Rows(RowNo)("top 3 ")
            number = ""
            Pert2 = 0
            PertTop = 0

            ' Pert2 takes the Pert3 column, the same column Load3Down sums for three-digit
            ' numbers.
            If data.Tables(0).Rows(RowNo)("Pert3").ToString <> "" Then Pert2 = data.Tables(0).Rows(RowNo)("Pert3")
            If data.Tables(0).Rows(RowNo)("Pert32").ToString <> "" Then PertTop = data.Tables(0).Rows(RowNo)("Pert32")

            If (data.Tables(0).Rows(RowNo)("top 3 ").ToString.Length <> 2) Then GoTo cont


            If (data.Tables(0).Rows(RowNo)("match").ToString <> "42") Then GoTo cont

            If IsNumeric(SpanNo) Then
                ' The key returned by SortString, not the raw number, picks the item, and its
                ' numeric value is the item index.
                SpanNo = SortString(SpanNo)
                L2tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text = CDec(L2tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text) + Pert2

            End If
cont:
        Next
        Sort(L2tod)
    End Sub
#End Region

#Region "Load3Tod"

    ''' <summary>
    ''' Handles numbers of three or more characters from rows with match "42" or "43". A three-digit
    ''' number adds to one item, while a longer one shares Pert3 across the three-digit combinations
    ''' of its digits.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = "กำลังประมวลผล L2Tod ..."
        Dim data As DataSet
        data = data_local

        Dim RowNo As Integer
        Dim number As String = ""
        Dim SpanNo As String
        Dim SpanNos, tempCode As String
        Dim chars() As String
        Dim Pert3, Pert32 As Decimal

        For RowNo = 0 To data.Tables(0).Rows.Count - 1 ''นับแถวตามจำนอน record

            SpanNo = data.Tables(0).Rows(RowNo)("top 3 ")
            number = ""
            Pert3 = 0
            Pert32 = 0
            If data.Tables(0).Rows(RowNo)("Pert3").ToString <> "" Then Pert3 = data.Tables(0).Rows(RowNo)("Pert3")
            If data.Tables(0).Rows(RowNo)("Pert32").ToString <> "" Then Pert32 = data.Tables(0).Rows(RowNo)("Pert32")

            If (data.Tables(0).Rows(RowNo)("top 3 ").ToString.Length < 3) Then GoTo cont


            If ((data.Tables(0).Rows(RowNo)("match").ToString <> "42") And (data.Tables(0).Rows(RowNo)("match").ToString <> "43")) Then GoTo cont

            If data.Tables(0).Rows(RowNo)("top 3 ").ToString.Length = 3 Then

                ' A three-digit row with match "43" counts only when Type is "33", and then adds
                ' Pert32. With match "42" it adds Pert3 whatever the Type, and any other pairing
                ' adds nothing.
                If ((data.Tables(0).Rows(RowNo)("match").ToString = "43") And (data.Tables(0).Rows(RowNo)("Type").ToString = "33")) Then
                    If IsNumeric(SpanNo) Then
                        SpanNo = SortString(SpanNo)
                        L3tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text = CDec(L3tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text) + Pert32
                    End If
                ElseIf (data.Tables(0).Rows(RowNo)("match").ToString = "42") Then
                    If IsNumeric(SpanNo) Then
                        SpanNo = SortString(SpanNo)
                        L3tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text = CDec(L3tod.Items.Item(CInt(SpanNo)).SubItems.Item(1).Text) + Pert3
                    End If

                End If
                ' Jumps to the next row so the longer-number branch is not reached.
                GoTo cont
            Else
                If IsNumeric(SpanNo) Then
                    Dim list3d As New ArrayList()
                    SpanNos = SpanNo
                    ' The three nested loops pick ordered triples of distinct positions i2, i1,
                    ' i0; the digit checks on tempCode reject a position already used.
                    For i2 = 0 To SpanNos.Length - 1
                        tempCode = ""
                        For i1 = 0 To SpanNos.Length - 1
                            tempCode = i2
                            Dim existData As Boolean = False
                            For i03 = 0 To tempCode.Length - 1
                                If tempCode.Chars(i03) = i1.ToString Then
                                    existData = True
                                End If
                            Next
                            If existData Then Continue For
                            For i0 = 0 To SpanNos.Length - 1
                                tempCode = (i2 & i1)
                                Dim existData1 As Boolean = False
                                For i03 = 0 To tempCode.Length - 1
                                    If tempCode.Chars(i03) = i0.ToString Then
                                        existData1 = True
                                    End If
                                Next
                                If existData1 Then Continue For
                                tempCode &= i0


                                ' The position triple becomes the digits at those positions,
                                ' because each character of tempCode converts back to an integer
                                ' index.
                                tempCode = SpanNos.Chars(tempCode.Chars(0).ToString) & SpanNos.Chars(tempCode.Chars(1).ToString) & SpanNos.Chars(tempCode.Chars(2).ToString)
                                chars = New String(2) {}
                                chars(0) = tempCode.Chars(0)
                                chars(1) = tempCode.Chars(1)
                                chars(2) = tempCode.Chars(2)
                                ' Sorting the three digits gives every ordering of one combination
                                ' the same key, so the duplicate check below keeps one entry per
                                ' combination.
                                Array.Sort(chars)

                                tempCode = ""
                                For Each aChar As String In chars
                                    tempCode += aChar
                                Next

                                Dim existData2 As Boolean = False
                                For i08 = 0 To list3d.Count - 1
                                    If list3d(i08) = (tempCode) Then
                                        existData2 = True
                                    End If
                                Next
                                If existData2 = False Then
                                    list3d.Add(tempCode)
                                End If

                            Next
                        Next
                    Next
                    ' Each combination gets an equal share of Pert3, rounded by Convert.ToInt32 to
                    ' the nearest whole number, halves to even. For example, "1234" gives 123,
                    ' 124, 134 and 234, so 100 becomes 25 each; "1123" gives 112, 113 and 123, so
                    ' 100 becomes 33 each.
                    For i09 = 0 To list3d.Count - 1

                        Dim asd As String = list3d(i09)
                        L3tod.Items.Item(CInt(asd)).SubItems(1).Text = CDec(L3tod.Items.Item(CInt(asd)).SubItems(1).Text) + System.Convert.ToInt32((Pert3 / list3d.Count))
                    Next
                End If


            End If
cont:
        Next
        ' Sorted once, after every row has been added.
        Sort(L3tod)
    End Sub

#End Region


End Class
