' Adds per-number amounts from a settings table into the totals column of three list views: L3down
' (three-digit down), L2tod (two-digit tod) and L3tod (three-digit tod). Each loader walks every
' row of LottoModule.data_local.Tables(_setting) and reads the number, the F_AUN and F_PAK
' amounts, and the F_type and F_unit codes. It adds an amount to SubItems(1) of the list item
' whose index equals the number's numeric value. The running totals are kept as text in
' SubItems(1), so each step parses the current text as Decimal and writes the sum back. The
' loaders share no state but the fields and the list views, and each only adds on top of whatever
' totals are already there.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' _setting names the table every loader reads; the other fields are compared against each
    ''' row's F_type and F_unit values to decide which rows count and which amount is added.
    ''' </summary>
    Dim _aco, _down, _loyrrate, _setting, _tod, _words As String

#Region "คำนวณเลขชุด ชุด 3 ตัวล่าง"

    ''' <summary>
    ''' Item N of L3down is taken as the row for number N, so L3down needs an item at every index a
    ''' three-digit number can reach (0 to 999), each with a numeric SubItems(1).
    ''' </summary>
    Public Sub Load3Down()
        PanelEx1.Text = "หา สามตัวล่าง"
        With LottoModule.data_local
            For i = 0 To .Tables(_setting).Rows.Count - 1

                Dim num As String = .Tables(_setting).Rows(i).Item("number")
                ' อั้น กับ ลอย
                Dim bpayan = ""
                Dim b_aunloy As Decimal = 0
                Dim b_pak As Decimal = 0

                ' Blank F_AUN or F_PAK text leaves the amount at 0, so a missing value adds
                ' nothing, and for F_PAK it turns off the branches that test b_pak <> 0.
                If Not .Tables(_setting).Rows(i).Item("F_AUN").ToString = "" Then
                    b_aunloy = .Tables(_setting).Rows(i).Item("F_AUN")
                End If
                If Not .Tables(_setting).Rows(i).Item("F_PAK").ToString = "" Then
                    b_pak = .Tables(_setting).Rows(i).Item("F_PAK")
                End If
                ' Only numbers exactly three characters long are used here; any other length is
                ' passed over.
                If Not .Tables(_setting).Rows(i).Item("number").ToString.Length = 3 Then
                Else
                    'L3down
                    If .Tables(_setting).Rows(i).Item("F_type").ToString = _down OrElse .Tables(_setting).Rows(i).Item("F_unit").ToString = _words Then
                        'type down อย่าเอาเลขอั้นมารวม
                        If IsNumeric(.Tables(_setting).Rows(i).Item("number")) And .Tables(_setting).Rows(i).Item("F_unit").ToString <> _words Then
                            'อั้น 10 ไม่นับ
                            L3down.Items(CInt(num)).SubItems(1).Text = CDec(L3down.Items(CInt(num)).SubItems(1).Text) + b_aunloy
                        End If
                        ' For a _loyrrate unit with a non-zero F_PAK, the F_PAK amount goes to
                        ' every other ordering of the three digits, not to the number itself.
                        If IsNumeric(num) And .Tables(_setting).Rows(i).Item("F_unit").ToString = _loyrrate And b_pak <> 0 Then
                            Dim TEMP As Decimal = 0
                            Dim b_check As Boolean = False
                            Dim digit1 As String = num(0)
                            Dim digit2 As String = num(1)
                            Dim digit3 As String = num(2)

                            ' A repeated digit means fewer distinct orderings, so those numbers
                            ' take a shorter path.
                            If digit1 = digit2 Or digit1 = digit3 Or digit2 = digit3 Then
                                b_check = True
                            End If

                            Dim ar As New ArrayList
                            If b_check = True Then


                                Dim payan = ""
                                ' The repeated digit is moved to the last two places and the odd
                                ' one to the front, so the three orderings below cover every
                                ' arrangement; e.g. "121" becomes "211", giving 211, 121 and 112.
                                If digit1 = digit2 Then
                                    payan = digit3 & digit1 & digit1
                                ElseIf digit1 = digit3 Then
                                    payan = digit2 & digit1 & digit1
                                ElseIf digit2 = digit3 Then
                                    payan = digit1 & digit2 & digit2
                                End If
                                ar.Add(payan(0) & payan(1) & payan(2))
                                ar.Add(payan(1) & payan(0) & payan(2))
                                ar.Add(payan(2) & payan(1) & payan(0))

                            Else

                                ' With three distinct digits all six orderings are listed; e.g.
                                ' "123" gives 123, 132, 213, 231, 312 and 321.
                                ar.Add(digit1 & digit2 & digit3)
                                ar.Add(digit1 & digit3 & digit2)
                                ar.Add(digit2 & digit1 & digit3)
                                ar.Add(digit2 & digit3 & digit1)
                                ar.Add(digit3 & digit1 & digit2)
                                ar.Add(digit3 & digit2 & digit1)
                            End If
                            ' Entries equal to num are skipped; e.g. "123" with F_PAK 50 adds 50
                            ' to 132, 213, 231, 312 and 321 only. For "111" every entry equals
                            ' num, so nothing is added.
                            For j = 0 To ar.Count - 1
                                If ar(j) = num Then
                                Else
                                    L3down.Items(CInt(ar(j))).SubItems(1).Text = CDec(L3down.Items(CInt(ar(j))).SubItems(1).Text) + b_pak
                                End If
                            Next
                        End If
                        ' A _words unit with a non-zero F_PAK adds F_PAK to the number itself
                        ' rather than to its orderings.
                        If IsNumeric(num) And .Tables(_setting).Rows(i).Item("F_unit").ToString = _words And b_pak <> 0 Then
                            L3down.Items(CInt(num)).SubItems(1).Text = CDec(L3down.Items(CInt(num)).SubItems(1).Text) + b_pak
                        End If
                    End If
                End If
            Next
        End With
    End Sub

