' Adds amounts from each row of the local lotto detail table into arr2Up, whose totals are keyed
' by two-character strings. thLOAD2UP walks every row of tb_lotto_detail in data_local. It keeps
' only rows whose lotto_tw has exactly two characters and whose column named by columnSetCh reads
' thaigov or thaigovo, and adds that row's 2UP value to one or more keys. A thaigovo row adds to
' the single key equal to lotto_tw. A thaigov row expands x wildcards into ten keys and also
' credits the reversed pair with the row's 3UP value. columnSetCh must name a column before the
' call, and the method sets ok2Up to True once the loop ends.
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports System.Math
Imports System.Drawing.Bitmap
Partial Public Class FrmTOPkeep
    Inherits Office2007Form
    ''' <summary>
    ''' Name of the tb_lotto_detail column whose value picks the data set for a row; thLOAD2UP reads
    ''' it for every two-character row, so it must hold a real column name before that call.
    ''' </summary>
    Dim columnSetCh As String

    ''' <summary>
    ''' Only ever adds to arr2Up and never resets it, so running this again over the same rows adds
    ''' the same amounts a second time.
    ''' </summary>
    Public Sub thLOAD2UP()
        ' data_local must already hold tb_lotto_detail with the columns lotto_tw, 2UP, 3UP and the
        ' one named by columnSetCh.
        Dim corrDataSet As DataSet = data_local '' ข้อมูล
        Dim i_row As Integer = 0
        For i_row = 0 To corrDataSet.Tables("tb_lotto_detail").Rows.Count - 1
            Dim sNum As String = corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw")
            Dim s_add As String = ""
            Dim num3enew As Decimal = 0 ''@@ เลข3ตัวล่าง ที่มีหลักเอ 
            Dim num3 As Decimal = 0
            ' An empty cell, including DBNull whose ToString is empty, leaves the amount at 0, so
            ' such a row still goes through the key logic but adds nothing.
            If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("2UP").ToString <> "" Then
                num3enew = corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("2UP")
            End If
            If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("3UP").ToString <> "" Then
                num3 = corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("3UP")
            End If

            ' Only rows whose lotto_tw is exactly two characters go on, which is also what keeps
            ' every Chars(0) and Chars(1) below in range.
            If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Length <> 2 Then
                '' CCCC NOTHING

            ElseIf corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item(columnSetCh).ToString = "thaigov" Or corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item(columnSetCh).ToString = "thaigovo" Then ''@@ ถ้าเลือกชุดข้อมูลเป็น สนง. ลว.
                ' A thaigovo row uses lotto_tw as one key, with no wildcard expansion and no
                ' reversed pair; a value such as "x5" is not numeric and adds nothing.
                If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item(columnSetCh).ToString = "thaigovo" Then
                    If IsNumeric(sNum) Then
                        arr2Up(sNum) = CDec(arr2Up(sNum)) + num3enew
                    End If
                Else
                    ' The reversed pair is built only when a 3UP amount exists and lotto_tw has no
                    ' uppercase X; the test is case-sensitive, so a lowercase "x5" still yields
                    ' s_add "5x", which the IsNumeric check further down then drops.
                    If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("3UP").ToString <> "" And _
                    corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.IndexOf("X") = -1 And _
                        corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.IndexOf("XXX") = -1 Then
                        ' Swaps the two characters, so "27" gives "72"; "22" gives "22", and that
                        ' key then receives both the 2UP and the 3UP amounts.
                        s_add = corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1) & _
                        corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0)
                    End If
                    ' The exact lowercase "xx" spreads the 2UP amount over the ten keys "0x" to
                    ' "9x", and each key gets the full amount rather than a share.
                    If corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString = "xx" Then
                        Dim arrx2hu As New ArrayList
                        arrx2hu.Add("0x")
                        arrx2hu.Add("1x")
                        arrx2hu.Add("2x")
                        arrx2hu.Add("3x")
                        arrx2hu.Add("4x")
                        arrx2hu.Add("5x")
                        arrx2hu.Add("6x")
                        arrx2hu.Add("7x")
                        arrx2hu.Add("8x")
                        arrx2hu.Add("9x")
                        For jri = 0 To arrx2hu.Count - 1
                            arr2Up(arrx2hu(jri)) = CDec(arr2Up(arrx2hu(jri))) + num3enew ''@@ ขอนำเลข 3 ตัวมาใส่ในเลขท้านแทน
                        Next
                    ElseIf corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.ToUpper.IndexOf("X") = 0 Then
                        ' A leading x or X keeps the second character and puts x and 1 to 9 in
                        ' front of it, so "x5" gives "x5", "15", ..., "95"; the first key always
                        ' uses a lowercase x, whatever case the row used.
                        Dim arrx2hu As New ArrayList
                        arrx2hu.Add("x" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("1" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("2" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("3" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("4" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("5" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("6" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("7" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("8" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        arrx2hu.Add("9" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(1))
                        For jri = 0 To arrx2hu.Count - 1
                            arr2Up(arrx2hu(jri)) = CDec(arr2Up(arrx2hu(jri))) + num3enew ''@@ ขอนำเลข 3 ตัวมาใส่ในเลขท้านแทน
                        Next
                    ElseIf corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.ToUpper.IndexOf("X") = 1 Then
                        ' A trailing x or X keeps the first character and appends x and 1 to 9, so
                        ' "3x" adds the 2UP amount to "3x", "31", ..., "39".
                        Dim arrx2hu As New ArrayList
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "x")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "1")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "2")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "3")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "4")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "5")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "6")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "7")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "8")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "9")
                        For jri = 0 To arrx2hu.Count - 1
                            arr2Up(arrx2hu(jri)) = CDec(arr2Up(arrx2hu(jri))) + num3enew ''@@ ขอนำเลข 3 ตัวมาใส่ในเลขท้านแทน
                        Next
                    ElseIf corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.IndexOf("XXX") <> -1 Then
                        ' Builds the first character followed by x and 1 to 9, then puts x and 1
                        ' to 9 in front of it, leaving out the one mirrored key that would equal a
                        ' key already in the list.
                        Dim arrx2hu As New ArrayList
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "x")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "1")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "2")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "3")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "4")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "5")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "6")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "7")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "8")
                        arrx2hu.Add(corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) & "9")
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "x" Then
                            arrx2hu.Add("x" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "1" Then
                            arrx2hu.Add("1" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "2" Then
                            arrx2hu.Add("2" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "3" Then
                            arrx2hu.Add("3" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "4" Then
                            arrx2hu.Add("4" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "5" Then
                            arrx2hu.Add("5" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "6" Then
                            arrx2hu.Add("6" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "7" Then
                            arrx2hu.Add("7" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "8" Then
                            arrx2hu.Add("8" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        If Not corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0) = "9" Then
                            arrx2hu.Add("9" & corrDataSet.Tables("tb_lotto_detail").Rows(i_row).Item("lotto_tw").ToString.Chars(0))
                        End If
                        For jri = 0 To arrx2hu.Count - 1
                            arr2Up(arrx2hu(jri)) = CDec(arr2Up(arrx2hu(jri))) + num3enew ''@@ ขอนำเลข 3 ตัวมาใส่ในเลขท้านแทน
                        Next
                    Else
                        ' Any other two-character value that is numeric is credited as it stands,
                        ' so "27" adds its 2UP amount to key "27"; a non-numeric pair such as "ab"
                        ' adds nothing.
                        If IsNumeric(sNum) Then
                            arr2Up(sNum) = CDec(arr2Up(sNum)) + num3enew
                        End If
                    End If

                    ' Credits the reversed pair with the 3UP amount, not the 2UP amount: with
                    ' lotto_tw "27", 2UP 100 and 3UP 50, arr2Up("27") rises by 100 and
                    ' arr2Up("72") by 50.
                    If s_add <> "" Then
                        If IsNumeric(s_add) Then arr2Up(s_add) = CDec(arr2Up(s_add)) + num3
                    End If
                End If

            End If
        Next
        ' Set after the loop even when the table has no rows, so it marks that the pass ran, not
        ' that any total changed.
        ok2Up = True
    End Sub '' @@ thLOAD2UP
End Class
