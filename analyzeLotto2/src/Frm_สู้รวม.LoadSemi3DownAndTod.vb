' Adds up semi-bet amounts from the local DataSet into three list views: L3down, L2tod and L3tod.
' Each public method walks the rows of one table in data_local and reads blank price cells as
' zero. It picks rows by the digit count of list_set and by its type codes, then adds a price to
' SubItems(1) of the item whose index equals the number. It calls Sort on that view once every row
' is added. All three methods need their view to already hold an item at every index they may use,
' with a decimal in SubItems(1).
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices.Marshal

Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The table of semi bets and its columns, which the LOAD_SEMI_3Down, 2Tod and 3Tod tallies read.
    Private Const TABLENAME As String = "TABLENAME"
    Private Const FIELD_list_set As String = "list_set"
    Private Const FIELD_price_list_33 As String = "price_list_33"
    Private Const FIELD_price_list_23 As String = "price_list_23"
    ''' <summary>
    ''' Holds the type codes that pick a row: "33", "13" and "ลอย" are tested by the methods below.
    ''' </summary>
    Private Const FIELD_type_list_33 As String = "type_list_33"
    ''' <summary>
    ''' Holds the type codes "13", "14" and "1000", each tested by the methods below.
    ''' </summary>
    Private Const FIELD_type_list_23 As String = "type_list_23"

    ''' <summary>
    ''' Adds three-digit down amounts to L3down. price_list_33 goes to the number itself, and
    ''' price_list_23 goes either to the number ("13") or to its other digit orders ("14").
    ''' </summary>
    Public Sub LOAD_SEMI_3Down()
        PanelEx1.Text = "เจาะสามตัวล่าง"
        Dim DS As DataSet = data_local
        Dim i As Integer = 0
        For i = 0 To DS.Tables(TABLENAME).Rows.Count - 1
            Dim XNum As String = CStr(DS.Tables(TABLENAME).Rows(i)(FIELD_list_set))
            Dim XPrice As String = ""
            Dim XPrice1 As Decimal = 0
            Dim XPrice2 As Decimal = 0

            ' A DBNull cell gives an empty string from ToString, so missing prices stay at zero
            ' and are never converted.
            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33).ToString <> "" Then
                XPrice1 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33)
            End If
            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23).ToString <> "" Then
                XPrice2 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23)
            End If

            ' Only three-character sets count here, and an empty If branch skips every other
            ' length.
            If DS.Tables(TABLENAME).Rows(i)(FIELD_list_set).ToString.Length <> 3 Then

            Else
                ' A row goes on only if type_list_33 is "33" or type_list_23 is "13". So the "14"
                ' branch below can only run for rows whose type_list_33 is "33".
                If DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString <> "33" Then
                    If DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_23).ToString <> "13" Then Continue For
                End If
                ' A "13" row skips this step so its price_list_33 is not added. Its price_list_23
                ' is added further down instead.
                If (IsNumeric(DS.Tables(TABLENAME).Rows(i)(FIELD_list_set))) And DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_23).ToString <> "13" Then
                    L3down.Items(CInt(XNum)).SubItems(1).Text = CDec(L3down.Items(CInt(XNum)).SubItems(1).Text) + XPrice1
                End If
                If IsNumeric(XNum) And DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_23).ToString = "14" And XPrice2 <> 0 Then
                    Dim Xval As Decimal = 0
                    Dim Eleminte As Boolean = False
                    Dim Digit1 As String = XNum(0)
                    Dim Digit2 As String = XNum(1)
                    Dim Digit3 As String = XNum(2)
                    ' A repeated digit means only three distinct orders exist, not six.
                    If Digit1 = Digit2 Or Digit1 = Digit3 Or Digit2 = Digit3 Then Eleminte = True
                    Dim list As New ArrayList
                    If Eleminte Then
                        Dim Txt As String = ""
                        ' Txt is rebuilt as single digit followed by the pair. For "112", Txt is
                        ' "211", and the three orders below are "211", "121" and "112".
                        If Digit1 = Digit2 Then
                            Txt = Digit3 & Digit1 & Digit1
                        ElseIf Digit1 = Digit3 Then
                            Txt = Digit2 & Digit1 & Digit1
                        ElseIf Digit2 = Digit3 Then
                            Txt = Digit1 & Digit2 & Digit2
                        End If
                        ' These three orders are the distinct permutations of a number with one
                        ' repeated digit. For "111", all three equal XNum and nothing is added.
                        list.Add(Txt(0) & Txt(1) & Txt(2))
                        list.Add(Txt(1) & Txt(0) & Txt(2))
                        list.Add(Txt(2) & Txt(1) & Txt(0))

                    Else
                        ' Six orders for three different digits. For "123", these are 123, 132,
                        ' 213, 231, 312 and 321.
                        list.Add(Digit1 & Digit2 & Digit3)
                        list.Add(Digit1 & Digit3 & Digit2)
                        list.Add(Digit2 & Digit1 & Digit3)
                        list.Add(Digit2 & Digit3 & Digit1)
                        list.Add(Digit3 & Digit1 & Digit2)
                        list.Add(Digit3 & Digit2 & Digit1)
                    End If
                    For ic As Integer = 0 To list.Count - 1
                        ' The set's own order is left out, so a "14" row adds price_list_23 to the
                        ' other orders only: five for distinct digits, two for one repeat.
                        If list(ic) <> XNum Then L3down.Items(CInt(list(ic))).SubItems(1).Text = CDec(L3down.Items(CInt(list(ic))).SubItems(1).Text) + XPrice2
                    Next
                End If
                ' A "13" row puts its price_list_23 on the number itself, which the price_list_33
                ' step above did not touch.
                If IsNumeric(XNum) And DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_23).ToString = "13" And XPrice2 <> 0 Then
                    L3down.Items(CInt(XNum)).SubItems(1).Text = CDec(L3down.Items(CInt(XNum)).SubItems(1).Text) + XPrice2
                End If
            End If
        Next
        ' Called after every row is added, so the sort sees the final totals.
        Sort(L3down)
    End Sub
    ''' <summary>
    ''' Adds two-digit tod amounts to L2tod, using price_list_33 only from rows typed "13".
    ''' </summary>
    Public Sub LOAD_SEMI_2Tod()
        PanelEx1.Text = "เจาะสองตัวบน"
        Dim DS As DataSet = data_local
        Dim i As Integer = 0
        For i = 0 To DS.Tables(TABLENAME).Rows.Count - 1
            Dim XNum As String = CStr(DS.Tables(TABLENAME).Rows(i)(FIELD_list_set))
            Dim XPrice As String = ""
            Dim XPrice1 As Decimal = 0
            Dim XPrice2 As Decimal = 0

            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33).ToString <> "" Then
                XPrice1 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33)
            End If
            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23).ToString <> "" Then
                XPrice2 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23)
            End If

            ' Sets of any length other than two fall into the empty branch and are ignored.
            If DS.Tables(TABLENAME).Rows(i)(FIELD_list_set).ToString.Length <> 2 Then

            ElseIf DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString <> "13" Then
                Continue For
            Else
                If IsNumeric(XNum) Then
                    ' The index comes from the value SortString returns, not from the raw set, so
                    ' the item used may differ from the typed order.
                    XNum = SortString(XNum)
                    L2tod.Items(CInt(XNum)).SubItems(1).Text = CDec(L2tod.Items(CInt(XNum)).SubItems(1).Text) + XPrice1
                End If
            End If
        Next
        Sort(L2tod)
    End Sub
    ''' <summary>
    ''' Adds three-digit tod amounts to L3tod. Sets of exactly three digits are added whole, and
    ''' longer sets share price_list_33 among their digit combinations.
    ''' </summary>
    Public Sub LOAD_SEMI_3Tod()
        PanelEx1.Text = "เจาะสองตัวบน"
        Dim DS As DataSet = data_local
        Dim i As Integer = 0
        For i = 0 To DS.Tables(TABLENAME).Rows.Count - 1
            Dim XNum As String = CStr(DS.Tables(TABLENAME).Rows(i)(FIELD_list_set))
            Dim XPrice As String = ""
            Dim XPrice1 As Decimal = 0
            Dim XPrice2 As Decimal = 0

            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33).ToString <> "" Then
                XPrice1 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_33)
            End If
            If DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23).ToString <> "" Then
                XPrice2 = DS.Tables(TABLENAME).Rows(i)(FIELD_price_list_23)
            End If

            ' Sets shorter than three, or with a type_list_33 other than "13" or "ลอย", drop
            ' through the empty branches.
            If DS.Tables(TABLENAME).Rows(i)(FIELD_list_set).ToString.Length < 3 Then

            ElseIf DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString <> "13" And DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString <> "ลอย" Then

            ElseIf DS.Tables(TABLENAME).Rows(i)(FIELD_list_set).ToString.Length = 3 Then
                ' A "ลอย" row counts only when type_list_23 is "1000", and it adds price_list_23
                ' rather than price_list_33.
                If DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString = "ลอย" And DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_23).ToString = "1000" Then
                    If IsNumeric(XNum) Then
                        XNum = SortString(XNum)
                        L3tod.Items(CInt(XNum)).SubItems(1).Text = CDec(L3tod.Items(CInt(XNum)).SubItems(1).Text) + XPrice2
                    End If

                ElseIf DS.Tables(TABLENAME).Rows(i)(FIELD_type_list_33).ToString = "13" Then
                    If IsNumeric(XNum) Then
                        XNum = SortString(XNum)
                        L3tod.Items(CInt(XNum)).SubItems(1).Text = CDec(L3tod.Items(CInt(XNum)).SubItems(1).Text) + XPrice1
                    End If
                End If
            Else
                ' Sets longer than three are spread over every distinct three-digit combination
                ' taken from their positions.
                If IsNumeric(XNum) Then
                    Dim list As New ArrayList
                    For Pos1 As Integer = 0 To XNum.Length - 1
                        Dim Txt As String = ""
                        For Pos2 As Integer = 0 To XNum.Length - 1
                            ' Positions are kept as digit characters in Txt, so a position is used
                            ' at most once per triple. This test compares single characters, so it
                            ' relies on positions 0 to 9.
                            Txt = Pos1
                            Dim IsBreak As Boolean = False
                            For Each ch As Char In Txt
                                If ch = Pos2.ToString Then
                                    IsBreak = True
                                End If
                            Next
                            If IsBreak Then
                                Continue For
                            End If
                            For Pos3 As Integer = 0 To XNum.Length - 1
                                Txt = Pos1 & Pos2
                                Dim IsBreak1 As Boolean = False
                                For Each ch As Char In Txt
                                    If ch = Pos3.ToString Then
                                        IsBreak1 = True
                                    End If
                                Next
                                If IsBreak1 Then
                                    Continue For
                                End If
                                Txt = Txt & Pos3
                                ' Each character of Txt is a position, turned back into an index
                                ' into XNum, so Txt becomes the three digits at those positions.
                                Txt = XNum(Txt.Chars(0).ToString) & XNum(Txt.Chars(1).ToString) & XNum(Txt.Chars(2).ToString)

                                Dim Digits(2) As String
                                Digits(0) = Txt(0)
                                Digits(1) = Txt(1)
                                Digits(2) = Txt(2)
                                ' Sorting the digits makes each combination independent of order.
                                ' For "1123", the position triples give 112, 113, 123 and 123.
                                Array.Sort(Digits)
                                Txt = ""
                                For Each tr As String In Digits
                                    Txt = Txt + tr
                                Next

                                ' A duplicate combination is dropped, so "1123" keeps three
                                ' entries: 112, 113 and 123.
                                Dim IsBreak2 As Boolean = False
                                For Each ss As String In list
                                    If ss = Txt Then
                                        IsBreak2 = True
                                    End If
                                Next
                                If Not IsBreak2 Then list.Add(Txt)
                            Next
                        Next
                    Next

                    For Each Num As String In list
                        ' Each combination gets an equal share of price_list_33, rounded by CInt.
                        ' With 100 over three entries each gets 33, and with 100 over eight, 12.5
                        ' rounds to 12.
                        L3tod.Items(CInt(Num)).SubItems(1).Text = CDec(L3tod.Items(CInt(Num)).SubItems(1).Text) + CInt(XPrice1 / list.Count)
                    Next
                End If
            End If
        Next
        Sort(L3tod)
    End Sub

End Class
