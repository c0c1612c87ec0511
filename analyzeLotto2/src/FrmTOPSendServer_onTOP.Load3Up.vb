' Adds amounts to three-digit numbers in the L3up list by walking every row of a table held in
' data_local. Column 1 of each L3up item holds a running decimal total as text, which is parsed,
' increased and written back. A type column picks one of two modes. The first adds the row's
' amount to the exact number and, under a further flag, a second amount to the number's other
' digit arrangements. The second turns the entered digits into a set of distinct three-digit
' strings and adds the amount to each.
Imports analyze_Lotto2.StringProtection.StringDecoder
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Imports analyze_Lotto2.LottoData
Imports analyze_Lotto2.LottoModule

Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Collections
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports analyze_Lotto2.Oracle.DataAccess.Client
Imports System.Data.OleDb

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Totals are added to whatever L3up column 1 already holds, so running this twice without
    ''' resetting that column doubles every amount.
    ''' </summary>
    Public Sub Load3UP()
        PanelEx1.Text = DecodeString(374766)
        Dim tb As DataTable
        tb = data_local.Tables(DecodeString(2554))
        Dim NumberOfIterations As Integer = tb.Rows.Count - 1

        ProgressBarX1.Value = 0
        ' Maximum equals the row count and Value rises by one per row, so the bar is full when the
        ' loop ends. An empty table leaves both at zero, and the loop does not run because
        ' NumberOfIterations is -1.
        ProgressBarX1.Maximum = tb.Rows.Count

        For At1 = 0 To NumberOfIterations
            ProgressBarX1.Value += 1
            Dim Num As String = tb.Rows(At1).Item(DecodeString(4792))

            Dim str As String = ""

            Dim bath As Decimal = 0
            Dim top As Decimal = 0

            ' A blank cell, including DBNull whose ToString is empty, leaves the amount at zero;
            ' otherwise the cell is converted implicitly to Decimal.
            If tb.Rows(At1).Item(DecodeString(4800)).ToString() <> "" Then
                bath = tb.Rows(At1).Item(DecodeString(4800))
            End If
            If tb.Rows(At1).Item(DecodeString(4828)).ToString() <> "" Then
                top = tb.Rows(At1).Item(DecodeString(4828))
            End If

            ' A row whose type matches neither mode is counted on the progress bar but changes
            ' nothing.
            If tb.Rows(At1).Item(DecodeString(311168)).ToString() <> DecodeString(158676) And tb.Rows(At1).Item(DecodeString(311168)).ToString() <> DecodeString(158738) Then

            ElseIf tb.Rows(At1).Item(DecodeString(311168)).ToString() = DecodeString(158676) Then
                ' This mode uses only entries of exactly three characters; any other length skips
                ' the whole row, so neither amount is applied.
                If tb.Rows(At1).Item(DecodeString(4792)).ToString().Length <> 3 Then Continue For



                If IsNumeric(tb.Rows(At1).Item(DecodeString(4792))) Then
                    ' The number itself is the item index, so "045" updates item 45; the text in
                    ' column 1 must parse as Decimal.
                    L3up.Items(CInt(Num)).SubItems(1).Text = CDec(L3up.Items(CInt(Num)).SubItems(1).Text) + bath

                End If
                'กรณี ค่าต่างตัวเลขเหมือนกัน เลขอั้้น
                If tb.Rows(At1).Item(DecodeString(345980)).ToString() = DecodeString(346514) And top <> 0 Then
                    Dim PayCal As Decimal = 0
                    Dim Has As Boolean = False

                    Dim n1, n2, n3 As String
                    n1 = Num(0)
                    n2 = Num(1)
                    n3 = Num(2)

                    ' Has marks any repeated digit, and an all-same number such as "777" also sets
                    ' it.
                    If n1 = n2 Or n1 = n3 Or n2 = n3 Then Has = True

                    Dim ar As New ArrayList

                    If Has = True Then
                        Dim nn As String = ""

                        ' nn is rearranged as the unique digit followed by the pair, so the three
                        ' adds below are the three distinct arrangements: "112" gives nn "211" and
                        ' ar 211, 121, 112. For "777" all three entries equal Num.
                        If n1 = n2 Then
                            nn = n3 & n1 & n1
                        ElseIf n1 = n3 Then
                            nn = n2 & n1 & n1
                        ElseIf n2 = n3 Then
                            nn = n1 & n2 & n2
                        End If

                        ar.Add(nn(0) & nn(1) & nn(2))
                        ar.Add(nn(1) & nn(0) & nn(2))
                        ar.Add(nn(2) & nn(1) & nn(0))

                    Else

                        ' Three distinct digits give six permutations, so "123" yields 123, 132,
                        ' 213, 231, 312 and 321.
                        ar.Add(n1 & n2 & n3 & "")
                        ar.Add(n1 & n3 & n2 & "")
                        ar.Add(n2 & n1 & n3 & "")

                        ar.Add(n2 & n3 & n1 & "")
                        ar.Add(n3 & n1 & n2 & "")
                        ar.Add(n3 & n2 & n1 & "")

                    End If


                    For L As Integer = 0 To ar.Count - 1

                        ' The entered number already received bath, so it is skipped here: "123"
                        ' adds top to five items, "112" to two and "777" to none.
                        If ar(L) = Num Then Continue For
                        L3up.Items(CInt(ar(L))).SubItems(1).Text = CDec(L3up.Items(CInt(ar(L))).SubItems(1).Text) + top
                    Next


                End If

            ElseIf tb.Rows(At1).Item(DecodeString(311168)).ToString() = DecodeString(158738) Then
                ' nfind collects distinct strings, and every candidate is checked against it
                ' first, so each item receives bath at most once per row.
                Dim nfind As New ArrayList
                Dim l3 As Integer = 0
                Try
                    ' A failed read leaves l3 at 0, which matches no branch, so nfind stays empty
                    ' and nothing is added.
                    l3 = tb.Rows(At1).Item(DecodeString(4792)).ToString().Length
                Catch ex As Exception


                End Try

                If l3 = 1 Then
                    Dim Fnum As String = tb.Rows(At1).Item(DecodeString(4792))
                    ' A single digit selects every value from 0 to 999 whose text, formatted with
                    ' the decoded pattern, contains that digit.
                    For Fx = 0 To 999
                        If Format(Fx, DecodeString(141286)).ToString().IndexOf(Fnum) <> -1 Then
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Format(Fx, DecodeString(141286)).ToString() Then has = True : Exit For
                            Next
                            If has = False Then nfind.Add(Format(Fx, DecodeString(141286)).ToString())
                        End If
                    Next

                ElseIf l3 = 2 Then

                    Dim Fnum As String = tb.Rows(At1).Item(DecodeString(4792))

                    ' Two equal digits such as "55": a digit before gives 055 to 955, a digit
                    ' between gives 505 to 595, and a digit after gives 550 to 559. 555 is kept
                    ' once, for 28 strings.
                    If Fnum(0) = Fnum(1) Then
                        For Fx = 0 To 9
                            nfind.Add(Fx & Fnum)
                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum(0) & Fx & Fnum(1) Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum(0) & Fx & Fnum(1))


                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum & Fx Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum & Fx)


                        Next

                    Else
                        ' Two distinct digits such as "12": a digit is put before, between and
                        ' after them (x12, 1x2, 12x), and then the same is done for the reversed
                        ' pair "21". Overlaps, such as 112 from both x12 and 1x2, are kept once.
                        For Fx = 0 To 9
                            nfind.Add(Fx & Fnum)
                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum(0) & Fx & Fnum(1) Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum(0) & Fx & Fnum(1))


                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum & Fx Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum & Fx)


                        Next

                        ' Reversing the pair lets the three passes below cover the other digit
                        ' order.
                        Fnum = Fnum(1) & Fnum(0)
                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fx & Fnum Then has = True
                            Next
                            If has = False Then nfind.Add(Fx & Fnum)


                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum(0) & Fx & Fnum(1) Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum(0) & Fx & Fnum(1))


                        Next

                        For Fx = 0 To 9
                            Dim has As Boolean = False
                            For rs As Integer = 0 To nfind.Count - 1
                                If nfind(rs) = Fnum & Fx Then has = True
                            Next
                            If has = False Then nfind.Add(Fnum & Fx)


                        Next

                    End If

                ElseIf l3 = 3 Then

                    Dim Fnum As String = tb.Rows(At1).Item(DecodeString(4792))

                    ' Three digits give their six position orders with duplicates dropped, so
                    ' "112" contributes 112, 121 and 211, and "777" contributes only 777. Unlike
                    ' the first mode, the number itself is included.
                    For xNT = 1 To 6
                        Dim strz As String = ""
                        If xNT = 1 Then
                            strz = Fnum
                        ElseIf xNT = 2 Then
                            strz = Fnum(0) & Fnum(2) & Fnum(1)
                        ElseIf xNT = 3 Then
                            strz = Fnum(1) & Fnum(0) & Fnum(2)
                        ElseIf xNT = 4 Then
                            strz = Fnum(1) & Fnum(2) & Fnum(0)
                        ElseIf xNT = 5 Then
                            strz = Fnum(2) & Fnum(0) & Fnum(1)
                        ElseIf xNT = 6 Then
                            strz = Fnum(2) & Fnum(1) & Fnum(0)

                        End If

                        Dim has As Boolean = False
                        For rs As Integer = 0 To nfind.Count - 1
                            If nfind(rs) = strz Then has = True
                        Next
                        If has = False Then nfind.Add(strz)


                    Next


                ElseIf l3 >= 4 Then

                    Dim Fnum As String = tb.Rows(At1).Item(DecodeString(4792))
                    ' With four or more characters, every ordered choice of three different
                    ' positions forms a string, so "1234" gives 4×3×2 = 24. Repeated characters,
                    ' as in "1123", produce duplicates, and these are dropped.
                    For onx = 0 To Fnum.Length - 1
                        Dim strz As String = ""

                        For oncx = 0 To Fnum.Length - 1
                            Dim Xkh As String = ""

                            ' Xkh records the chosen positions as digit characters; a position is
                            ' skipped when its digit already appears there, so no position is used
                            ' twice.
                            Xkh = onx
                            Dim ckhax As Boolean = False
                            For frx As Integer = 0 To Xkh.Length - 1
                                If Xkh(frx) = oncx.ToString Then ckhax = True
                            Next
                            If ckhax = True Then Continue For

                            For onxx = 0 To Fnum.Length - 1

                                Xkh = onx & oncx


                                Dim ckxx As Boolean = False
                                For frx As Integer = 0 To Xkh.Length - 1
                                    If Xkh(frx) = onxx.ToString Then ckxx = True
                                Next
                                If ckxx = True Then Continue For

                                Xkh = Xkh & onxx

                                ' Each recorded position character is turned back into an integer
                                ' and picks one character of Fnum.
                                strz = Fnum(CInt(Xkh(0).ToString)) & Fnum(CInt(Xkh(1).ToString)) & Fnum(CInt(Xkh(2).ToString))

                                Dim has As Boolean = False
                                For rs As Integer = 0 To nfind.Count - 1
                                    If nfind(rs) = strz Then has = True
                                Next
                                If has = False Then nfind.Add(strz)

                            Next

                        Next


                    Next


                End If


                ' Each collected string is converted to an integer and used as an L3up item index,
                ' and bath is added once per string.
                For rs As Integer = 0 To nfind.Count - 1
                    L3up.Items(CInt(nfind(rs))).SubItems(1).Text = CDec(L3up.Items(CInt(nfind(rs))).SubItems(1).Text) + bath

                Next


            End If


        Next


    End Sub

End Class
