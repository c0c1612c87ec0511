' Turns delimited text entries into ListView1 rows and totals them. chk_บนโต๊ดล่าง parses one
' entry and checks that its first field is a number of at most three digits and that the other
' fields are numeric. It then appends a row with that number in column 0 and amounts in columns 1
' to 3, placed by field count and digit count. SumAll reads columns 1 to 3 of every row not
' coloured red and writes the caller's counts and the decimal total to three labels. Add_Arr
' splits comma-separated names off the front of an entry and passes each name, joined to the
' shared remainder, to Add_UP, Add_DOWN or Add_TOD, chosen by the type string.
Imports DevComponents
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Excel
Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' CountOK and CountErr are only displayed, so the caller must count them. Only amount columns
    ''' 1 to 3 are totalled, and column 4 is ignored.
    ''' </summary>
    Sub SumAll(ByVal CountOK As Integer, ByVal CountErr As Integer)
        Dim Sum As Decimal = 0

        For i As Integer = 0 To ListView1.Items.Count - 1
            ' The empty Then branch is what skips red rows, so colouring a row red removes its
            ' amounts from the total.
            If ListView1.Items(i).ForeColor = Color.Red Then
            Else
                ' Empty cells are skipped because CDec cannot convert an empty string; a
                ' non-empty, non-numeric cell would still throw.
                If ListView1.Items(i).SubItems(1).Text <> "" Then
                    ' Sum is Decimal, so the running total keeps fractional stakes. For
                    ' example, 10 + 2.5 stores 12.5.
                    Sum += CDec(ListView1.Items(i).SubItems(1).Text)
                End If

                If ListView1.Items(i).SubItems(2).Text <> "" Then
                    Sum += CDec(ListView1.Items(i).SubItems(2).Text)
                End If

                If ListView1.Items(i).SubItems(3).Text <> "" Then
                    Sum += CDec(ListView1.Items(i).SubItems(3).Text)
                End If
            End If
        Next

        ' The labels read as total items, incomplete entries and the sum in baht.
        Label3.Text = "ทั้งหมด " & CountOK & " รายการ"
        Label7.Text = "ข้อมูลไม่สมบูรณ์ " & CountErr & " รายการ"
        Label6.Text = "ยอดรวม " & Sum & " บาท"
    End Sub

    ''' <summary>
    ''' Returns Nothing after adding a row, or a Thai message for the first failed check. A caller
    ''' comparing with "" treats Nothing as equal to it.
    ''' </summary>
    Function chk_บนโต๊ดล่าง(text As String) As String
        Dim Pattern As Object = "บน"


        Dim ผล As String
        Dim list1(), คน1, คน2, คน3, ต, บ, รูด As String
        ' A ",," marker switches the entry to the "|" delimited form. For example, "12|5,,"
        ' becomes "12|5" with Pattern set to ล่าง.
        If text.IndexOf(",,") <> -1 Then
            text = text.Replace(",,", "")
            text = text.Replace(",,,", "")
            Pattern = "ล่าง"

        End If

        If Pattern = "ล่าง" Then
            list1 = text.Split("|")
        Else
            list1 = text.Split("*")
        End If

        ' Entries with fewer than two or more than four fields add no row and return the error
        ' message.
        If list1.Length = 2 Or list1.Length = 3 Or list1.Length = 4 Then
            คน1 = list1(0)

            ' The Like test also rejects text that IsNumeric accepts, such as "1.5" or "-1", so
            ' only plain digits pass.
            If คน1.Length > 3 Then ' จะชื่อหรือ เลข เกิน 3 ตัว
                ผล = "เลขมากกว่า 3 ตัว"
                Return ผล
            ElseIf Not IsNumeric(คน1) OrElse คน1 Like "*[!0-9]*" Then   ' เป็นตัวอักษร
                ผล = "เลขที่ 1 เป็นตัวอักษร"
                Return ผล
            End If

            If list1.Length = 2 Then
                ' In the "|" form, one or two digits put the amount in column 2 and three digits
                ' put it in column 3. For example, "123|20" adds the row 123, "", "", 20, "".
                If Pattern = "ล่าง" Then
                    If คน1.Length = 2 Or คน1.Length = 1 Then
                        คน2 = list1(1)
                        If Not IsNumeric(คน2) Then ' เป็นตัวอักษร

                            ผล = "เลขที่ 4 เป็นตัวอักษร"
                            Return ผล

                        Else
                            ListView1.Items.Add(คน1)
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน2)
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") 'ล่าง
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") 'รูด

                        End If
                    ElseIf คน1.Length = 3 Then
                        คน3 = list1(1)
                        If Not IsNumeric(คน3) Then ' เป็นตัวอักษร

                            ผล = "เลขที่ 3 เป็นตัวอักษร"
                            Return ผล

                        Else
                            ListView1.Items.Add(คน1)
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน3) 'ล่าง
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") 'รูด

                        End If

                    End If

                Else
                    คน2 = list1(1)

                    ' In the "*" form, the amount goes to column 1. For example, "12*10" adds 12,
                    ' 10, "", "", "".
                    If Not IsNumeric(คน2) Then ' เป็นตัวอักษร

                        ผล = "เลขที่ 2 เป็นตัวอักษร"
                        Return ผล

                    Else
                        ListView1.Items.Add(คน1)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน2)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    End If

                End If


            ElseIf list1.Length = 3 Then

                คน2 = list1(1)
                คน3 = list1(2)

                ' With three fields, the second always goes to column 1, and the third goes to
                ' column 2 for numbers of up to two digits or to column 3 for three digits.
                If Not IsNumeric(คน2) Then ' เป็นตัวอักษร
                    ผล = "เลขที่ 2 เป็นตัวอักษร"
                    Return ผล
                ElseIf คน1.Length <= 2 Then
                    If Not IsNumeric(คน3) Then ' เป็นตัวอักษร
                        ผล = "เลขที่ 4 เป็นตัวอักษร"
                        Return ผล
                    Else
                        ListView1.Items.Add(คน1)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน2)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน3)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    End If
                ElseIf คน1.Length = 3 Then
                    If Not IsNumeric(คน3) Then ' เป็นตัวอักษร
                        ผล = "เลขที่ 3 เป็นตัวอักษร"
                        Return ผล
                    Else
                        ListView1.Items.Add(คน1)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน2)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(คน3)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    End If
                End If


            ElseIf list1.Length = 4 Then

                บ = list1(1)
                ต = list1(2)
                รูด = list1(3)

                ' Checks run in field order, so only the first non-numeric field is reported. A
                ' one-digit first field is rejected after the amounts pass.
                If Not IsNumeric(บ) Then ' เป็นตัวอักษร
                    ผล = "เลขที่ 2 เป็นตัวอักษร"
                    Return ผล
                ElseIf Not IsNumeric(ต) Then
                    ผล = "เลขที่ 3 เป็นตัวอักษร"
                    Return ผล
                ElseIf Not IsNumeric(รูด) Then
                    ผล = "เลขที่ 4 เป็นตัวอักษร"
                    Return ผล
                ElseIf คน1.Length = 1 Then

                    ผล = "คนที่ 1 มีเลข 1 ตัว"
                    Return ผล

                Else

                    ListView1.Items.Add(คน1)

                    ' Columns are filled as first amount, fourth field, third field, then an empty
                    ' column 4.
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(บ) : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(รูด)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ต) : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")

                End If

            End If
        Else
            ผล = "ข้อความไม่ถูกต้อง หรือ คอลัมน์เกิน"
        End If
        ' On success ผล was never assigned, so Nothing is returned.
        Return ผล
    End Function

    ''' <summary>
    ''' text must contain "*", because otherwise Substring receives -1 and throws. The part before
    ''' the first "*" is the name list, and the remainder, starting with "*", is shared by every
    ''' name.
    ''' </summary>
    Function Add_Arr(ByVal text As String, ByVal ประเภท As String) As String
        Dim result_Check_บน_ล่าง As String
        Dim ชื่อหลายคน, เนื้อ_เลข, เนื้อ_ชื่อ_ต As String
        ชื่อหลายคน = "" : เนื้อ_ชื่อ_ต = "" : เนื้อ_เลข = ""

        เนื้อ_ชื่อ_ต = text.Substring(0, text.IndexOf("*"))
        เนื้อ_เลข = text.Replace(เนื้อ_ชื่อ_ต & "*", "*")
        If (เนื้อ_เลข.IndexOf("พั") = 0 And เนื้อ_เลข.Length >= 3) Then
            If (IsNumeric(เนื้อ_เลข(2))) Then
                เนื้อ_เลข = เนื้อ_เลข.Replace("พั", "ท")
            End If
        End If
        ' For example, "12,34*10" with type บน calls Add_UP("12*10") and then Add_UP("34*10").
        Dim กลุ่มชื่อ() As String = เนื้อ_ชื่อ_ต.Split(",")

        For i As Integer = 0 To (กลุ่มชื่อ.Length - 1)

            If ประเภท = "บน" Then
                result_Check_บน_ล่าง = Add_UP((กลุ่มชื่อ(i) & เนื้อ_เลข))

            ElseIf ประเภท = "ล่าง" Then
                result_Check_บน_ล่าง = Add_DOWN(กลุ่มชื่อ(i) & เนื้อ_เลข)

            ElseIf ประเภท = "โต๊ด" Then
                result_Check_บน_ล่าง = Add_TOD((กลุ่มชื่อ(i) & เนื้อ_เลข))
            End If

            ' Each non-empty result overwrites the previous one, so only the last name's message
            ' is returned. An unknown type repeats the prior result.
            If result_Check_บน_ล่าง <> "" Then
                ชื่อหลายคน = result_Check_บน_ล่าง
            End If

        Next

        Return ชื่อหลายคน

    End Function

End Class
