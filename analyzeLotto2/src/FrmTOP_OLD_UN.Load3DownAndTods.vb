' Adds amounts from the rows of a shared DataSet table into three lists of totals: three-digit
' front numbers (L3down), two-digit any-order numbers (L2tod) and three-digit any-order numbers
' (L3tod). Each loader walks every row of data_local's localTemp table and reads the number, Bon
' and Shoot cells through the column names held in the string fields. It filters rows on their
' shecknet and type cells and adds amounts to column 1 of the item whose index equals the number's
' value. It then calls Sort on that list. Each list needs an item at every index a number can
' reach, with numeric text in column 1, because that text is parsed as Decimal before each
' addition.
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' These hold the table name (localTemp) and column names that every loader reads data_local
    ''' through, so they must name the table and columns before any loader runs.
    ''' </summary>
    Dim chqnumber, localTemp, temp_bon, temp_shecknet, temp_shoot, temp_type As String

#Region "AllSubRoutine"

    ''' <summary>
    ''' Adds the front-digit totals into L3down. Rows whose number does not have exactly three
    ''' characters are passed over. Of the rest, only "ตัดยกคะแนน" rows or "เลขกลับ"-type rows are counted.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "เลขตัวหน้า"
        Dim ds As DataSet = data_local
        For i As Integer = 0 To ds.Tables(localTemp).Rows.Count - 1
            Dim val3 As String = ds.Tables(localTemp).Rows(i).Item(chqnumber)
            Dim cal As String = ""
            Dim Bon1 As Decimal = 0
            Dim Shoot As Decimal = 0
            ' A blank cell, including DBNull, whose ToString is empty, leaves the amount at zero;
            ' any other content must convert to Decimal or the assignment throws.
            If ds.Tables(localTemp).Rows(i).Item(temp_bon).ToString <> "" Then
                Bon1 = ds.Tables(localTemp).Rows(i).Item(temp_bon)
            End If
            If ds.Tables(localTemp).Rows(i).Item(temp_shoot).ToString <> "" Then
                Shoot = ds.Tables(localTemp).Rows(i).Item(temp_shoot)
            End If
            ' The empty Then branch skips every row whose number is not exactly three characters
            ' long.
            If ds.Tables(localTemp).Rows(i).Item(chqnumber).ToString.Length <> 3 Then
            Else
                ' A row goes on only if its shecknet is "ตัดยกคะแนน" or its type is "เลขกลับ";
                ' every other row is skipped.
                If ds.Tables(localTemp).Rows(i).Item(temp_shecknet).ToString <> "ตัดยกคะแนน" AndAlso ds.Tables(localTemp).Rows(i).Item(temp_type).ToString <> "เลขกลับ" Then Continue For
                ' Given the filter above, Bon1 is added only for "ตัดยกคะแนน" rows whose type is
                ' not "เลขกลับ". The item index is the number's value, so "045" adds to item 45.
                If IsNumeric(ds.Tables(localTemp).Rows(i).Item(chqnumber)) And ds.Tables(localTemp).Rows(i).Item(temp_type).ToString <> "เลขกลับ" Then
                    '//ยี่กลับ
                    L3down.Items(CInt(val3)).SubItems(1).Text = CType(L3down.Items(CInt(val3)).SubItems(1).Text, Decimal) + Bon1
                End If
                ' For "บน" rows with a nonzero Shoot, Shoot goes to every other ordering of the
                ' three digits, never to the number itself.
                If IsNumeric(val3) And ds.Tables(localTemp).Rows(i).Item(temp_type).ToString = "บน" And Shoot <> 0 Then

                    Dim total4 As Decimal = 0
                    Dim chk1 As Boolean = False
                    Dim val1 As String = val3(0)
                    Dim val2 As String = val3(1)
                    Dim val31 As String = val3(2)
                    ' chk1 marks numbers with at least one repeated digit, which have at most
                    ' three distinct orderings instead of six.
                    If val1 = val2 Or val1 = val31 Or val2 = val31 Then
                        chk1 = True
                    End If

                    Dim list2 As New ArrayList
                    If chk1 = True Then
                        Dim chk2 As String = ""
                        ' chk2 puts the lone digit first and the pair after it, so the three
                        ' arrangements below are the distinct orderings: "112" gives chk2 "211"
                        ' and list "211", "121", "112". For "111" all three entries equal the
                        ' number, so nothing is added.
                        If val1 = val2 Then
                            chk2 = val31 & val1 & val1
                        ElseIf val1 = val31 Then
                            chk2 = val2 & val1 & val1
                        ElseIf val2 = val31 Then
                            chk2 = val1 & val2 & val2
                        End If
                        list2.Add(chk2(0) & chk2(1) & chk2(2))
                        list2.Add(chk2(1) & chk2(0) & chk2(2))
                        list2.Add(chk2(2) & chk2(1) & chk2(0))
                    Else
                        ' These are the six permutations of three distinct digits; "123" with
                        ' Shoot 10 adds 10 to items 132, 213, 231, 312 and 321.
                        list2.Add(val1 & val2 & val31)
                        list2.Add(val1 & val31 & val2)
                        list2.Add(val2 & val1 & val31)
                        list2.Add(val2 & val31 & val1)
                        list2.Add(val31 & val1 & val2)
                        list2.Add(val31 & val2 & val1)
                    End If
                    For li2 As Integer = 0 To list2.Count - 1
                        If list2(li2) = val3 Then
                        Else
                            L3down.Items(CInt(list2(li2))).SubItems(1).Text = CType(L3down.Items(CInt(list2(li2))).SubItems(1).Text, Decimal) + Shoot
                        End If
                    Next
                End If
                ' "เลขกลับ" rows put their Shoot on the number itself rather than on its
                ' permutations.
                If IsNumeric(val3) And ds.Tables(localTemp).Rows(i).Item(temp_type).ToString = "เลขกลับ" And Shoot <> 0 Then
                    L3down.Items(CInt(val3)).SubItems(1).Text = CType(L3down.Items(CInt(val3)).SubItems(1).Text, Decimal) + Shoot
                End If
            End If

        Next
        Sort(L3down)
    End Sub
    ''' <summary>
    ''' Any-order two-digit totals. Rows without exactly two characters are passed over. Only
    ''' "ตัดยกคะแนน" rows add their Bon1.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "เลขท้าย"
        Dim ds As DataSet = data_local
        For i As Integer = 0 To ds.Tables(localTemp).Rows.Count - 1
            Dim val3 As String = ds.Tables(localTemp).Rows(i).Item(chqnumber)
            Dim cal As String = ""
            Dim Bon1 As Decimal = 0
            Dim Shoot As Decimal = 0
            If ds.Tables(localTemp).Rows(i).Item(temp_bon).ToString <> "" Then
                Bon1 = ds.Tables(localTemp).Rows(i).Item(temp_bon)
            End If
            If ds.Tables(localTemp).Rows(i).Item(temp_shoot).ToString <> "" Then
                Shoot = ds.Tables(localTemp).Rows(i).Item(temp_shoot)
            End If
            ' Only numbers of exactly two characters count, and the next line keeps only
            ' "ตัดยกคะแนน" rows.
            If ds.Tables(localTemp).Rows(i).Item(chqnumber).ToString.Length <> 2 Then
            Else
                If ds.Tables(localTemp).Rows(i).Item(temp_shecknet).ToString <> "ตัดยกคะแนน" Then Continue For
                If IsNumeric(val3) Then
                    ' The number goes through SortString before it is used as the index, so all
                    ' numbers that SortString maps to the same string add into one item.
                    val3 = SortString(val3)
                    L2tod.Items(CInt(val3)).SubItems(1).Text = CType(L2tod.Items(CInt(val3)).SubItems(1).Text, Decimal) + Bon1
                End If
            End If
        Next
        Sort(L2tod)
    End Sub
    Sub Load3Tod()
        PanelEx1.Text = "เลขท้าย"
        Dim ds As DataSet = data_local
        For i0 As Integer = 0 To ds.Tables(localTemp).Rows.Count - 1
            Dim val3 As String = ds.Tables(localTemp).Rows(i0).Item(chqnumber)
            Dim cal As String = ""
            Dim Bon1 As Decimal = 0
            Dim Shoot As Decimal = 0
            If ds.Tables(localTemp).Rows(i0).Item(temp_bon).ToString <> "" Then
                Bon1 = ds.Tables(localTemp).Rows(i0).Item(temp_bon)
            End If
            If ds.Tables(localTemp).Rows(i0).Item(temp_shoot).ToString <> "" Then
                Shoot = ds.Tables(localTemp).Rows(i0).Item(temp_shoot)
            End If
            ' Numbers shorter than three characters are skipped. Longer ones are split into
            ' three-digit combinations in the ElseIf branch below.
            If ds.Tables(localTemp).Rows(i0).Item(chqnumber).ToString.Length < 3 Then
            Else
                ' The two inequalities joined by And let a row through only when shecknet is
                ' "ตัดยกคะแนน" or "เลขกลับ".
                If ds.Tables(localTemp).Rows(i0).Item(temp_shecknet).ToString <> "ตัดยกคะแนน" And ds.Tables(localTemp).Rows(i0).Item(temp_shecknet).ToString <> "เลขกลับ" Then Continue For
                If ds.Tables(localTemp).Rows(i0).Item(chqnumber).ToString.Length = 3 Then
                    ' For exactly three characters, "เลขกลับ" rows of type "3ตัว" add Shoot and
                    ' "ตัดยกคะแนน" rows add Bon1, both at the SortString form. "เลขกลับ" rows of
                    ' any other type add nothing.
                    If ds.Tables(localTemp).Rows(i0).Item(temp_shecknet).ToString = "เลขกลับ" And ds.Tables(localTemp).Rows(i0).Item(temp_type).ToString = "3ตัว" Then
                        If IsNumeric(val3) Then

                            val3 = SortString(val3)
                            L3tod.Items(CInt(val3)).SubItems(1).Text = CType(L3tod.Items(CInt(val3)).SubItems(1).Text, Decimal) + Shoot
                        End If
                    ElseIf ds.Tables(localTemp).Rows(i0).Item(temp_shecknet).ToString = "ตัดยกคะแนน" Then
                        If IsNumeric(val3) Then
                            val3 = SortString(val3)
                            L3tod.Items(CInt(val3)).SubItems(1).Text = CType(L3tod.Items(CInt(val3)).SubItems(1).Text, Decimal) + Bon1
                        End If
                    End If
                ElseIf IsNumeric(val3) Then

                    ' list gathers each distinct sorted digit triple taken from three different
                    ' positions of the longer number.
                    Dim list As New ArrayList
                    Dim cal1 As String = val3
                    For i As Integer = 0 To cal1.Length - 1
                        Dim cal2 As String = ""
                        For i1 As Integer = 0 To cal1.Length - 1
                            ' cal2 starts as position i, and chkzero is set when i1 is that same
                            ' position, so no position is picked twice.
                            cal2 = i
                            Dim chkzero As Boolean = False
                            For i2 As Integer = 0 To cal2.Length - 1
                                If cal2.Chars(i2) = i1.ToString Then
                                    chkzero = True
                                End If
                            Next
                            If chkzero = True Then
                            Else
                                ' i3 must differ from both i and i1. The three position indexes in
                                ' cal2 are then replaced by the digits found at those positions of
                                ' cal1.
                                For i3 As Integer = 0 To cal1.Length - 1
                                    cal2 = i & i1
                                    Dim shai1 As Boolean = False
                                    For i2 As Integer = 0 To cal2.Length - 1
                                        If cal2.Chars(i2) = i3.ToString Then
                                            shai1 = True
                                        End If
                                    Next
                                    If shai1 = True Then
                                    Else
                                        cal2 &= i3
                                        cal2 = cal1.Chars(cal2(0).ToString) & cal1.Chars(cal2(1).ToString) & cal1.Chars(cal2(2).ToString)

                                        Dim strArray = New String(2) {}
                                        strArray(0) = cal2(0)
                                        strArray(1) = cal2(1)
                                        strArray(2) = cal2(2)

                                        ' Sorting the three digits turns every ordering of the
                                        ' same digits into one key; positions picking 3, 1, 2 give
                                        ' "123".
                                        Array.Sort(strArray)
                                        cal2 = ""
                                        For Each s As String In strArray
                                            cal2 &= s
                                        Next

                                        Dim chk1 As Boolean = False
                                        ' This linear search keeps each key once, so "1123" yields
                                        ' only 112, 113 and 123, even though 123 arises from
                                        ' several choices of positions.
                                        For i2 As Integer = 0 To list.Count - 1
                                            If list(i2) = cal2 Then
                                                chk1 = True
                                            End If
                                        Next
                                        If chk1 = False Then
                                            list.Add(cal2)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next
                    ' Bon1 is split evenly across the keys: "1234" gives 123, 124, 134 and 234,
                    ' and Bon1 100 adds 25 to each. Convert.ToInt32 rounds each share to a whole
                    ' number with halves going to even, so 100 over 3 keys adds 33 each and 50
                    ' over 4 adds 12.
                    For i2 As Integer = 0 To list.Count - 1
                        Dim temval As String = list(i2)
                        L3tod.Items(CInt(temval)).SubItems(1).Text = CType(L3tod.Items(CInt(temval)).SubItems(1).Text, Decimal) + Convert.ToInt32(Bon1 / list.Count)
                    Next

                End If
            End If
        Next
        Sort(L3tod)
    End Sub
#End Region

End Class
