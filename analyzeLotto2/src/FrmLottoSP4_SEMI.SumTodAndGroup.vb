' Keeps running totals in form labels for two kinds of number entry, and tracks which section of
' the grid the cursor is in. SUM_tod and SUM_group take a digit string and an amount. Where
' needed, they expand the digits into a set of distinct three-digit strings. They add the result
' to a grand total label, to a customer label when cust equals รหัสบุคคล, and to a page label only
' when the customer also matches and page equals แผ่นที่. Grid selection events drive the flow:
' before the selection moves, CHKROW checks the range being left unless ISbuSy is set; after it
' moves, ตรวจสอบสถานะปัจจุบัน sets MODE from the nearest marker row above, and SUM is called.
Imports System.Windows.Forms
Imports Microsoft.Office
Imports C1.Win.C1FlexGrid
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography


Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form




    ''' <summary>
    ''' Adds the amount P1 to the two-digit or three-digit running totals, chosen by the length of
    ''' N1; a one-character N1 matches no branch and changes nothing. Labels are read back with
    ''' CDec, so each must already hold a number.
    ''' </summary>
    Public Sub SUM_tod(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        ' An empty number is ignored entirely, leaving every total unchanged.
        If N1 = "" Then
            Exit Sub
        End If
        ' An empty amount counts as zero so the CDec additions below still succeed.
        If P1 = "" Then
            P1 = 0
        End If

        If P2 = "" Then
            P2 = 0
        End If

        If N1.Length = 2 Then

            L2tod.Text = CDec(L2tod.Text) + CDec(P1)
            If cust = รหัสบุคคล Then
                L2tod_c.Text = CDec(L2tod_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    L2tod_p.Text = CDec(L2tod_p.Text) + CDec(P1)
                End If
            End If


        ElseIf N1.Length = 3 Then

            L3tod.Text = CDec(L3tod.Text) + P1
            If cust = รหัสบุคคล Then
                L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P1)
                End If

            End If

        ElseIf N1.Length >= 4 Then
            ' For four or more digits, the amount is spread across every distinct three-digit
            ' string that can be formed by taking three different positions of N1 in order.
            Dim al As New ArrayList()
            Dim str1 As String = N1

            ' Positions i, x and z are written as characters into regex, and each inner loop skips
            ' a position already used by checking whether its digit appears there. Because each
            ' index is one character, this relies on N1 having at most ten digits.
            For i = 0 To str1.Length - 1
                Dim regex As String = ""

                For x = 0 To str1.Length - 1
                    regex = CStr(i)
                    Dim b1 As Boolean = False
                    For y = 0 To regex.Length - 1
                        If regex(y) = x.ToString Then
                            b1 = True
                        End If
                    Next

                    If Not b1 Then
                        For z = 0 To str1.Length - 1
                            regex = i & x
                            Dim b2 As Boolean = False
                            For c = 0 To regex.Length - 1
                                If regex(c) = z.ToString Then
                                    b2 = True
                                End If
                            Next

                            If Not b2 Then
                                regex = regex & z

                                ' Each index character is turned back into a position, and the
                                ' digits at those three positions form the candidate string.
                                Dim str13 As String = str1(CInt(regex.Chars(0).ToString))
                                Dim str23 As String = str1(CInt(regex.Chars(1).ToString))
                                Dim str33 As String = str1(CInt(regex.Chars(2).ToString))

                                regex = str13 & str23 & str33

                                ' The linear scan keeps al free of duplicates, so repeated digits
                                ' yield fewer strings: "1234" gives 24, while "1123" gives fewer
                                ' because swapping the two 1s repeats a string.
                                Dim bk As Boolean = False
                                For a = 0 To al.Count - 1
                                    If al(a) = regex Then
                                        bk = True
                                    End If
                                Next

                                If Not bk Then
                                    al.Add(regex)
                                End If
                            End If
                        Next
                    End If
                Next
            Next


            ' Each total gets the amount divided by the string count, rounded up: with N1 = "1234"
            ' and P1 = 100, 100 / 24 is about 4.17, so 5 is added at each level.
            L3tod.Text = CDec(L3tod.Text) + Math.Ceiling(CDec(P1) / CDec(al.Count))
            If cust = รหัสบุคคล Then
                L3tod_c.Text = CDec(L3tod_c.Text) + Math.Ceiling(CDec(P1) / CDec(al.Count))
                If page = แผ่นที่ Then
                    L3tod_p.Text = CDec(L3tod_p.Text) + Math.Ceiling(CDec(P1) / CDec(al.Count))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds P1 times the number of distinct three-digit strings covered by N1 to the three-digit up
    ''' totals; a one-character N1 leaves al empty and adds zero.
    ''' </summary>
    Public Sub SUM_group(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        If N1 = "" Then
            Exit Sub
        End If
        If P1 = "" Then
            P1 = 0
        End If

        If P2 = "" Then
            P2 = 0
        End If

        ' al collects the covered strings, and every add below first scans it so each string is
        ' counted once.
        Dim al As New ArrayList()
        If N1.Length = 2 Then
            Dim str1 As String
            str1 = N1
            ' A doubled pair such as "11" is placed after a digit, split by a digit and followed
            ' by a digit: 10 + 9 + 9 = 28 strings, since 111 arises in all three patterns.
            If str1(0) = str1(1) Then

                For a = 0 To 9
                    al.Add(a & str1)
                Next
                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1(0) & a & str1(1) Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1(0) & a & str1(1))
                    End If
                Next

                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1 & a Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1 & a)
                    End If
                Next

            Else
                ' A mixed pair is expanded with the same three patterns for both its order and its
                ' reverse. For "12", strings shared between patterns, such as 112, 122, 121, 221,
                ' 211 and 212, are kept once, giving 10 + 9 + 9 + 9 + 9 + 8 = 54.
                For a = 0 To 9
                    al.Add(a & str1)
                Next


                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1(0) & a & str1(1) Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1(0) & a & str1(1))
                    End If
                Next


                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1 & a Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1 & a)
                    End If
                Next

                ' Swapping the two digits lets the same three patterns run again for the reversed
                ' pair.
                str1 = str1(1) & str1(0)

                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = a & str1 Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(a & str1)
                    End If
                Next


                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1(0) & a & str1(1) Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1(0) & a & str1(1))
                    End If
                Next

                For a = 0 To 9
                    Dim bk As Boolean = False
                    For m = 0 To al.Count - 1
                        If al(m) = str1 & a Then
                            bk = True
                        End If
                    Next

                    If Not bk Then
                        al.Add(str1 & a)
                    End If
                Next

            End If

        ElseIf N1.Length = 3 Then
            Dim str1 As String
            str1 = N1
            ' Three digits cover their six orderings; repeated digits collapse them, so "123"
            ' counts 6, "112" counts 3 and "111" counts 1.
            For b = 1 To 6
                Dim str2 As String = ""
                If b = 1 Then
                    str2 = str1
                ElseIf b = 2 Then
                    str2 = str1(0) & str1(2) & str1(1)
                ElseIf b = 3 Then
                    str2 = str1(1) & str1(0) & str1(2)
                ElseIf b = 4 Then
                    str2 = str1(1) & str1(2) & str1(0)
                ElseIf b = 5 Then
                    str2 = str1(2) & str1(0) & str1(1)
                ElseIf b = 6 Then
                    str2 = str1(2) & str1(1) & str1(0)
                End If
                Dim bk As Boolean = False
                For m = 0 To al.Count - 1
                    If al(m) = str2 Then
                        bk = True
                    End If
                Next

                If Not bk Then
                    al.Add(str2)
                End If
            Next

        ElseIf N1.Length >= 4 Then
            ' Four or more digits use the same ordered three-position expansion as SUM_tod, but
            ' here the count multiplies the amount instead of dividing it.
            Dim str1 As String = N1

            For i = 0 To str1.Length - 1
                Dim regex As String = ""

                For x = 0 To str1.Length - 1
                    regex = CStr(i)
                    Dim b1 As Boolean = False
                    For y = 0 To regex.Length - 1
                        If regex(y) = x.ToString Then
                            b1 = True
                        End If
                    Next

                    If Not b1 Then
                        For z = 0 To str1.Length - 1
                            regex = i & x
                            Dim b2 As Boolean = False
                            For c = 0 To regex.Length - 1
                                If regex(c) = z.ToString Then
                                    b2 = True
                                End If
                            Next

                            If Not b2 Then
                                regex = regex & z

                                Dim str13 As String = str1(CInt(regex.Chars(0).ToString))
                                Dim str23 As String = str1(CInt(regex.Chars(1).ToString))
                                Dim str33 As String = str1(CInt(regex.Chars(2).ToString))

                                regex = str13 & str23 & str33

                                Dim bk As Boolean = False
                                For a = 0 To al.Count - 1
                                    If al(a) = regex Then
                                        bk = True
                                    End If
                                Next

                                If Not bk Then
                                    al.Add(regex)
                                End If
                            End If
                        Next
                    End If
                Next
            Next

        End If

        ' The amount is charged once per covered string: "11" with P1 = 10 adds 28 × 10 = 280.
        L3up.Text = CDec(L3up.Text) + CDec(al.Count) * CDec(P1)

        If cust = รหัสบุคคล Then
            L3up_c.Text = CDec(L3up_c.Text) + CDec(al.Count) * CDec(P1)
            If page = แผ่นที่ Then
                L3up_p.Text = CDec(L3up_p.Text) + CDec(al.Count) * CDec(P1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The section for the new range is found first so that Label1 and SUM see the updated MODE,
    ''' and NEW_KEY is set to True before SUM runs.
    ''' </summary>
    Private Sub DG_AfterSelChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        ตรวจสอบสถานะปัจจุบัน(e.NewRange)
        Label1.Text = MODE
        NEW_KEY = True
        SUM()
    End Sub

    ''' <summary>
    ''' Before the cursor leaves a range, CHKROW is given that old range, except while ISbuSy is
    ''' True.
    ''' </summary>
    Private Sub DG_BeforeSelChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange
        If ISbuSy = False Then
            CHKROW(e.OldRange)
        End If
    End Sub

    ''' <summary>
    ''' Finds the section a range belongs to by walking upward from its top row until column 1 holds
    ''' one of the UP, DOWN, TOD or GROUP markers, then stores that marker in MODE.
    ''' </summary>
    Public Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)
        Try
            Dim S As String = ""
            Dim I As Integer = CC.r1
            ' The loop stops on the first marker found, so the nearest one above the range wins.
            ' Any exception raised while reading rows skips the MODE assignment, so MODE keeps its
            ' previous value.
            Do While S = ""
                Dim ss As String = DG(I, 1)
                If ss = UP Or ss = DOWN Or ss = TOD Or ss = GROUP Then
                    S = ss
                End If

                I -= 1
            Loop

            MODE = S

        Catch ex As Exception

        End Try


    End Sub
End Class
