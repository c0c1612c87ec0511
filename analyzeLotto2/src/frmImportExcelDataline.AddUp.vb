' Parses one typed entry made of digits, a '-', an amount, and an optional 'x' that comes either
' right after the digits or before a second amount, then passes each resulting number and amount
' to Add_NUMBER. An 'x' after the digits turns one to three digits into every two- or three-digit
' number built from them, all at the first amount. An 'x' after the amount adds a second amount,
' which goes to the reversed two-digit number, or to the same three-digit number under the other
' string argument.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns "" when the entry is accepted. Any other return is a message to show, and every such
    ''' return comes before the first Add_NUMBER call, so a rejected entry adds nothing.
    ''' </summary>
    Public Function Add_UP(ByVal text As String) As String
        If text = "" Then
            Return "ข้อมูลไม่ถูกต้อง !!!"
        End If
        Dim num As String = ""
        Dim tl As String = ""
        Dim tr As String = ""
        Dim istote As Boolean = False

        ' Collects the characters before the first '-' or 'x'. Meeting 'x' first marks the entry
        ' for expansion, so "12x-100" gives num "12" with istote set.
        For i As Integer = 0 To text.Length - 1
            If text(i) <> "-" Then
                If text(i) = "x" Then
                    istote = True
                    Exit For
                Else
                    If i = 0 Then
                        num = text(i)
                    Else
                        num &= text(i)
                    End If
                End If
            Else
                Exit For
            End If
        Next
        ' An empty num, as from an entry starting with '-', fails IsNumeric. The Like pattern also
        ' rejects signs, spaces and decimal points that IsNumeric would accept.
        If IsNumeric(num) = False OrElse num Like "*[!0-9]*" Then
            Return "ข้อมูลด้านหน้าเครื่องหมาย '-' ไม่ถูกต้อง !!!"
        End If
        If num.Length > 10 Then
            Return "เพิ่มได้ครั้งละไม่เกิน 10 ตัว"
        End If

        If text.IndexOf("-") = -1 Then
            Return "ไม่พบข้อมูลด้านหลังเครื่องหมาย '-'"
        End If

        ' Reads the amount after the first '-' up to the next 'x', so "12-100x50" gives tl "100".
        ' The i = 0 branch can't be reached here because i starts after the '-'.
        For i As Integer = text.IndexOf("-") + 1 To text.Length - 1
            If text(i) <> "x" Then
                If i = 0 Then
                    tl = text(i)
                Else
                    tl &= text(i)
                End If
            Else
                Exit For
            End If
        Next
        ' An empty amount, as in "12-" or "12-x50", fails here.
        If IsNumeric(tl) = False Then
            Return "ระบุเฉพาะตัวเลขเท่านั้น"
        End If
        ' Round-trips through Decimal, so "0100" is stored back as "100".
        tl = CDec(tl)

        ' Only an 'x' after the last '-' starts a second amount. The expansion 'x' in "12x-100"
        ' sits before the '-' and is ignored here.
        If text.LastIndexOf("x") <> -1 And text.LastIndexOf("x") > text.LastIndexOf("-") Then
            For i As Integer = text.LastIndexOf("x") + 1 To text.Length - 1
                If text(i) <> "x" Then
                    If i = 0 Then
                        tr = text(i)
                    Else
                        tr &= text(i)
                    End If
                Else
                    Exit For
                End If
            Next
            ' A trailing 'x' with nothing after it sets tr to "x", so the numeric check below
            ' rejects it.
            If text.LastIndexOf("x") + 1 = text.Length Then
                tr = "x"
            End If
        End If

        If tr <> "" Then
            If IsNumeric(tr) = False Then
                Return "ข้อมูลด้านหลังเครื่องหมาย 'x' ไม่ถูกต้อง !!!"
            Else
                tr = CDec(tr)
            End If
        End If


        Dim array_num As New ArrayList
        If istote = True Then

            ' One digit gives the 19 two-digit numbers containing it: "5" gives 50 to 59, then 05,
            ' 15, 25, 35, 45, 65, 75, 85 and 95, skipping a second 55.
            If num.Length = 1 Then
                array_num.Add(num(0) & "0")
                array_num.Add(num(0) & "1")
                array_num.Add(num(0) & "2")
                array_num.Add(num(0) & "3")
                array_num.Add(num(0) & "4")
                array_num.Add(num(0) & "5")
                array_num.Add(num(0) & "6")
                array_num.Add(num(0) & "7")
                array_num.Add(num(0) & "8")
                array_num.Add(num(0) & "9")
                If num(0) <> "0" Then
                    array_num.Add("0" & num(0))
                End If
                If num(0) <> "1" Then
                    array_num.Add("1" & num(0))
                End If
                If num(0) <> "2" Then
                    array_num.Add("2" & num(0))
                End If
                If num(0) <> "3" Then
                    array_num.Add("3" & num(0))
                End If
                If num(0) <> "4" Then
                    array_num.Add("4" & num(0))
                End If
                If num(0) <> "5" Then
                    array_num.Add("5" & num(0))
                End If
                If num(0) <> "6" Then
                    array_num.Add("6" & num(0))
                End If
                If num(0) <> "7" Then
                    array_num.Add("7" & num(0))
                End If
                If num(0) <> "8" Then
                    array_num.Add("8" & num(0))
                End If
                If num(0) <> "9" Then
                    array_num.Add("9" & num(0))
                End If
            End If
            ' "12" gives 12 and 21, while "11" gives 11 once.
            If num.Length = 2 Then
                array_num.Add(num)
                If num(0) <> num(1) Then
                    array_num.Add(num(1) & num(0))
                End If
            End If
            If num.Length = 3 Then
                Dim arr As String = num
                Dim flg As Boolean = False
                Dim a1 As String = num(0)
                Dim a2 As String = num(1)
                Dim a3 As String = num(2)

                If a1 = a2 Or a1 = a3 Or a2 = a3 Then
                    flg = True
                End If
                ' strn puts the lone digit first, so the three adds give every distinct order:
                ' "121" gives 211, 121 and 112, while "111" gives 111 once.
                If flg = True Then
                    Dim strn As String = ""
                    If a1 = a2 Then
                        strn = a3 & a1 & a1
                    ElseIf a1 = a3 Then
                        strn = a2 & a1 & a1
                    ElseIf a2 = a3 Then
                        strn = a1 & a2 & a2
                    End If
                    array_num.Add(strn(0) & strn(1) & strn(2))
                    If strn(0) <> strn(1) Then
                        array_num.Add(strn(1) & strn(0) & strn(2))
                        array_num.Add(strn(2) & strn(1) & strn(0))
                    End If
                Else
                    array_num.Add(a1 & a2 & a3)
                    array_num.Add(a1 & a3 & a2)
                    array_num.Add(a2 & a1 & a3)
                    array_num.Add(a2 & a3 & a1)
                    array_num.Add(a3 & a1 & a2)
                    array_num.Add(a3 & a2 & a1)
                End If
            End If
            ' More than three digits with an expansion 'x' is rejected here, still before anything
            ' is added.
            If num.Length > 3 Then
                Return "ไม่สามารถใส่เกิน 3 ตัวได้"
            End If
        End If

        If istote = True Then
            ' Expansion and a second amount can't be combined in one entry.
            If tr <> "" Then
                Return "ไม่สามารถใส่ x หลังตัวท้ายได้"
            End If
            ' Each expanded number is added with the same amount and the same string argument.
            For j As Integer = 0 To array_num.Count - 1
                Add_NUMBER(array_num(j), tl, "UNREADABLE_1")
            Next
        Else
            ' Without expansion, a second amount needs two or three digits, while a plain entry of
            ' up to 10 digits is added as one number.
            If tr <> "" And num.Length = 1 Then
                Return "ไม่สามารถใส่ x หลังเลข 1 ตัวได้"
            End If
            If tr <> "" And num.Length > 3 Then
                Return "ไม่สามารถใส่ x หลังเกิน 3 ตัวได้"
            End If
            Add_NUMBER(num, tl, "UNREADABLE_1")
            ' For two digits the second amount goes to the reversed number, so "12-100x50" adds 12
            ' at 100 and 21 at 50.
            If tr <> "" And num.Length = 2 Then
                Add_NUMBER(num(1) & num(0), tr, "UNREADABLE_1")
            End If
            ' For three digits the same number is added again with the second amount and the other
            ' string argument, so "123-100x50" adds 123 at 100 and 123 at 50.
            If tr <> "" And num.Length = 3 Then
                Add_NUMBER(num, tr, "UNREADABLE_2")
            End If
        End If

        Return ""
    End Function
End Class
