' Tallies, for each two-digit number from 00 to 99, the bet amounts in the result table into the
' second column of the L2up list view. LOAD2UP reads every row of the tb_result table in
' data_local. It keeps only rows whose L2up value is exactly two characters long and whose
' typeperiod is "first", and it expands pattern entries (a digit with x, or a digit with a dot)
' into the numbers they cover. The value of each number is used as the index of its list item, so
' the list must hold items ordered 00 to 99, each with decimal text in SubItems(1). Amounts are
' added to the text already there and are never reset here, so a second call adds again on top of
' the first.
Imports devcomponents.dotnetbar
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports C1.Win.C1FlexGrid
Imports System.Management

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "LOAD2up"
    ''' <summary>
    ''' Sets the panel caption and then adds each row's amounts into the L2up list. Rows whose
    ''' typeperiod is not "first", and L2up values that are not exactly two characters, add nothing.
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = "สถิติย้อนหลัง 2 ตัวบน"
        '--------------------ข้อมูลท๊อป 2 ตัวบน
        With data_local
            For i As Integer = 0 To .Tables("tb_result").Rows.Count - 1
                Dim number_result As String = .Tables("tb_result").Rows(i)("L2up")
                Dim number_reserve As String = ""
                ' Both amounts start at zero, and a blank price cell keeps that zero instead of
                ' failing the Decimal conversion. For example, a row with price2up "20" and an
                ' empty price2down gives 20 and 0.
                Dim price2up As Decimal = 0, price2down As Decimal = 0
                If .Tables("tb_result").Rows(i)("price2up").ToString <> "" Then
                    price2up = .Tables("tb_result").Rows(i)("price2up")
                End If
                If .Tables("tb_result").Rows(i)("price2down").ToString <> "" Then
                    price2down = .Tables("tb_result").Rows(i)("price2down")
                End If
                ' The length guard drops malformed entries before any character is read by
                ' position with Chars(0) or Chars(1), so a one-character value cannot raise an
                ' index error below.
                If .Tables("tb_result").Rows(i)("L2up").ToString.Length <> 2 Then
                    '--ไม่ทำไร
                ElseIf .Tables("tb_result").Rows(i)("typeperiod").ToString = "first" Then
                    '--2 ตัวบนของรัฐบาล
                    '-----2 ตัวบน
                    If .Tables("tb_result").Rows(i)("typebet").ToString = "top" Then
                        ' For "top" bets, only a plainly numeric value is counted. "47" adds
                        ' price2up to item 47, and a pattern such as "x5" is not numeric, so it
                        ' adds nothing on this path.
                        If IsNumeric(number_result) = True Then
                            L2up.Items(CInt(number_result)).SubItems(1).Text = CDec(L2up.Items(CInt(number_result)).SubItems(1).Text) + price2up
                        End If
                    Else
                        ' A reversed number is prepared only when a down price exists and the
                        ' entry is a plain pair with no x or dot. For "47" this gives "74", and
                        ' for "44" it gives "44" again, so that item later receives both amounts.
                        If .Tables("tb_result").Rows(i)("price2down").ToString <> "" And .Tables("tb_result").Rows(i)("L2up").ToString.IndexOf("x") = -1 And .Tables("tb_result").Rows(i)("L2up").ToString.IndexOf(".") = -1 Then
                            '--ถ้าไม่มีการเก็บบ่ง ถือว่าบน=ล่าง
                            number_reserve = .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1) & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0)
                        End If
                        '-----วิ่ง2
                        If .Tables("tb_result").Rows(i)("L2up").ToString = "วิ่ง 2" Then
                            'เตรียมข้อมูล
                            Dim arr_run2 As New ArrayList
                            'ใส่ข้อมูลทั้งหมด
                            arr_run2.Add("0X")
                            arr_run2.Add("11")
                            arr_run2.Add("22")
                            arr_run2.Add("33")
                            arr_run2.Add("44")
                            arr_run2.Add("55")
                            arr_run2.Add("66")
                            arr_run2.Add("77")
                            arr_run2.Add("88")
                            arr_run2.Add("99")
                            'ดึงสถิติ
                            For k As Integer = 0 To arr_run2.Count - 1 Step 1
                                L2up.Items(CInt(arr_run2(k))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_run2(k))).SubItems(1).Text) + price2up
                            Next
                        ' An x in the first position stands for any tens digit. "x5" builds the
                        ' ten numbers 05, 15, ... 95, and each one gets price2up.
                        ElseIf .Tables("tb_result").Rows(i)("L2up").ToString.IndexOf("x") = 0 Then
                            'เตรียมข้อมูล
                            Dim arr_run2 As New ArrayList
                            'ใส่ข้อมูลทั้งหมด
                            arr_run2.Add("0" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("1" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("2" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("3" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("4" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("5" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("6" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("7" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("8" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            arr_run2.Add("9" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(1))
                            'ดึงสถิติ
                            For k As Integer = 0 To arr_run2.Count - 1 Step 1
                                L2up.Items(CInt(arr_run2(k))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_run2(k))).SubItems(1).Text) + price2up
                            Next
                        ' An x in the second position stands for any units digit. "3x" builds 30
                        ' to 39, and each one gets price2up.
                        ElseIf .Tables("tb_result").Rows(i)("L2up").ToString.IndexOf("x") = 1 Then
                            'เตรียมข้อมูล
                            Dim arr_run2 As New ArrayList
                            'ใส่ข้อมูลทั้งหมด
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "0")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "1")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "2")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "3")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "4")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "5")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "6")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "7")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "8")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "9")
                            'ดึงสถิติ
                            For k As Integer = 0 To arr_run2.Count - 1 Step 1
                                L2up.Items(CInt(arr_run2(k))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_run2(k))).SubItems(1).Text) + price2up
                            Next
                        ' A dot marks a digit that may sit in either position. "3." first builds
                        ' 30 to 39, and the checks below add 03, 13, 23, 43 ... 93, which makes
                        ' nineteen numbers in all.
                        ElseIf .Tables("tb_result").Rows(i)("L2up").ToString.IndexOf(".") <> -1 Then
                            'เตรียมข้อมูล
                            Dim arr_run2 As New ArrayList
                            'ใส่ข้อมูลทั้งหมด
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "0")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "1")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "2")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "3")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "4")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "5")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "6")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "7")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "8")
                            arr_run2.Add(.Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) & "9")
                            ' Each reversed pair is skipped when it equals the doubled number
                            ' already added in the first ten. This way "3." puts 33 into the list
                            ' once rather than twice, and it is not counted with price2up two
                            ' times.
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("0") Then
                                arr_run2.Add("0" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("1") Then
                                arr_run2.Add("1" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("2") Then
                                arr_run2.Add("2" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("3") Then
                                arr_run2.Add("3" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("4") Then
                                arr_run2.Add("4" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("5") Then
                                arr_run2.Add("5" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("6") Then
                                arr_run2.Add("6" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("7") Then
                                arr_run2.Add("7" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("8") Then
                                arr_run2.Add("8" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            If .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0) <> ("9") Then
                                arr_run2.Add("9" & .Tables("tb_result").Rows(i)("L2up").ToString.Chars(0))
                            End If
                            'ดึงสถิติ
                            For k As Integer = 0 To arr_run2.Count - 1 Step 1
                                ' Every number in the expanded list is updated through the same
                                ' pattern. The string such as "05" becomes index 5 through CInt,
                                ' the current cell text is parsed with CDec, the price is added,
                                ' and the sum is written back as text.
                                L2up.Items(CInt(arr_run2(k))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_run2(k))).SubItems(1).Text) + price2up
                            Next
                        Else
                            ' This is the fallback for plain numeric pairs that are not "top"
                            ' bets. "47" adds price2up to item 47 here, before the reversed number
                            ' is handled below.
                            If IsNumeric(number_result) = True Then
                                L2up.Items(CInt(number_result)).SubItems(1).Text = CDec(L2up.Items(CInt(number_result)).SubItems(1).Text) + price2up
                            End If
                        End If
                        'add L2down
                        If number_reserve <> "" Then
                            If IsNumeric(number_reserve) = True Then
                                ' The reversed pair takes the down price and is added to the same
                                ' L2up list, not to a separate one. For example, "47" with
                                ' price2up 20 and price2down 10 adds 20 to item 47 and 10 to item
                                ' 74.
                                L2up.Items(CInt(number_reserve)).SubItems(1).Text = CDec(L2up.Items(CInt(number_reserve)).SubItems(1).Text) + price2down
                            End If
                        End If
                    End If
                End If
            Next
        End With
    End Sub
#End Region

End Class
