' Two parsers turn a typed bet such as "12+50" or "12+50-30" into calls to Add_NUMBER. Each splits
' the text into a leading number (up to the first "+" or "-"), an amount (after the first "+" up
' to the next "-") and an optional second amount (after a last "-" that follows the last "+"). On
' the first failed check it returns a Thai message, and on success it returns an empty string.
' Add_DOWN can expand the number into reversed or permuted forms under "ล่าง", while Add_TOD
' passes one 2–5 digit number under "โต๊ดชุด". Every check runs before the first Add_NUMBER call,
' so an early return passes nothing on.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns an empty string when the entry is accepted, otherwise a Thai message; a rejected
    ''' entry records no bet.
    ''' </summary>
    Public Function Add_DOWN(ByVal text As String) As String

        If text = "" Then
            Return ("ไม่มีข้อมูล")
        End If

        Dim str1, str2, str3 As String
        str1 = "" : str2 = "" : str3 = ""
        ' a becomes True when a "-" comes before any "+", as in "12-+50"; that form selects the
        ' expanded handling further down.
        Dim a As Boolean = False
        ' Collects characters up to the first "+" or "-" into str1, so "123+50" gives "123".
        For i As Integer = 0 To text.Length - 1
            If text(i) <> "+" Then
                If text(i) = "-" Then
                    a = True
                    Exit For
                Else
                    If i = 0 Then
                        str1 = text(i)
                    Else
                        str1 = str1 + text(i)
                    End If
                End If
            Else
                Exit For
            End If
        Next

        ' IsNumeric alone accepts text like "1.5" or " 12", so the Like pattern also rejects any
        ' character outside 0-9; an empty str1 fails IsNumeric.
        If (Not IsNumeric(str1)) OrElse (str1 Like "*[!0-9]*") Then
            Return ("หมายเลขล่างเป็นเลข 3 ตัวเท่านั้น")
        End If
        If (str1.Length > 3) Then
            Return ("รูปแบบไม่เหมือนกับ xxx+xx ")
        End If
        ' This runs after the str1 checks, so "123" with no "+" reaches this message rather than a
        ' digit error.
        If (text.IndexOf("+") = -1) Then
            Return ("รูปแบบไม่เหมือนกับ xxx+xx ")
        End If

        ' str2 runs from just after the first "+" to the next "-" or the end, so "12+50-30" gives
        ' "50".
        For i As Integer = text.IndexOf("+") + 1 To text.Length - 1
            If (text(i) <> "-") Then
                If i = 0 Then
                    str2 = text(i)
                Else
                    str2 = str2 + text(i)
                End If
            Else
                Exit For
            End If
        Next

        If (Not IsNumeric(str2)) Then
            Return ("หมายเลขบนเป็นเลข 2 ตัวเท่านั้น")
        Else
            ' Converting through Decimal and back to String normalises the amount, e.g. "050"
            ' becomes "50".
            str2 = CDec(str2)
        End If


        ' Only a "-" after the last "+" starts a second amount; in "12-+50" the "-" comes before
        ' "+", so str3 stays empty.
        If (text.LastIndexOf("-") <> -1) And (text.LastIndexOf("-") > text.LastIndexOf("+")) Then
            For i As Integer = text.LastIndexOf("-") + 1 To text.Length - 1
                If (text(i) <> "-") Then
                    If i = 0 Then
                        str3 = text(i)
                    Else
                        str3 = str3 + text(i)
                    End If
                Else
                    Exit For
                End If
            Next

            ' A trailing "-", as in "12+50-", would leave str3 empty and look like no second
            ' amount, so a non-numeric marker is stored and the IsNumeric check below rejects it.
            If (text.LastIndexOf("-") + 1) = text.Length Then
                str3 = "ไม่มีเลข"
            End If

        End If


        ' An empty str3 means no second amount was given, so validation is skipped.
        If str3 <> "" Then
            If (Not IsNumeric(str3)) Then
                Return ("หมายเลขสรุปเป็นเลข 1 ตัวเท่านั้น")
            Else
                str3 = CDec(str3)
            End If

        End If

        Dim i_type As ArrayList = New ArrayList()

        If a = True Then

            ' A single digit is paired with each of nine symbols on both sides, giving 18 entries
            ' such as "5+" and "+5"; str1 holds only digits, so each guard below lets its entry
            ' through.
            If str1.Length = 1 Then
                i_type.Add(CStr(str1(0)) + "+")
                i_type.Add(CStr(str1(0)) + "-")
                i_type.Add(CStr(str1(0)) + "x")
                i_type.Add(CStr(str1(0)) + "/")
                i_type.Add(CStr(str1(0)) + "*")
                i_type.Add(CStr(str1(0)) + "(")
                i_type.Add(CStr(str1(0)) + "<")
                i_type.Add(CStr(str1(0)) + ">")
                i_type.Add(CStr(str1(0)) + "@")

                If (Not str1(0) = "+") Then
                    i_type.Add("+" + CStr(str1(0)))
                End If
                If (Not str1(0) = "-") Then
                    i_type.Add("-" + CStr(str1(0)))
                End If
                If (Not str1(0) = "x") Then
                    i_type.Add("x" + CStr(str1(0)))
                End If
                If (Not str1(0) = "/") Then
                    i_type.Add("/" + CStr(str1(0)))
                End If

                If (Not str1(0) = "*") Then
                    i_type.Add("*" + CStr(str1(0)))
                End If


                If (Not str1(0) = "(") Then
                    i_type.Add("(" + CStr(str1(0)))
                End If

                If (Not str1(0) = "<") Then
                    i_type.Add("<" + CStr(str1(0)))
                End If

                If (Not str1(0) = ">") Then
                    i_type.Add(">" + CStr(str1(0)))
                End If

                If (Not str1(0) = "@") Then
                    i_type.Add("@" + CStr(str1(0)))
                End If

            End If

            ' Two digits give the number and its reverse, e.g. "12" gives 12 and 21, while "11"
            ' gives 11 once.
            If str1.Length = 2 Then
                i_type.Add(CStr(str1))
                If str1(0) <> str1(1) Then
                    i_type.Add(CStr(str1(1)) + CStr(str1(0)))
                End If
            End If
            ' Three digits give every ordering, so six for "123", three when a digit repeats and
            ' one for "111".
            If str1.Length = 3 Then
                Dim a_str1 As String = CStr(str1)

                Dim a1 As String = CStr(a_str1(0))
                Dim b1 As String = CStr(a_str1(1))
                Dim c1_1 As String = CStr(a_str1(2))
                Dim t As Boolean = False
                If (a1 = b1) Or (a1 = c1_1) Or (b1 = c1_1) Then
                    t = True
                End If

                ' With a repeated digit, the lone digit is put first and the pair after it. "112"
                ' becomes "211", and the swaps then add "121" and "112". For "111" the first two
                ' characters match, so only "111" is added.
                If t = True Then
                    Dim c_array As String = ""
                    If a1 = b1 Then
                        c_array = c1_1 + a1 + a1
                    ElseIf (a1 = c1_1) Then
                        c_array = b1 + a1 + a1
                    ElseIf b1 = c1_1 Then
                        c_array = a1 + b1 + b1
                    End If
                    i_type.Add(CStr(c_array(0)) + CStr(c_array(1)) + CStr(c_array(2)))
                    If c_array(0) <> c_array(1) Then
                        i_type.Add(CStr(c_array(1)) + CStr(c_array(0)) + CStr(c_array(2)))
                        i_type.Add(CStr(c_array(2)) + CStr(c_array(1)) + CStr(c_array(0)))
                    End If

                Else
                    ' With three distinct digits, all six orderings are added, e.g. "123" through
                    ' "321".
                    i_type.Add(a1 + b1 + c1_1)
                    i_type.Add(a1 + c1_1 + b1)
                    i_type.Add(b1 + a1 + c1_1)
                    i_type.Add(b1 + c1_1 + a1)
                    i_type.Add(c1_1 + a1 + b1)
                    i_type.Add(c1_1 + b1 + a1)
                End If

            End If

        End If

        If a = True Then ' case ล่าง

            ' In the expanded form a second amount is refused, and every expanded number is passed
            ' with the same amount str2.
            If (str3 <> "") Then
                Return ("กรณีหมายเลขเป็นประเภท !!! ถ้าระบุล่าง จะไม่สามารถระบุสรุปได้")
            End If
            For i As Integer = 0 To i_type.Count - 1
                Add_NUMBER(CStr(i_type(i)), str2, "ล่าง")
            Next


        Else
            ' Without the leading "-", a second amount is allowed only for a two-digit number;
            ' one- and three-digit numbers with one are refused here.
            If (str3 <> "") And (str1.Length = 1) Then
                Return ("กรณีหมายเลขเลข 1 ตัว  จะต้องเป็นประเภท !!! ถ้าระบุสรุป ต้องระบุเป็นล่างด้วย")
            End If
            If (str3 <> "") And (str1.Length = 3) Then
                Return ("กรณีหมายเลข 3 ตัว จะต้องมีเพียง ล่าง แม่ หรือ บน  เท่านั้น และไม่สามารถบอกสรุปได้ ")
            End If
            Add_NUMBER(str1, str2, "ล่าง")

            ' For two digits the second amount goes to the reversed number, so "12+50-30" passes
            ' 12 with 50 and then 21 with 30.
            If (str3 <> "") And (str1.Length = 2) Then
                Add_NUMBER(CStr(str1(1)) + CStr(str1(0)), str3, "ล่าง")
            End If


        End If

        Return ("")


    End Function

    ''' <summary>
    ''' Uses the same three-part split as Add_DOWN but accepts only a plain 2–5 digit number with
    ''' one amount, passing it unexpanded under "โต๊ดชุด".
    ''' </summary>
    Public Function Add_TOD(ByVal text As String) As String

        If text = "" Then
            Return ("ไม่มีข้อมูล")
        End If

        Dim str1, str2, str3 As String
        str1 = "" : str2 = "" : str3 = ""
        Dim a As Boolean = False
        For i As Integer = 0 To text.Length - 1
            If text(i) <> "+" Then
                If text(i) = "-" Then
                    a = True
                    Exit For
                Else
                    If i = 0 Then
                        str1 = text(i)
                    Else
                        str1 = str1 + text(i)
                    End If
                End If
            Else
                Exit For
            End If
        Next

        ' As in Add_DOWN, the Like pattern rejects decimals, signs and spaces that IsNumeric would
        ' let through.
        If (Not IsNumeric(str1)) OrElse (str1 Like "*[!0-9]*") Then
            Return ("หมายเลขล่างเป็นเลข 2-5 ตัวเท่านั้น")
        End If

        If (str1.Length > 5) Then
            Return ("หมายเลขล่าง ต้องเป็นตัวเลขไม่เกิน 5 ตัว")
        End If

        If (str1.Length < 2) Then
            Return ("หมายเลขล่าง ต้องเป็นตัวเลขตั้งแต่ 2 ตัวขึ้นไป")
        End If

        If (text.IndexOf("+") = -1) Then
            Return ("รูปแบบไม่เหมือนกับ xxx+xx ")
        End If

        ' The amount is read the same way as in Add_DOWN, from after the first "+" up to the next
        ' "-".
        For i As Integer = text.IndexOf("+") + 1 To text.Length - 1
            If (text(i) <> "-") Then
                If i = 0 Then
                    str2 = text(i)
                Else
                    str2 = str2 + text(i)
                End If
            Else
                Exit For
            End If
        Next

        If (Not IsNumeric(str2)) Then
            Return ("หมายเลขบนเป็นเลข 2 ตัวเท่านั้น")
        Else
            str2 = CDec(str2)
        End If


        If (text.LastIndexOf("-") <> -1) And (text.LastIndexOf("-") > text.LastIndexOf("+")) Then
            For i As Integer = text.LastIndexOf("-") + 1 To text.Length - 1
                If (text(i) <> "-") Then
                    If i = 0 Then
                        str3 = text(i)
                    Else
                        str3 = str3 + text(i)
                    End If
                Else
                    Exit For
                End If
            Next

            ' A trailing "-" gets the same non-numeric marker, so "12+50-" fails the IsNumeric
            ' check below.
            If (text.LastIndexOf("-") + 1) = text.Length Then
                str3 = "ไม่มีเลข"
            End If

        End If


        If str3 <> "" Then
            If (Not IsNumeric(str3)) Then
                Return ("หมายเลขสรุปเป็นเลข 1 ตัวเท่านั้น")
            Else
                str3 = CDec(str3)
            End If

        End If


        ' Any second amount is refused here, even a numeric one, so "12+50-30" returns this
        ' message.
        If str3 <> "" Then
            Return ("ไม่ระบุหมายเลขสรุป เพราะภายในระบบจะคลุมทุกตัว")
        End If

        ' This is checked after str3, so "12-+50" reaches this message, and the leading-"-" form
        ' never reaches Add_NUMBER.
        If a = True Then
            Return ("กรณีเก็บทั้งชุดไม่สามารถขึ้นประเภท 3 ตัว,2 ตัว บนประเภท โต๊ด และประเภท ล่างได้")
        Else
            Add_NUMBER(str1, str2, "โต๊ดชุด")
        End If

        Return ("")


    End Function

End Class
