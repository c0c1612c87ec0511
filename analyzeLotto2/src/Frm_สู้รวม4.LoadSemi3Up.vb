' Builds the "Semi Lockout 3up" view by walking every row of the CONFIG table in the shared
' LottoModule.data_local DataSet and adding prices into column 1 of the L3up list. Each row's
' "2up" text names numbers, and its "Swing2topAt" status picks the rule. With "อั้น", the
' Swing3bjAt price goes to that three-digit number, and under the "ถอยเค" format the StraightAt
' price goes to its other digit orderings. With "ระงับ", the text is expanded into a set of
' three-digit numbers that each receive the Swing3bjAt price. L3up rows are found by position
' equal to the number, so the list is sorted only after every row has been applied.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class Frm_สู้รวม4
Inherits DevComponents.DotNetBar.Office2007Form

#Region "อันล่าง"
    ''' <summary>
    ''' Prices add onto whatever column 1 already holds, so a number named by several CONFIG rows
    ''' ends with the sum of their prices. Nothing here resets the column, so running this twice
    ''' over the same list doubles the amounts.
    ''' </summary>
    Public Sub LOAD_SEMI_3UP()
        PanelEx1.Text = "Semi Lockout 3up"
        Dim DbSet_Last As System.Data.DataSet = LottoModule.data_local

        'ส่วนตัด2ตัว
        For k As Integer = 0 To DbSet_Last.Tables("CONFIG").Rows.Count - 1
            ' The "2up" text is used digit by digit below, so leading zeros such as "012" matter
            ' and are kept as text.
            Dim lek As String = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")
            Dim lek_Formal As String = ""
            ' Both prices stay zero when their cell is blank, so such a row still expands its
            ' numbers but adds nothing to them.
            Dim Under3upPrice As Decimal = Decimal.Zero
            Dim AtPrice As Decimal = Decimal.Zero

            If Not DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing3bjAt").ToString = "" Then
                Under3upPrice = DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing3bjAt")
            End If
            If Not DbSet_Last.Tables("CONFIG").Rows(k).Item("StraightAt").ToString = "" Then
                AtPrice = DbSet_Last.Tables("CONFIG").Rows(k).Item("StraightAt")
            End If

            ' Rows whose status is neither "อั้น" nor "ระงับ" fall into this empty branch and
            ' change nothing.
            If Not DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing2topAt").ToString = "อั้น" And Not DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing2topAt").ToString = "ระงับ" Then

            ElseIf DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing2topAt").ToString = "อั้น" Then
                ' Continue For moves straight to the next CONFIG row, skipping both the base price
                ' and the ถอยเค spread for values that are not three characters long.
                If Not DbSet_Last.Tables("CONFIG").Rows(k)("2up").ToString.Length = 3 Then Continue For
                If IsNumeric(DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")) Then
                    ' With a numeric right operand, VB converts the cell text to a number and
                    ' adds, so the cell keeps a running total rather than appended text. The item
                    ' index is the number itself, e.g. "113" lands on item 113.
                    L3up.Items(CInt(lek)).SubItems(1).Text += Under3upPrice
                End If
                'ระบบถอยเค
                If DbSet_Last.Tables("CONFIG").Rows(k)("3digit_Format").ToString = "ถอยเค" And Not AtPrice = Decimal.Zero And IsNumeric(lek) Then
                    Dim numMulMA As Decimal = Decimal.Zero
                    Dim Backward As Boolean = False
                    Dim option2M2 As String = lek(0)
                    Dim option2M1 As String = lek(1)
                    Dim option2M0 As String = lek(2)

                    ' Backward is set when any two digits repeat, which includes a triple such as
                    ' "111".
                    If option2M2 = option2M1 Or option2M2 = option2M0 Or option2M1 = option2M0 Then
                        Backward = True
                    End If

                    Dim KECollect As New ArrayList

                    If Backward = True Then
                        Dim wrongLek As String = ""
                        ' Each branch rebuilds the number as its single digit followed by the
                        ' pair, so "113", "131" and "311" all become "311". The orderings built
                        ' next are therefore the same whichever arrangement the row holds.
                        If option2M2 = option2M1 Then
                            'ถ้าเลขแถวที่3ถอยหลัง(เลขที่2=เลขที่1)
                            'โชว์เลข(เอาเลขที่3เรียงในตัว0แล้วต่อด้วย00)
                            '0 0 0/ 2 2 2/ 1 1 1
                            wrongLek = option2M0 & option2M2 & option2M2 ' จะได้ 113 >>> 311

                        ElseIf option2M2 = option2M0 Then
                            wrongLek = option2M1 & option2M2 & option2M2

                        ElseIf option2M1 = option2M0 Then
                            wrongLek = option2M2 & option2M1 & option2M1
                        End If
                        ' These three entries are the number itself, the number with its first two
                        ' digits swapped, and the number with its first and last digits swapped.
                        ' From "311" they give 311, 131 and 113, the only distinct orderings of a
                        ' number with one repeated digit. For "111" all three equal lek and are
                        ' skipped below.
                        KECollect.Add(wrongLek(0) & wrongLek(1) & wrongLek(2))
                        KECollect.Add(wrongLek(1) & wrongLek(0) & wrongLek(2))
                        KECollect.Add(wrongLek(2) & wrongLek(1) & wrongLek(0))
                    Else
                        ' With three distinct digits all six orderings are listed, e.g. "123"
                        ' yields 123, 132, 213, 231, 312 and 321.
                        KECollect.Add(option2M2 & option2M1 & option2M0)
                        KECollect.Add(option2M2 & option2M0 & option2M1)
                        KECollect.Add(option2M1 & option2M2 & option2M0)
                        KECollect.Add(option2M1 & option2M0 & option2M2)
                        KECollect.Add(option2M0 & option2M2 & option2M1)
                        KECollect.Add(option2M0 & option2M1 & option2M2)

                    End If

                    For o As Integer = 0 To KECollect.Count - 1
                        ' The row's own number already received Under3upPrice, so only its other
                        ' orderings get AtPrice. For "123" that is the five remaining numbers.
                        If KECollect(o) = lek Then Continue For
                        L3up.Items(CInt(KECollect(o))).SubItems(1).Text += AtPrice
                    Next

                End If

            ElseIf DbSet_Last.Tables("CONFIG").Rows(k).Item("Swing2topAt").ToString = "ระงับ" Then
                '3ตัวตรง
                Dim liMA As New ArrayList
                Dim lenDigit3 As Integer = 0
                ' If reading the length fails, lenDigit3 stays 0, no branch below matches, liMA
                ' stays empty and the row adds nothing.
                Try
                    lenDigit3 = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up").ToString.Length
                Catch ex As Exception

                End Try

                ' A single digit selects every number from 000 to 999 that contains it anywhere.
                ' For "7" that is 1000 − 9³ = 271 numbers. Each m is formatted once, so the
                ' duplicate scan never finds a match here.
                If lenDigit3 = 1 Then
                    Dim keyIn As String = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")
                    For m As Integer = 0 To 999
                        If Not CStr(Format(m, "000").ToString).IndexOf(keyIn) = -1 Then
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(Format(m, "000")).ToString Then
                                    Leksame = True
                                    Exit For
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(Format(m, "000")).ToString)
                            End If

                        End If
                    Next
                ElseIf lenDigit3 = 2 Then

                    Dim lek_Format_s As String = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")
                    ' For a doubled digit, the three loops place a free digit before, between and
                    ' after the pair, which collects every number holding at least two of that
                    ' digit. "55" gives 10 + 9 + 9 = 28, because 555 appears in all three patterns
                    ' and is kept once.
                    If lek_Format_s(0) = lek_Format_s(1) Then
                        ' No duplicate scan is needed in this first loop, since liMA is still
                        ' empty and the ten values differ.
                        For m As Integer = 0 To 9
                            liMA.Add(CStr(m) & lek_Format_s)
                        Next

                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)))
                            End If
                        Next
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s & CStr(m)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s & CStr(m)))
                            End If
                        Next

                    Else
                        ' For distinct digits a and b, the patterns "m a b", "a m b" and "a b m"
                        ' collect every number where a appears before b. After the swap below, the
                        ' same three patterns cover b before a. The union is every number
                        ' containing both digits, e.g. "12" gives 1000 − 729 − 729 + 512 = 54
                        ' numbers.
                        For m As Integer = 0 To 9
                            liMA.Add(CStr(m) & lek_Format_s)
                        Next
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)))
                            End If
                        Next
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s & CStr(m)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s & CStr(m)))
                            End If
                        Next
                        ' Reversing the pair lets the next three loops repeat the same patterns
                        ' with the digits in the other order.
                        lek_Format_s = CStr(lek_Format_s(1)) + CStr(lek_Format_s(0))
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(m) + lek_Format_s Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(m) + lek_Format_s)
                            End If
                        Next
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s(0) & CStr(m) & lek_Format_s(1)))
                            End If
                        Next
                        For m As Integer = 0 To 9
                            Dim Leksame As Boolean = False
                            For p As Integer = 0 To liMA.Count - 1
                                If liMA(p) = CStr(lek_Format_s & CStr(m)) Then
                                    Leksame = True
                                End If
                            Next
                            If Leksame = False Then
                                liMA.Add(CStr(lek_Format_s & CStr(m)))
                            End If
                        Next

                    End If

                ElseIf lenDigit3 = 3 Then
                    ' Three characters produce their distinct orderings only, so "123" gives 6
                    ' numbers while "112" gives 3, because the duplicate scan drops repeats.
                    Dim lek_Format_s As String = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")
                    For m As Integer = 1 To 6
                        Dim Numpermute As String = ""
                        If m = 1 Then
                            Numpermute = lek_Format_s
                        ElseIf m = 2 Then
                            Numpermute = lek_Format_s(0) & lek_Format_s(2) & lek_Format_s(1)
                        ElseIf m = 3 Then
                            Numpermute = lek_Format_s(1) & lek_Format_s(0) & lek_Format_s(2)
                        ElseIf m = 4 Then
                            Numpermute = lek_Format_s(1) & lek_Format_s(2) & lek_Format_s(0)
                        ElseIf m = 5 Then
                            Numpermute = lek_Format_s(2) & lek_Format_s(0) & lek_Format_s(1)
                        ElseIf m = 6 Then
                            Numpermute = lek_Format_s(2) & lek_Format_s(1) & lek_Format_s(0)
                        End If

                        Dim Leksame As Boolean = False
                        For p As Integer = 0 To liMA.Count - 1
                            If liMA(p) = Numpermute Then
                                Leksame = True
                            End If
                        Next
                        If Leksame = False Then
                            liMA.Add(Numpermute)
                        End If
                    Next

                ElseIf lenDigit3 >= 4 Then
                    '4+5 ตัว
                    Dim lek_Format_s As String = DbSet_Last.Tables("CONFIG").Rows(k).Item("2up")
                    ' Here m, r and r3 are character positions rather than digits. Each membership
                    ' test rejects a position already chosen, so each ordered triple of distinct
                    ' positions is used once.
                    For m As Integer = 0 To lek_Format_s.Length - 1

                        Dim Numpermute As String = ""
                        For r As Integer = 0 To lek_Format_s.Length - 1

                            ' Numpermute holds the chosen positions as a string of digits at this
                            ' stage; it is turned into actual characters only after the third
                            ' position is picked.
                            Numpermute = CStr(m)

                            Dim Samestring As Boolean = False
                            For rm As Integer = 0 To Numpermute.Length - 1
                                If Numpermute(rm) = r.ToString Then
                                    Samestring = True
                                End If
                            Next
                            If Samestring = True Then

                            Else
                                For r3 As Integer = 0 To lek_Format_s.Length - 1
                                    Numpermute = CStr(m) & CStr(r)

                                    Dim Samestring3 As Boolean = False
                                    For rm3 As Integer = 0 To Numpermute.Length - 1
                                        If Numpermute(rm3) = r3.ToString Then
                                            Samestring3 = True
                                        End If
                                    Next
                                    If Samestring3 = True Then

                                    Else
                                        'renumbering
                                        Numpermute += CStr(r3)

                                        ' The position string is mapped to the characters at those
                                        ' positions, e.g. positions "013" over "1234" give "124".
                                        ' "1234" yields 4 × 3 × 2 = 24 numbers, and repeated input
                                        ' digits collapse through the duplicate scan.
                                        Numpermute = lek_Format_s(Numpermute(0).ToString) & lek_Format_s(Numpermute(1).ToString) & lek_Format_s(Numpermute(2).ToString)

                                        Dim Leksame As Boolean = False
                                        For p As Integer = 0 To liMA.Count - 1
                                            If liMA(p) = Numpermute Then
                                                Leksame = True
                                            End If
                                        Next
                                        If Leksame = False Then
                                            liMA.Add(Numpermute)
                                        End If
                                    End If
                                Next
                            End If
                        Next

                    Next

                End If

                ' Every collected number receives the row's Swing3bjAt price once, since liMA
                ' holds no duplicates.
                For p As Integer = 0 To liMA.Count - 1
                    L3up.Items(CInt(liMA(p))).SubItems(1).Text += Under3upPrice
                Next

            End If


        Next

        ' Sorting waits until the end because every update above locates its row by position,
        ' which sorting would change.
        Sort(L3up)
    End Sub
#End Region

End Class
