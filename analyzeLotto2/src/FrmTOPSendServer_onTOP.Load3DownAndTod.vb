' Adds up bet amounts from the "history" table of the shared data_local DataSet into three list
' views, one method per list: L3down, L2tod and L3tod. Each method walks every row and filters it
' by the length of its number and by its "kind" and "Youget" texts. It then adds Price1 or Price2
' to the second column of the list item whose index equals the number's numeric value. Each method
' first sets PanelEx1's caption and resets ProgressBarX1, so the bar tracks the rows processed.
' Totals are kept as text in SubItems(1), so every item must already hold a value CDec can parse,
' and each call keeps adding to the existing totals.
Imports System.Text
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A row passes only with a three-digit number and either kind "3 ตัวตรง" or Youget "ถูกล่าง".
    ''' A passing row then feeds up to three branches below, which are tested separately rather than
    ''' as one choice.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = "3 ตัวล่าง"
        Dim ds As DataSet = data_local
        Me.ProgressBarX1.Value = 0
        ' The bar advances once per row, including rows skipped by Continue For, so it ends
        ' exactly at Maximum.
        Me.ProgressBarX1.Maximum = ds.Tables("history").Rows.Count
        For counter As Integer = 0 To ds.Tables("history").Rows.Count - 1
            Me.ProgressBarX1.Value += 1
            Dim number As String = ds.Tables("history").Rows(counter)("number")
            Dim c As String = ""
            Dim inP1 As Decimal = 0
            Dim inP2 As Decimal = 0
            ' An empty Price1 or Price2 cell leaves the amount at zero instead of reaching CDec.
            If Not ds.Tables("history").Rows(counter)("Price1").ToString = "" Then
                inP1 = CDec(ds.Tables("history").Rows(counter)("Price1"))
            End If
            If Not ds.Tables("history").Rows(counter)("Price2").ToString = "" Then
                inP2 = CDec(ds.Tables("history").Rows(counter)("Price2"))
            End If
            If ds.Tables("history").Rows(counter)("number").ToString.Length = 3 Then
                ' A row is skipped only when both tests fail, so a row whose kind is not "3
                ' ตัวตรง" still passes when Youget is "ถูกล่าง".
                If ds.Tables("history").Rows(counter)("kind").ToString <> "3 ตัวตรง" Then
                    If ds.Tables("history").Rows(counter)("Youget").ToString <> "ถูกล่าง" Then
                        Continue For
                    End If
                End If
                ' For any result other than "ถูกล่าง", Price1 goes to the number's own item. CInt
                ' turns "045" into index 45, so the list is addressed by numeric value.
                If IsNumeric(ds.Tables("history").Rows(counter)("number")) And ds.Tables("history").Rows(counter)("Youget").ToString <> "ถูกล่าง" Then
                    Me.L3down.Items(CInt(number)).SubItems(1).Text = CDec(Me.L3down.Items(CInt(number)).SubItems(1).Text) + inP1
                End If
                ' This is reached only for kind "3 ตัวตรง" rows, because other kinds were skipped
                ' unless Youget is "ถูกล่าง". Price2 is added in full, not split, to every other
                ' ordering of the three digits.
                If IsNumeric(number) And ds.Tables("history").Rows(counter)("Youget").ToString = "โต๊ด" And inP2 <> Decimal.Zero Then
                    Dim NumBig As Decimal = 0
                    Dim chk As Boolean = False
                    Dim Num1 = CStr(number(0))
                    Dim Num2 = CStr(number(1))
                    Dim Num3 = CStr(number(2))
                    ' chk marks a number with a repeated digit, which has only three distinct
                    ' orderings instead of six.
                    If Num1 = Num2 Or Num1 = Num3 Or Num2 = Num3 Then
                        chk = True
                    End If
                    Dim arr As New ArrayList
                    ' st puts the single digit first and then the pair, so the three strings below
                    ' are the distinct orderings. For example, "121" matches Num1 = Num3, giving
                    ' st = "211" and the orderings "211", "121" and "112". For "111" all three
                    ' equal the number, so nothing is added.
                    If chk Then
                        Dim st As String = ""
                        If Num1 = Num2 Then
                            st = Num3 & Num1 & Num1
                        ElseIf Num1 = Num3 Then
                            st = Num2 & Num1 & Num1
                        ElseIf Num2 = Num3 Then
                            st = Num1 & Num2 & Num2
                        End If
                        arr.Add(st(0) & st(1) & st(2))
                        arr.Add(st(1) & st(0) & st(2))
                        arr.Add(st(2) & st(1) & st(0))
                    Else
                        ' Distinct digits give all six orderings, so "123" yields 123, 132, 213,
                        ' 231, 312 and 321.
                        arr.Add(Num1 & Num2 & Num3)
                        arr.Add(Num1 & Num3 & Num2)
                        arr.Add(Num2 & Num1 & Num3)
                        arr.Add(Num2 & Num3 & Num1)
                        arr.Add(Num3 & Num1 & Num2)
                        arr.Add(Num3 & Num2 & Num1)
                    End If
                    For i As Integer = 0 To arr.Count - 1
                        ' The number itself is skipped, so "123" adds Price2 to five items; the
                        ' number's own Price1 was already added above.
                        If arr(i) = number Then
                            Continue For
                        End If
                        Me.L3down.Items(CInt(arr(i))).SubItems(1).Text = CDec(Me.L3down.Items(CInt(arr(i))).SubItems(1).Text) + inP2
                    Next
                End If
                ' A "ถูกล่าง" row adds Price2, not Price1, to its own item, and its Price1 is not
                ' used in this method.
                If IsNumeric(number) And ds.Tables("history").Rows(counter)("Youget").ToString = "ถูกล่าง" And inP2 <> Decimal.Zero Then
                    Me.L3down.Items(CInt(number)).SubItems(1).Text = CDec(Me.L3down.Items(CInt(number)).SubItems(1).Text) + inP2
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Counts only two-digit rows whose kind is "3 ตัวโต๊ด". The number passes through SortString
    ''' before it becomes the L2tod index, so inputs that SortString turns into the same string add
    ''' to one item.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "2 ตัวโต๊ด"
        Dim ds As DataSet = data_local
        Me.ProgressBarX1.Value = 0
        Me.ProgressBarX1.Maximum = ds.Tables("history").Rows.Count
        For counter As Integer = 0 To ds.Tables("history").Rows.Count - 1
            Me.ProgressBarX1.Value += 1
            Dim number As String = ds.Tables("history").Rows(counter)("number")
            Dim c As String = ""
            Dim inP1 As Decimal = 0
            Dim inP2 As Decimal = 0
            If Not ds.Tables("history").Rows(counter)("Price1").ToString = "" Then
                ' Unlike Load3Down, these assignments rely on implicit conversion of the cell to
                ' Decimal rather than on CDec.
                inP1 = ds.Tables("history").Rows(counter)("Price1")
            End If
            If Not ds.Tables("history").Rows(counter)("Price2").ToString = "" Then
                inP2 = ds.Tables("history").Rows(counter)("Price2")
            End If
            If ds.Tables("history").Rows(counter)("number").ToString.Length <> 2 Then
                Continue For
            End If
            If ds.Tables("history").Rows(counter)("kind").ToString <> "3 ตัวโต๊ด" Then
                Continue For
            End If
            If IsNumeric(number) Then
                number = SortString(number)
                Me.L2tod.Items(CInt(number)).SubItems(1).Text = CDec(Me.L2tod.Items(CInt(number)).SubItems(1).Text) + inP1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Three-digit rows add to the item of their SortString form. Longer rows are split into every
    ''' three-digit combination of their digits, and those combinations share Price1.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = "3 ตัวโต๊ด"
        Dim ds As DataSet = data_local
        Me.ProgressBarX1.Value = 0
        Me.ProgressBarX1.Maximum = ds.Tables("history").Rows.Count
        For counter As Integer = 0 To ds.Tables("history").Rows.Count - 1
            Me.ProgressBarX1.Value += 1
            Dim number As String = ds.Tables("history").Rows(counter)("number")
            Dim c As String = ""
            Dim inP1 As Decimal = 0
            Dim inP2 As Decimal = 0
            If Not ds.Tables("history").Rows(counter)("Price1").ToString = "" Then
                inP1 = ds.Tables("history").Rows(counter)("Price1")
            End If
            If Not ds.Tables("history").Rows(counter)("Price2").ToString = "" Then
                inP2 = ds.Tables("history").Rows(counter)("Price2")
            End If
            If ds.Tables("history").Rows(counter)("number").ToString.Length < 3 Then
                Continue For
            End If
            ' Only the two tod kinds continue; numbers shorter than three digits were already
            ' dropped.
            If ds.Tables("history").Rows(counter)("kind").ToString <> "3 ตัวโต๊ด" And ds.Tables("history").Rows(counter)("kind").ToString <> "3 ตัวโต๊ดตรง" Then
                Continue For
            End If
            If ds.Tables("history").Rows(counter)("number").ToString.Length = 3 Then
                ' A "3 ตัวโต๊ดตรง" row counts only when Youget is "โต๊ดตรง", and then it adds
                ' Price2. With any other Youget it matches neither branch and adds nothing.
                If ds.Tables("history").Rows(counter)("kind").ToString = "3 ตัวโต๊ดตรง" And ds.Tables("history").Rows(counter)("Youget").ToString = "โต๊ดตรง" Then
                    If IsNumeric(number) Then
                        number = SortString(number)
                        Me.L3tod.Items(CInt(number)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(number)).SubItems(1).Text) + inP2
                    End If
                Else
                    If ds.Tables("history").Rows(counter)("kind").ToString = "3 ตัวโต๊ด" Then
                        If IsNumeric(number) Then
                            number = SortString(number)
                            Me.L3tod.Items(CInt(number)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(number)).SubItems(1).Text) + inP1
                        End If
                    End If
                End If
            Else
                ' For numbers longer than three digits, the nested loops pick three different
                ' positions i, ii and iiii in every order. They read the digits at those positions
                ' and sort them ascending, so each combination has a single form.
                If IsNumeric(number) Then
                    Dim ArrList As New ArrayList
                    Dim num = number
                    For i = 0 To num.Length - 1
                        Dim st = ""
                        For ii = 0 To num.Length - 1
                            ' st holds the position already chosen, and chk rejects ii when it
                            ' equals i; chk2 below does the same for iiii against both earlier
                            ' positions.
                            st = CStr(i)
                            Dim chk As Boolean = False
                            For iii = 0 To st.Length - 1
                                If st(iii) = ii.ToString Then
                                    chk = True
                                End If
                            Next
                            If chk Then
                                Continue For
                            Else
                                For iiii = 0 To num.Length - 1
                                    st = CStr(i) & CStr(ii)
                                    Dim chk2 As Boolean = False
                                    For j = 0 To st.Length - 1
                                        If st(j) = iiii.ToString Then
                                            chk2 = True
                                        End If
                                    Next
                                    If chk2 Then
                                        Continue For
                                    Else
                                        st &= iiii
                                        ' st holds three position digits, and this replaces them
                                        ' with the digits of num at those positions. For example,
                                        ' positions "021" of "1234" give "132", which is sorted to
                                        ' "123".
                                        st = num(CInt(st(0).ToString)) & num(CInt(st(1).ToString)) & num(CInt(st(2).ToString))
                                        Dim tmp2(2) As String
                                        tmp2(0) = st(0)
                                        tmp2(1) = st(1)
                                        tmp2(2) = st(2)
                                        Array.Sort(tmp2)
                                        st = ""
                                        For Each t In tmp2
                                            st &= t
                                        Next
                                        ' chk3 keeps ArrList free of duplicates, so repeated
                                        ' digits or different orders of the same positions produce
                                        ' only one entry.
                                        Dim chk3 As Boolean = False
                                        For iii = 0 To ArrList.Count - 1
                                            If ArrList(iii) = st Then
                                                chk3 = True
                                            End If
                                        Next
                                        If Not chk3 Then
                                            ArrList.Add(st)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next

                    ' Price1 is divided evenly by the number of combinations and converted to a
                    ' whole amount by Convert.ToInt32. For example, "1234" gives 123, 124, 134 and
                    ' 234, so a Price1 of 100 adds 25 to each. "1123" gives 112, 113 and 123, so
                    ' 100 adds 33 to each.
                    For k = 0 To ArrList.Count - 1
                        Dim ss As String = ArrList(k)
                        Me.L3tod.Items(CInt(ss)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(ss)).SubItems(1).Text) + CInt(System.Convert.ToInt32(inP1 / ArrList.Count))
                    Next
                End If
            End If
        Next
    End Sub
End Class
