' Four routines that total bet amounts per number for one form. Each one walks the rows of table 0
' in data_local, picks rows by the length of "No" and by the "Status" and "Kind" columns, and adds
' "amt_b" or "amt_s" to a shared collection keyed by number: arr3down, arr2tod, arr3tod or
' arrrunUp. Each routine sets its matching ok flag (ok3down, ok2tod, ok3tod, okrunUp) to True only
' after its loop has finished. The routines read data_local but do not change it, and none of them
' calls another.
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Drawing.Printing
Imports System.Threading
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Thread ตรวจเลข 3 ตัวล่าง นอกใน - หลัง - หน้า"

    ''' <summary>
    ''' Totals three-digit numbers into arr3down. It uses "amt_b" for the number itself and "amt_s"
    ''' either for the number's other digit orders or for the number alone, depending on "Kind".
    ''' </summary>
    Public Sub thLoad3Down()
        Dim dts As DataSet
        Dim i As Integer
        dts = data_local
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Dim No As String = dts.Tables(0).Rows(i)("No")
            Dim sNo As String = ""
            Dim amt_b As Decimal = 0.0
            Dim amt_s As Decimal = 0.0

            ' A DBNull or empty cell gives "" from ToString, so a missing amount stays 0 and the
            ' cell is never converted.
            If dts.Tables(0).Rows(i)("amt_b").ToString <> "" Then
                amt_b = dts.Tables(0).Rows(i)("amt_b")
            End If
            If dts.Tables(0).Rows(i)("amt_s").ToString <> "" Then
                amt_s = dts.Tables(0).Rows(i)("amt_s")
            End If

            ' Only three-character numbers go on to the work branch, and only when "Status" is
            ' "ยกเลิก" or "Kind" is "สลับ". Every other row falls into the empty branches and adds
            ' nothing.
            If dts.Tables(0).Rows(i)("No").ToString.Length <> 3 Then
            ElseIf dts.Tables(0).Rows(i)("Status").ToString <> "ยกเลิก" AndAlso dts.Tables(0).Rows(i)("Kind").ToString <> "สลับ" Then

            Else
                ' `And` does not short-circuit, so "Kind" is read even when "No" is not numeric.
                If IsNumeric(dts.Tables(0).Rows(i)("No")) And dts.Tables(0).Rows(i)("Kind").ToString <> "สลับ" Then
                    arr3down(No) = CDec(arr3down(No)) + amt_b
                End If

                If dts.Tables(0).Rows(i)("Kind").ToString = "โต๊ด" And amt_s <> 0 Then
                    'Tod3Head
                    Dim CountNo As Decimal = 0
                    Dim same As Boolean = False
                    Dim n1 As String = No(0)
                    Dim n2 As String = No(1)
                    Dim n3 As String = No(2)
                    ' If any two digits match, there are only three distinct orders. This also
                    ' covers all three digits matching.
                    If n1 = n2 Or n1 = n3 Or n2 = n3 Then
                        same = True
                    End If

                    Dim ar_tod As New ArrayList
                    If same = True Then 'เลข 3 ตัว สองตัวตัวเหมือนกัน
                        Dim mine As String = ""
                        ' The odd digit goes first and the pair after it. For "001", mine is
                        ' "100", and the three adds below give "100", "010" and "001". For "101",
                        ' mine is "011", which gives "011", "101" and "110".
                        If n1 = n2 Then '001
                            mine = n3 & n1 & n1
                        ElseIf n1 = n3 Then '101
                            mine = n2 & n1 & n1
                        ElseIf n2 = n3 Then '110
                            mine = n1 & n2 & n2
                        End If
                        ar_tod.Add(mine(0) & mine(1) & mine(2))
                        ar_tod.Add(mine(1) & mine(0) & mine(2))
                        ar_tod.Add(mine(2) & mine(1) & mine(0))
                    Else
                        ar_tod.Add(n1 & n2 & n3)
                        ar_tod.Add(n1 & n3 & n2)
                        ar_tod.Add(n2 & n1 & n3)
                        ar_tod.Add(n2 & n3 & n1)
                        ar_tod.Add(n3 & n1 & n2)
                        ar_tod.Add(n3 & n2 & n1)
                    End If

                    ' Every order except "No" itself gets "amt_s". For "123", the other five
                    ' orders each get the amount. For "111", all three entries equal "No", so
                    ' nothing is added.
                    For k As Integer = 0 To ar_tod.Count - 1
                        If ar_tod(k) = No Then
                            'ไม่ทำ
                        Else
                            arr3down(ar_tod(k)) = CDec(arr3down(ar_tod(k))) + amt_s
                        End If
                    Next
                End If

                ' For "สลับ" rows, "amt_s" goes to the number as written, not to its other orders.
                If dts.Tables(0).Rows(i)("Kind").ToString = "สลับ" And amt_s <> 0 Then
                    arr3down(No) = CDec(arr3down(No)) + amt_s
                End If
            End If
        Next

        ok3down = True
    End Sub
