' Adds amounts from the rows of the shared temp_table_scan table in LottoModule.data_local into
' three list views, L3down, L2tod and L3tod, with one method per view. Each method filters rows by
' the length of the no column and by fixed character codes in the set and no3 columns. It treats a
' blank price3up or price3down as zero and adds amounts to SubItems(1) of the item whose index
' equals the number's numeric value. Totals build on the text the items already hold, so each view
' must already hold numeric text at every index it can reach, and calling a method twice counts
' the rows twice. Each method calls Sort on its view once, after the loop.
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "ลูกหลัก 3 ตัว"


    Public Sub Load3Down()
        ' Sets the panel caption to a fixed string built from character codes, with the digit
        ' count "3" placed inside it.
        PanelEx1.Text = ChrW(3588) + ChrW(3650) + ChrW(3619) + ChrW(3585) + ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + _
                           ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + ChrW(3648) + ChrW(3621) + ChrW(3582) + ChrW(3648) + _
        ChrW(3652) + ChrW(3609) + ChrW(3619) + ChrW(3657) + ChrW(3623) + ChrW(3656) + ChrW(3634) + "3" + " " + ChrW(3605) + _
                                                          ChrW(3633) + ChrW(3623) + " " + ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585)


        With LottoModule.data_local

            For row As Integer = 0 To .Tables("temp_table_scan").Rows.Count - 1

                Dim noX As String = .Tables("temp_table_scan").Rows(row)("no")
                Dim reverse As String = ""
                Dim price3up As Decimal = 0
                Dim price3down As Decimal = 0

                ' A blank cell keeps the price at zero, so it adds nothing below; a non-blank
                ' value is converted to Decimal implicitly.
                If Not .Tables("temp_table_scan").Rows(row)("price3up").ToString = "" Then price3up = .Tables("temp_table_scan").Rows(row)("price3up")
                If Not .Tables("temp_table_scan").Rows(row)("price3down").ToString = "" Then price3down = .Tables("temp_table_scan").Rows(row)("price3down")

                ' A row goes on only if its number has exactly three characters and either set or
                ' no3 matches its fixed code; every other row jumps to NoNext.
                If (.Tables("temp_table_scan").Rows(row)("no").ToString.Length <> 3) OrElse _
                       (Not (.Tables("temp_table_scan").Rows(row)("set").ToString = _
                  ChrW(3648) + ChrW(3588) + ChrW(3655) + ChrW(3629)) AndAlso _
                  Not (.Tables("temp_table_scan").Rows(row)("no3").ToString = ChrW(3605) + ChrW(3619) + ChrW(3591))) Then GoTo NoNext


                ' เรียงลำดับดิจิต 3

                If IsNumeric(.Tables("temp_table_scan").Rows(row)("no")) And _
                      .Tables("temp_table_scan").Rows(row)("no3").ToString = ChrW(3605) + ChrW(3619) + ChrW(3591) Then
                    ' The item's text is parsed with CDec, increased and written back as text;
                    ' CInt makes the numeric value the item index, so "045" updates item 45.
                    L3down.Items(CInt(noX)).SubItems(1).Text = CDec(L3down.Items(CInt(noX)).SubItems(1).Text) + CDec(price3up)
                End If


                ' เรียงกลับ 3 สุด


                If IsNumeric(noX) And (.Tables("temp_table_scan").Rows(row)("no3").ToString = ChrW(3619) + ChrW(3633) + ChrW(3610)) And _
                        Not (price3down = 0) Then


                    Dim noSplit1, noSplit2 As String
                    Dim needReverse As Boolean = False
                    Dim no33 As String

                    noSplit1 = noX(0)
                    noSplit2 = noX(1)
                    no33 = noX(2)

                    ' Any repeated digit means a number has only three distinct arrangements
                    ' instead of six.
                    If (noSplit1 = noSplit2) Or (noSplit1 = no33) Or (noSplit2 = no33) Then needReverse = True

                    Dim listDigit As New ArrayList
                    If needReverse Then
                        Dim gDigit As String = ""

                        ' The repeated digit is moved to the end, so "112", "121" and "211" all
                        ' give gDigit "211".
                        If noSplit1 = noSplit2 Then
                            gDigit = no33 + noSplit1 + noSplit1

                        ElseIf noSplit1 = no33 Then
                            gDigit = noSplit2 + noSplit1 + noSplit1

                        ElseIf noSplit2 = no33 Then
                            gDigit = noSplit1 + noSplit2 + noSplit2

                        End If

                        ' For gDigit "211" these are "211", "121" and "112", one for each place
                        ' the single digit can take. For "111" all three equal the number, so
                        ' nothing is added.
                        listDigit.Add(gDigit(0) + gDigit(1) + gDigit(2))
                        listDigit.Add(gDigit(1) + gDigit(0) + gDigit(2))
                        listDigit.Add(gDigit(2) + gDigit(1) + gDigit(0))
                    Else
                        ' With three distinct digits all six orderings are listed, e.g. "123",
                        ' "132", "213", "231", "312", "321".
                        listDigit.Add(noSplit1 + noSplit2 + no33)
                        listDigit.Add(noSplit1 + no33 + noSplit2)
                        listDigit.Add(noSplit2 + noSplit1 + no33)
                        listDigit.Add(noSplit2 + no33 + noSplit1)
                        listDigit.Add(no33 + noSplit1 + noSplit2)
                        listDigit.Add(no33 + noSplit2 + noSplit1)

                    End If


                    For i = 0 To listDigit.Count - 1
                        ' The row's own number is skipped, so "123" adds price3down to five other
                        ' numbers and "112" adds it to two.
                        If Not listDigit(i) = noX Then
                            L3down.Items(CInt(listDigit(i))).SubItems(1).Text = _
                                 CDec(L3down.Items(CInt(listDigit(i))).SubItems(1).Text) + CDec(price3down)
                        End If

                    Next


                End If

                ' Only rows whose no3 matches the first code add price3down to the number itself;
                ' the permutation branch above never does.
                If IsNumeric(noX) And (.Tables("temp_table_scan").Rows(row)("no3").ToString = ChrW(3605) + ChrW(3619) + ChrW(3591)) And _
                        Not (price3down = 0) Then
                    L3down.Items(CInt(noX)).SubItems(1).Text = CDec(L3down.Items(CInt(noX)).SubItems(1).Text) + CDec(price3down)


                End If


