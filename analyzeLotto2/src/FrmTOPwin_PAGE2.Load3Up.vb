' Adds up amounts from data rows into the list L3up, using each three-digit number as the list's
' item index, so item n's second column holds the running total for the number n. Load3UP walks
' one table of LottoModule.data_local and reads a number text and two optional amounts from each
' row. A type column picks the path. One path adds the first amount to the exact number and the
' second amount to the other orderings of its digits. The other path expands the number text into
' a set of three-digit numbers, each of which gets the first amount. After all rows are applied
' the list goes to Sort.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Totals are only ever added, never reset, so L3up must already hold one item per index with
    ''' numeric text in column 1 before this runs; otherwise CDec throws on the first update.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = ("ลิสต์สามตัวบน")

        Dim data As DataSet = LottoModule.data_local


        ' Each row is handled on its own, and several rows that name the same number add up into
        ' one item.
        For ROW2 As Integer = 0 To data.Tables(EncodedText.Store.Decode(2554)).Rows.Count - 1 Step 1

            ' NUM is the raw number text; both branches below turn its digits into list indexes
            ' through CInt.
            Dim NUM As String = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))
            Dim DATANUM1 As String = ""
            Dim DATABACK1 As Decimal = 0
            Dim DATABACK2 As Decimal = 0

            ' ToString of a DBNull cell is empty, so a missing amount leaves DATABACK1 or
            ' DATABACK2 at zero instead of failing the conversion.
            If data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4800)).ToString <> "" Then
                DATABACK1 = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4800))

            End If
            If data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4828)).ToString <> "" Then
                DATABACK2 = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4828))

            End If


            ' Rows whose type column matches neither compared value fall into this empty branch
            ' and add nothing.
            If (data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(311168)).ToString <> EncodedText.Store.Decode(158676) And data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(311168)).ToString <> EncodedText.Store.Decode(158738)) Then
            ElseIf data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(311168)).ToString = EncodedText.Store.Decode(158676) Then 'ต่อง
                ' Only a three-character number that is numeric is added to directly, with
                ' CInt("045") = 45 picking the item.
                If data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792)).ToString.Length = 3 Then
                    If IsNumeric(data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))) = True Then
                        L3up.Items(CInt(NUM)).SubItems(1).Text = CDec(L3up.Items(CInt(NUM)).SubItems(1).Text) + DATABACK1
                    End If
                    ' The second amount is spread only when the extra column holds the compared
                    ' value, the amount is non-zero, and NUM is exactly three digits; "###"
                    ' rejects signs, dots and spaces that IsNumeric would accept.
                    If data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(345980)).ToString = EncodedText.Store.Decode(346514) And DATABACK2 <> 0 And NUM Like "###" Then
                        Dim TMP_NUM As Decimal = 0
                        Dim IscheckNUM3TOP2 As Boolean = False
                        Dim Digit1 As String = NUM(0)
                        Dim Digit2 As String = NUM(1)
                        Dim Digit3 As String = NUM(2)
                        ' Any repeated digit means only three distinct orderings exist, so the
                        ' branch below avoids adding the same number twice.
                        If Digit1 = Digit2 Or Digit1 = Digit3 Or Digit2 = Digit3 Then
                            IscheckNUM3TOP2 = True
                        End If
                        Dim NUM2 As New ArrayList
                        ' NUMTMP is rebuilt as the odd digit followed by the repeated pair, e.g.
                        ' "121" gives "211", and the three entries below are then 211, 121 and
                        ' 112; for "111" all three are "111".
                        If IscheckNUM3TOP2 = True Then
                            Dim NUMTMP As String = ""
                            If Digit1 = Digit2 Then
                                NUMTMP = Digit3 & Digit1 & Digit1
                            ElseIf Digit1 = Digit3 Then
                                NUMTMP = Digit2 & Digit1 & Digit1
                            ElseIf Digit2 = Digit3 Then
                                NUMTMP = Digit1 & Digit2 & Digit2
                            End If


                            NUM2.Add(NUMTMP(0) & NUMTMP(1) & NUMTMP(2))
                            NUM2.Add(NUMTMP(1) & NUMTMP(0) & NUMTMP(2))
                            NUM2.Add(NUMTMP(2) & NUMTMP(1) & NUMTMP(0))


                        Else

                            ' With three different digits all six orderings are distinct, e.g.
                            ' "123" gives 123, 132, 213, 231, 312 and 321.
                            NUM2.Add(Digit1 & Digit2 & Digit3)
                            NUM2.Add(Digit1 & Digit3 & Digit2)
                            NUM2.Add(Digit2 & Digit1 & Digit3)
                            NUM2.Add(Digit2 & Digit3 & Digit1)
                            NUM2.Add(Digit3 & Digit1 & Digit2)
                            NUM2.Add(Digit3 & Digit2 & Digit1)
                        End If

                        ' The original number is skipped because it already got DATABACK1 above,
                        ' so for "123" only the other five orderings receive DATABACK2, and for
                        ' "111" nothing is added.
                        For Aro As Integer = 0 To NUM2.Count - 1 Step 1
                            If NUM2(Aro) = NUM Then
                            Else
                                L3up.Items(CInt(NUM2(Aro))).SubItems(1).Text = CDec(L3up.Items(CInt(NUM2(Aro))).SubItems(1).Text) + DATABACK2

                            End If



                        Next
                    End If
                End If


            ElseIf data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(311168)).ToString = EncodedText.Store.Decode(158738) Then 'โต๊ด

                ' NUM2 collects the distinct three-digit texts this row expands to; every path
                ' below checks it before adding, and all of them get DATABACK1 in the loop at the
                ' end.
                Dim NUM2 As New ArrayList

                Dim Rt As Int32 = 0
                ' If reading the length fails, Rt stays 0, no branch matches, NUM2 stays empty and
                ' the row adds nothing.
                Try
                    Rt = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792)).ToString.Length
                Catch ex As Exception

                End Try

                ' A one-character text selects every value from 0 to 999 whose formatted text
                ' contains that character anywhere.
                If Rt = 1 Then 'รูดหน้า
                    Dim XNUM As String = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))
                    For ROW1 As Integer = 0 To 999 Step 1
                        If Format(ROW1, EncodedText.Store.Decode(141286)).ToString.IndexOf(XNUM) <> -1 Then

                            Dim IsData As Boolean = False
                            ' Each ROW1 is formatted only once, so this scan keeps the list free
                            ' of duplicates at no extra rule.
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = Format(ROW1, EncodedText.Store.Decode(141286)).ToString Then
                                    IsData = True
                                    Exit For
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(Format(ROW1, EncodedText.Store.Decode(141286)).ToString)


                            End If


                        End If

                    Next
                ElseIf Rt = 2 Then 'โต๊ดหน้า

                    Dim XNUM As String = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))
                    ' For a doubled pair such as "55", the text is placed with one free digit in
                    ' front (055 to 955), split around a free middle digit (505 to 595) and
                    ' followed by a free last digit (550 to 559); 555 turns up in all three and is
                    ' kept once.
                    If XNUM(0) = XNUM(1) Then
                        For ROW1 As Integer = 0 To 9 Step 1
                            NUM2.Add(ROW1 & XNUM)
                        Next
                        ' These duplicate scans have no Exit For, so each one walks the whole
                        ' list, which grows by up to ten entries per loop.
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM(0) & ROW1 & XNUM(1) Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM(0) & ROW1 & XNUM(1))
                            End If

                        Next
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM & ROW1 Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM & ROW1)
                            End If

                        Next

                    Else


                        ' For two different characters such as "12", the same three placements are
                        ' made first for "12" (d12, 1d2, 12d) and then for the reversed pair.
                        For ROW1 As Integer = 0 To 9 Step 1
                            NUM2.Add(ROW1 & XNUM)
                        Next
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM(0) & ROW1 & XNUM(1) Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM(0) & ROW1 & XNUM(1))
                            End If

                        Next

                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM & ROW1 Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM & ROW1)
                            End If

                        Next

                        ' Reversing XNUM lets the next three loops repeat the placements for "21",
                        ' giving d21, 2d1 and 21d; texts already made, such as 121 or 212, are
                        ' skipped.
                        XNUM = XNUM(1) & XNUM(0)
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = ROW1 & XNUM Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(ROW1 & XNUM)
                            End If

                        Next
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM(0) & ROW1 & XNUM(1) Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM(0) & ROW1 & XNUM(1))
                            End If

                        Next
                        For ROW1 As Integer = 0 To 9 Step 1
                            Dim IsData As Boolean = False
                            For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                If NUM2(ROW3) = XNUM & ROW1 Then
                                    IsData = True
                                End If
                            Next
                            If IsData = False Then
                                NUM2.Add(XNUM & ROW1)
                            End If

                        Next

                    End If
                ElseIf Rt = 3 Then 'โต๊ลดกลับ
                    ' A three-character text adds its six orderings; repeated characters collapse
                    ' them, e.g. "112" leaves only 112, 121 and 211.
                    Dim XNUM As String = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))
                    For ROW1 As Integer = 1 To 6 Step 1
                        Dim NNUM As String = ""
                        If ROW1 = 1 Then
                            NNUM = XNUM
                        ElseIf ROW1 = 2 Then
                            NNUM = XNUM(0) & XNUM(2) & XNUM(1)
                        ElseIf ROW1 = 3 Then
                            NNUM = XNUM(1) & XNUM(0) & XNUM(2)
                        ElseIf ROW1 = 4 Then
                            NNUM = XNUM(1) & XNUM(2) & XNUM(0)
                        ElseIf ROW1 = 5 Then
                            NNUM = XNUM(2) & XNUM(0) & XNUM(1)
                        ElseIf ROW1 = 6 Then
                            NNUM = XNUM(2) & XNUM(1) & XNUM(0)
                        End If
                        Dim IsData As Boolean = False
                        For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                            If NUM2(ROW3) = NNUM Then
                                IsData = True
                            End If
                        Next

                        If IsData = False Then
                            NUM2.Add(NNUM)

                        End If

                    Next
                ElseIf Rt >= 4 Then

                    ' For four or more characters, every ordered choice of three different
                    ' positions is read out, e.g. "1234" gives 123, 124, 132 and so on up to 432,
                    ' 24 texts in all; repeated characters give fewer distinct texts.
                    Dim XNUM As String = data.Tables(EncodedText.Store.Decode(2554)).Rows(ROW2).Item(EncodedText.Store.Decode(4792))

                    ' ROW1, ROW22 and ROW33 are positions in XNUM, and a position is skipped when
                    ' its digit already appears in Tmp, so no position is used twice.
                    For ROW1 As Integer = 0 To XNUM.Length - 1 Step 1
                        Dim Tmp As String = ""
                        For ROW22 As Integer = 0 To XNUM.Length - 1 Step 1
                            ' Tmp holds the chosen positions as one digit each, which is why
                            ' Tmp(0) to Tmp(2) can be turned back into indexes below.
                            Tmp = ROW1
                            Dim IsData0 As Boolean = False
                            For ROWS_BACK As Integer = 0 To Tmp.Length - 1 Step 1
                                If Tmp(ROWS_BACK) = ROW22.ToString Then
                                    IsData0 = True
                                End If

                            Next

                            If IsData0 = True Then
                            Else
                                For ROW33 As Integer = 0 To XNUM.Length - 1 Step 1
                                    ' Tmp is rebuilt from ROW1 and ROW22 on each pass because the
                                    ' line below overwrites it with characters taken from XNUM.
                                    Tmp = ROW1 & ROW22
                                    Dim IsData1 As Boolean = False
                                    For ROWS_BACK2 As Integer = 0 To Tmp.Length - 1 Step 1
                                        If Tmp(ROWS_BACK2) = ROW33.ToString Then
                                            IsData1 = True
                                        End If

                                    Next

                                    If IsData1 = True Then
                                    Else
                                        Tmp &= ROW33

                                        ' The three position digits are swapped for the characters
                                        ' at those positions, e.g. positions "021" of "1234" give
                                        ' "132".
                                        Tmp = XNUM(CInt(Tmp(0).ToString)) & XNUM(CInt(Tmp(1).ToString)) & XNUM(CInt(Tmp(2).ToString))
                                        Dim IsData As Boolean = False
                                        For ROW3 As Integer = 0 To NUM2.Count - 1 Step 1
                                            If NUM2(ROW3) = Tmp Then
                                                IsData = True
                                            End If
                                        Next

                                        If IsData = False Then
                                            NUM2.Add(Tmp)

                                        End If

                                    End If

                                Next
                            End If

                        Next


                    Next
                End If

                ' Every text collected by the branch above gets the full DATABACK1, with CInt of
                ' the three-digit text picking the item, e.g. "007" goes to item 7.
                For ROW1 As Integer = 0 To NUM2.Count - 1 Step 1

                    L3up.Items(CInt(NUM2(ROW1))).SubItems(1).Text = CDec(L3up.Items(CInt(NUM2(ROW1))).SubItems(1).Text) + DATABACK1


                Next


            End If

        Next

        ' Sort is called only once, after every row's amounts are in place, so it works on the
        ' final totals.
        Sort(L3up)
    End Sub
End Class