#End Region

#Region "Thread ตรวจเลข 2 ตัวล่าง สลับ หน้า หลัง"
    ''' <summary>
    ''' Totals two-digit "โต๊ด" rows into arr2tod, using the key SortString(No) rather than the raw
    ''' number, and adds "amt_b".
    ''' </summary>
    Public Sub thLoad2Tod()
        Dim dts As DataSet
        Dim i As Integer
        dts = data_local
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Dim No As String = dts.Tables(0).Rows(i)("No")
            Dim sNo As String = ""
            Dim amt_b As Decimal = 0.0
            Dim amt_s As Decimal = 0.0

            If dts.Tables(0).Rows(i)("amt_b").ToString <> "" Then
                amt_b = dts.Tables(0).Rows(i)("amt_b")
            End If
            If dts.Tables(0).Rows(i)("amt_s").ToString <> "" Then
                amt_s = dts.Tables(0).Rows(i)("amt_s")
            End If

            If dts.Tables(0).Rows(i)("No").ToString.Length <> 2 Then
            ElseIf dts.Tables(0).Rows(i)("Status").ToString <> "โต๊ด" Then

            ElseIf IsNumeric(No) Then
                '----- โต๊ด -----------------------------
                No = SortString(No)
                arr2tod(No) = CDec(arr2tod(No)) + amt_b
                '------- end โต๊ด ---------------------------
            End If
        Next

        ok2tod = True
    End Sub
#End Region

