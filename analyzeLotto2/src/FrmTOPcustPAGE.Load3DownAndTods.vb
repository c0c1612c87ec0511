' Totals bet amounts from one table of data_local into three list views, L3down, L2tod and L3tod,
' with one loader each. Every loader walks the table named by mydata, reads the number from the
' DBNumData column and the amounts from toTo and toTod (a blank counts as zero), and picks rows by
' number length and by the huaylao and huaythai markers. Each chosen amount is added to the second
' column of the list item whose index is the number as an integer, sometimes after SortString or
' after reordering its digits. Because items are found by index, each list must already hold an
' item for every reachable number, and its second column must parse as a Decimal. Each loader
' calls Sort on its list once, after all additions.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail


Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' mydata is the table name and DBNumData the column name that all three loaders use to find
    ''' the rows and each row's number.
    ''' </summary>
    Dim DBNumData, mydata As String

#Region "run3Down"
    ''' <summary>
    ''' Credits L3down: toTo goes to the number itself, while toTod either spreads over the other
    ''' orderings of its digits (huaythai "คตค") or goes to the number itself (huaythai "คคค").
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "3 ตัว โต๊ด"
        Dim ds As DataSet = data_local
        Dim e As Integer
        For e = 0 To ds.Tables(mydata).Rows.Count - 1
            Dim strNum As String = ds.Tables(mydata).Rows(e)(DBNumData)
            Dim toAdd As String = ""
            Dim toTo As Decimal = 0
            Dim toTod As Decimal = 0
            ' A blank cell leaves the amount at zero; any other value is converted to Decimal on
            ' assignment.
            If ds.Tables(mydata).Rows(e)("toTo").ToString <> "" Then toTo = ds.Tables(mydata).Rows(e)("toTo")
            If ds.Tables(mydata).Rows(e)("toTod").ToString <> "" Then toTod = ds.Tables(mydata).Rows(e)("toTod")
            ' A row counts only when its number has exactly three characters and either huaylao is
            ' "กข" or huaythai is "คคค"; all other rows fall into the empty branches.
            If ds.Tables(mydata).Rows(e)(DBNumData).ToString.Length <> 3 Then
            ElseIf ds.Tables(mydata).Rows(e)("huaylao").ToString <> "กข" AndAlso ds.Tables(mydata).Rows(e)("huaythai").ToString <> "คคค" Then
            Else
                ' Rows marked huaythai "คคค" never receive toTo here; their toTod is credited by
                ' the last check in this branch.
                If IsNumeric(ds.Tables(mydata).Rows(e)(DBNumData)) And ds.Tables(mydata).Rows(e)("huaythai").ToString <> "คคค" Then
                    L3down.Items(CInt(strNum)).SubItems(1).Text = CDec(L3down.Items(CInt(strNum)).SubItems(1).Text) + toTo
                End If
                ' To reach this, huaylao must be "กข", since a huaythai of "คตค" fails the "คคค"
                ' test above.
                If IsNumeric(strNum) And ds.Tables(mydata).Rows(e)("huaythai").ToString = "คตค" And toTod <> 0 Then
                    Dim Num3 As String = CStr(strNum(0))
                    Dim Num2 As String = CStr(strNum(1))
                    Dim Num1 As String = CStr(strNum(2))
                    Dim dabsed As Decimal = 0
                    Dim dabsedEQ As Boolean = False
                    ' A repeated digit leaves only three distinct orderings, so that case builds
                    ' three entries instead of six.
                    If Num3 = Num2 Or Num3 = Num1 Or Num2 = Num1 Then dabsedEQ = True
                    Dim arrToD As New ArrayList
                    If dabsedEQ = True Then
                        Dim getdap1 As String = ""
                        ' For 112, Num3 = Num2 = 1 gives getdap1 211, and the entries become 211,
                        ' 121 and 112; for 111, all three entries are 111.
                        If Num3 = Num2 Then
                            getdap1 = Num1 & Num3 & Num3
                        ElseIf Num3 = Num1 Then
                            getdap1 = Num2 & Num3 & Num3
                        ElseIf Num2 = Num1 Then
                            getdap1 = Num3 & Num2 & Num2
                        End If
                        arrToD.Add(getdap1(0) & getdap1(1) & getdap1(2))
                        arrToD.Add(getdap1(1) & getdap1(0) & getdap1(2))
                        arrToD.Add(getdap1(2) & getdap1(1) & getdap1(0))
                    Else
                        ' These are all six orderings of three distinct digits, including the
                        ' bet's own.
                        arrToD.Add(Num3 & Num2 & Num1)
                        arrToD.Add(Num3 & Num1 & Num2)
                        arrToD.Add(Num2 & Num3 & Num1)
                        arrToD.Add(Num2 & Num1 & Num3)
                        arrToD.Add(Num1 & Num3 & Num2)
                        arrToD.Add(Num1 & Num2 & Num3)
                    End If
                    For a = 0 To arrToD.Count - 1
                        ' The bet's own ordering gets no toTod, and every other ordering gets the
                        ' full amount rather than a share. For example, 123 with toTod 10 adds 10
                        ' to each of 132, 213, 231, 312 and 321, while 111 adds nothing.
                        If arrToD(a) = strNum Then
                        Else
                            L3down.Items(CInt(arrToD(a))).SubItems(1).Text = CDec(L3down.Items(CInt(arrToD(a))).SubItems(1).Text) + toTod
                        End If
                    Next
                End If
                If IsNumeric(strNum) And ds.Tables(mydata).Rows(e)("huaythai").ToString = "คคค" And toTod <> 0 Then
                    L3down.Items(CInt(strNum)).SubItems(1).Text = CDec(L3down.Items(CInt(strNum)).SubItems(1).Text) + toTod
                End If
            End If
        Next
        ' Sorting runs once, after every index-based addition.
        Sort(L3down)
    End Sub
#End Region

#Region "run2Up"
    ''' <summary>
    ''' Credits L2tod with toTo, only for two-character numeric numbers whose huaylao is "คคค".
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "2 ตัว โต๊ด"
        Dim ds As DataSet = data_local
        Dim e As Integer
        For e = 0 To ds.Tables(mydata).Rows.Count - 1
            Dim strNum As String = ds.Tables(mydata).Rows(e)(DBNumData)
            Dim toAdd As String = ""
            Dim toTo As Decimal = 0
            Dim toTod As Decimal = 0
            If ds.Tables(mydata).Rows(e)("toTo").ToString <> "" Then toTo = ds.Tables(mydata).Rows(e)("toTo")
            If ds.Tables(mydata).Rows(e)("toTod").ToString <> "" Then toTod = ds.Tables(mydata).Rows(e)("toTod")
            If ds.Tables(mydata).Rows(e)(DBNumData).ToString.Length <> 2 Then
            ElseIf ds.Tables(mydata).Rows(e)("huaylao").ToString <> "คคค" Then
            ElseIf IsNumeric(strNum) Then
                ' The index comes from the string returned by SortString, so numbers that
                ' SortString maps to the same string add to one item.
                strNum = SortString(strNum)
                L2tod.Items(CInt(strNum)).SubItems(1).Text = CDec(L2tod.Items(CInt(strNum)).SubItems(1).Text) + toTo
            End If
        Next
        Sort(L2tod)
    End Sub
#End Region


#Region "run3Up"
    ''' <summary>
    ''' Credits L3tod from rows whose huaylao is "คคค" or "3บน" and whose number has at least three
    ''' characters.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = "3 ตัว โต๊ด"
        Dim ds As DataSet = data_local
        Dim e As Integer
        For e = 0 To ds.Tables(mydata).Rows.Count - 1
            Dim strNum As String = ds.Tables(mydata).Rows(e)(DBNumData)
            Dim toAdd As String = ""
            Dim toTo As Decimal = 0
            Dim toTod As Decimal = 0
            If ds.Tables(mydata).Rows(e)("toTo").ToString <> "" Then toTo = ds.Tables(mydata).Rows(e)("toTo")
            If ds.Tables(mydata).Rows(e)("toTod").ToString <> "" Then toTod = ds.Tables(mydata).Rows(e)("toTod")
            If ds.Tables(mydata).Rows(e)(DBNumData).ToString.Length < 3 Then
            ElseIf ds.Tables(mydata).Rows(e)("huaylao").ToString <> "คคค" And ds.Tables(mydata).Rows(e)("huaylao").ToString <> "3บน" Then
            ElseIf ds.Tables(mydata).Rows(e)(DBNumData).ToString.Length = 3 Then
                ' For three-character rows, huaylao "3บน" with huaythai "งวดพิเศษ" adds toTod and
                ' huaylao "คคค" adds toTo, both at the SortString index; a "3บน" row with any
                ' other huaythai adds nothing.
                If ds.Tables(mydata).Rows(e)("huaylao").ToString = "3บน" And ds.Tables(mydata).Rows(e)("huaythai").ToString = "งวดพิเศษ" Then
                    If IsNumeric(strNum) Then
                        strNum = SortString(strNum)
                        L3tod.Items(CInt(strNum)).SubItems(1).Text = CDec(L3tod.Items(CInt(strNum)).SubItems(1).Text) + toTod
                    End If
                ElseIf ds.Tables(mydata).Rows(e)("huaylao").ToString = "คคค" Then
                    If IsNumeric(strNum) Then
                        strNum = SortString(strNum)
                        L3tod.Items(CInt(strNum)).SubItems(1).Text = CDec(L3tod.Items(CInt(strNum)).SubItems(1).Text) + toTo
                    End If
                End If
            ElseIf IsNumeric(strNum) Then
                Dim arrNum3 As New ArrayList
                Dim strNeed As String = strNum
                ' a, b and c are positions in strNeed. Each is checked against the earlier ones by
                ' comparing its text with the characters of the string built from them, so only
                ' triples of distinct positions go on.
                For a = 0 To strNeed.Length - 1
                    Dim strGa As String = ""
                    For b = 0 To strNeed.Length - 1
                        strGa = a
                        Dim dabsedNum3 As Boolean = False
                        For g = 0 To strGa.Length - 1
                            If strGa(g) = b.ToString Then
                                dabsedNum3 = True
                            End If
                        Next
                        If dabsedNum3 = True Then
                        Else
                            For c As Integer = 0 To strNeed.Length - 1
                                strGa = a & b
                                Dim dabsedGand3 As Boolean = False
                                For d = 0 To strGa.Length - 1
                                    If strGa(d) = c.ToString Then
                                        dabsedGand3 = True
                                    End If
                                Next
                                If dabsedGand3 = True Then
                                Else
                                    strGa &= c

                                    ' The positions are read back from the digits of strGa to pick
                                    ' characters. Sorting those characters ascending turns every
                                    ' ordering of the same three digits into one string.
                                    strGa = strNeed.Chars(strGa(0).ToString) & strNeed.Chars(strGa(1).ToString) & strNeed.Chars(strGa(2).ToString)
                                    Dim arrChar(2) As String
                                    arrChar(0) = strGa(0)
                                    arrChar(1) = strGa(1)
                                    arrChar(2) = strGa(2)
                                    Array.Sort(arrChar)
                                    strGa = ""
                                    For Each I In arrChar
                                        strGa = strGa & I
                                    Next
                                    Dim dubsedtow As Boolean = False
                                    ' A linear scan keeps each combination only once.
                                    For ck = 0 To arrNum3.Count - 1
                                        If arrNum3(ck) = strGa Then dubsedtow = True
                                    Next
                                    If dubsedtow = False Then
                                        arrNum3.Add(strGa)
                                    End If
                                End If
                            Next
                        End If
                    Next
                Next
                For Each strNum3 As String In arrNum3
                    ' toTo is split evenly over the combinations, and CInt rounds halves to even.
                    ' For example, 1234 gives 123, 124, 134 and 234, so toTo 100 adds 25 to each,
                    ' while toTo 10 gives 2.5 and adds 2. 1123 gives 112, 113 and 123, so 100 adds
                    ' 33 to each.
                    L3tod.Items(CInt(strNum3)).SubItems(1).Text = CDec(L3tod.Items(CInt(strNum3)).SubItems(1).Text) + CInt(toTo / arrNum3.Count)
                Next

            End If
        Next
        Sort(L3tod)
    End Sub
#End Region

End Class