#End Region

#Region "คำนวณเลขชุด ชุด 2 ตัวบน"

    ''' <summary>
    ''' Adds F_AUN to L2tod for two-character numbers whose F_type is _words. The index is the
    ''' number after LottoModule.SortString, so the item at that index must exist.
    ''' </summary>
    Public Sub Load2Tod()
        PanelEx1.Text = "หา .........สองตัวบน"
        With LottoModule.data_local
            For i = 0 To .Tables(_setting).Rows.Count - 1

                Dim num As String = .Tables(_setting).Rows(i).Item("number")
                ' อั้น กับ ลอย
                Dim bpayan = ""
                Dim b_aunloy As Decimal = 0
                Dim b_pak As Decimal = 0

                If Not .Tables(_setting).Rows(i).Item("F_AUN").ToString = "" Then
                    b_aunloy = .Tables(_setting).Rows(i).Item("F_AUN")
                End If
                If Not .Tables(_setting).Rows(i).Item("F_PAK").ToString = "" Then
                    b_pak = .Tables(_setting).Rows(i).Item("F_PAK")
                End If



                ' Numbers that are not exactly two characters long are passed over.
                If Not .Tables(_setting).Rows(i).Item("number").ToString.Length = 2 Then


                Else
                    'L2tod
                    If Not .Tables(_setting).Rows(i).Item("F_type").ToString = _words Then

                    Else
                        ' Only the value returned by LottoModule.SortString picks the L2tod item,
                        ' so different orderings of the same digits can land on the same item.
                        If IsNumeric(num) Then
                            num = LottoModule.SortString(num)
                            L2tod.Items(CInt(num)).SubItems(1).Text = CDec(L2tod.Items(CInt(num)).SubItems(1).Text) + b_aunloy
                        End If
                    End If
                End If
            Next
        End With
    End Sub

#End Region