#Region "Thread ตรวจเลข 3 ตัวท้าย โต๊ด"
    ''' <summary>
    ''' Totals into arr3tod under SortString keys. A row needs at least three characters and a
    ''' "Status" of "โต๊ด" or "x".
    ''' </summary>
    Public Sub thLoad3Tod()
        Dim dts As DataSet
        Dim i As Integer
        dts = data_local
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Dim No As String = dts.Tables(0).Rows(i)("No")
            Dim sNo As String = ""
            Dim amt_b As Decimal = 0.0
            Dim amt_s As Decimal = 0.0

            If dts.Tables(0).Rows(i)("amt_b").ToString <> "" Then
                amt_b = dts.Tables(0).Rows(i)("amt_b")
            End If
            If dts.Tables(0).Rows(i)("amt_s").ToString <> "" Then
                amt_s = dts.Tables(0).Rows(i)("amt_s")
            End If

            If dts.Tables(0).Rows(i)("No").ToString.Length < 3 Then

            ElseIf dts.Tables(0).Rows(i)("Status").ToString <> "โต๊ด" And dts.Tables(0).Rows(i)("Status").ToString <> "x" Then

            ElseIf dts.Tables(0).Rows(i)("No").ToString.Length = 3 Then
                ' A three-digit "x" row of "Kind" "แบบฟรี" adds "amt_s". A three-digit "โต๊ด" row
                ' adds "amt_b". Any other three-digit row adds nothing.
                If dts.Tables(0).Rows(i)("Status").ToString = "x" And dts.Tables(0).Rows(i)("Kind").ToString = "แบบฟรี" Then
                    If IsNumeric(No) Then
                        No = SortString(No)
                        arr3tod(No) = CDec(arr3tod(No)) + amt_s
                    End If
                ElseIf dts.Tables(0).Rows(i)("Status").ToString = "โต๊ด" Then
                    If IsNumeric(No) Then
                        No = SortString(No)
                        arr3tod(No) = CDec(arr3tod(No)) + amt_b
                    End If
                End If

            ElseIf IsNumeric(No) Then

                'โต๊ด
                Dim ar_all As New ArrayList

                'เขียนใหม่
                Dim No2 As String = No
                ' For longer numbers, j, k and m run over every choice of three different
                ' positions. The digits at those positions are sorted and kept once. For "1234",
                ' ar_all becomes 123, 124, 134 and 234. For "1123", it becomes 112, 113 and 123.
                For j As Integer = 0 To No2.Length - 1
                    Dim p As String = ""
                    For k As Integer = 0 To No2.Length - 1
                        ' CN is j as text, so `same` is True only when k is the same position as
                        ' j.
                        Dim CN As String = j
                        Dim same As Boolean = False
                        For c As Integer = 0 To CN.Length - 1
                            If CN(c) = k.ToString Then
                                same = True
                            End If
                        Next

                        If same = True Then
                            'ไม่ต้องทำ

                        Else
                            For m As Integer = 0 To No2.Length - 1
                                p = j & k
                                'ตรวจสอบเพื่อไม่ให้ซ้ำกับเลข d
                                Dim same2 As Boolean = False
                                For d As Integer = 0 To p.Length - 1
                                    If p(d) = m.ToString Then
                                        same2 = True
                                    End If
                                Next
                                If same2 = True Then
                                    'ไม่ต้องทำ
                                Else
                                    p = p & m
                                    ' p holds three position indexes as text. Each index is
                                    ' converted back to an integer to pick a character from No2.
                                    p = No2(p(0).ToString) & No2(p(1).ToString) & No2(p(2).ToString)
                                    Dim arc(2) As String
                                    arc(0) = p(0)
                                    arc(1) = p(1)
                                    arc(2) = p(2)
                                    ' Sorting the three characters makes every order of the same
                                    ' digits produce one string. The check below then skips any
                                    ' string that is already in ar_all.
                                    Array.Sort(arc)
                                    p = ""
                                    For Each valu As String In arc
                                        p = p & valu
                                    Next

                                    Dim check2 As Boolean = False
                                    For d As Integer = 0 To ar_all.Count - 1
                                        If ar_all(d) = p Then
                                            check2 = True
                                        End If
                                    Next
                                    If check2 = False Then
                                        ar_all.Add(p)
                                    End If
                                End If
                            Next

                        End If
                    Next
                Next

                For k As Integer = 0 To ar_all.Count - 1
                    Dim TodNo As String = ar_all(k)
                    ' "amt_b" is split evenly across the combinations, and CInt rounds each share.
                    ' With 100 over 3 combinations, each gets 33. With 10 over 4, 2.5 rounds to
                    ' even, so each gets 2.
                    arr3tod(TodNo) = CDec(arr3tod(TodNo)) + CInt(amt_b / ar_all.Count)
                Next
                'end โต๊ด
            End If
        Next

        ok3tod = True
    End Sub
#End Region

#Region "Thread ตรวจเรทน่าสนใจ Run Up"
    ''' <summary>
    ''' Totals single-digit rows with "Status" "x" into arrrunUp, keyed by the digit, and adds
    ''' "amt_b". "amt_s" is not read here.
    ''' </summary>
    Public Sub thLoadRunUp()
        Dim dts As DataSet
        Dim i As Integer
        dts = data_local
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Dim No As String = dts.Tables(0).Rows(i)("No")
            Dim sNo As String = ""
            Dim amt_b As Decimal = 0.0
            Dim amt_s As Decimal = 0.0
            If dts.Tables(0).Rows(i)("amt_b").ToString <> "" Then
                amt_b = dts.Tables(0).Rows(i)("amt_b")
            End If

            If dts.Tables(0).Rows(i)("No").ToString.Length <> 1 Then

            ElseIf dts.Tables(0).Rows(i)("Status").ToString <> "x" Then

            ElseIf IsNumeric(No) Then
                arrrunUp(No) = CDec(arrrunUp(No)) + amt_b
            End If
        Next
        ' Set only after every row has been added, matching the other three routines.
        okrunUp = True
    End Sub
#End Region
End Class
