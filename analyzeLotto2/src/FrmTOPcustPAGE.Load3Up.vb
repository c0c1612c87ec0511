' Totals betting amounts per three-digit number into the L3up list. Each amount goes into the
' second column of the item whose index equals the number's value. Every row of the "allamounts"
' table in data_local is read, and amount_type decides what happens to it: the row either credits
' its one number, or its digits are expanded into a set of three-digit numbers that are each
' credited. Rows of type "P" credit amount_permu to the number itself, and on "L3up DOUBLE" bets
' they credit amount_single to its other orderings. Rows of type "S" credit amount_permu to every
' number in the expanded set, and the list is passed to Sort once all rows are in.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' L3up must hold an item at every index 0 to 999 whose second column already parses as a
    ''' decimal. Amounts are added onto that text, not written over it, so a second call counts each
    ''' row again.
    ''' </summary>
    Sub Load3UP()

        PanelEx1.Text = "3UP"

        Dim ds As DataSet = data_local
        Dim i As Integer = 0
        ' countConnect is the last row index; an empty table gives -1, so the loop body never
        ' runs.
        Dim countConnect As Integer = ds.Tables("allamounts").Rows.Count - 1
        For i = 0 To countConnect

            Dim number As String = ds.Tables("allamounts").Rows(i).Item("amount_number")

            Dim tstr As String = ""
            Dim amount_permu As Decimal = 0
            Dim amount_single As Decimal = 0
            ' A blank cell leaves the amount at zero; any other value is converted implicitly and
            ' must be numeric.
            If ds.Tables("allamounts").Rows(i).Item("amount_permu").ToString <> "" Then amount_permu = ds.Tables("allamounts").Rows(i).Item("amount_permu")
            If ds.Tables("allamounts").Rows(i).Item("amount_single").ToString <> "" Then amount_single = ds.Tables("allamounts").Rows(i).Item("amount_single")

            ' Rows whose type is neither "P" nor "S" fall into this empty branch and add nothing.
            If ds.Tables("allamounts").Rows(i).Item("amount_type").ToString <> "P" And ds.Tables("allamounts").Rows(i).Item("amount_type").ToString <> "S" Then

            ElseIf ds.Tables("allamounts").Rows(i).Item("amount_type").ToString = "P" Then
                ' For "P" rows, only numbers of exactly three characters are credited; other
                ' lengths are ignored.
                If ds.Tables("allamounts").Rows(i).Item("amount_number").ToString.Length = 3 Then
                    If IsNumeric(ds.Tables("allamounts").Rows(i).Item("amount_number")) Then ' pelo menos um numero colocado
                        ' CInt("007") is 7, so leading zeros still reach the right item.
                        L3up.Items.Item(CInt(number)).SubItems(1).Text = CDec(L3up.Items.Item(CInt(number)).SubItems(1).Text) + amount_permu
                    End If

                    If ds.Tables("allamounts").Rows(i).Item("amount_betname").ToString = "L3up DOUBLE" And amount_single <> 0 Then
                        Dim d1 As Decimal = 0
                        Dim same As Boolean = False
                        Dim f As String = number(0)
                        Dim s As String = number(1)
                        Dim t As String = number(2)

                        ' same is set when at least two digits match, so "111" also takes this
                        ' path.
                        If f = s Or f = t Or s = t Then same = True

                        Dim [double] As New ArrayList
                        If same = True Then
                            Dim numbertwo As String = ""
                            ' numbertwo puts the unmatched digit first and the pair after it. For
                            ' example, "121" has f = t, so numbertwo = "2" & "1" & "1" = "211".
                            If f = s Then
                                numbertwo = t & f & f
                            ElseIf f = t Then
                                numbertwo = s & f & f
                            ElseIf s = t Then
                                numbertwo = f & s & s
                            End If

                            ' From "211" these lines give "211", "121" and "112", the three
                            ' distinct orderings of a pair plus one other digit. For "111" all
                            ' three equal the bet number and are skipped below.
                            [double].Add(numbertwo(0) & numbertwo(1) & numbertwo(2))
                            [double].Add(numbertwo(1) & numbertwo(0) & numbertwo(2))
                            [double].Add(numbertwo(2) & numbertwo(1) & numbertwo(0))
                        Else
                            ' The six orderings of three different digits; "123" gives 123, 132,
                            ' 213, 231, 312 and 321.
                            [double].Add(f & s & t)
                            [double].Add(f & t & s)
                            [double].Add(s & f & t)
                            [double].Add(s & t & f)
                            [double].Add(t & f & s)
                            [double].Add(t & s & f)
                        End If

                        For a = 0 To ([double].Count - 1)
                            ' The bet number already received amount_permu above, so only its
                            ' other orderings get amount_single.
                            If [double].Item(a) = number Then Continue For
                            L3up.Items.Item(CInt([double].Item(a))).SubItems(1).Text = CDec(L3up.Items.Item(CInt([double].Item(a))).SubItems(1).Text) + amount_single
                        Next

                    End If
                End If

            ElseIf ds.Tables("allamounts").Rows(i).Item("amount_type").ToString = "S" Then

                Dim [double] As New ArrayList

                Dim ll As Integer = 0
                ' If reading the length throws, ll stays 0 and no branch below matches, so the row
                ' adds nothing.
                Try
                    ll = ds.Tables("allamounts").Rows(i).Item("amount_number").ToString.Length
                Catch ex As Exception

                End Try

                ' With one digit, every number from 000 to 999 whose text contains it is
                ' collected; "7" gives 1000 - 729 = 271 numbers.
                If ll = 1 Then

                    Dim numberone As String = ds.Tables("allamounts").Rows(i).Item("amount_number")
                    For c As Integer = 0 To 999
                        If Format(c, "000").ToString.IndexOf(numberone) = -1 Then Continue For

                        Dim found As Boolean = False
                        For d = 0 To [double].Count - 1
                            If [double].Item(d) = Format(c, "000").ToString Then found = True : Exit For
                        Next
                        If found = False Then [double].Add(Format(c, "000").ToString)
                    Next


                ElseIf ll = 2 Then
                    Dim numbertwo As String = ds.Tables("allamounts").Rows(i).Item("amount_number")

                    ' For two equal digits such as "55", k55 gives 055 to 955. Then 5g5 and 55w
                    ' each add nine more because 555 is already present, for 28 in all.
                    If numbertwo(0) = numbertwo(1) Then


                        For k = 0 To 9
                            [double].Add(k & numbertwo)
                        Next

                        For g = 0 To 9
                            Dim found As Boolean = False
                            For h = 0 To [double].Count - 1
                                If [double].Item(h) = numbertwo(0) & g & numbertwo(1) Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo(0) & g & numbertwo(1))
                        Next


                        For w = 0 To 9
                            Dim found As Boolean = False
                            For x = 0 To [double].Count - 1
                                If [double].Item(x) = numbertwo & w Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo & w)
                        Next


                    Else
                        ' For two different digits such as "12", the same three patterns k12, 1g2
                        ' and 12w run, and the duplicate checks keep 112 and 122 to one entry
                        ' each.
                        For k = 0 To 9
                            [double].Add(k & numbertwo)
                        Next

                        For g = 0 To 9
                            Dim found As Boolean = False
                            For h = 0 To [double].Count - 1
                                If [double].Item(h) = numbertwo(0) & g & numbertwo(1) Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo(0) & g & numbertwo(1))
                        Next

                        For w = 0 To 9
                            Dim found As Boolean = False
                            For x = 0 To [double].Count - 1
                                If [double].Item(x) = numbertwo & w Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo & w)
                        Next
                        ' The pair is reversed, "12" to "21", and the three patterns run again to
                        ' cover the other order. Equal digits skip this step because reversing
                        ' them gives the same text.
                        numbertwo = numbertwo(1) & numbertwo(0)

                        For q = 0 To 9
                            Dim found As Boolean = False
                            For z = 0 To [double].Count - 1
                                If [double].Item(z) = q & numbertwo Then found = True
                            Next
                            If found = False Then [double].Add(q & numbertwo)
                        Next

                        For pt = 0 To 9
                            Dim found As Boolean = False
                            For m = 0 To [double].Count - 1
                                If [double].Item(m) = numbertwo(0) & pt & numbertwo(1) Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo(0) & pt & numbertwo(1))
                        Next


                        For u = 0 To 9
                            Dim found As Boolean = False
                            For y = 0 To [double].Count - 1
                                If [double].Item(y) = numbertwo & u Then found = True
                            Next
                            If found = False Then [double].Add(numbertwo & u)
                        Next


                    End If

                ElseIf ll = 3 Then
                    Dim numberthree As String = ds.Tables("allamounts").Rows(i).Item("amount_number")
                    ' The six orderings of the three characters are built, and the duplicate check
                    ' keeps only distinct ones. "112" yields 112, 121 and 211, and unlike the "P"
                    ' rows the bet number itself is included.
                    For xi = 1 To 6
                        Dim tnumberthree As String = ""
                        If xi = 1 Then
                            tnumberthree = numberthree
                        ElseIf xi = 2 Then
                            tnumberthree = numberthree(0) & numberthree(2) & numberthree(1)
                        ElseIf xi = 3 Then
                            tnumberthree = numberthree(1) & numberthree(0) & numberthree(2)
                        ElseIf xi = 4 Then
                            tnumberthree = numberthree(1) & numberthree(2) & numberthree(0)
                        ElseIf xi = 5 Then
                            tnumberthree = numberthree(2) & numberthree(0) & numberthree(1)
                        ElseIf xi = 6 Then
                            tnumberthree = numberthree(2) & numberthree(1) & numberthree(0)
                        End If
                        Dim found As Boolean = False
                        For n = 0 To ([double].Count - 1)
                            If [double].Item(n) = tnumberthree Then found = True
                        Next
                        If found = False Then [double].Add(tnumberthree)
                    Next
                ElseIf ll >= 4 Then
                    Dim numberfour As String = ds.Tables("allamounts").Rows(i).Item("amount_number")
                    ' For four or more digits, the three nested loops pick an ordered triple of
                    ' distinct positions (qwe, zcx, qwet) and join the characters found there.
                    ' "1234" gives all 24 arrangements of three different positions.
                    For qwe = 0 To numberfour.Length - 1
                        Dim zx As String = ""
                        For zcx = 0 To numberfour.Length - 1
                            zx = qwe
                            Dim forreal As Boolean = False
                            ' Positions are told apart by comparing zcx's text with each character
                            ' of zx, which holds the positions chosen so far written as digits.
                            For rt = 0 To zx.Length - 1
                                If zx(rt) = zcx.ToString Then forreal = True
                            Next
                            If forreal = True Then
                                Continue For
                            End If
                            For qwet = 0 To numberfour.Length - 1
                                zx = qwe & zcx
                                Dim forrealx As Boolean = False
                                For rtd = 0 To zx.Length - 1
                                    If zx(rtd) = qwet.ToString Then forrealx = True
                                Next
                                If forrealx = True Then Continue For
                                zx = zx & qwet
                                ' zx holds the chosen positions as text, such as "031", and each
                                ' of its characters is used as an index into numberfour to build
                                ' the number.
                                zx = numberfour(zx(0).ToString) & numberfour(zx(1).ToString) & numberfour(zx(2).ToString)
                                Dim found As Boolean = False
                                For n = 0 To ([double].Count - 1)
                                    If [double].Item(n) = zx Then found = True
                                Next
                                ' Repeated digits, as in "1123", produce the same number from
                                ' different positions; only the first copy is kept.
                                If found = False Then [double].Add(zx)
                            Next
                        Next
                    Next
                End If

                ' Every number in the set, from whichever length branch, is credited with
                ' amount_permu; amount_single plays no part for "S" rows.
                For zz = 0 To ([double].Count - 1)
                    L3up.Items.Item(CInt([double].Item(zz))).SubItems(1).Text = CDec(L3up.Items.Item(CInt([double].Item(zz))).SubItems(1).Text) + amount_permu
                Next

            End If

        Next

        ' Sort runs once, after every row has been credited.
        Sort(L3up)


    End Sub


End Class
