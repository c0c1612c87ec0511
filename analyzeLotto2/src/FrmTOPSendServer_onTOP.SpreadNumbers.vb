' Moves amounts between two list views of three-digit numbers, L3tod and L3up, in two passes, each
' switched on by a check box on Formถามส่งออก. The first pass zeroes each L3tod number that has
' exactly two equal digits and spreads its amount over the three orderings of those digits in
' L3up. The second pass groups L3up numbers with three different digits by their sorted digits.
' Where all six orderings hold a positive amount, it moves the whole-number minimum from each of
' the six rows onto the sorted number in L3tod. Each move is logged through INSERT_ก่อนกระจาย for
' the amount taken and INSERT_หลังกระจาย for the amount placed, all under the same IDD.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows are read as a number text, optionally ending in "ล่าง", plus a decimal amount in the
    ''' second column. Results are written back into the list views as text, so the list views hold
    ''' all of the working state.
    ''' </summary>
    Sub กระจายเลข(ByVal IDD As String)

        If Formถามส่งออก.CheckBox1.Checked = True Then


            ' PanelEx1 shows which pass is running.
            PanelEx1.Text = "วิ่งสับล่าง"

            For k As Integer = 0 To L3tod.Items.Count - 1
                Dim ChkDup As Boolean = False

                ' The suffix is removed so that the first three characters are the digits. A
                ' shorter text makes Chars throw, and nothing in this pass catches it.
                Dim ตัวเลข As String = L3tod.Items(k).SubItems(0).Text.Replace("ล่าง", "")

                Dim ยอด As Object = L3tod.Items(k).SubItems(1).Text


                Dim a As String = ตัวเลข.ToString.Chars(0)
                Dim b As String = ตัวเลข.ToString.Chars(1)
                Dim c As String = ตัวเลข.ToString.Chars(2)

                ' A row qualifies when at least two digits match and its amount is nonzero. The
                ' case of three equal digits is excluded next.
                If a = b Or a = c Or b = c Then
                    ChkDup = True
                End If
                If CDec(ยอด) = 0 Then
                    ChkDup = False
                End If
                ' Three equal digits have a single permutation, so the row is left alone.
                If a = b And b = c Then
                    ChkDup = False
                End If

                If ChkDup = True Then
                    Dim NumX As String = ""
                    ' NumX puts the single digit first and the repeated digit twice after it. For
                    ' example, 212 matches a = c, which gives NumX = "122".
                    If a = b Then
                        NumX = c & a & a
                    ElseIf a = c Then
                        NumX = b & a & a
                    ElseIf b = c Then
                        NumX = a & b & b
                    End If

                    INSERT_ก่อนกระจาย(IDD, "วิ่งสับล่าง", ตัวเลข, ยอด)

                    ' ยอด holds this same cell's text, so the subtraction leaves the row at zero.
                    L3tod.Items(k).SubItems(1).Text = CDec(L3tod.Items(k).SubItems(1).Text) - ยอด



                        ' The three index patterns give the distinct orderings xyy, yxy and yyx.
                        ' With NumX "122" and an amount of 100, each of 122, 212 and 221 gets
                        ' Math.Round(100 / 3) = 33.
                        INSERT_หลังกระจาย(IDD, "ชุด", NumX(0) & NumX(1) & NumX(2), Math.Round(ยอด / 3))
                        INSERT_หลังกระจาย(IDD, "ชุด", NumX(1) & NumX(0) & NumX(2), Math.Round(ยอด / 3))
                        INSERT_หลังกระจาย(IDD, "ชุด", NumX(2) & NumX(1) & NumX(0), Math.Round(ยอด / 3))

                        ' Each L3up row matching one of the orderings gains the same rounded
                        ' share. An ordering with no row in L3up gets only the log entry.
                        For i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(i).SubItems(0).Text.Replace("ล่าง", "") = NumX(0) & NumX(1) & NumX(2) Then
                                L3up.Items(i).SubItems(1).Text = CDec(L3up.Items(i).SubItems(1).Text) + Math.Round(ยอด / 3)
                            ElseIf L3up.Items(i).SubItems(0).Text.Replace("ล่าง", "") = NumX(1) & NumX(0) & NumX(2) Then
                                L3up.Items(i).SubItems(1).Text = CDec(L3up.Items(i).SubItems(1).Text) + Math.Round(ยอด / 3)
                            ElseIf L3up.Items(i).SubItems(0).Text.Replace("ล่าง", "") = NumX(2) & NumX(1) & NumX(0) Then
                                L3up.Items(i).SubItems(1).Text = CDec(L3up.Items(i).SubItems(1).Text) + Math.Round(ยอด / 3)
                            End If


                        Next


                End If
            Next

        End If

        If Formถามส่งออก.CheckBox2.Checked = True Then

            PanelEx1.Text = "ชุด"

            ' Each entry is a four-element string array holding the sorted digits, the smallest
            ' amount seen, the number of distinct orderings seen, and a comma-wrapped list of
            ' those orderings used to spot repeats.
            Dim L3upArr As New ArrayList

            For i As Integer = 0 To L3up.Items.Count - 1

                Try
                    ' Zero rows are skipped, so a group can reach six orderings only when every
                    ' ordering is nonzero.
                    If CDec(L3up.Items(i).SubItems(1).Text) <> 0 Then

                        Dim chupoearr As String = L3up.Items(i).SubItems(0).Text.Replace("ล่าง", "")
                        Dim chupoeyod As String = L3up.Items(i).SubItems(1).Text


                    Dim a As String = chupoearr.Chars(0).ToString
                    Dim b As String = chupoearr.Chars(1).ToString
                    Dim c As String = chupoearr.Chars(2).ToString


                        Dim astr As String = ""
                        Dim bstr As String = ""
                        Dim [cstr] As String = ""

                        ' Numbers with a repeated digit have fewer than six orderings and are left
                        ' out of the grouping.
                        If a = b Or a = c Or b = c Then
                            Continue For
                        Else

                            ' The key is the digits in ascending order. Max and min are taken
                            ' numerically, and removing both from the text leaves the middle
                            ' digit, so 312 becomes 123.
                            [cstr] = Math.Max(CInt(a), CInt(b))
                            [cstr] = Math.Max(CInt([cstr]), CInt(c))

                            astr = Math.Min(CInt(a), CInt(b))
                            astr = Math.Min(CInt(astr), CInt(c))

                            bstr = chupoearr.Replace(astr, "").Replace([cstr], "")

                            chupoearr = astr & bstr & [cstr]

                        End If

                        Dim L3filter As Integer = -1
                        For count As Integer = 0 To L3upArr.Count - 1
                            If L3upArr(count)(0) = chupoearr Then
                                L3filter = count
                                Exit For
                            End If
                        Next

                        If L3filter <> -1 Then
                            ' The minimum is updated for every row, even a repeated ordering. The
                            ' count grows only for an ordering not yet listed.
                            L3upArr(L3filter)(1) = Math.Min(CDec(L3upArr(L3filter)(1)), CDec(chupoeyod))
                            If Not CStr(L3upArr(L3filter)(3)).Contains("," & a & b & c & ",") Then
                                L3upArr(L3filter)(2) = CInt(L3upArr(L3filter)(2)) + 1
                                L3upArr(L3filter)(3) = CStr(L3upArr(L3filter)(3)) & a & b & c & ","
                            End If
                        Else
                            Dim addarr(3) As String
                            addarr(0) = chupoearr
                            addarr(1) = CDec(chupoeyod)
                            addarr(2) = 1
                            addarr(3) = "," & a & b & c & ","
                            L3upArr.Add(addarr)
                        End If

                    End If

                Catch ex As Exception
                    ' When a conversion fails on one row, its message is shown, that row is left
                    ' out, and the loop goes on with the next row.
                    MessageBox.Show(ex.Message)
                End Try

            Next

            For i As Integer = 0 To L3upArr.Count - 1
                ' A count of 6 means nonzero rows hold all six orderings of these digits. The
                ' minimum must be positive, because negative amounts can also reach this point.
                If CInt(L3upArr(i)(2)) = 6 And CDec(L3upArr(i)(1)) > 0 Then

                    Dim a As String = L3upArr(i)(0).ToString.Chars(0)
                    Dim b As String = L3upArr(i)(0).ToString.Chars(1)
                    Dim c As String = L3upArr(i)(0).ToString.Chars(2)
                    ' Flooring keeps the moved amount whole, so the Ceiling calls below change
                    ' nothing. For example, with amounts 50, 40.5, 60, 70, 45 and 80 across the
                    ' six orderings of 123, 40 is taken from each row.
                    Dim ยอดชุด As Decimal = Math.Floor(CDec(L3upArr(i)(1)))

                    INSERT_ก่อนกระจาย(IDD, "ชุด", a & b & c, Math.Ceiling(ยอดชุด))
                    INSERT_ก่อนกระจาย(IDD, "ชุด", a & c & b, Math.Ceiling(ยอดชุด))
                    INSERT_ก่อนกระจาย(IDD, "ชุด", b & a & c, Math.Ceiling(ยอดชุด))
                    INSERT_ก่อนกระจาย(IDD, "ชุด", b & c & a, Math.Ceiling(ยอดชุด))
                    INSERT_ก่อนกระจาย(IDD, "ชุด", c & a & b, Math.Ceiling(ยอดชุด))
                    INSERT_ก่อนกระจาย(IDD, "ชุด", c & b & a, Math.Ceiling(ยอดชุด))

                    ' Each of the six orderings is found by its text and reduced by the same
                    ' amount.
                    For x As Integer = 0 To L3up.Items.Count - 1
                        If L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = a & b & c Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        ElseIf L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = a & c & b Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        ElseIf L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = b & a & c Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        ElseIf L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = b & c & a Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        ElseIf L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = c & a & b Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        ElseIf L3up.Items(x).SubItems(0).Text.Replace("ล่าง", "") = c & b & a Then
                            L3up.Items(x).SubItems(1).Text = CDec(L3up.Items(x).SubItems(1).Text) - Math.Ceiling(ยอดชุด)
                        End If
                    Next

                    ' The sum of the six amounts, 240 in the example, is placed on the sorted
                    ' number. It is added to the first L3tod row equal to the sorted key; when no
                    ' row matches, only the log entry is written.
                    INSERT_หลังกระจาย(IDD, "วิ่งสับล่าง", L3upArr(i)(0), ยอดชุด * 6)

                    For k As Integer = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(k).SubItems(0).Text.Replace("ล่าง", "") = L3upArr(i)(0) Then
                            L3tod.Items(k).SubItems(1).Text = CDec(L3tod.Items(k).SubItems(1).Text) + ยอดชุด * 6
                            Exit For
                        End If
                    Next

                End If
            Next

        End If

        ' Totals are refreshed when either step has run.
        If Formถามส่งออก.CheckBox1.Checked = True Or Formถามส่งออก.CheckBox2.Checked = True Then

            SumALLonly()

        End If


    End Sub

End Class