NoNext:


            Next

            Sort(L3down)

        End With

    End Sub

#End Region

#Region "ลูกบน 2 ตัว"

    Public Sub Load2Tod()
        PanelEx1.Text = ChrW(3588) + ChrW(3650) + ChrW(3619) + ChrW(3585) + ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + _
                           ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + ChrW(3648) + ChrW(3621) + ChrW(3582) + ChrW(3648) + _
        ChrW(3652) + ChrW(3609) + ChrW(3619) + ChrW(3657) + ChrW(3623) + ChrW(3656) + ChrW(3634) + "2" + " " + ChrW(3605) + _
                                          ChrW(3633) + ChrW(3623) + " " + ChrW(3609) + ChrW(3640) + ChrW(3609)

        With LottoModule.data_local

            For row As Integer = 0 To .Tables("temp_table_scan").Rows.Count - 1


                Dim noX As String = .Tables("temp_table_scan").Rows(row)("no")
                Dim reverse As String = ""
                Dim price3up As Decimal = 0
                Dim price3down As Decimal = 0

                If Not .Tables("temp_table_scan").Rows(row)("price3up").ToString = "" Then price3up = .Tables("temp_table_scan").Rows(row)("price3up")
                If Not .Tables("temp_table_scan").Rows(row)("price3down").ToString = "" Then price3down = .Tables("temp_table_scan").Rows(row)("price3down")

                ' Load2Tod takes only two-character numbers whose set column matches one fixed
                ' code.
                If Not .Tables("temp_table_scan").Rows(row)("no").ToString.Length = 2 Then
                    GoTo NoNext
                End If
                If Not .Tables("temp_table_scan").Rows(row)("set").ToString = ChrW(3619) + ChrW(3633) + ChrW(3610) Then GoTo NoNext

                If IsNumeric(noX) Then
                    ' The number is rewritten by SortString before it becomes the L2tod index, and
                    ' price3up is added there.
                    noX = SortString(noX)
                    L2tod.Items(CInt(noX)).SubItems(1).Text = CDec(L2tod.Items(CInt(noX)).SubItems(1).Text) + CDec(price3up)
                End If


NoNext:


            Next

            Sort(L2tod)


        End With

    End Sub
#End Region


