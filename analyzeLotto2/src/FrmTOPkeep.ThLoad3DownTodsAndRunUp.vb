' Totals betting amounts from the rows of the _Lotto table in data_local into per-number
' accumulators: arr3down, arr2tod, arr3tod and arrrunUp. Each of the four routines walks every row
' and keeps only rows whose lotto_set length and name or status column match its kind. It adds the
' row's charge amount under a number key, then sets its own ok flag once the loop ends. They share
' the string fields below, which must already hold the table name, column names and kind values
' before any routine runs, and each writes only its own accumulator and flag.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' _Lotto names the table and _STcharge1, _STcharge2, _STname and _STstatus name its columns;
    ''' the other fields are values compared against a row's name or status column.
    ''' </summary>
    Dim _2tod, _3tod, _3top, _Complete, _Lotto, _STcharge1, _STcharge2, _STname, _STstatus, _delet, _runUP As String





    ''' <summary>
    ''' A row counts here only when its lotto_set has exactly three characters and either its name
    ''' equals _3top or its status equals _delet.
    ''' </summary>
    Sub thLoad3Down()

        With data_local

            For iii As Integer = 0 To .Tables(_Lotto).Rows.Count - 1

                Dim numb As String = .Tables(_Lotto).Rows(iii)("lotto_set")
                Dim y As String = ""

                Dim cha As Decimal = 0
                Dim cha1 As Decimal = 0

                ' An empty charge cell leaves the amount at 0; otherwise the cell is converted to
                ' Decimal.
                If .Tables(_Lotto).Rows(iii)(_STcharge1).ToString <> "" Then cha = .Tables(_Lotto).Rows(iii)(_STcharge1)
                If .Tables(_Lotto).Rows(iii)(_STcharge2).ToString <> "" Then cha1 = .Tables(_Lotto).Rows(iii)(_STcharge2)

                If (.Tables(_Lotto).Rows(iii)("lotto_set").ToString.Length <> 3) Then

                    ''''''''''''''''
                    ' TOP3
                    ''''''''''''''''
                ElseIf .Tables(_Lotto).Rows(iii)(_STname).ToString = _3top OrElse _
                    .Tables(_Lotto).Rows(iii)(_STstatus).ToString = _delet Then

                    ' The charge1 amount goes to the number as written, except on _delet rows,
                    ' which add only their charge2 amount to that same number after the
                    ' permutation step.
                    If IsNumeric(.Tables(_Lotto).Rows(iii)("lotto_set")) And .Tables(_Lotto).Rows(iii)(_STstatus).ToString <> _delet Then

                        arr3down(numb) = CDec(arr3down(numb)) + cha
                    End If

                    'TOD
                    ''''''''''''''''
                    If .Tables(_Lotto).Rows(iii)(_STstatus).ToString = _3tod And cha1 <> 0 Then
                        Dim nAm As Decimal = 0
                        Dim iss As Boolean = False
                        ' The length check above ensures three characters, so indexes 0 to 2 are
                        ' in range.
                        Dim set1 As String = numb(0)
                        Dim set2 As String = numb(1)
                        Dim set3 As String = numb(2)

                        If set1 = set2 Or set1 = set3 Or set2 = set3 Then
                            iss = True
                        End If
                        Dim aaTod As New ArrayList

                        ' With a repeated digit only three distinct arrangements exist, and numt23
                        ' puts the lone digit first and the pair after it: "112" gives numt23
                        ' "211", and the list becomes "211", "121", "112".
                        If iss = True Then
                            Dim numt23 As String = ""
                            If set1 = set2 Then
                                numt23 = set3 & set1 & set1

                            ElseIf set1 = set3 Then
                                numt23 = set2 & set1 & set1

                            ElseIf set2 = set3 Then
                                numt23 = set1 & set2 & set2

                            End If
                            aaTod.Add(numt23(0) & numt23(1) & numt23(2))
                            aaTod.Add(numt23(1) & numt23(0) & numt23(2))
                            aaTod.Add(numt23(2) & numt23(1) & numt23(0))
                        Else
                            ' All three digits differ, so all six orderings are listed.
                            aaTod.Add(set1 & set2 & set3)
                            aaTod.Add(set1 & set3 & set2)
                            aaTod.Add(set2 & set1 & set3)
                            aaTod.Add(set2 & set3 & set1)
                            aaTod.Add(set3 & set1 & set2)
                            aaTod.Add(set3 & set2 & set1)
                        End If

                        For kck As Integer = 0 To aaTod.Count - 1
                            ' The bet number itself is skipped, so charge2 goes only to the other
                            ' orderings: "112" credits "211" and "121", "123" credits five
                            ' numbers, and "111" credits none because every entry equals itself.
                            If aaTod(kck) = numb Then Continue For
                            arr3down(aaTod(kck)) = CDec(arr3down(aaTod(kck))) + cha1
                        Next
                    End If
                    'TOD
                    ''''''''''''''''
                    If .Tables(_Lotto).Rows(iii)(_STstatus).ToString = _delet And cha1 <> 0 Then arr3down(numb) = CDec(arr3down(numb)) + cha1

                End If
            Next

            ' Set only after every row has been summed, so the flag marks that arr3down holds the
            ' totals of all rows.
            ok3down = True
        End With
    End Sub

    ''' <summary>
    ''' Sums charge1 of two-character numeric rows named _2tod into arr2tod, keyed by the SortString
    ''' form of the number, so numbers with the same SortString result share one total; other rows
    ''' add nothing.
    ''' </summary>
    Sub thLoad2Tod()
        With data_local

            For iii As Integer = 0 To .Tables(_Lotto).Rows.Count - 1
                Dim numb As String = .Tables(_Lotto).Rows(iii)("lotto_set")
                Dim y As String = ""

                Dim cha As Decimal = 0
                Dim cha1 As Decimal = 0

                If .Tables(_Lotto).Rows(iii)(_STcharge1).ToString <> "" Then cha = .Tables(_Lotto).Rows(iii)(_STcharge1)
                If .Tables(_Lotto).Rows(iii)(_STcharge2).ToString <> "" Then cha1 = .Tables(_Lotto).Rows(iii)(_STcharge2)

                If (.Tables(_Lotto).Rows(iii)("lotto_set").ToString.Length <> 2) Then
                ElseIf .Tables(_Lotto).Rows(iii)(_STname).ToString = _2tod Then
                    If IsNumeric(numb) Then
                        numb = SortString(numb)
                        arr2tod(numb) = CDec(arr2tod(numb)) + cha

                    End If

                End If
            Next

            ok2tod = True
        End With
    End Sub

    ''' <summary>
    ''' Builds arr3tod from rows named _2tod or _runUP with three or more characters;
    ''' three-character rows add directly, while longer rows spread their amount over every
    ''' three-digit combination drawn from the number.
    ''' </summary>
    Sub thLoad3Tod()
        With data_local

            For iii As Integer = 0 To .Tables(_Lotto).Rows.Count - 1
                Dim numb As String = .Tables(_Lotto).Rows(iii)("lotto_set")
                Dim y As String = ""

                Dim cha As Decimal = 0
                Dim cha1 As Decimal = 0

                If .Tables(_Lotto).Rows(iii)(_STcharge1).ToString <> "" Then cha = .Tables(_Lotto).Rows(iii)(_STcharge1)
                If .Tables(_Lotto).Rows(iii)(_STcharge2).ToString <> "" Then cha1 = .Tables(_Lotto).Rows(iii)(_STcharge2)

                If (.Tables(_Lotto).Rows(iii)("lotto_set").ToString.Length < 3) Then
                ElseIf .Tables(_Lotto).Rows(iii)(_STname).ToString = _2tod Or .Tables(_Lotto).Rows(iii)(_STname).ToString = _runUP Then

                    If (.Tables(_Lotto).Rows(iii)("lotto_set").ToString.Length = 3) Then

                        ' _runUP rows count only with status _Complete and use charge2, while
                        ' _2tod rows use charge1.
                        If .Tables(_Lotto).Rows(iii)(_STname).ToString = _runUP And .Tables(_Lotto).Rows(iii)(_STstatus).ToString = _Complete Then
                            If IsNumeric(numb) Then
                                numb = SortString(numb)
                                arr3tod(numb) = CDec(arr3tod(numb)) + cha1

                            End If

                        ElseIf .Tables(_Lotto).Rows(iii)(_STname).ToString = _2tod Then
                            If IsNumeric(numb) Then
                                numb = SortString(numb)
                                arr3tod(numb) = CDec(arr3tod(numb)) + cha

                            End If
                        End If

                    Else

                        ' Longer numbers land here whatever the name is, and use charge1. For each
                        ' ordered choice of three different positions str, inn and i, the digits
                        ' at those positions are taken, sorted ascending and stored once in arr.
                        If IsNumeric(numb) Then
                            'SHOW

                            Dim arr As New ArrayList
                            For str As Integer = 0 To numb.Length - 1

                                Dim sr As String = ""

                                For inn As Integer = 0 To numb.Length - 1

                                    ' sr holds the chosen positions as text; clk rejects inn when
                                    ' it equals str, and sw below rejects i when it matches either
                                    ' earlier position.
                                    sr = str
                                    Dim clk As Boolean = False

                                    For iv As Integer = 0 To sr.Length - 1

                                        If sr(iv) = inn.ToString Then clk = True


                                    Next

                                    If clk = True Then
                                        Continue For
                                    End If

                                    For i As Integer = 0 To numb.Length - 1

                                        sr = str & inn

                                        Dim sw As Boolean = False

                                        For iv As Integer = 0 To sr.Length - 1

                                            If sr(iv) = i.ToString Then sw = True


                                        Next

                                        If sw = True Then Continue For

                                        sr = sr & i
                                        ' Each character of sr is a position, turned back into an
                                        ' index to pick that digit from numb: positions "031" of
                                        ' "1234" give "142".
                                        sr = numb(sr(0).ToString) & numb(sr(1).ToString) & numb(sr(2).ToString)

                                        ' shortstring

                                        Dim arrs(2) As String
                                        arrs(0) = sr(0)
                                        arrs(1) = sr(1)
                                        arrs(2) = sr(2)

                                        ' Sorting collapses every ordering of the same three
                                        ' digits into one key, so "142" becomes "124".
                                        Array.Sort(Of String)(arrs)

                                        sr = ""
                                        For Each strs As String In arrs
                                            sr &= strs

                                        Next

                                        ' เช็คค่าซ้ำ
                                        Dim clk2 As Boolean = False

                                        ' Different position choices can yield the same digits;
                                        ' "1123" produces 123 twice but keeps it once, leaving
                                        ' 112, 113 and 123.
                                        For ss As Integer = 0 To arr.Count - 1

                                            If arr(ss) = sr Then clk2 = True
                                        Next
                                        ' เพิ่มค่า

                                        If clk2 = False Then arr.Add(sr)


                                    Next

                                Next

                            Next

                            For k As Integer = 0 To arr.Count - 1
                                Dim str As String = arr(k)

                                ' Each distinct combination gets an equal share of charge1,
                                ' rounded by Convert.ToInt32 to a whole number with ties going to
                                ' even. For example, 100 over the three combinations of "1123"
                                ' gives 33 each, and 10 over the four combinations of "1234" gives
                                ' 2.5, stored as 2.
                                arr3tod(str) = CDec(arr3tod(str)) + Convert.ToInt32(cha / arr.Count)
                            Next

                        End If


                    End If


                End If

            Next


            ' Marks arr3tod as holding the totals of all rows.
            ok3tod = True
        End With
    End Sub

    ''' <summary>
    ''' Sums charge1 of one-character numeric rows named _runUP into arrrunUp, keyed by that digit;
    ''' charge2 is not read here.
    ''' </summary>
    Sub thLoadRunUp()
        With data_local

            For iii As Integer = 0 To .Tables(_Lotto).Rows.Count - 1
                Dim numb As String = .Tables(_Lotto).Rows(iii)("lotto_set")
                Dim y As String = ""

                Dim cha As Decimal = 0
                Dim cha1 As Decimal = 0

                If .Tables(_Lotto).Rows(iii)(_STcharge1).ToString <> "" Then cha = .Tables(_Lotto).Rows(iii)(_STcharge1)

                If (.Tables(_Lotto).Rows(iii)("lotto_set").ToString.Length <> 1) Then
                ElseIf .Tables(_Lotto).Rows(iii)(_STname).ToString = _runUP Then
                    If IsNumeric(numb) Then arrrunUp(numb) = CDec(arrrunUp(numb)) + cha

                End If
            Next

            okrunUp = True
        End With
    End Sub

End Class
