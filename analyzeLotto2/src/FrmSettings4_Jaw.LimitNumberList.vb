' Fills the limit-number panel of this settings form for the group named in LabelX11, using two
' queries: per-number rows from uplimit and one row of per-type values from uplimit_kep. The
' uplimit rows are merged by number into one entry each, with marks in top, down and tod columns,
' and shown in ListView2. Marked numbers are also counted by digit length into the eight U_
' labels. The uplimit_kep values are copied into the eight TextBox fields, and isloading stays
' True from the start until just before loadcust runs.
Imports ADODB
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

 
    Sub List_เลขอั้น() 
        isloading = True
        U_2UP.Text = "ไม่จำกัด"
        U_2DOWN.Text = "ไม่จำกัด"
        U_3UP.Text = "ไม่จำกัด"
        U_3DOWN.Text = "ไม่จำกัด"
        U_3TOD.Text = "ไม่จำกัด"
        U_2TOD.Text = "ไม่จำกัด"
        U_RUNUP.Text = "ไม่จำกัด"
        U_RUNDOWN.Text = "ไม่จำกัด"
        ' Colours are reset so a label turned red by an earlier call goes back to normal when its
        ' count is now zero.
        U_2UP.ForeColor = System.Drawing.SystemColors.ControlText
        U_2DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        U_3UP.ForeColor = System.Drawing.SystemColors.ControlText
        U_3DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        U_3TOD.ForeColor = System.Drawing.SystemColors.ControlText
        U_2TOD.ForeColor = System.Drawing.SystemColors.ControlText
        U_RUNUP.ForeColor = System.Drawing.SystemColors.ControlText
        U_RUNDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        ' The list must start empty because rows are later reached as ListView2.Items(i) using the
        ' same index as arr.
        ListView2.Items.Clear()

        Dim ds3 As DataSet
        Dim arr As New ArrayList
        Dim ds4 As DataSet
        Dim tb As String = "uplimit"
        ' Picks the sort column: mode "uplimit" sorts by uplimit2, and every other mode sorts by
        ' uplimit. The row order decides the order in which numbers first enter arr, and so the
        ' order of rows in ListView2.
        If Database_Mode = "maxbet" Then
            tb = "uplimit"
        ElseIf Database_Mode = "uplimit" Then
            tb = "uplimit2"
        Else
            tb = "uplimit"
        End If
        ' The group name is the LabelX11 text with "เลขอั้น" removed, and each single quote is
        ' doubled so it stays inside the SQL string literal.
        ds3 = connect("select * from uplimit where name_group = '" & LabelX11.Text.Replace("เลขอั้น", "").Replace("'", "''") & "' order by " & tb)

        ' Only the first row of this result is read further down.
        ds4 = connect("select * from uplimit_kep where name_group = '" & LabelX11.Text.Replace("เลขอั้น", "").Replace("'", "''") & "'")

        Dim rund As String

        For i = 0 To ds3.Tables(0).Rows.Count - 1
            ' -1 means the number is not yet in arr; otherwise rund holds the index of its entry.
            rund = -1
            For r = 0 To arr.Count - 1
                If arr(r)(0) = ds3.Tables(0).Rows(i)("number") Then
                    rund = r
                    Exit For
                End If
            Next
            ' Each entry is {number, top, down, tod}. Rows with any type other than 2top, 2down or
            ' 2tod add nothing. For example, rows ("12","2top") and ("12","2tod") merge into
            ' {"12","อั้น","","อั้น"}.
            If rund = -1 Then
                If ds3.Tables(0).Rows(i)("type") = "2top" Then
                    Dim o As String() = {ds3.Tables(0).Rows(i)("number"), "อั้น", "", ""}
                    arr.Add(o)

                ElseIf ds3.Tables(0).Rows(i)("type") = "2down" Then
                    Dim o As String() = {ds3.Tables(0).Rows(i)("number"), "", "อั้น", ""}
                    arr.Add(o)

                ElseIf ds3.Tables(0).Rows(i)("type") = "2tod" Then
                    Dim o As String() = {ds3.Tables(0).Rows(i)("number"), "", "", "อั้น"}
                    arr.Add(o)

                End If
            Else


                If ds3.Tables(0).Rows(i)("type") = "2top" Then
                    arr(rund)(1) = "อั้น"

                ElseIf ds3.Tables(0).Rows(i)("type") = "2down" Then
                    arr(rund)(2) = "อั้น"

                ElseIf ds3.Tables(0).Rows(i)("type") = "2tod" Then
                    arr(rund)(3) = "อั้น"
                End If
            End If

        Next

        ' Each merged entry becomes one list row, with three sub-items in the order top, down,
        ' tod.
        For i = 0 To arr.Count - 1

            ListView2.Items.Add(arr(i)(0))
            ListView2.Items(i).SubItems.Add(arr(i)(1))
            ListView2.Items(i).SubItems.Add(arr(i)(2))
            ListView2.Items(i).SubItems.Add(arr(i)(3))


            ' The digit count picks the label group. For one-digit numbers only the top and down
            ' columns are counted. Numbers of any other length are listed but not counted.
            If arr(i)(0).ToString.Length = 1 Then
                If arr(i)(1).ToString <> "" Then
                    ' Val reads "ไม่จำกัด" as 0, so the first mark gives "บนละ 1บาท". The next
                    ' mark strips "บนละ " and "บาท", so Val("1") + 1 gives "บนละ 2บาท".
                    U_RUNUP.Text = "บนละ " & Val(U_RUNUP.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
                If arr(i)(2).ToString <> "" Then
                    U_RUNDOWN.Text = "บนละ " & Val(U_RUNDOWN.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
            ElseIf arr(i)(0).ToString.Length = 2 Then
                If arr(i)(1).ToString <> "" Then   '2บน2ล่าง2โต๊ด -----------------------------------------------
                    U_2UP.Text = "บนละ " & Val(U_2UP.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
                If arr(i)(2).ToString <> "" Then
                    U_2DOWN.Text = "บนละ " & Val(U_2DOWN.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
                If arr(i)(3).ToString <> "" Then
                    U_2TOD.Text = "บนละ " & Val(U_2TOD.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If

            ElseIf arr(i)(0).ToString.Length = 3 Then
                If arr(i)(1).ToString <> "" Then   ' 3บน3ล่าง3โต๊ด ------------------------------------------
                    U_3UP.Text = "บนละ " & Val(U_3UP.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
                If arr(i)(2).ToString <> "" Then
                    U_3DOWN.Text = "บนละ " & Val(U_3DOWN.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
                If arr(i)(3).ToString <> "" Then
                    U_3TOD.Text = "บนละ " & Val(U_3TOD.Text.Replace("บนละ ", "").Replace("บาท", "")) + 1 & "บาท"
                End If
            End If


        Next


        ' Any label that was incremented no longer equals "ไม่จำกัด" and is shown in red.
        If U_2UP.Text <> "ไม่จำกัด" Then
            U_2UP.ForeColor = Color.Red
        End If
        If U_2DOWN.Text <> "ไม่จำกัด" Then
            U_2DOWN.ForeColor = Color.Red
        End If

        If U_3UP.Text <> "ไม่จำกัด" Then
            U_3UP.ForeColor = Color.Red
        End If
        If U_3DOWN.Text <> "ไม่จำกัด" Then
            U_3DOWN.ForeColor = Color.Red
        End If

        If U_3TOD.Text <> "ไม่จำกัด" Then
            U_3TOD.ForeColor = Color.Red
        End If
        If U_2TOD.Text <> "ไม่จำกัด" Then
            U_2TOD.ForeColor = Color.Red
        End If

        If U_RUNUP.Text <> "ไม่จำกัด" Then
            U_RUNUP.ForeColor = Color.Red
        End If
        If U_RUNDOWN.Text <> "ไม่จำกัด" Then
            U_RUNDOWN.ForeColor = Color.Red
        End If


        'เลขเบิ้ล---------------------------------------------------------------------------
        TextBox2up.Text = "ไม่จำกัด"
        TextBox2down.Text = "ไม่จำกัด"
        TextBox3up.Text = "ไม่จำกัด"
        TextBox3down.Text = "ไม่จำกัด"
        TextBox2tod.Text = "ไม่จำกัด"
        TextBox3tod.Text = "ไม่จำกัด"
        TextBoxrunup.Text = "ไม่จำกัด"
        TextBoxrundown.Text = "ไม่จำกัด"

        ' Only row 0 is used. A NULL or empty column gives "" from ToString, so that box keeps
        ' "ไม่จำกัด". Otherwise the value goes through CDec and is shown as text. TextBoxrundown
        ' reads the runtod column.
        If ds4.Tables(0).Rows.Count <> 0 Then
            If ds4.Tables(0).Rows(0)("2top").ToString <> "" Then
                TextBox2up.Text = CDec(ds4.Tables(0).Rows(0)("2top"))
            End If
            If ds4.Tables(0).Rows(0)("2down").ToString <> "" Then
                TextBox2down.Text = CDec(ds4.Tables(0).Rows(0)("2down"))
            End If


            If ds4.Tables(0).Rows(0)("3top").ToString <> "" Then
                TextBox3up.Text = CDec(ds4.Tables(0).Rows(0)("3top"))
            End If
            If ds4.Tables(0).Rows(0)("3down").ToString <> "" Then
                TextBox3down.Text = CDec(ds4.Tables(0).Rows(0)("3down"))

            End If

            If ds4.Tables(0).Rows(0)("2tod").ToString <> "" Then
                TextBox2tod.Text = CDec(ds4.Tables(0).Rows(0)("2tod"))

            End If
            If ds4.Tables(0).Rows(0)("3tod").ToString <> "" Then
                TextBox3tod.Text = CDec(ds4.Tables(0).Rows(0)("3tod"))

            End If

            If ds4.Tables(0).Rows(0)("runtop").ToString <> "" Then
                TextBoxrunup.Text = CDec(ds4.Tables(0).Rows(0)("runtop"))

            End If
            If ds4.Tables(0).Rows(0)("runtod").ToString <> "" Then
                TextBoxrundown.Text = CDec(ds4.Tables(0).Rows(0)("runtod"))

            End If


        End If

        ' Cleared before loadcust, so loadcust runs with isloading False.
        isloading = False


        loadcust()
    End Sub

End Class
