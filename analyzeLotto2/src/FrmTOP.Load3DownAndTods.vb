' Fills three list views from the rows of data_local.Tables(0). Each row's amounts are added onto
' the list item whose index is the number played, or a key derived from it. Each routine reads
' column 1 as the number, column 2 as the straight amount and column 3 as the floating amount, and
' uses the labels in columns 5 and 7 to choose the rows and the amount each one adds. Load3Down
' can spread the floating amount over the other orderings of the digits, and Load3Tod splits the
' straight amount of a longer number across its distinct three-digit combinations. Each routine
' sets the PanelEx1 heading first and calls Sort on its list once every row has been applied.
Imports MySql.Data.MySqlClient
Imports System.data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "เลข 2 บน 3 บน 3 หลัง"
    ''' <summary>
    ''' Adds three-digit amounts into L3down: straight amounts on the number itself, and floating
    ''' amounts either on its other digit orderings or on the number itself, depending on the row's
    ''' labels.
    ''' </summary>
    Sub Load3Down() '3 ตัวล่าง

        PanelEx1.Text = "เลข 3 ตัวล่าง"
        With data_local
            For i As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim num As String = .Tables(0).Rows(i).Item(1)
                Dim str_type As String = ""
                Dim amt1 As Decimal = 0
                Dim amt2 As Decimal = 0
                ' An amount stays 0 when its cell's text is empty, so blank or null cells add
                ' nothing.
                If .Tables(0).Rows(i).Item(2).ToString() <> "" Then amt1 = .Tables(0).Rows(i).Item(2) 'จำนวนเงิน เลขตรง
                If .Tables(0).Rows(i).Item(3).ToString() <> "" Then amt2 = .Tables(0).Rows(i).Item(3) 'ลอย
                ' A number that is not exactly three characters long falls through, and nothing is
                ' done for that row.
                If .Tables(0).Rows(i).Item(1).ToString.Length <> 3 Then
                Else
                    ' A row goes on only when column 7 is "กลับ" or column 5 is "กลับเบิ้ล". Every
                    ' other row jumps to lbnxt, the end of the loop body.
                    If .Tables(0).Rows(i).Item(7).ToString() <> "กลับ" Then
                        If .Tables(0).Rows(i).Item(5).ToString <> "กลับเบิ้ล" Then GoTo lbnxt
                    End If
                    ' "กลับเบิ้ล" rows skip the straight amount here. Their floating amount goes
                    ' on the number itself in the last check below.
                    If IsNumeric(.Tables(0).Rows(i).Item(1)) And .Tables(0).Rows(i).Item(5).ToString <> "กลับเบิ้ล" Then
                        ' CInt(num) is the item index, so "007" updates item 7, and the second
                        ' column is used as a running total.
                        L3down.Items(CInt(num)).SubItems(1).Text += amt1
                    End If
                    If IsNumeric(num) And .Tables(0).Rows(i).Item(5).ToString = "แต๊ก8 เบิ้ล" And Not amt2 = 0 Then
                        Dim Index As Decimal = 0
                        Dim bol_Match As Boolean = False
                        Dim num_text1 As String = num.Chars(0)
                        Dim num_text2 As String = num.Chars(1)
                        Dim num_text3 As String = num.Chars(2)
                        ' bol_Match is set when any two of the three digits are equal.
                        If num_text1 = num_text2 Or num_text1 = num_text3 Or num_text2 = num_text3 Then bol_Match = True
                        Dim A As New ArrayList
                        If bol_Match = True Then
                            Dim num_temp As String = ""
                            ' The number is rebuilt as the single digit followed by the repeated
                            ' digit twice, e.g. "121" becomes "211".
                            If num_text1 = num_text2 Then
                                num_temp = num_text3 & num_text1 & num_text1
                            ElseIf num_text1 = num_text3 Then
                                num_temp = num_text2 & num_text1 & num_text1
                            ElseIf num_text2 = num_text3 Then
                                num_temp = num_text1 & num_text2 & num_text2
                            End If
                            ' These are the three orderings of a number with one repeated digit:
                            ' "211", "121" and "112". For "111" all three equal the number itself,
                            ' so nothing is added.
                            A.Add(num_temp(0) & num_temp(1) & num_temp(2))
                            A.Add(num_temp(1) & num_temp(0) & num_temp(2))
                            A.Add(num_temp(2) & num_temp(1) & num_temp(0))
                        Else
                            ' With three different digits, all six permutations are listed.
                            A.Add(num_text1 & num_text2 & num_text3)
                            A.Add(num_text1 & num_text3 & num_text2)
                            A.Add(num_text2 & num_text1 & num_text3)
                            A.Add(num_text2 & num_text3 & num_text1)
                            A.Add(num_text3 & num_text1 & num_text2)
                            A.Add(num_text3 & num_text2 & num_text1)
                        End If
                        ' The entry equal to the original number is skipped, so the floating
                        ' amount goes only to the other orderings. For "123", items 132, 213, 231,
                        ' 312 and 321 each get amt2.
                        For index1 As Integer = 0 To A.Count - 1
                            If A.Item(index1) = num Then
                                Continue For
                            Else
                                L3down.Items(CInt(A.Item(index1))).SubItems(1).Text += amt2
                            End If
                        Next
                    End If
                    If IsNumeric(num) And .Tables(0).Rows(i).Item(5).ToString = "กลับเบิ้ล" And Not amt2 = 0 Then
                        L3down.Items(CInt(num)).SubItems(1).Text += amt2
                    End If
                End If
lbnxt:
            Next
        End With
        Sort(L3down)

    End Sub
    ''' <summary>
    ''' Adds straight amounts into L2tod for two-character numbers whose column 7 is exactly "แต๊ก 8
    ''' เบิ้ล".
    ''' </summary>
    Sub Load2Tod() '2 ตัวบน

        PanelEx1.Text = "เลข 2 ตัวบน"
        With data_local
            For i As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim num As String = .Tables(0).Rows(i).Item(1)
                Dim str_type As String = ""
                Dim amt1 As Decimal = 0
                Dim amt2 As Decimal = 0
                If .Tables(0).Rows(i).Item(2).ToString() <> "" Then amt1 = .Tables(0).Rows(i).Item(2) 'จำนวนเงิน เลขตรง
                If .Tables(0).Rows(i).Item(3).ToString() <> "" Then amt2 = .Tables(0).Rows(i).Item(3) 'ลอย
                If .Tables(0).Rows(i).Item(1).ToString.Length <> 2 Then
                ElseIf .Tables(0).Rows(i).Item(7).ToString <> "แต๊ก 8 เบิ้ล" Then
                Else
                    If IsNumeric(num) Then
                        ' The item index comes from SortString's result, not from num as it was
                        ' entered.
                        num = SortString(num)
                        L2tod.Items(CInt(num)).SubItems(1).Text += amt1
                    End If
                End If

            Next
        End With
        Sort(L2tod)

    End Sub

    ''' <summary>
    ''' Adds amounts into L3tod, either directly for three-character numbers or split over the digit
    ''' combinations of longer numbers.
    ''' </summary>
    Sub Load3Tod() '3 บน

        PanelEx1.Text = "เลข 3 ตัวบน"
        With data_local
            For i As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim num As String = .Tables(0).Rows(i).Item(1)
                Dim str_type As String = ""
                Dim amt1 As Decimal = 0
                Dim amt2 As Decimal = 0
                If .Tables(0).Rows(i).Item(2).ToString() <> "" Then amt1 = .Tables(0).Rows(i).Item(2) 'จำนวนเงิน เลขตรง
                If .Tables(0).Rows(i).Item(3).ToString() <> "" Then amt2 = .Tables(0).Rows(i).Item(3) 'ลอย

                ' Rows shorter than three characters, and rows whose column 7 is neither "แต๊ก 8
                ' เบิ้ล" nor "แต๊ก 8", are skipped.
                If .Tables(0).Rows(i).Item(1).ToString.Length < 3 Then
                ElseIf .Tables(0).Rows(i).Item(7).ToString <> "แต๊ก 8 เบิ้ล" And .Tables(0).Rows(i).Item(7).ToString <> "แต๊ก 8" Then
                ElseIf .Tables(0).Rows(i).Item(1).ToString.Length = 3 Then 'เอาเฉาะ แต๊ก 8 เบิ้ล หรือ แต๊ก 8 แบบเบิ้ล มาจับกับ 2 ตัวบนอย่างเดียว
                    ' For three-character rows, "แต๊ก 8" with "เร่ง" in column 5 adds the floating
                    ' amount and "แต๊ก 8 เบิ้ล" adds the straight amount. Any other "แต๊ก 8" row
                    ' adds nothing.
                    If .Tables(0).Rows(i).Item(7).ToString = "แต๊ก 8" And .Tables(0).Rows(i).Item(5).ToString = "เร่ง" Then
                        If IsNumeric(num) Then
                            num = SortString(num)
                            L3tod.Items(CInt(num)).SubItems(1).Text += amt2
                        End If
                    ElseIf .Tables(0).Rows(i).Item(7).ToString = "แต๊ก 8 เบิ้ล" Then
                        If IsNumeric(num) Then
                            num = SortString(num)
                            L3tod.Items(CInt(num)).SubItems(1).Text += amt1
                        End If
                    End If
                ElseIf IsNumeric(num) Then
                    ' Numbers longer than three characters reach this branch. NA collects each
                    ' distinct three-digit combination that can be drawn from different positions.
                    Dim NA As New ArrayList
                    Dim num_value As String = num
                    ' The nested loops build ordered triples of positions. The string checks skip
                    ' counter1 when it equals counter, and counter3 when it equals either earlier
                    ' position.
                    For counter As Integer = 0 To num_value.Length - 1
                        Dim Nstr As String = ""
                        For counter1 As Integer = 0 To num_value.Length - 1
                            Nstr = CStr(counter)
                            Dim bol_Match As Boolean = False
                            For counter2 As Integer = 0 To Nstr.Length - 1
                                If Nstr.Chars(counter2) = counter1.ToString Then bol_Match = True
                            Next
                            If bol_Match = True Then Continue For
                            For counter3 As Integer = 0 To num_value.Length - 1
                                Nstr = counter & counter1
                                Dim bol_Match1 As Boolean = False
                                For counter4 As Integer = 0 To Nstr.Length - 1
                                    If Nstr.Chars(counter4) = counter3.ToString Then bol_Match1 = True
                                Next
                                If bol_Match1 = True Then Continue For
                                Nstr &= counter3
                                ' Each position is read back from a single character of Nstr and
                                ' replaced by the digit found at that position in num_value.
                                Nstr = num_value.Chars(CInt(Nstr.Chars(0).ToString)) & num_value.Chars(CInt(Nstr.Chars(1).ToString)) & num_value.Chars(CInt(Nstr.Chars(2).ToString))
                                Dim A(2) As String
                                A(0) = Nstr.Chars(0)
                                A(1) = Nstr.Chars(1)
                                A(2) = Nstr.Chars(2)
                                Dim S As String() = A
                                ' Sorting the three digits turns every ordering of the same digits
                                ' into one key, and the NA check stores it once. For "1123" this
                                ' gives 112, 113 and 123.
                                Array.Sort(S)
                                Nstr = ""
                                For Each temp1 As String In S
                                    Nstr += temp1
                                Next
                                Dim bol_Exist = False
                                For index1 As Integer = 0 To NA.Count - 1
                                    If NA.Item(index1) = Nstr Then bol_Exist = True
                                Next
                                If Not bol_Exist Then
                                    NA.Add(Nstr)
                                End If
                            Next
                        Next
                    Next

                    For index2 As Integer = 0 To NA.Count - 1
                        Dim value As String = NA.Item(index2)
                        ' The straight amount is split evenly over the combinations. CInt rounds
                        ' halves to even, so 100 over 4 gives 25 each, but 10 over 4 gives 2.5,
                        ' which becomes 2.
                        L3tod.Items(CInt(value)).SubItems(1).Text += CDec(CInt(amt1 / NA.Count))
                    Next
                End If
            Next
        End With
        ' Sorting waits until every row has been added, so it sees the final totals.
        Sort(L3tod)

    End Sub
#End Region

End Class
