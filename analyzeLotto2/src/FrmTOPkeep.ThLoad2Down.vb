' Reads every row of the Data table in data_local, adds its amounts into the arr2down totals keyed
' by two-character strings, and sets ok2down to True once the loop ends. Each row is filtered by
' the length of DD and by its KP2U and KP2U2 codes. A row that passes adds its BT amount to the
' key or keys built from DD, and its BN amount to the reversed digits of DD. A DD holding * or _
' spreads the amount over ten or more symbol-based keys instead of one number. The method never
' resets arr2down, so each call adds to the totals already there.
Imports ADODB
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub thLoad2Down()
        
        Dim dt As DataSet = data_local

        For i As Integer = 0 To dt.Tables("Data").Rows.Count - 1

            ' text1 keeps DD as the key for the plain-number fallback further down.
            Dim text1 As String = dt.Tables("Data").Rows(i).Item("DD") 'เลขวิ่ง
            Dim text4 As String = "" 'เลขท้าย หลัก 10
            Dim bath12 As Decimal = 0 'บน
            Dim bath34 As Decimal = 0 'ล่าง

            ' An empty BT or BN leaves that amount at zero, so a row carrying only one amount adds
            ' zero to the other key.
            If dt.Tables("Data").Rows(i).Item("BT").ToString <> "" Then bath12 = dt.Tables("Data").Rows(i).Item("BT")
            If dt.Tables("Data").Rows(i).Item("BN").ToString <> "" Then bath34 = dt.Tables("Data").Rows(i).Item("BN")

            ' Only two-character DD values go on. The empty branches skip the row, so only rows
            ' with KP2U "OC", or with KP2U "OO" plus KP2U2 "BO", reach the Else.
            If dt.Tables("Data").Rows(i).Item("DD").ToString.Length <> 2 Then


            ElseIf (dt.Tables("Data").Rows(i).Item("KP2U").ToString <> "OC" And dt.Tables("Data").Rows(i).Item("KP2U").ToString <> "OO") Then

            ElseIf (dt.Tables("Data").Rows(i).Item("KP2U").ToString = "OO") And dt.Tables("Data").Rows(i).Item("KP2U2").ToString <> "BO" Then

            Else

                ' For OO with BO, the BN amount moves onto the main key and the reversed key gets
                ' zero. For example, DD "12" with BT 10 and BN 5 adds 5 to "12" and 0 to "21".
                If dt.Tables("Data").Rows(i).Item("KP2U").ToString = "OO" And dt.Tables("Data").Rows(i).Item("KP2U2").ToString = "BO" Then
                    bath12 = bath34
                    bath34 = 0
                End If

                ' The reversed key is built only when BN has a value and DD holds neither * nor _.
                ' For example, DD "47" gives text4 "74".
                If dt.Tables("Data").Rows(i).Item("BN").ToString <> "" And ((dt.Tables("Data").Rows(i).Item("DD").ToString.IndexOf("*") = -1) And (dt.Tables("Data").Rows(i).Item("DD").ToString.IndexOf("_") = -1)) Then

                    text4 = dt.Tables("Data").Rows(i).Item("DD").ToString(1) + dt.Tables("Data").Rows(i).Item("DD").ToString(0) 'เลขท้าย หลัก10
                End If

                If dt.Tables("Data").Rows(i).Item("DD").ToString = "3SBR" Then
                    'เลข 2 ตัว กลับ
                    Dim list As New ArrayList 'เก็บข้อมูลเลขวิ่ง
                    list.Add("00")
                    list.Add("55")
                    list.Add("11")
                    list.Add("66")
                    list.Add("22")
                    list.Add("77")
                    list.Add("33")
                    list.Add("88")
                    list.Add("44")
                    list.Add("99")

                    ' Each doubled pair in the list receives the full BT amount, not a share of
                    ' it.
                    For n As Integer = 0 To list.Count - 1
                        arr2down(list(n)) = CDec(arr2down(list(n))) + bath12
                    Next
                ElseIf dt.Tables("Data").Rows(i).Item("DD").ToString.IndexOf("*") = 0 Then
                    'จี้บน
                    Dim list2 As New ArrayList
                    ' A leading * keeps the second character and pairs it with ten symbol
                    ' prefixes. For example, DD "*7" adds BT to "*7", "+7", "-7" and so on through
                    ' "&7".
                    list2.Add("*" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("+" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("-" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("/" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add(":" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add(";" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("(" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add(")" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("﹩" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))
                    list2.Add("&" + dt.Tables("Data").Rows(i).Item("DD").ToString(1))

                    For n As Integer = 0 To list2.Count - 1
                        arr2down(list2(n)) = CDec(arr2down(list2(n))) + bath12
                    Next

                ElseIf dt.Tables("Data").Rows(i).Item("DD").ToString.IndexOf("*") = 1 Then
                    'จี้ล่าง
                    Dim list2 As New ArrayList
                    ' A * in second place mirrors the case above, so DD "3*" adds BT to "3*", "3+"
                    ' and so on through "3&".
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "*")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "+")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "-")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "/")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ":")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ";")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "(")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ")")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "﹩")
                    list2.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "&")

                    For n As Integer = 0 To list2.Count - 1
                        arr2down(list2(n)) = CDec(arr2down(list2(n))) + bath12
                    Next
                ElseIf dt.Tables("Data").Rows(i).Item("DD").ToString.IndexOf("_") <> -1 Then 'จี้ล่าง

                    Dim list As New ArrayList

                    ' An underscore anywhere in DD combines both patterns around the first
                    ' character, giving ten suffix keys plus up to ten prefix keys.
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "*")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "+")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "-")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "/")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ":")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ";")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "(")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + ")")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "﹩")
                    list.Add(dt.Tables("Data").Rows(i).Item("DD").ToString(0) + "&")

                    ' A prefix key is left out when the first character equals that symbol,
                    ' because the suffix keys already include the identical key. For example,
                    ' first character "+" would otherwise add BT to "++" twice.
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "*" Then list.Add("*" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "+" Then list.Add("+" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "-" Then list.Add("-" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "/" Then list.Add("/" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = ":" Then list.Add(":" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = ";" Then list.Add(";" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "(" Then list.Add("(" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = ")" Then list.Add(")" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "﹩" Then list.Add("﹩" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))
                    If Not dt.Tables("Data").Rows(i).Item("DD").ToString(0) = "&" Then list.Add("&" + dt.Tables("Data").Rows(i).Item("DD").ToString(0))

                    For n As Integer = 0 To list.Count - 1
                        arr2down(list(n)) = CDec(arr2down(list(n))) + bath12
                    Next
                Else
                    ' Only numeric DD values are added directly, so a two-character non-numeric
                    ' code without * or _ adds nothing here.
                    If IsNumeric(text1) Then
                        'เลขปกติ เพิ่มยอด
                        arr2down(text1) = CDec(arr2down(text1)) + bath12
                    End If

                End If


                ' The reversed key takes bath34, which is zero after the OO/BO swap. IsNumeric
                ' keeps non-digit pairs out of arr2down.
                If text4 <> "" Then
                    'เพิ่มเลขท้าย ตัวเลข
                    If IsNumeric(text4) Then
                        ' A DD like "55" reverses to itself, so that one key receives both BT and
                        ' BN.
                        arr2down(text4) = CDec(arr2down(text4)) + bath34
                    End If
                End If

            End If


        Next


        ' This is set only after every row has been added into arr2down.
        ok2down = True

    End Sub

End Class
