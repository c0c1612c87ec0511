' Adds up the amounts from a data table of lottery entries onto the rows of the L3up list, where
' the item at index n keeps the running sum for the three-digit number n in its second column.
' Load3UP walks each row of table q in data_local and reads the number and two amounts. By game
' type, it either credits a straight 3up number and its other digit orders, or expands a N3DIGIT
' entry of one, two, three or more digits into the three-digit numbers it covers. Each credit
' parses the current cell text as Decimal, adds the amount and writes it back, so those cells must
' already hold numbers. Sort(L3up) runs once, after all rows are done.
Option Strict OFF

Imports System.Data
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each of these fields holds its own name through NameOf, so Ab1 is the text "Ab1". They serve
    ''' as the column, table and game-type keys below.
    ''' </summary>
    Private ReadOnly Ab1 As String = NameOf(Ab1)
    Private ReadOnly Cd1 As String = NameOf(Cd1)
    Private ReadOnly ff00 As String = NameOf(ff00)
    Private ReadOnly gametype As String = NameOf(gametype)
    Private ReadOnly N3DIGIT As String = NameOf(N3DIGIT)
    Private ReadOnly q As String = NameOf(q)
    Private ReadOnly typelotto As String = NameOf(typelotto)

    Public Sub Load3UP()
        PanelEx1.Text = "3UP"
        Dim data As DataSet = data_local
        For i As Integer = 0 To data.Tables(q).Rows.Count - 1
            Dim _id As String = data.Tables(q).Rows(i)(ff00)
            Dim number_weight As String = ""
            Dim Ab As Decimal = 0
            Dim Cd As Decimal = 0

            ' An empty cell leaves the amount at 0. Otherwise the cell value is converted to
            ' Decimal by late binding, which Option Strict Off allows.
            If data.Tables(q).Rows(i)(Ab1).ToString <> "" Then Ab = data.Tables(q).Rows(i)(Ab1)
            If data.Tables(q).Rows(i)(Cd1).ToString <> "" Then Cd = data.Tables(q).Rows(i)(Cd1)

            ' This branch is empty on purpose: rows whose game type is neither "3up" nor N3DIGIT
            ' fall through and add nothing.
            If data.Tables(q).Rows(i)(gametype).ToString <> "3up" And data.Tables(q).Rows(i)(gametype).ToString <> N3DIGIT Then
            ElseIf data.Tables(q).Rows(i)(gametype).ToString = "3up" Then
                ' The straight number must be exactly three characters, because it is split into
                ' three digits below and used as a row index.
                If data.Tables(q).Rows(i)(ff00).ToString.Length <> 3 Then Continue For
                ' Ab goes only to the exact number; Cd goes to its other digit orders below.
                If IsNumeric(data.Tables(q).Rows(i)(ff00)) Then L3up.Items(CInt(_id)).SubItems(1).Text = CDec(L3up.Items(CInt(_id)).SubItems(1).Text) + Ab
                ' The permutation credit needs both the lotto type "3UP" (upper case, unlike the
                ' lower-case game type) and a nonzero Cd.
                If data.Tables(q).Rows(i)(typelotto).ToString = "3UP" And Cd <> 0 Then 'โต๊ด
                    Dim total As Decimal = 0
                    Dim isso As Boolean = False
                    ' The characters of _id are taken one at a time; the length check above
                    ' ensures that indexes 0 to 2 exist.
                    Dim n1 As String = ("" & _id(0))
                    Dim n2 As String = ("" & _id(1))
                    Dim n3 As String = ("" & _id(2))
                    ' A repeated digit means that only three distinct orders exist instead of six.
                    If n1 = n2 Or n1 = n3 Or n2 = n3 Then
                        isso = True
                    End If

                    Dim meg_list As New Collections.ArrayList
                    If isso = True Then
                        Dim prev As String = ""
                        ' prev puts the single digit first and the pair after it, so the three
                        ' orders below are distinct. Example: "121" matches n1 = n3, which gives
                        ' prev "211" and the orders "211", "121" and "112". For "111", all three
                        ' orders equal the number itself, so nothing is added.
                        If n1 = n2 Then
                            prev = n3 & n1 & n1
                        ElseIf n1 = n3 Then
                            prev = n2 & n1 & n1
                        ElseIf n2 = n3 Then
                            prev = n1 & n2 & n2
                        End If
                        meg_list.Add("" & prev(0) & prev(1) & prev(2))
                        meg_list.Add("" & prev(1) & prev(0) & prev(2))
                        meg_list.Add("" & prev(2) & prev(1) & prev(0))
                    Else
                        meg_list.Add("" & n1 & n2 & n3)
                        meg_list.Add("" & n1 & n3 & n2)
                        meg_list.Add("" & n2 & n1 & n3)
                        meg_list.Add("" & n2 & n3 & n1)
                        meg_list.Add("" & n3 & n1 & n2)
                        meg_list.Add("" & n3 & n2 & n1)
                    End If
                    ' Each order except the bet number itself gets Cd, so "123" credits five
                    ' numbers and "112" credits two.
                    For m As Integer = 0 To meg_list.Count - 1
                        If meg_list(m) = _id Then
                        Else
                            L3up.Items(CInt(meg_list(m))).SubItems(1).Text = CDec(L3up.Items(CInt(meg_list(m))).SubItems(1).Text) + Cd
                        End If
                    Next
                End If
            ElseIf data.Tables(q).Rows(i)(gametype).ToString = N3DIGIT Then
                Dim meg_list As New Collections.ArrayList
                Dim _ln As Integer = 0
                Try
                    ' When the length can't be taken, or the text is empty, _ln is 0. No branch
                    ' below then matches, and the row adds nothing.
                    _ln = data.Tables(q).Rows(i)(ff00).ToString.Length
                Catch ex As Exception
                End Try
                ' One digit covers each number from 000 to 999 that contains it anywhere. For
                ' example, "7" yields 271 numbers, which is 1000 minus the 729 that have no 7.
                If _ln = 1 Then
                    Dim k As String = data.Tables(q).Rows(i)(ff00)
                    For n As Integer = 0 To 999
                        ' Format pads to three characters, so 7 is tested as "007" and 123 as
                        ' "123". CInt of that text gives back the same row index.
                        If Format(n, "000").ToString.IndexOf(k) <> -1 Then
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = Format(n, "000").ToString Then
                                    nok = True
                                    Exit For
                                End If
                            Next
                            If nok = False Then meg_list.Add(Format(n, "000").ToString)
                        End If
                    Next
                ElseIf _ln = 2 Then
                    Dim k As String = data.Tables(q).Rows(i)(ff00)
                    ' A doubled pair such as "55" is placed as x55, 5x5 and 55x. The duplicate
                    ' checks drop "555" from the second and third rounds, which leaves 28 numbers.
                    If k(0) = k(1) Then
                        For n As Integer = 0 To 9
                            meg_list.Add(n & k)
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k(0) & n & k(1) Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k(0) & n & k(1))
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k & n Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k & n)
                        Next
                    Else
                        ' Distinct digits such as "12" are placed in both orders, "12" and "21",
                        ' in all three position patterns. Together these cover every three-digit
                        ' number that contains both digits, for example 312, 132, 123, 321, 231
                        ' and 213. The duplicate checks drop repeats such as "112".
                        For n As Integer = 0 To 9
                            meg_list.Add(n & k)
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k(0) & n & k(1) Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k(0) & n & k(1))
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k & n Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k & n)
                        Next
                        ' k is reversed here, so the three rounds that follow add the patterns for
                        ' the other digit order.
                        k = "" & k(1) & k(0)
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & n & k Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & n & k)
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k(0) & n & k(1) Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k(0) & n & k(1))
                        Next
                        For n As Integer = 0 To 9
                            Dim nok As Boolean = False
                            For nl As Integer = 0 To meg_list.Count - 1
                                If meg_list(nl) = "" & k & n Then nok = True
                            Next
                            If nok = False Then meg_list.Add("" & k & n)
                        Next
                    End If
                ElseIf _ln = 3 Then
                    Dim _3s As String = data.Tables(q).Rows(i)(ff00)
                    ' Three digits give their six orders in the fixed order shown. Duplicates from
                    ' repeated digits are dropped, so "112" yields three numbers and "111" yields
                    ' one.
                    For n As Integer = 1 To 6
                        Dim _num As String = ""
                        If n = 1 Then 'abc
                            _num = "" & _3s
                        ElseIf n = 2 Then 'acb
                            _num = "" & _3s(0) & _3s(2) & _3s(1)
                        ElseIf n = 3 Then 'bac
                            _num = "" & _3s(1) & _3s(0) & _3s(2)
                        ElseIf n = 4 Then 'bca
                            _num = "" & _3s(1) & _3s(2) & _3s(0)
                        ElseIf n = 5 Then 'cab
                            _num = "" & _3s(2) & _3s(0) & _3s(1)
                        ElseIf n = 6 Then 'cba
                            _num = "" & _3s(2) & _3s(1) & _3s(0)
                        End If
                        Dim nok As Boolean = False
                        For nl As Integer = 0 To meg_list.Count - 1
                            If meg_list(nl) = "" & _num Then nok = True
                        Next
                        If nok = False Then meg_list.Add("" & _num)
                    Next
                ElseIf _ln >= 4 Then 'PERM
                    Dim _3s As String = data.Tables(q).Rows(i)(ff00)
                    ' Longer strings are treated as a pool of digits. Each ordered choice of three
                    ' different positions nx, ny and _py forms a number from the characters at
                    ' those positions. So "1234" gives 24 numbers, and "1123" gives 12 after
                    ' duplicates are removed.
                    For nx As Integer = 0 To _3s.Length - 1
                        Dim _word As String = ""
                        For ny As Integer = 0 To _3s.Length - 1
                            ' _word holds the positions chosen so far as digit text. A position is
                            ' skipped when its digit text already appears in _word.
                            _word = "" & nx
                            Dim _nok As Boolean = False
                            For _pn As Integer = 0 To _word.Length - 1
                                If _word(_pn) = ny.ToString Then _nok = True
                            Next
                            If _nok = True Then
                            Else
                                For _py As Integer = 0 To _3s.Length - 1
                                    _word = "" & nx & ny
                                    Dim _nok2 As Boolean = False
                                    For _pn2 As Integer = 0 To _word.Length - 1
                                        If _word(_pn2) = _py.ToString Then _nok2 = True
                                    Next
                                    If _nok2 = True Then
                                    Else
                                        _word &= _py
                                        ' Each position digit is turned back into an index into
                                        ' _3s. Option Strict Off lets the one-character string act
                                        ' as that integer index.
                                        _word = "" & _3s(_word(0).ToString) & _3s(_word(1).ToString) & _3s(_word(2).ToString)
                                        Dim nok As Boolean = False
                                        For nl As Integer = 0 To meg_list.Count - 1
                                            If meg_list(nl) = _word Then nok = True
                                        Next
                                        If nok = False Then meg_list.Add(_word)
                                    End If
                                Next
                            End If
                        Next
                    Next
                End If
                ' Each number gathered for a N3DIGIT row gets Ab; Cd is not used for this game
                ' type.
                For n As Integer = 0 To meg_list.Count - 1
                    L3up.Items(CInt(meg_list(n))).SubItems(1).Text = CDec(L3up.Items(CInt(meg_list(n))).SubItems(1).Text) + Ab
                Next
            End If
        Next
        Sort(L3up)
    End Sub

End Class
