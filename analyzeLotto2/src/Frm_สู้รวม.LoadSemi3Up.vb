' Builds running totals for the three-digit list L3up from the "hit" table of data_local. Each row
' adds its amount to the second column of the list item whose position equals the number. A "3
' ตัวบน" row adds กดItem to its own number and, when marked "ชุด", adds กดAllPrice to every other
' ordering of its digits. A "3 ตัวล่าง" row expands x into a set of three-digit numbers chosen by
' its length and adds กดItem to each. L3up must already hold items at positions 000–999 with
' numeric text in column 1, and it is sorted once at the end.
Imports DevComponents.DotNetBar

Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Walks every row of the hit table once. The text of x serves both as the digit source and,
    ''' through CInt, as the list position, so "007" lands on position 7.
    ''' </summary>
    Sub LOAD_SEMI_3UP()
        PanelEx1.Text = "3 ตัวบน"
        Dim dd As DataSet = data_local
        Dim idx As Integer = 0
        For idx = 0 To dd.Tables("hit").Rows.Count - 1
            Dim val_all As String = dd.Tables("hit").Rows(idx)("x")

            Dim val_ As String = ""
            ' Both amounts stay 0 when the cell is empty or null, since ToString then gives "".
            ' Such a row still walks its numbers but adds nothing to them.
            Dim batpold As Decimal = 0
            Dim batpall_pu_ As Decimal = 0
            If dd.Tables("hit").Rows(idx)("กดItem").ToString <> "" Then
                batpold = dd.Tables("hit").Rows(idx)("กดItem")
            End If
            If dd.Tables("hit").Rows(idx)("กดAllPrice").ToString <> "" Then
                batpall_pu_ = dd.Tables("hit").Rows(idx)("กดAllPrice")
            End If
            ' Rows of any other type fall into the empty branch and are ignored.
            If dd.Tables("hit").Rows(idx)("ประเภทหวย").ToString <> "3 ตัวบน" And dd.Tables("hit").Rows(idx)("ประเภทหวย").ToString <> "3 ตัวล่าง" Then

            Else
                If dd.Tables("hit").Rows(idx)("ประเภทหวย").ToString = "3 ตัวบน" Then
                    ' This type needs exactly three characters. A shorter or longer x skips the
                    ' whole row, including the set expansion below.
                    If dd.Tables("hit").Rows(idx)("x").ToString.Length <> 3 Then Continue For
                    If IsNumeric(dd.Tables("hit").Rows(idx)("x")) Then
                        ' Adds the row's own amount to the exact number. CInt("045") is 45, so the
                        ' list position equals the numeric value.
                        L3up.Items(CInt(val_all)).SubItems(1).Text = CDec(L3up.Items(CInt(val_all)).SubItems(1).Text) + batpold
                    End If
                    ' The set expansion needs the "ชุด" marker, a non-zero กดAllPrice and a
                    ' numeric x. The exact number already got กดItem above, and the loop below
                    ' leaves it out.
                    If dd.Tables("hit").Rows(idx)("ลูกชุด").ToString = "ชุด" And batpall_pu_ <> 0 And IsNumeric(val_all) Then
                        Dim price_semi As Decimal = 0
                        Dim he2l As Boolean = False
                        Dim t12 As String = val_all.Chars(0)
                        Dim t23 As String = val_all.Chars(1)
                        Dim t34 As String = val_all.Chars(2)
                        ' A repeated digit leaves only three distinct orderings, e.g. "121" has
                        ' 112, 121 and 211, versus six for "123".
                        If t12 = t23 Or t12 = t34 Or t23 = t34 Then
                            he2l = True
                        End If
                        Dim arr_val As New ArrayList
                        If he2l = True Then
                            Dim val_16 As String = ""

                            ' val_16 puts the single digit first and the repeated one twice after
                            ' it. "121" matches t12 = t34 and gives "211", and all three equal, as
                            ' in "111", gives "111".
                            If t12 = t23 Then
                                val_16 = t34 & t12 & t12

                            ElseIf t12 = t34 Then
                                val_16 = t23 & t12 & t12

                            ElseIf t23 = t34 Then
                                val_16 = t12 & t23 & t23

                            End If
                            ' Swapping positions (0,1,2), (1,0,2) and (2,1,0) of "211" gives
                            ' "211", "121" and "112", one for each place the single digit can
                            ' stand.
                            arr_val.Add(val_16.Chars(0) & "" & val_16.Chars(1) & "" & val_16.Chars(2))
                            arr_val.Add(val_16.Chars(1) & "" & val_16.Chars(0) & "" & val_16.Chars(2))
                            arr_val.Add(val_16.Chars(2) & "" & val_16.Chars(1) & "" & val_16.Chars(0))
                        Else
                            ' All six orderings, which for "123" are 123, 132, 213, 231, 312 and
                            ' 321.
                            arr_val.Add(t12 & "" & t23 & "" & t34)
                            arr_val.Add(t12 & "" & t34 & "" & t23)
                            arr_val.Add(t23 & "" & t12 & "" & t34)
                            arr_val.Add(t23 & "" & t34 & "" & t12)
                            arr_val.Add(t34 & "" & t12 & "" & t23)
                            arr_val.Add(t34 & "" & t23 & "" & t12)
                        End If
                        For num1 As Integer = 0 To arr_val.Count - 1
                            ' The ordering equal to x itself is passed over, so "123" adds
                            ' กดAllPrice to the five others. For "111" every entry matches and
                            ' nothing is added.
                            If arr_val.Item(num1) = val_all Then

                            Else
                                L3up.Items(CInt(arr_val.Item(num1))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_val.Item(num1))).SubItems(1).Text) + batpall_pu_
                            End If
                        Next
                    End If
                ElseIf dd.Tables("hit").Rows(idx)("ประเภทหวย").ToString = "3 ตัวล่าง" Then
                    ' Holds each target number once. After the first batch, each add scans this
                    ' list first, so a number reached by two patterns gets the amount only once.
                    Dim arr_valz As New ArrayList
                    Dim lenhh As Integer = 0
                    Try
                        ' The length of x picks the expansion. An empty or missing x leaves 0,
                        ' matches no branch and adds nothing.
                        lenhh = dd.Tables("hit").Rows(idx)("x").ToString.Length
                    Catch ex As Exception

                    End Try
                    ' A single digit selects every number 000–999 that contains it anywhere. "7"
                    ' yields 271 numbers, which is 1000 minus the 729 with no 7.
                    If lenhh = 1 Then 'กระจาย
                        Dim xxs As String = dd.Tables("hit").Rows(idx)("x")
                        For num As Integer = 0 To 999
                            If Format(num, "000").ToString.IndexOf(xxs) <> -1 Then
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = Format(num, "000").ToString Then
                                        he0z = True
                                        Exit For
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(Format(num, "000").ToString)
                            End If

                        Next
                    ElseIf lenhh = 2 Then
                        Dim xxs As String = dd.Tables("hit").Rows(idx)("x")
                        ' Equal digits, e.g. "55": ?55 gives 10 numbers, then 5?5 and 55? each add
                        ' 9 new ones because "555" is already present, 28 in all.
                        If xxs.Chars(0) = xxs.Chars(1) Then

                            For num1 As Integer = 0 To 9
                                arr_valz.Add(num1 & xxs)
                            Next
                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs.Chars(0) & "" & num & "" & xxs.Chars(1) Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs.Chars(0) & "" & num & "" & xxs.Chars(1))
                            Next
                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs & "" & num Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs & "" & num)
                            Next
                        Else
                            ' Different digits, e.g. "12": a digit is slotted in front (?12),
                            ' between (1?2) and behind (12?), and the same is done for the
                            ' reversed pair "21". Overlaps such as "112", which comes from both
                            ' ?12 and 1?2, are stored once.
                            For num1 As Integer = 0 To 9
                                arr_valz.Add(num1 & xxs)
                            Next
                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs.Chars(0) & "" & num & "" & xxs.Chars(1) Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs.Chars(0) & "" & num & "" & xxs.Chars(1))
                            Next
                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs & "" & num Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs & "" & num)
                            Next

                            ' Reverses the pair so the next three loops cover the other digit
                            ' order.
                            xxs = xxs.Chars(1) & xxs.Chars(0)
                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = num & "" & xxs Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(num & "" & xxs)
                            Next

                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs.Chars(0) & "" & num & "" & xxs.Chars(1) Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs.Chars(0) & "" & num & "" & xxs.Chars(1))
                            Next

                            For num As Integer = 0 To 9
                                Dim he0z As Boolean = False
                                For num1 As Integer = 0 To arr_valz.Count - 1
                                    If arr_valz.Item(num1) = xxs & "" & num Then
                                        he0z = True
                                    End If
                                Next
                                If he0z = False Then arr_valz.Add(xxs & "" & num)
                            Next
                        End If
                    ElseIf lenhh = 3 Then
                        Dim xxs As String = dd.Tables("hit").Rows(idx)("x")
                        ' Three digits give their six orderings and repeats collapse, e.g. "112"
                        ' stores only 112, 121 and 211.
                        For num As Integer = 1 To 6
                            Dim checkxxs As String = ""
                            If num = 1 Then
                                checkxxs = xxs
                            ElseIf num = 2 Then
                                checkxxs = xxs.Chars(0) & "" & xxs.Chars(2) & "" & xxs.Chars(1)
                            ElseIf num = 3 Then
                                checkxxs = xxs.Chars(1) & "" & xxs.Chars(0) & "" & xxs.Chars(2)
                            ElseIf num = 4 Then
                                checkxxs = xxs.Chars(1) & "" & xxs.Chars(2) & "" & xxs.Chars(0)
                            ElseIf num = 5 Then
                                checkxxs = xxs.Chars(2) & "" & xxs.Chars(0) & "" & xxs.Chars(1)
                            ElseIf num = 6 Then
                                checkxxs = xxs.Chars(2) & "" & xxs.Chars(1) & "" & xxs.Chars(0)
                            End If
                            Dim he20z As Boolean = False
                            For num1 As Integer = 0 To arr_valz.Count - 1
                                If arr_valz.Item(num1) = checkxxs Then
                                    he20z = True
                                End If
                            Next
                            If he20z = False Then arr_valz.Add(checkxxs)
                        Next
                    ElseIf lenhh >= 4 Then
                        Dim xxs As String = dd.Tables("hit").Rows(idx)("x")
                        For num As Integer = 0 To xxs.Length - 1
                            Dim checkxxs As String = ""
                            For num1 As Integer = 0 To xxs.Length - 1
                                ' checkxxs holds the chosen positions as digit characters. A
                                ' candidate position already in it is rejected, which keeps num,
                                ' num1 and num3 distinct.
                                checkxxs = num
                                Dim hehh89 As Boolean = False
                                For num2 As Integer = 0 To checkxxs.Length - 1
                                    If checkxxs.Chars(num2) = num1.ToString Then
                                        hehh89 = True
                                    End If
                                Next
                                If hehh89 Then

                                Else
                                    For num3 As Integer = 0 To xxs.Length - 1
                                        checkxxs = num & "" & num1
                                        Dim hehh90 As Boolean = False
                                        For num4 As Integer = 0 To checkxxs.Length - 1
                                            If checkxxs.Chars(num4) = num3.ToString Then
                                                hehh90 = True
                                            End If
                                        Next
                                        If hehh90 Then

                                        Else
                                            checkxxs = checkxxs & "" & num3
                                            ' Turns the three position characters into indexes of
                                            ' x and reads the digits there. Positions "021" on
                                            ' "1234" give "132".
                                            checkxxs = xxs.Chars(checkxxs.Chars(0).ToString) & "" & xxs.Chars(checkxxs.Chars(1).ToString) & "" & xxs.Chars(checkxxs.Chars(2).ToString)
                                            Dim he0z As Boolean = False
                                            For num123 As Integer = 0 To arr_valz.Count - 1
                                                If arr_valz.Item(num123) = checkxxs Then
                                                    he0z = True
                                                End If
                                            Next
                                            If he0z = False Then arr_valz.Add(checkxxs)
                                        End If
                                    Next
                                End If
                            Next
                        Next

                    End If
                    ' Each collected number gets กดItem added in L3up, the same list the 3 ตัวบน
                    ' rows fill, so both types sum into one column.
                    For num As Integer = 0 To arr_valz.Count - 1


                        L3up.Items(CInt(arr_valz.Item(num))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_valz.Item(num))).SubItems(1).Text) + batpold
                    Next
                End If
            End If
        Next
        ' Every addition above finds its row by using the number as the list position, so Sort
        ' runs only after all rows are added.
        Sort(L3up)
    End Sub
End Class
