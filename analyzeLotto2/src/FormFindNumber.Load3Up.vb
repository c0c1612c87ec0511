' Builds three-digit numbers from each row of the result_number table in the shared data_local
' DataSet and passes each one to AddNumBer, along with the row's amounts, date fields, section
' times, row index and a composite key. The lot_gov column decides how a row expands. A 12016 row
' adds its own number at the top amount and, when its tod flag is set, its other digit orderings
' at the bottom amount. A 12022 row turns a one-, two-, three- or longer-digit number into a set
' of three-digit numbers, each added at the top amount. Rows with any other code add nothing, and
' ProgressBarX1 moves one step per row.
Imports ADODB
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form

    '' 3 UP หน้าเมิน

    Sub Load3UP()

        ' The caption is rebuilt from TextBox1 on every call, so the panel shows the value that
        ' was current when the scan started.
        PanelEx1.Text = "3 UP " & TextBox1.Text & " หน้าเมิน"


        Dim load_ds As DataSet
        ' load_ds is a second reference to data_local, not a copy, so this routine reads the same
        ' rows other code has loaded.
        load_ds = data_local
        Dim i As Integer
        ProgressBarX1.Value = 0
        ' The maximum equals the row count and the loop adds exactly one per row, including
        ' skipped rows, so the bar ends full.
        ProgressBarX1.Maximum = load_ds.Tables("result_number").Rows.Count

        For i = 0 To load_ds.Tables("result_number").Rows.Count - 1
            ' Pumping the message loop at rows 0, 1000, 2000 and so on keeps the form repainting
            ' during a long scan without paying the cost on every row.
            If i Mod 1000 = 0 Then
                Application.DoEvents()

            End If
            ProgressBarX1.Value += 1
            ' The number is read as a string so that leading zeros and digit positions stay intact
            ' for the permutation code below.
            Dim num_Check As String = load_ds.Tables("result_number").Rows(i)("number_Lot")
            Dim num_Check_top As String
            num_Check_top = ""
            ' Both amounts default to zero. An empty or DBNull cell has an empty ToString, so it
            ' is left at zero instead of being converted.
            Dim num_Check_top_2, num_Check_bottom_2 As Decimal
            num_Check_top_2 = 0
            num_Check_bottom_2 = 0
            If Not load_ds.Tables("result_number").Rows(i)("number_d3top").ToString = "" Then
                num_Check_top_2 = load_ds.Tables("result_number").Rows(i)("number_d3top")
            End If
            If Not load_ds.Tables("result_number").Rows(i)("number_d3bottom").ToString = "" Then
                num_Check_bottom_2 = load_ds.Tables("result_number").Rows(i)("number_d3bottom")
            End If
            ' The first branch is deliberately empty, so rows whose code is neither 12016 nor
            ' 12022 fall through and add nothing.
            If Not (load_ds.Tables("result_number").Rows(i)("lot_gov").ToString = "12016") And Not (load_ds.Tables("result_number").Rows(i)("lot_gov").ToString = "12022") Then
            ElseIf load_ds.Tables("result_number").Rows(i)("lot_gov").ToString = "12016" Then
                ' The 12016 path needs exactly three characters, because the tod code below reads
                ' positions 0, 1 and 2 with Substring.
                If Not load_ds.Tables("result_number").Rows(i)("number_Lot").ToString.Length = 3 Then
                    Continue For
                End If
                If IsNumeric(load_ds.Tables("result_number").Rows(i)("number_Lot")) Then
                    ' The last argument is the composite key: number_Lot, an underscore, then the
                    ' top, tod and bottom cells joined as they are. For example, 123 with 50, 1
                    ' and 20 gives "123_50120".
                    AddNumBer(Format(CInt(num_Check), "000"), num_Check_top_2, "12016", load_ds.Tables("result_number").Rows(i)("date_lot_show").ToString, load_ds.Tables("result_number").Rows(i)("date_lot").ToString, load_ds.Tables("result_number").Rows(i)("lot_recheck").ToString, i, load_ds.Tables("result_number").Rows(i)("section_time").ToString, load_ds.Tables("result_number").Rows(i)("section_time_compare").ToString, load_ds.Tables("result_number").Rows(i)("number_Lot") & "_" & load_ds.Tables("result_number").Rows(i)("number_d3top").ToString & load_ds.Tables("result_number").Rows(i)("number_d3tod").ToString & load_ds.Tables("result_number").Rows(i)("number_d3bottom").ToString)
                End If
                ' Tod numbers are added only when the flag cell is exactly "1" and the bottom
                ' amount is nonzero, so a row with no bottom amount gets only its straight number.
                If load_ds.Tables("result_number").Rows(i)("number_d3tod").ToString = "1" And num_Check_bottom_2 <> 0 Then
                    Dim load_re_tod_bottom As Decimal = 0
                    Dim Flag_Roop_tod_bottom As Boolean = False
                    Dim a As String = num_Check.Substring(0, 1)
                    Dim b As String = num_Check.Substring(1, 1)
                    Dim c As String = num_Check.Substring(2, 1)
                    ' With a repeated digit, the six plain orderings would contain duplicates, so
                    ' a reduced set of three is built instead.
                    If a = b Or a = c Or b = c Then
                        Flag_Roop_tod_bottom = True
                    End If

                    Dim tod_bottom As New ArrayList
                    If Flag_Roop_tod_bottom = True Then
                        Dim array_tod As String = ""
                        ' array_tod puts the unrepeated digit first and the pair after it. For
                        ' 121, a equals c, so array_tod is "211". When all three digits match, the
                        ' a = b branch gives "aaa".
                        If a = b Then
                            array_tod = c & a & a
                        ElseIf a = c Then
                            array_tod = b & a & a
                        ElseIf b = c Then
                            array_tod = a & b & b
                        End If

                        ' These three picks give odd-pair-pair, pair-odd-pair and pair-pair-odd.
                        ' For "211" that is 211, 121 and 112, one of each arrangement.
                        tod_bottom.Add(array_tod.Substring(0, 1) & array_tod.Substring(1, 1) & array_tod.Substring(2, 1))
                        tod_bottom.Add(array_tod.Substring(1, 1) & array_tod.Substring(0, 1) & array_tod.Substring(2, 1))
                        tod_bottom.Add(array_tod.Substring(2, 1) & array_tod.Substring(1, 1) & array_tod.Substring(0, 1))
                    Else
                        ' With three distinct digits, all six orderings are listed. 123 gives 123,
                        ' 132, 213, 231, 312 and 321.
                        tod_bottom.Add(a & b & c)
                        tod_bottom.Add(a & c & b)
                        tod_bottom.Add(b & a & c)

                        tod_bottom.Add(b & c & a)

                        tod_bottom.Add(c & a & b)
                        tod_bottom.Add(c & b & a)

                    End If
                    For a_all As Integer = 0 To tod_bottom.Count - 1
                        ' The drawn number itself is skipped, since it was already added at the
                        ' top amount. So 123 adds five tod numbers, 121 adds two, and 111 adds
                        ' none because all three entries equal it.
                        If tod_bottom(a_all) = num_Check Then
                        Else
                            AddNumBer(Format(CInt(tod_bottom(a_all)), "000"), num_Check_bottom_2, "12016", load_ds.Tables("result_number").Rows(i)("date_lot_show").ToString, load_ds.Tables("result_number").Rows(i)("date_lot").ToString, load_ds.Tables("result_number").Rows(i)("lot_recheck").ToString, i, load_ds.Tables("result_number").Rows(i)("section_time").ToString, load_ds.Tables("result_number").Rows(i)("section_time_compare").ToString, load_ds.Tables("result_number").Rows(i)("number_Lot") & "_" & load_ds.Tables("result_number").Rows(i)("number_d3top").ToString & load_ds.Tables("result_number").Rows(i)("number_d3tod").ToString & load_ds.Tables("result_number").Rows(i)("number_d3bottom").ToString)
                        End If
                    Next
                End If


            ElseIf load_ds.Tables("result_number").Rows(i)("lot_gov").ToString = "12022" Then
                ' This list collects the three-digit strings for a 12022 row. Every branch below
                ' checks for an existing entry before adding, so each number is passed on at most
                ' once.
                Dim rs_end_1_bottom_3 As New ArrayList
                Dim num_lenght_bottom As Integer = 0
                ' A missing value leaves the length at zero, which matches no branch, so the list
                ' stays empty and nothing is added for the row.
                Try
                    num_lenght_bottom = load_ds.Tables("result_number").Rows(i)("number_Lot").ToString.Length
                Catch ex As Exception

                End Try

                If num_lenght_bottom = 1 Then
                    Dim end_1_bottom_3 As String = load_ds.Tables("result_number").Rows(i)("number_Lot")
                    Dim check_d2_bottom_1_3 As Integer = 0
                    ' For a one-digit value, every number 000 to 999 whose padded form contains
                    ' that character is kept. A single digit appears in 271 of them, for example 7
                    ' gives 007, 070, 700, 717 and so on.
                    Do While check_d2_bottom_1_3 <= 999
                        If Not Format(check_d2_bottom_1_3, "000").ToString.IndexOf(end_1_bottom_3) = -1 Then
                            Dim check_d2_bottom_2_3 As Boolean
                            check_d2_bottom_2_3 = False
                            ' Each candidate number is visited only once in this loop, so this
                            ' duplicate scan never finds a match here. It still costs a pass over
                            ' the growing list for each hit.
                            For a_check_d2_3 As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(a_check_d2_3) = Format(check_d2_bottom_1_3, "000").ToString Then
                                    check_d2_bottom_2_3 = True
                                    Exit For
                                End If
                            Next

                            If check_d2_bottom_2_3 = False Then
                                rs_end_1_bottom_3.Add(Format(check_d2_bottom_1_3, "000").ToString)
                            End If
                        End If

                        check_d2_bottom_1_3 += 1
                    Loop
                ElseIf num_lenght_bottom = 2 Then
                    ' A two-digit value is extended by inserting one extra digit at the front, in
                    ' the middle and at the end.
                    Dim end_2_top_3 As String = load_ds.Tables("result_number").Rows(i)("number_Lot")

                    ' With a doubled pair such as 55, the three insertion patterns are x55, 5x5
                    ' and 55x. 555 occurs in all three, so 28 distinct numbers result.
                    If Mid(end_2_top_3, 1, 1) = Mid(end_2_top_3, 2, 1) Then
                        Dim y_2_ As Integer = 0
                        ' The list is empty at this point and the ten front insertions differ, so
                        ' no duplicate check is needed for this first loop.
                        Do While y_2_ <= 9
                            rs_end_1_bottom_3.Add(y_2_ & end_2_top_3)
                            y_2_ += 1
                        Loop

                        ' Middle insertions are checked against the list, because one of them can
                        ' repeat a front insertion already added.
                        Dim r_2_ As Integer = 0
                        Do While r_2_ <= 9
                            Dim check_x_2_ As Boolean = False
                            For y_3_ As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(y_3_) = Mid(end_2_top_3, 1, 1) & r_2_ & Mid(end_2_top_3, 2, 1) Then
                                    check_x_2_ = True
                                End If
                            Next
                            If check_x_2_ = False Then
                                rs_end_1_bottom_3.Add(Mid(end_2_top_3, 1, 1) & r_2_ & Mid(end_2_top_3, 2, 1))
                            End If

                            r_2_ += 1
                        Loop
                        ' End insertions can repeat earlier entries such as 555, so each is
                        ' checked before adding.
                        Dim t As Integer = 0
                        Do While t <= 9
                            Dim check_t As Boolean = False
                            For p_2_ As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(p_2_) = end_2_top_3 & t Then
                                    check_t = True
                                End If
                            Next
                            If check_t = False Then
                                rs_end_1_bottom_3.Add(end_2_top_3 & t)
                            End If
                            t += 1
                        Loop
                    Else

                        ' With two different digits, both the given order and the reversed order
                        ' are expanded. For 12 that covers x12, 1x2, 12x, x21, 2x1 and 21x.
                        Dim o As Integer = 0
                        Do While o <= 9
                            rs_end_1_bottom_3.Add(o & end_2_top_3)
                            o += 1
                        Loop

                        ' Middle insertions can collide with front insertions. For 12, inserting 1
                        ' gives 112, which o = 1 already added.
                        Dim x_2_ As Integer = 0
                        Do While x_2_ <= 9
                            Dim check_k_a As Boolean = False

                            For k_2_ As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(k_2_) = Mid(end_2_top_3, 1, 1) & x_2_ & Mid(end_2_top_3, 2, 1) Then
                                    check_k_a = True
                                End If
                            Next
                            If check_k_a = False Then
                                rs_end_1_bottom_3.Add(Mid(end_2_top_3, 1, 1) & x_2_ & Mid(end_2_top_3, 2, 1))
                            End If

                            x_2_ += 1
                        Loop

                        ' End insertions are deduplicated the same way. For 12, inserting 2 gives
                        ' 122, already added by the middle loop.
                        Dim p As Integer = 0
                        Do While p <= 9
                            Dim check_p_a As Boolean = False
                            For k_2_ As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(k_2_) = end_2_top_3 & p Then
                                    check_p_a = True
                                End If
                            Next

                            If check_p_a = False Then
                                rs_end_1_bottom_3.Add(end_2_top_3 & p)
                            End If

                            p += 1
                        Loop

                        ' The two characters are swapped so that the next three loops repeat the
                        ' same insertion patterns for the reversed pair.
                        end_2_top_3 = Mid(end_2_top_3, 2, 1) & Mid(end_2_top_3, 1, 1)

                        ' After the swap, each insertion is checked against everything from the
                        ' unswapped pass, because numbers like 212 arise both as x21 and as 2x1...
                        ' or 1x2 patterns of the first pass.
                        Dim u As Integer = 0
                        Do While u <= 9
                            Dim check_u As Boolean = False
                            For u2 As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(u2) = u & end_2_top_3 Then
                                    check_u = True
                                End If
                            Next
                            If check_u = False Then
                                rs_end_1_bottom_3.Add(u & end_2_top_3)
                            End If
                            u += 1
                        Loop

                        Dim z As Integer = 0
                        Do While z <= 9

                            Dim check_z As Boolean = False
                            For z2 As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(z2) = Mid(end_2_top_3, 1, 1) & z & Mid(end_2_top_3, 2, 1) Then
                                    check_z = True
                                End If
                            Next

                            If check_z = False Then
                                rs_end_1_bottom_3.Add(Mid(end_2_top_3, 1, 1) & z & Mid(end_2_top_3, 2, 1))
                            End If

                            z += 1
                        Loop

                        Dim w As Integer = 0
                        Do While w <= 9
                            Dim check_w As Boolean = False
                            For w2 As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                If rs_end_1_bottom_3(w2) = end_2_top_3 & w Then
                                    check_w = True
                                End If
                            Next

                            If check_w = False Then
                                rs_end_1_bottom_3.Add(end_2_top_3 & w)
                            End If

                            w += 1
                        Loop
                    End If



                ElseIf num_lenght_bottom = 3 Then
                    Dim end_3_top_2 As String = load_ds.Tables("result_number").Rows(i)("number_Lot")


                    ' A three-digit value is expanded into its six orderings by fixed position
                    ' patterns: 012, 021, 102, 120, 201 and 210.
                    For b_2 As Integer = 1 To 6
                        Dim check_array_d2_2 As String = ""
                        If b_2 = 1 Then
                            check_array_d2_2 = end_3_top_2
                        ElseIf b_2 = 2 Then
                            check_array_d2_2 = end_3_top_2.Substring(0, 1) & end_3_top_2.Substring(2, 1) & end_3_top_2.Substring(1, 1)
                        ElseIf b_2 = 3 Then
                            check_array_d2_2 = end_3_top_2.Substring(1, 1) & end_3_top_2.Substring(0, 1) & end_3_top_2.Substring(2, 1)
                        ElseIf b_2 = 4 Then
                            check_array_d2_2 = end_3_top_2.Substring(1, 1) & end_3_top_2.Substring(2, 1) & end_3_top_2.Substring(0, 1)
                        ElseIf b_2 = 5 Then
                            check_array_d2_2 = end_3_top_2.Substring(2, 1) & end_3_top_2.Substring(0, 1) & end_3_top_2.Substring(1, 1)
                        ElseIf b_2 = 6 Then
                            check_array_d2_2 = end_3_top_2.Substring(2, 1) & end_3_top_2.Substring(1, 1) & end_3_top_2.Substring(0, 1)
                        End If


                        ' Repeated digits give repeated orderings, so 123 yields 6 entries, 121
                        ' yields 3 and 111 yields 1.
                        Dim check_same_4 As Boolean = False
                        For a_check_d2_4 As Integer = 0 To rs_end_1_bottom_3.Count - 1
                            If rs_end_1_bottom_3(a_check_d2_4) = check_array_d2_2 Then
                                check_same_4 = True
                            End If
                        Next

                        If check_same_4 = False Then
                            rs_end_1_bottom_3.Add(check_array_d2_2)
                        End If

                    Next
                ElseIf num_lenght_bottom >= 4 Then
                    Dim end_3_top As String = load_ds.Tables("result_number").Rows(i)("number_Lot")
                    ' For four or more characters, y_4_, a_4_ and next_4_ walk the positions to
                    ' pick three different ones, in order. The digits at those positions form each
                    ' number, so 1234 gives 123, 124, 132 and so on.
                    For y_4_ As Integer = 0 To end_3_top.Length - 1


                        'ตัดสลับ
                        Dim save_ready_array_x As String = ""
                        ' save_ready_array_x holds the chosen positions as digit characters. The
                        ' second position is rejected when its digit already appears there, which
                        ' happens when it equals the first.
                        For a_4_ As Integer = 0 To end_3_top.Length - 1
                            save_ready_array_x = y_4_
                            Dim Flag_yes_no_x As Boolean = False
                            For l_4 As Integer = 0 To save_ready_array_x.ToString.Length - 1
                                If Mid(save_ready_array_x, l_4 + 1, 1) = a_4_.ToString Then
                                    Flag_yes_no_x = True

                                End If
                            Next




                            If Flag_yes_no_x = True Then
                            Else
                                ' The partial index string is rebuilt from y_4_ and a_4_ for each
                                ' third position, so a rejected third choice does not leave its
                                ' digit behind for the next one.
                                For next_4_ As Integer = 0 To end_3_top.Length - 1
                                    save_ready_array_x = y_4_ & a_4_
                                    Dim Flag_yes_no_next As Boolean = False
                                    For l_5 As Integer = 0 To save_ready_array_x.Length - 1
                                        If Mid(save_ready_array_x, l_5 + 1, 1) = next_4_.ToString Then
                                            Flag_yes_no_next = True
                                        End If
                                    Next

                                    If Flag_yes_no_next = True Then
                                    Else
                                        save_ready_array_x &= next_4_
                                        ' The three index characters are read back as integers and
                                        ' used to pick characters from the number. Indices "013"
                                        ' on 1234 give "124".
                                        save_ready_array_x = end_3_top(CInt(save_ready_array_x(0).ToString)) & end_3_top(CInt(save_ready_array_x(1).ToString)) & end_3_top(CInt(save_ready_array_x(2).ToString))
                                        'check เลข 3 ตัวที่จะนำไป set เพือเปรียบเทียบ ของเก่า
                                        Dim load_ready_array_x As Boolean = False
                                        'หา อาเรย์เลข 3 ตัวที่เติมแล้ว
                                        For z_4_ As Integer = 0 To rs_end_1_bottom_3.Count - 1
                                            If rs_end_1_bottom_3(z_4_) = save_ready_array_x Then
                                                load_ready_array_x = True
                                            End If
                                        Next
                                        If load_ready_array_x = False Then
                                            rs_end_1_bottom_3.Add(save_ready_array_x)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next


                End If



                ' Every collected number is added at the top amount, with the code 12016 passed as
                ' the third argument, the same code the 12016 path uses.
                For a_all As Integer = 0 To rs_end_1_bottom_3.Count - 1


                    ' Format with CInt pads each entry to three digits. The composite key is built
                    ' from the row exactly as in the 12016 path.
                    AddNumBer(Format(CInt(rs_end_1_bottom_3(a_all)), "000"), num_Check_top_2, "12016", load_ds.Tables("result_number").Rows(i)("date_lot_show").ToString, load_ds.Tables("result_number").Rows(i)("date_lot").ToString, load_ds.Tables("result_number").Rows(i)("lot_recheck").ToString, i, load_ds.Tables("result_number").Rows(i)("section_time").ToString, load_ds.Tables("result_number").Rows(i)("section_time_compare").ToString, load_ds.Tables("result_number").Rows(i)("number_Lot") & "_" & load_ds.Tables("result_number").Rows(i)("number_d3top").ToString & load_ds.Tables("result_number").Rows(i)("number_d3tod").ToString & load_ds.Tables("result_number").Rows(i)("number_d3bottom").ToString)

                Next
            End If


        Next

    End Sub
End Class
