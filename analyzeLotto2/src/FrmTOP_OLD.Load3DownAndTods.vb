' Tallies betting amounts from the data_in_date table of LottoModule.data_local into three list
' views: straight three-digit totals in L3down, two-digit totals in L2tod and unordered
' three-digit totals in L3tod. Each Load method makes one pass over all rows and keeps only rows
' whose number length, head and spic values match its case. For each kept row it adds that row's
' run or bet amount to column 1 of the item indexed by the number, or by a form derived from it.
' Blank run or bet cells count as zero. Each method ends by handing its list to Me.Sort, so the
' sort sees the finished totals.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System.Management
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows pass only with a three-digit number and either head run3 or spic from7. Column 1 text
    ''' is read back as a Decimal on each addition, so it must already hold a number. The item index
    ''' is CInt of the number, so 045 lands on item 45, and the list needs an item for every value
    ''' up to 999.
    ''' </summary>
    Public Sub Load3Down()
        PanelEx1.Text = "สถิติตัวสามตัวท้าย"
        Dim ds As DataSet = LottoModule.data_local
        For i As Integer = 0 To ds.Tables("data_in_date").Rows.Count - 1
            Dim aa As String = ds.Tables("data_in_date").Rows(i).Item("number")
            Dim bb As String = ""
            Dim sum1 As Decimal = 0
            Dim sum2 As Decimal = 0
            ' run and bet stay 0 when the cell converts to an empty string, so a missing amount
            ' adds nothing instead of failing the conversion.
            If ds.Tables("data_in_date").Rows(i).Item("run").ToString <> "" Then
                sum1 = ds.Tables("data_in_date").Rows(i).Item("run")
            End If
            If ds.Tables("data_in_date").Rows(i).Item("bet").ToString <> "" Then
                sum2 = ds.Tables("data_in_date").Rows(i).Item("bet")
            End If
            If ds.Tables("data_in_date").Rows(i).Item("number").ToString.Length <> 3 Then
            ElseIf ds.Tables("data_in_date").Rows(i).Item("head").ToString = "run3" OrElse ds.Tables("data_in_date").Rows(i).Item("spic").ToString = "from7" Then
                ' For run3 rows the run amount is added straight to the number as written. from7
                ' rows skip this step and use their bet amount further down instead.
                If IsNumeric(ds.Tables("data_in_date").Rows(i).Item("number")) And ds.Tables("data_in_date").Rows(i).Item("spic").ToString <> "from7" Then
                    L3down.Items(CInt(aa)).SubItems(1).Text = Decimal.Add(L3down.Items(CInt(aa)).SubItems(1).Text, sum1)
                End If
                ' Only run3 rows can reach here, since a from8 row cannot pass the from7 test
                ' above. The bet is spread to the other arrangements of the same digits, never to
                ' the number itself: 123 adds the bet to 132, 213, 231, 312 and 321.
                If IsNumeric(aa) And ds.Tables("data_in_date").Rows(i).Item("spic").ToString = "from8" And Not (sum2 = 0) Then
                    'ถ้าโพยอ่าน แยกแล้ว เฉพาะ บน'3'
                    Dim head As Decimal = 0
                    Dim num1 As String = aa.Chars(0)
                    Dim num2 As String = aa.Chars(1)
                    Dim num3 As String = aa.Chars(2)
                    Dim Duplicate As Boolean = False
                    ' A repeated digit means only three distinct arrangements exist, built from
                    ' set_num with the odd digit first. For 121, set_num is 211 and the list is
                    ' 211, 121, 112, and 121 is then skipped. For 111 every entry equals the
                    ' number, so nothing is added.
                    If num1 = num2 Or num1 = num3 Or num2 = num3 Then
                        Duplicate = True
                    End If
                    Dim ar As New ArrayList
                    If Duplicate Then
                        Dim set_num As String = ""
                        If num1 = num2 Then
                            set_num = num3 & num1 & num1
                        ElseIf num1 = num3 Then
                            set_num = num2 & num1 & num1
                        ElseIf num2 = num3 Then
                            set_num = num1 & num2 & num2
                        End If
                        ar.Add(set_num.Chars(0) & set_num.Chars(1) & set_num.Chars(2))
                        ar.Add(set_num.Chars(1) & set_num.Chars(0) & set_num.Chars(2))
                        ar.Add(set_num.Chars(2) & set_num.Chars(1) & set_num.Chars(0))
                    Else
                        ar.Add(num1 & num2 & num3)
                        ar.Add(num1 & num3 & num2)
                        ar.Add(num2 & num1 & num3)
                        ar.Add(num2 & num3 & num1)
                        ar.Add(num3 & num1 & num2)
                        ar.Add(num3 & num2 & num1)
                    End If
                    For j As Integer = 0 To ar.Count - 1
                        If ar.Item(j) = aa Then
                        Else
                            L3down.Items(CInt(ar.Item(j))).SubItems(1).Text = Decimal.Add(L3down.Items(CInt(ar.Item(j))).SubItems(1).Text, sum2)
                        End If
                    Next
                End If
                ' from7 rows add their whole bet to the number as written, with no spreading to
                ' other arrangements.
                If IsNumeric(aa) And ds.Tables("data_in_date").Rows(i).Item("spic").ToString = "from7" And Not (sum2 = 0) Then
                    'ถ้าเลขโต๊ดเป็น 4 โต๊ด แต่ ต้องการหาบน'3' เท่านั้น และ โพยอ่านแล้ว ไม่แยก
                    L3down.Items(CInt(aa)).SubItems(1).Text = Decimal.Add(L3down.Items(CInt(aa)).SubItems(1).Text, sum2)
                End If

            End If
        Next
        Me.Sort(L3down)
    End Sub

    ''' <summary>
    ''' Counts run amounts for two-digit numbers under head run2 only; other lengths, other heads
    ''' and non-numeric numbers add nothing. The L2tod item is picked by the result of
    ''' LottoModule.SortString, not by the number as written.
    ''' </summary>
    Public Sub Load2Tod()
        PanelEx1.Text = "สถิติเลข 2 ตัวโต๊ด"
        Dim ds As DataSet = LottoModule.data_local
        For i As Integer = 0 To ds.Tables("data_in_date").Rows.Count - 1
            Dim aa As String = ds.Tables("data_in_date").Rows(i).Item("number")
            Dim bb As String = ""
            Dim sum1 As Decimal = 0
            Dim sum2 As Decimal = 0
            If ds.Tables("data_in_date").Rows(i).Item("run").ToString <> "" Then
                sum1 = ds.Tables("data_in_date").Rows(i).Item("run")
            End If
            If ds.Tables("data_in_date").Rows(i).Item("bet").ToString <> "" Then
                sum2 = ds.Tables("data_in_date").Rows(i).Item("bet")
            End If

            If ds.Tables("data_in_date").Rows(i).Item("number").ToString.Length <> 2 Then
            ElseIf ds.Tables("data_in_date").Rows(i).Item("head").ToString <> "run2" Then
            ElseIf IsNumeric(aa) Then
                aa = LottoModule.SortString(aa)
                L2tod.Items(CInt(aa)).SubItems(1).Text = Decimal.Add(L2tod.Items(CInt(aa)).SubItems(1).Text, sum1)
            End If
        Next
        Me.Sort(L2tod)
    End Sub

    ''' <summary>
    ''' Rows need at least three digits and head run2 or run_num2. An exactly three-digit number is
    ''' indexed through LottoModule.SortString. It adds its bet when head is run_num2 with spic
    ''' from5, or its run amount when head is run2. A run_num2 row with any other spic adds nothing.
    ''' </summary>
    Public Sub Load3Tod()
        PanelEx1.Text = "สถิติเลข 3 ตัวโต๊ด"
        Dim ds As DataSet = LottoModule.data_local
        For i As Integer = 0 To ds.Tables("data_in_date").Rows.Count - 1
            Dim aa As String = ds.Tables("data_in_date").Rows(i).Item("number")
            Dim bb As String = ""

            Dim sum1 As Decimal = 0
            Dim sum2 As Decimal = 0
            If ds.Tables("data_in_date").Rows(i).Item("run").ToString <> "" Then
                sum1 = ds.Tables("data_in_date").Rows(i).Item("run")
            End If
            If ds.Tables("data_in_date").Rows(i).Item("bet").ToString <> "" Then
                sum2 = ds.Tables("data_in_date").Rows(i).Item("bet")
            End If

            If ds.Tables("data_in_date").Rows(i).Item("number").ToString.Length < 3 Then
            ElseIf ds.Tables("data_in_date").Rows(i).Item("head").ToString <> "run2" And ds.Tables("data_in_date").Rows(i).Item("head").ToString <> "run_num2" Then
            ElseIf ds.Tables("data_in_date").Rows(i).Item("number").ToString.Length = 3 Then
                If ds.Tables("data_in_date").Rows(i).Item("head").ToString = "run_num2" _
                    And ds.Tables("data_in_date").Rows(i).Item("spic").ToString = "from5" Then
                    If IsNumeric(aa) Then
                        aa = LottoModule.SortString(aa)
                        L3tod.Items(CInt(aa)).SubItems(1).Text = Decimal.Add(L3tod.Items(CInt(aa)).SubItems(1).Text, sum2)
                    End If
                ElseIf ds.Tables("data_in_date").Rows(i).Item("head").ToString = "run2" Then
                    If IsNumeric(aa) Then
                        aa = LottoModule.SortString(aa)
                        L3tod.Items(CInt(aa)).SubItems(1).Text = Decimal.Add(L3tod.Items(CInt(aa)).SubItems(1).Text, sum1)
                    End If
                End If
            ElseIf IsNumeric(aa) Then
                Dim dd As New ArrayList
                Dim num3 As String = aa
                ' The loops over a, c and e pick every ordered triple of distinct positions. rep
                ' and rep2 reject a position already used by comparing it as text against the
                ' characters of the positions chosen so far.
                For a As Integer = 0 To num3.Length - 1
                    Dim num4 As String = ""
                    For c As Integer = 0 To num3.Length - 1
                        num4 = CStr(a)
                        Dim rep As Boolean = False
                        For r As Integer = 0 To num4.Length - 1
                            If CStr(num4.Chars(r)) = c.ToString Then
                                rep = True
                            End If
                        Next
                        If rep Then
                        Else
                            For e As Integer = 0 To num3.Length - 1
                                num4 = a & c
                                Dim rep2 As Boolean = False
                                For t As Integer = 0 To num4.Length - 1
                                    If CStr(num4.Chars(t)) = e.ToString Then
                                        rep2 = True
                                    End If
                                Next
                                If rep2 Then

                                Else
                                    num4 &= CStr(e)
                                    ' The position characters are replaced by the digits at those
                                    ' positions. The digits are then sorted ascending, so all
                                    ' orderings of the same three digits collapse to one key, and
                                    ' dd keeps each key once. For 1234 this gives 123, 124, 134,
                                    ' 234; for 1123 it gives 112, 113, 123.
                                    num4 = num3.Chars(CInt(num4.Chars(0).ToString)) & num3.Chars(CInt(num4.Chars(1).ToString)) & num3.Chars(CInt(num4.Chars(2).ToString))
                                    Dim g() As String = {num4.Chars(0), num4.Chars(1), num4.Chars(2)}
                                    Array.Sort(g)
                                    num4 = ""
                                    For Each p As String In g
                                        num4 += p
                                    Next
                                    Dim chk As Boolean = False
                                    For w As Integer = 0 To dd.Count - 1
                                        If dd.Item(w) = num4 Then
                                            chk = True
                                        End If
                                    Next
                                    If chk = False Then
                                        dd.Add(num4)
                                    End If
                                End If
                            Next
                        End If
                    Next
                Next
                For e As Integer = 0 To dd.Count - 1
                    bb = CStr(dd.Item(e))
                    ' Each share is sum1 divided by the count of distinct combinations, rounded to
                    ' a whole number by Convert.ToInt32. A run of 100 over the three keys of 1123
                    ' adds 33 to each, so the shares can add up to a different total than the
                    ' row's amount.
                    L3tod.Items(CInt(bb)).SubItems(1).Text = Decimal.Add(L3tod.Items(CInt(bb)).SubItems(1).Text, Convert.ToInt32(Decimal.Divide(sum1, dd.Count)))
                Next
            End If
        Next
        Me.Sort(L3tod)
    End Sub

End Class