#Region " คำนวณเลขชุด 3 ตัวบน "

    ''' <summary>
    ''' Adds to L3tod for rows whose F_type is _words or _aco and whose number has at least three
    ''' characters. Exactly three characters add to one item, and longer numbers share F_AUN across
    ''' all three-digit groups taken from their digits.
    ''' </summary>
    Public Sub Load3Tod()
        PanelEx1.Text = "หา .........สองตัวบน"
        With LottoModule.data_local
            For i = 0 To .Tables(_setting).Rows.Count - 1

                Dim num As String = .Tables(_setting).Rows(i).Item("number")
                ' อั้น กับ ลอย
                Dim bpayan = ""
                Dim b_aunloy As Decimal = 0
                Dim b_pak As Decimal = 0

                If Not .Tables(_setting).Rows(i).Item("F_AUN").ToString = "" Then
                    b_aunloy = .Tables(_setting).Rows(i).Item("F_AUN")
                End If
                If Not .Tables(_setting).Rows(i).Item("F_PAK").ToString = "" Then
                    b_pak = .Tables(_setting).Rows(i).Item("F_PAK")
                End If


                If .Tables(_setting).Rows(i).Item("number").ToString.Length < 3 Then
                Else
                    ' Rows whose F_type is neither _words nor _aco are passed over.
                    If .Tables(_setting).Rows(i).Item("F_type").ToString <> _words And .Tables(_setting).Rows(i).Item("F_type").ToString <> _aco Then
                    Else
                        If .Tables(_setting).Rows(i).Item("number").ToString.Length = 3 Then
                            ' For a three-character number, _aco with unit _tod adds F_PAK, while
                            ' _words adds F_AUN. In both cases the index is the number after
                            ' SortString.
                            If .Tables(_setting).Rows(i).Item("F_type").ToString = _aco And .Tables(_setting).Rows(i).Item("F_unit").ToString = _tod Then
                                If IsNumeric(num) Then
                                    num = LottoModule.SortString(num)
                                    L3tod.Items(CInt(num)).SubItems(1).Text = CDec(L3tod.Items(CInt(num)).SubItems(1).Text) + b_pak
                                End If
                            Else
                                If .Tables(_setting).Rows(i).Item("F_type").ToString = _words Then
                                    If IsNumeric(num) Then
                                        num = LottoModule.SortString(num)
                                        L3tod.Items(CInt(num)).SubItems(1).Text = CDec(L3tod.Items(CInt(num)).SubItems(1).Text) + b_aunloy
                                    End If
                                End If
                            End If

                        Else
                            ' For longer numbers, every three-digit group is built from the digits
                            ' at three distinct positions, with the digits sorted and duplicate
                            ' groups dropped.
                            If IsNumeric(num) Then
                                Dim ar As New ArrayList
                                Dim snum As String = num

                                ' c, c2 and c1 are positions in snum. s1 holds the positions
                                ' already picked as characters, and the b_co and b_check tests
                                ' reject any position already used, so only ordered triples of
                                ' distinct positions reach the inner branch.
                                For c As Integer = 0 To snum.Length - 1
                                    Dim s1 As String = ""
                                    For c2 = 0 To snum.Length - 1
                                        s1 = CStr(c)
                                        Dim b_co As Boolean = False
                                        For c3 = 0 To s1.Length - 1
                                            If CStr(s1(c3)) = c2.ToString Then
                                                b_co = True
                                            End If
                                        Next
                                        If b_co = True Then


                                        Else
                                            For c1 As Integer = 0 To snum.Length - 1
                                                s1 = c & c2
                                                Dim b_check As Boolean = False
                                                For c4 = 0 To s1.Length - 1
                                                    If CStr(s1(c4)) = c1.ToString Then
                                                        b_check = True
                                                    End If
                                                Next
                                                If b_check = True Then
                                                Else
                                                    s1 = s1 & c1

                                                    ' The three positions are replaced by their digits,
                                                    ' and the digits are sorted ascending so that
                                                    ' orderings of the same digits give one key; e.g.
                                                    ' positions 2,0,1 of "1234" give "312", which
                                                    ' becomes "123".
                                                    s1 = snum(CInt(s1(0).ToString)) & snum(CInt(s1(1).ToString)) & snum(CInt(s1(2).ToString))
                                                    Dim ss1(2) As String
                                                    ss1(0) = s1(0)
                                                    ss1(1) = s1(1)
                                                    ss1(2) = s1(2)
                                                    Array.Sort(ss1)
                                                    s1 = ""
                                                    For Each sr In ss1
                                                        s1 += sr
                                                    Next
                                                    ' A group is added only once; e.g. "1123" yields
                                                    ' 112, 113 and 123, because positions {0,2,3} and
                                                    ' {1,2,3} both give 123.
                                                    Dim b_found As Boolean = False
                                                    For j = 0 To ar.Count - 1
                                                        If ar(j) = s1 Then b_found = True
                                                    Next
                                                    If Not b_found Then ar.Add(s1)
                                                End If
                                            Next
                                        End If
                                    Next
                                Next

                                ' F_AUN is split evenly across the groups and rounded by CInt to a
                                ' whole number. For example, "1234" with 100 gives 4 groups of 25
                                ' each, while "1123" with 100 gives 3 groups of CInt(33.33) = 33
                                ' each.
                                For j = 0 To ar.Count - 1
                                    Dim s As String = ar(j)
                                    L3tod.Items(CInt(s)).SubItems(1).Text = CDec(L3tod.Items(CInt(s)).SubItems(1).Text) + CInt(b_aunloy / ar.Count)
                                Next
                            End If
                        End If
                    End If
                End If
            Next
        End With
    End Sub

#End Region

End Class
