' Adds betting amounts from the listTOPwinCUST table in data_local into three list views.
' Load3Down, Load2Tod and Load3Tod each set the PanelEx1 caption and walk every row, reading its
' down and tod amounts, with a blank cell counting as zero. Each filters rows by their LC and
' TypeBuy codes and adds an amount to the second column of the list item whose position is the
' integer value of the number, or of its SortString result. That column's text must already parse
' as a decimal, because every addition reads it and writes the sum back as text. Each method calls
' Sort on its own list as its last step.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPwin_CUST
    Inherits Office2007Form

    ''' <summary>
    ''' Fills L3down only from rows whose NoNum is not exactly three characters long;
    ''' three-character rows fall into the empty branch and add nothing.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "3 Down"
        Dim d As DataSet = data_local
        Dim i As String
        For i1 As Integer = 0 To d.Tables("listTOPwinCUST").Rows.Count - 1  ' analyze อันเดียว
            i = d.Tables("listTOPwinCUST").Rows(i1)("NoNum")
            Dim strDes As String = ""
            Dim m_down As Decimal = 0
            Dim m_tod As Decimal = 0
            ' A blank down or tod cell leaves the amount at zero, so the additions below never
            ' read an empty value.
            If d.Tables("listTOPwinCUST").Rows(i1)("down").ToString <> "" Then m_down = d.Tables("listTOPwinCUST").Rows(i1)("down")
            If d.Tables("listTOPwinCUST").Rows(i1)("tod").ToString <> "" Then m_tod = d.Tables("listTOPwinCUST").Rows(i1)("tod")
            If d.Tables("listTOPwinCUST").Rows(i1)("NoNum").ToString.Length = 3 Then
                '...........300   ...ประกบ 300-399 .....................
                ' กดตรง
            Else
                '..... 3-3
                If d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString <> "7A" Then
                    ' This check runs only when LC is not 7A, so a row passes the filter if LC is
                    ' 7A or TypeBuy is 7P.
                    If d.Tables("listTOPwinCUST").Rows(i1)("TypeBuy").ToString <> "7P" Then Continue For
                End If
                ' The number's integer value is the item index, so "045" updates item 45, and the
                ' list must hold an item at that position. Rows with TypeBuy 7P do not add their
                ' down amount.
                If IsNumeric(d.Tables("listTOPwinCUST").Rows(i1)("NoNum")) And d.Tables("listTOPwinCUST").Rows(i1)("TypeBuy").ToString <> "7P" Then L3down.Items(CInt(i)).SubItems(1).Text = CDec(L3down.Items(CInt(i)).SubItems(1).Text) + m_down   ' กดตัวแดง

                ' For 7A rows the tod amount goes to every other arrangement of the first three
                ' digits, but not to the number itself. NoNum therefore needs at least three
                ' characters here.
                If IsNumeric(d.Tables("listTOPwinCUST").Rows(i1)("NoNum")) And d.Tables("listTOPwinCUST").Rows(i1)("TypeBuy").ToString = "7A" And m_tod <> 0 Then
                    '  the only one
                    Dim x As Decimal = 0
                    Dim isx3 As Boolean = False
                    Dim a1 As String = i.Chars(0)
                    Dim a2 As String = i.Chars(1)
                    Dim a3 As String = i.Chars(2)
                    ' A repeated digit leaves only three distinct arrangements instead of six.
                    If a1 = a2 Or a1 = a3 Or a2 = a3 Then isx3 = True

                    Dim Lall As New ArrayList
                    If isx3 = True Then
                        Dim L0 As String = ""
                        If a1 = a2 Then
                            ' L0 puts the single digit first, followed by the repeated digit
                            ' twice. For "112" this gives "211", and the adds below produce "211",
                            ' "121" and "112". For "111" all three entries equal the number and
                            ' are skipped.
                            L0 = a3 & a1 & a1
                        ElseIf a1 = a3 Then
                            L0 = a2 & a1 & a1
                        ElseIf a2 = a3 Then
                            L0 = a1 & a2 & a2
                        End If
                        Lall.Add(L0(0) & L0(1) & L0(2))
                        Lall.Add(L0(1) & L0(0) & L0(2))
                        Lall.Add(L0(2) & L0(1) & L0(0))
                    Else
                        ' When all three digits differ there are six permutations: "123" yields
                        ' 123, 132, 213, 231, 312 and 321.
                        Lall.Add(a1 & a2 & a3)
                        Lall.Add(a1 & a3 & a2)
                        Lall.Add(a2 & a1 & a3)
                        Lall.Add(a2 & a3 & a1)
                        Lall.Add(a3 & a1 & a2)
                        Lall.Add(a3 & a2 & a1)
                    End If
                    For i3 As Integer = 0 To Lall.Count - 1
                        ' Skipping the number itself leaves five targets when all digits differ
                        ' and two when one digit repeats; each target receives the full tod
                        ' amount.
                        If Lall(i3) = i Then Continue For
                        L3down.Items(CInt(Lall(i3))).SubItems(1).Text = CDec(L3down.Items(CInt(Lall(i3))).SubItems(1).Text) + m_tod
                    Next
                End If

                If IsNumeric(d.Tables("listTOPwinCUST").Rows(i1)("NoNum")) And d.Tables("listTOPwinCUST").Rows(i1)("TypeBuy").ToString = "7P" And m_tod <> 0 Then
                    ' For 7P rows the tod amount goes straight to the number's own item.
                    L3down.Items(CInt(i)).SubItems(1).Text = CDec(L3down.Items(CInt(i)).SubItems(1).Text) + m_tod   ' กดตัวดำ( on 3 ตัว)
                End If

            End If
        Next
        ' Runs only after every row has been added, because each update above finds its number by
        ' item position.
        Sort(L3down)
    End Sub
    ''' <summary>
    ''' Fills L2tod from LC 7C rows whose NoNum is not exactly two characters long, adding only
    ''' their down amount.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "2 Top"
        Dim d As DataSet = data_local
        Dim i As String
        For i1 As Integer = 0 To d.Tables("listTOPwinCUST").Rows.Count - 1
            i = d.Tables("listTOPwinCUST").Rows(i1)("NoNum")
            Dim strDes As String = ""
            Dim m_down As Decimal = 0
            Dim m_tod As Decimal = 0
            If d.Tables("listTOPwinCUST").Rows(i1)("down").ToString <> "" Then m_down = d.Tables("listTOPwinCUST").Rows(i1)("down")
            If d.Tables("listTOPwinCUST").Rows(i1)("tod").ToString <> "" Then m_tod = d.Tables("listTOPwinCUST").Rows(i1)("tod")
            If d.Tables("listTOPwinCUST").Rows(i1)("NoNum").ToString.Length = 2 Then
                '..........2 ตัว  ..........ประกบ  2-9
                ' กดตรง

            Else
                If d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString <> "7C" Then Continue For
                If IsNumeric(i) Then
                    ' The key is replaced by SortString's result before indexing, so numbers that
                    ' share that result add into the same item.
                    i = SortString(i)
                    L2tod.Items(CInt(i)).SubItems(1).Text = CDec(L2tod.Items(CInt(i)).SubItems(1).Text) + m_down
                End If
                ' ไม่มีไรแล้ว เพราะ down 2 ตัวบน จำเอา total
            End If
        Next
        Sort(L2tod)
    End Sub
    ''' <summary>
    ''' Fills L3tod from LC 7C or 7D rows whose NoNum has three or more characters; shorter ones add
    ''' nothing.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = "3 Tod"
        Dim d As DataSet = data_local
        Dim i As String
        For i1 As Integer = 0 To d.Tables("listTOPwinCUST").Rows.Count - 1
            i = d.Tables("listTOPwinCUST").Rows(i1)("NoNum")
            Dim strDes As String = ""
            Dim m_down As Decimal = 0
            Dim m_tod As Decimal = 0
            If d.Tables("listTOPwinCUST").Rows(i1)("down").ToString <> "" Then m_down = d.Tables("listTOPwinCUST").Rows(i1)("down")
            If d.Tables("listTOPwinCUST").Rows(i1)("tod").ToString <> "" Then m_tod = d.Tables("listTOPwinCUST").Rows(i1)("tod")

            If d.Tables("listTOPwinCUST").Rows(i1)("NoNum").ToString.Length < 3 Then
                '...........2 ตัว ..........ประกบ .2-9
                ' กดตรง

            Else
                If d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString <> "7C" And d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString <> "7D" Then Continue For
                If d.Tables("listTOPwinCUST").Rows(i1)("NoNum").ToString.Length = 3 Then
                    '..... shot,เหมา
                    If d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString = "7D" And d.Tables("listTOPwinCUST").Rows(i1)("TypeBuy").ToString = "รกไทย" Then
                        If IsNumeric(i) Then
                            i = SortString(i)
                            L3tod.Items(CInt(i)).SubItems(1).Text = CDec(L3tod.Items(CInt(i)).SubItems(1).Text) + m_tod   ' เท่ากับล่าง ...เหมา
                        End If
                    ElseIf d.Tables("listTOPwinCUST").Rows(i1)("LC").ToString = "7C" Then
                        If IsNumeric(i) Then
                            i = SortString(i)
                            L3tod.Items(CInt(i)).SubItems(1).Text = CDec(L3tod.Items(CInt(i)).SubItems(1).Text) + m_down
                        End If
                    End If
                ElseIf IsNumeric(i) Then
                    '......................................................................3 ตัว
                    '....................สำหรับชุด.........................
                    Dim arrNos As New ArrayList
                    Dim l1 As String = i
                    ' The loops pick three distinct positions i2, i4 and i5. The checks compare
                    ' position indexes as text, which holds while each position is a single digit.
                    For i2 As Integer = 0 To l1.Length - 1
                        Dim new4 As String = ""
                        For i4 As Integer = 0 To l1.Length - 1
                            new4 = i2
                            Dim isx3 As Boolean = False
                            For i3 As Integer = 0 To new4.Length - 1
                                If new4(i3) = i4.ToString Then isx3 = True
                            Next
                            If isx3 = True Then
                                ' ข้าม
                            Else
                                For i5 As Integer = 0 To l1.Length - 1
                                    new4 = i2 & i4
                                    Dim isx4 As Boolean = False
                                    For i3 As Integer = 0 To new4.Length - 1
                                        If new4(i3) = i5.ToString Then isx4 = True
                                    Next
                                    If isx4 = True Then
                                        ' ข้าม
                                    Else
                                        new4 = new4 & i5
                                        ' Replaces the three positions with the digits found at
                                        ' those positions.
                                        new4 = l1(CInt(new4(0).ToString)) & l1(CInt(new4(1).ToString)) & l1(CInt(new4(2).ToString))
                                        ' ------------------------------------------------------------------------
                                        Dim strd() As String = {new4(0), new4(1), new4(2)}
                                        ' Sorting the three digits makes every ordering of the
                                        ' same digits a single key. For example, "1123" gives 112,
                                        ' 113 and 123, where 123 is found twice but kept once.
                                        Array.Sort(Of String)(strd)
                                        new4 = ""
                                        For Each c As String In strd : new4 = new4 & c : Next
                                        ' ------------------------------------------------------------------------
                                        Dim new5 As Boolean = False
                                        For i3 As Integer = 0 To arrNos.Count - 1
                                            ' This linear search keeps arrNos free of duplicates.
                                            If arrNos(i3) = new4 Then new5 = True
                                        Next
                                        If new5 = False Then
                                            arrNos.Add(new4)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next
                    For i3 As Integer = 0 To arrNos.Count - 1
                        Dim k As String = arrNos(i3)
                        ' Each combination gets CInt of the down amount divided by the count. For
                        ' example, 100 over the four combinations of "1234" gives 25 each, and
                        ' over three combinations gives 33 each.
                        L3tod.Items(CInt(k)).SubItems(1).Text = CDec(L3tod.Items(CInt(k)).SubItems(1).Text) + CInt(m_down / arrNos.Count)
                    Next
                End If
            End If
        Next
        ' As in the other two methods, Sort runs once every row has been added by position.
        Sort(L3tod)
    End Sub
End Class
