' Tallies amounts from the rows of table "tb" in data_local into L3down, L2tod and L3tod, keeping
' one running total per number. Each routine walks every row and keeps only the rows whose bill
' length, attr and bill_type fit its case. It reads w_name_price and lo_select_price, counting a
' blank as 0, and adds the chosen amount to SubItems(1) of the item whose index equals the numeric
' bill. That column holds the total as decimal text, so its current text must parse with CDec.
' Each routine calls Sort on its list only after every addition, since the lookups go by item
' position.
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills L3down from 3-character bills. It adds w_name_price for rows not of bill_type "7บน".
    ''' For "4ตัวทั่ว[ลง3ตัวหน้า]" rows it spreads lo_select_price over the other orderings of the
    ''' digits. For "7บน" rows it adds lo_select_price to the bill itself.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "กำลังวิเคราะห์ 3 ตัวหน้า พร้อมกัน"
        Dim ds As DataSet = data_local

        For I As Integer = 0 To ds.Tables("tb").Rows.Count - 1
            Dim bill As String = ds.Tables("tb").Rows(I)("bill")
            Dim w_name As String = ""
            Dim w_name_price As Decimal = 0
            Dim lo_select_price As Decimal = 0
            ' Blank cells count as 0, so a row with one price missing still adds the other.
            If Not ds.Tables("tb").Rows(I)("w_name_price").ToString = "" Then w_name_price = ds.Tables("tb").Rows(I)("w_name_price")
            If Not ds.Tables("tb").Rows(I)("lo_select_price").ToString = "" Then lo_select_price = ds.Tables("tb").Rows(I)("lo_select_price")
            ' Only 3-character bills are processed; all others fall through the empty branch.
            If Not ds.Tables("tb").Rows(I)("bill").ToString.Length = 3 Then
            Else
                ' A row goes on if attr is "6บน" or bill_type is "7บน"; any other row is skipped.
                If Not ds.Tables("tb").Rows(I)("attr").ToString = "6บน" Then
                    If Not ds.Tables("tb").Rows(I)("bill_type").ToString = "7บน" Then Continue For
                End If
                If IsNumeric(ds.Tables("tb").Rows(I)("bill")) And ds.Tables("tb").Rows(I)("bill_type").ToString <> "7บน" Then
                    ' The item index is the bill's numeric value, so "045" hits item 45. This
                    ' relies on item n holding number n when this runs.
                    L3down.Items(CInt(bill)).SubItems(1).Text = CDec(L3down.Items(CInt(bill)).SubItems(1).Text) + w_name_price
                End If
                'ถั่ว
                If IsNumeric(bill) And ds.Tables("tb").Rows(I)("bill_type").ToString = "4ตัวทั่ว[ลง3ตัวหน้า]" And Not lo_select_price = 0 Then
                    Dim pow As Decimal = 0
                    Dim return_3 As Boolean = False
                    Dim x As String = bill.Chars(0)
                    Dim e As String = bill.Chars(1)
                    Dim R As String = bill.Chars(2)
                    ' return_3 marks a bill with a repeated digit, which has only three distinct
                    ' orderings instead of six.
                    If x = e Or x = R Or e = R Then
                        return_3 = True
                    End If
                    Dim arr_number As New ArrayList
                    If return_3 Then
                        Dim num_3 As String = ""
                        ' num_3 puts the unpaired digit first and the pair after it, so "112"
                        ' becomes "211" and yields 211, 121 and 112. For "111" all three entries
                        ' equal the bill, so nothing is added below.
                        If x = e Then
                            num_3 = R & x & x
                        ElseIf x = R Then
                            num_3 = e & x & x
                        ElseIf e = R Then
                            num_3 = x & e & e
                        End If
                        arr_number.Add(num_3.Chars(0) & num_3.Chars(1) & num_3.Chars(2))
                        arr_number.Add(num_3.Chars(1) & num_3.Chars(0) & num_3.Chars(2))
                        arr_number.Add(num_3.Chars(2) & num_3.Chars(1) & num_3.Chars(0))
                    Else
                        arr_number.Add((x & e & R))
                        arr_number.Add((x & R & e))
                        arr_number.Add((e & x & R))
                        arr_number.Add((e & R & x))
                        arr_number.Add((R & x & e))
                        arr_number.Add((R & e & x))
                    End If

                    ' Each ordering other than the bill itself gets lo_select_price. For bill
                    ' "123" it goes to 132, 213, 231, 312 and 321.
                    For i1 As Integer = 0 To arr_number.Count - 1
                        If arr_number(i1) = bill Then
                            Continue For
                        End If
                        L3down.Items(CInt(arr_number(i1))).SubItems(1).Text = CDec(L3down.Items(CInt(arr_number(i1))).SubItems(1).Text) + lo_select_price
                    Next
                End If
                ' For "7บน" rows only lo_select_price counts, on the bill's own item, because the
                ' w_name_price step above excludes this bill_type.
                If IsNumeric(bill) And ds.Tables("tb").Rows(I)("bill_type").ToString = "7บน" And Not lo_select_price = 0 Then
                    L3down.Items(CInt(bill)).SubItems(1).Text = CDec(L3down.Items(CInt(bill)).SubItems(1).Text) + lo_select_price

                End If
            End If
        Next
        ' Sorting comes after every addition, since the additions find items by position.
        Sort(L3down)

    End Sub
    ''' <summary>
    ''' Adds w_name_price to L2tod for numeric 2-character bills whose attr is "กลับเบิ้ล"; every
    ''' other row is ignored.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "กำลังวิเคราะห์ 2 ตัว"

        Dim ds As DataSet = data_local

        For I As Integer = 0 To ds.Tables("tb").Rows.Count - 1
            Dim bill As String = ds.Tables("tb").Rows(I)("bill")
            Dim w_name As String = ""
            Dim w_name_price As Decimal = 0
            Dim lo_select_price As Decimal = 0
            If Not ds.Tables("tb").Rows(I)("w_name_price").ToString = "" Then w_name_price = ds.Tables("tb").Rows(I)("w_name_price")
            If Not ds.Tables("tb").Rows(I)("lo_select_price").ToString = "" Then lo_select_price = ds.Tables("tb").Rows(I)("lo_select_price")
            If Not ds.Tables("tb").Rows(I)("bill").ToString.Length = 2 Then

            Else
                If Not ds.Tables("tb").Rows(I)("attr").ToString = "กลับเบิ้ล" Then Continue For
                If IsNumeric(bill) Then
                    ' The bill is replaced by SortString's result before indexing, so all bills
                    ' that map to the same string add to one item.
                    bill = SortString(bill)
                    L2tod.Items(CInt(bill)).SubItems(1).Text = CDec(L2tod.Items(CInt(bill)).SubItems(1).Text) + w_name_price
                End If
            End If

        Next
        Sort(L2tod)
    End Sub
    ''' <summary>
    ''' Fills L3tod from bills of 3 or more characters whose attr is "กลับเบิ้ล" or "หัวท้าย".
    ''' 3-character bills add to a single item. Longer bills split w_name_price over every distinct
    ''' 3-digit combination of their digits.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = "กำลังวิเคราะห์ 2 ตัว"

        Dim ds As DataSet = data_local

        For I As Integer = 0 To ds.Tables("tb").Rows.Count - 1
            Dim bill As String = ds.Tables("tb").Rows(I)("bill")
            Dim w_name As String = ""
            Dim w_name_price As Decimal = 0
            Dim lo_select_price As Decimal = 0
            If Not ds.Tables("tb").Rows(I)("w_name_price").ToString = "" Then w_name_price = ds.Tables("tb").Rows(I)("w_name_price")
            If Not ds.Tables("tb").Rows(I)("lo_select_price").ToString = "" Then lo_select_price = ds.Tables("tb").Rows(I)("lo_select_price")
            If ds.Tables("tb").Rows(I)("bill").ToString.Length < 3 Then
            Else
                If Not ds.Tables("tb").Rows(I)("attr").ToString = "กลับเบิ้ล" And Not ds.Tables("tb").Rows(I)("attr").ToString = "หัวท้าย" Then Continue For

                If ds.Tables("tb").Rows(I)("bill").ToString.Length = 3 Then

                    ' "หัวท้าย" rows count only with bill_type "2โต๊ด", and they add
                    ' lo_select_price. "หัวท้าย" rows of any other type add nothing.
                    If ds.Tables("tb").Rows(I)("attr").ToString = "หัวท้าย" And ds.Tables("tb").Rows(I)("bill_type").ToString = "2โต๊ด" Then
                        If IsNumeric(bill) Then
                            bill = SortString(bill)
                            L3tod.Items(CInt(bill)).SubItems(1).Text = CDec(L3tod.Items(CInt(bill)).SubItems(1).Text) + lo_select_price
                        End If
                    ElseIf ds.Tables("tb").Rows(I)("attr").ToString = "กลับเบิ้ล" Then
                        If IsNumeric(bill) Then
                            bill = SortString(bill)
                            L3tod.Items(CInt(bill)).SubItems(1).Text = CDec(L3tod.Items(CInt(bill)).SubItems(1).Text) + w_name_price
                        End If

                    End If

                Else
                    If IsNumeric(bill) Then
                        Dim arr_return As New ArrayList
                        ' The three nested loops pick every ordered triple of distinct positions
                        ' I1, I00 and I2. str holds the positions chosen so far, and a position is
                        ' rejected if its digit text already appears in it.
                        For I1 As Integer = 0 To bill.Length - 1
                            Dim str = ""
                            For I00 As Integer = 0 To bill.Length - 1
                                str = I1
                                Dim ck As Boolean = False
                                For c3 As Integer = 0 To str.Length - 1
                                    If str(c3) = I00.ToString() Then ck = True
                                Next
                                If ck = True Then Continue For
                                For I2 As Integer = 0 To bill.Length - 1
                                    str = I1 & I00
                                    Dim ck2 As Boolean = False
                                    For c3 As Integer = 0 To str.Length - 1
                                        If str(c3) = I2.ToString() Then ck2 = True
                                    Next
                                    If ck2 = True Then Continue For
                                    str &= I2

                                    ' The position digits in str are used as indexes into bill,
                                    ' which turns the positions into the bill's own digits.
                                    str = bill(str.Chars(0).ToString) & bill(str.Chars(1).ToString) & bill(str.Chars(2).ToString)

                                    Dim str2(2) As String
                                    str2(0) = str(0)
                                    str2(1) = str(1)
                                    str2(2) = str(2)
                                    ' Sorting the three digits gives one key for every ordering of
                                    ' the same digits, and the duplicate check keeps each key
                                    ' once. "1234" gives 123, 124, 134 and 234, while "1123" gives
                                    ' 112, 113 and 123.
                                    Array.Sort(str2)
                                    str = ""
                                    For Each c As String In str2
                                        str = str & c
                                    Next
                                    Dim abx As Boolean = False
                                    For c2 As Integer = 0 To arr_return.Count - 1
                                        If arr_return(c2) = str Then abx = True
                                    Next
                                    If Not abx Then arr_return.Add(str)
                                Next
                            Next
                        Next

                        For x As Integer = 0 To arr_return.Count - 1

                            Dim index As String = arr_return(x)

                            ' Each combination gets an equal share, rounded to a whole number by
                            ' Convert.ToInt32. 100 over 4 combinations adds 25 each, but 100 over
                            ' 3 adds 33 each, so the shares need not add up to w_name_price.
                            L3tod.Items(CInt(index)).SubItems(1).Text = CDec(L3tod.Items(CInt(index)).SubItems(1).Text) + Convert.ToInt32(w_name_price / arr_return.Count)
                        Next

                    End If

                End If

            End If
        Next

        ' The list is sorted only after the loop, because the lookups above go by item position.
        Sort(L3tod)

    End Sub
End Class