#Region "บน 3 ตัว"
    Public Sub Load3Tod()
        PanelEx1.Text = ChrW(3588) + ChrW(3650) + ChrW(3619) + ChrW(3585) + ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + _
                           ChrW(3627) + ChrW(3621) + ChrW(3633) + ChrW(3585) + ChrW(3648) + ChrW(3621) + ChrW(3582) + ChrW(3648) + _
        ChrW(3652) + ChrW(3609) + ChrW(3619) + ChrW(3657) + ChrW(3623) + ChrW(3656) + ChrW(3634) + "2" + " " + ChrW(3605) + _
                                          ChrW(3633) + ChrW(3623) + " " + ChrW(3609) + ChrW(3640) + ChrW(3609)


        With LottoModule.data_local

            For row As Integer = 0 To .Tables("temp_table_scan").Rows.Count - 1


                Dim noX As String = .Tables("temp_table_scan").Rows(row)("no")
                Dim reverse As String = ""
                Dim price3up As Decimal = 0
                Dim price3down As Decimal = 0

                If Not .Tables("temp_table_scan").Rows(row)("price3up").ToString = "" Then price3up = .Tables("temp_table_scan").Rows(row)("price3up")
                If Not .Tables("temp_table_scan").Rows(row)("price3down").ToString = "" Then price3down = .Tables("temp_table_scan").Rows(row)("price3down")


                ' Numbers shorter than three characters are skipped; longer ones reach the
                ' splitting branch below.
                If .Tables("temp_table_scan").Rows(row)("no").ToString.Length < 3 Then GoTo NoNext

                ' Only the two set codes checked here get through; all other rows go to NoNext.
                If Not (.Tables("temp_table_scan").Rows(row)("set").ToString = ChrW(3619) + ChrW(3633) + ChrW(3610)) And _
                            Not (.Tables("temp_table_scan").Rows(row)("set").ToString = ChrW(3649) + ChrW(3585) + ChrW(3681)) Then GoTo NoNext


                ' เรียงลำดับดิจิต 3

                If (.Tables("temp_table_scan").Rows(row)("no").ToString.Length = 3) Then

                    ' For an exact three-character number, a row matching the second set code and
                    ' the no3 code adds price3down, and a row matching the first set code adds
                    ' price3up. Both use the SortString form as the index.
                    If .Tables("temp_table_scan").Rows(row)("set").ToString = ChrW(3649) + ChrW(3585) + ChrW(3681) And _
                     .Tables("temp_table_scan").Rows(row)("no3").ToString = (ChrW(3594) + ChrW(3640) + ChrW(3604)) Then
                        If IsNumeric(noX) Then
                            noX = SortString(noX)
                            L3tod.Items(CInt(noX)).SubItems(1).Text = CDec(L3tod.Items(CInt(noX)).SubItems(1).Text) + CDec(price3down)

                        End If

                    ElseIf .Tables("temp_table_scan").Rows(row)("set").ToString = ChrW(3619) + ChrW(3633) + ChrW(3610) Then
                        If IsNumeric(noX) Then
                            noX = SortString(noX)
                            L3tod.Items(CInt(noX)).SubItems(1).Text = CDec(L3tod.Items(CInt(noX)).SubItems(1).Text) + CDec(price3up)

                        End If


                    End If

                ElseIf IsNumeric(noX) Then

                    ' Builds every distinct sorted three-digit combination of the digits at three
                    ' different positions of the number. "1123" gives "112", "113" and "123",
                    ' since two position choices both give "123".
                    Dim listDigit3 As New ArrayList
                    Dim arrays As String = noX

                    For i = 0 To arrays.Length - 1
                        Dim arSort2 As String = ""

                        For c = 0 To arrays.Length - 1
                            ' Positions are kept as one character each in arSort2, and the checks
                            ' compare single characters, so a position used earlier in the triple
                            ' is rejected.
                            arSort2 = i
                            Dim findT As Boolean = False
                            For cc = 0 To arSort2.Length - 1
                                If Mid(arSort2, cc + 1, 1) = c.ToString Then findT = True
                            Next

                            If Not findT Then

                                For d = 0 To arrays.Length - 1
                                    arSort2 = i & c
                                    Dim findD As Boolean = False
                                    For dd = 0 To arSort2.Length - 1
                                        If Mid(arSort2, dd + 1, 1) = d.ToString Then findD = True
                                    Next

                                    If Not findD Then

                                        arSort2 &= d
                                        ' Once i, c and d are distinct positions, the digits at
                                        ' those positions form the candidate.
                                        Dim a = arrays(CInt(arSort2(0).ToString))
                                        Dim b = arrays(CInt(arSort2(1).ToString))
                                        Dim c2 = arrays(CInt(arSort2(2).ToString))
                                        arSort2 = a + b + c2

                                        'เรียงตัวเลข
                                        Dim stringArray() As String = New String(2) {arSort2(0), arSort2(1), arSort2(2)}
                                        Array.Sort(stringArray)
                                        arSort2 = ""
                                        For Each item As String In stringArray
                                            arSort2 += item
                                        Next

                                        Dim bb As Boolean = False
                                        ' A linear search keeps listDigit3 free of duplicates;
                                        ' only new combinations are added.
                                        For cb = 0 To listDigit3.Count - 1
                                            If listDigit3(cb) = arSort2 Then bb = True
                                        Next

                                        If Not bb Then listDigit3.Add(arSort2)

                                    End If

                                Next

                            End If

                        Next

                    Next
                    For z = 0 To listDigit3.Count - 1
                        Dim str As String = listDigit3(z)
                        ' price3up is split evenly over the combinations and rounded by
                        ' Convert.ToInt32. For example, 90 over three gives 30 each, but 100 over
                        ' three gives 33 each, so the amounts added can total 99 instead of 100.
                        L3tod.Items(CInt(str)).SubItems(1).Text = CDec(L3tod.Items(CInt(str)).SubItems(1).Text) + Convert.ToInt32(CDec(price3up) / listDigit3.Count)

                    Next


                End If


NoNext:


            Next

            ' Sort runs once, after every row has added to L3tod.
            Sort(L3tod)


        End With

    End Sub


#End Region

End Class
