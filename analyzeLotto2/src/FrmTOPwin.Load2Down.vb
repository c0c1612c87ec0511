' Adds up amounts per two-digit number from the rows of the "result_number" table in data_local,
' spreading pattern entries over many numbers, and writes the running totals into the L2down list
' view before sorting it. Load2Down is the only method here: it reads each row's key and two
' amount columns, filters rows by the LottoModule case columns, then adds to the matching items'
' second column. It relies on L2down already holding items indexed 0 to 99 whose SubItems(1).Text
' parses as a decimal, because totals are only added to and never reset.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar


Partial Public Class FrmTOPwin

    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each qualifying row adds its amount to one or more items, where item index n stands for the
    ''' two-digit number n, so "37" goes to item 37; calling it twice without resetting the list
    ''' doubles every total.
    ''' </summary>
    Public Sub Load2Down()
        PanelEx1.Text = "กลุ่ม 2 ตัวล่าง"
        With data_local

            ' Rows are handled in table order, but since every step only adds, the order does not
            ' change the final totals.
            For Row As Integer = 0 To .Tables("result_number").Rows.Count - 1
                Dim key2low As String = .Tables("result_number").Rows(Row)("2lowup")
                ' kp_2up holds the reversed key when the row also carries a second amount;
                ' gan_val2up is the amount for the key itself and gan_val2tod the amount for its
                ' reverse, and both stay 0 when their column is empty.
                Dim kp_2up As String = ""
                Dim gan_val2up As Decimal = 0
                Dim gan_val2tod As Decimal = 0

                If .Tables("result_number").Rows(Row)("lop_2up").ToString <> "" Then gan_val2up = .Tables("result_number").Rows(Row)("lop_2up")
                If .Tables("result_number").Rows(Row)("lop_2todp").ToString <> "" Then gan_val2tod = .Tables("result_number").Rows(Row)("lop_2todp")
                ' Keys that are not exactly two characters long fall into the empty branch and add
                ' nothing.
                If .Tables("result_number").Rows(Row)("2lowup").ToString.Length <> 2 Then
                Else
                    ' Only rows whose case_type2 column equals aHead or bHead go on; every other
                    ' row is skipped.
                    If .Tables("result_number").Rows(Row)(LottoModule.case_type2).ToString <> LottoModule.aHead And .Tables("result_number").Rows(Row)(LottoModule.case_type2).ToString <> LottoModule.bHead Then Continue For
                    ' A bHead row is counted only when lqrun_v2 holds that exact text; any other
                    ' bHead row is skipped.
                    If .Tables("result_number").Rows(Row)(LottoModule.case_type2).ToString = LottoModule.bHead And .Tables("result_number").Rows(Row)("lqrun_v2").ToString <> "กลับ" Then Continue For
                    ' For an accepted bHead row, the second amount is moved onto the key itself
                    ' and the reverse amount becomes 0, so nothing extra goes to the reversed
                    ' number.
                    If .Tables("result_number").Rows(Row)(LottoModule.case_type2).ToString = LottoModule.bHead And .Tables("result_number").Rows(Row)("lqrun_v2").ToString = "กลับ" Then
                        gan_val2up = gan_val2tod
                        gan_val2tod = 0
                    End If
                    ' The reverse is built only for plain keys with a non-empty lop_2todp and no
                    ' "*" or "<", so "37" gives "73"; pattern keys never get a reversed entry.
                    If .Tables("result_number").Rows(Row)("lop_2todp").ToString <> "" And .Tables("result_number").Rows(Row)("2lowup").ToString.IndexOf("*") = -1 And .Tables("result_number").Rows(Row)("2lowup").ToString.IndexOf("<") = -1 Then kp_2up = .Tables("result_number").Rows(Row)("2lowup").ToString(1) & .Tables("result_number").Rows(Row)("2lowup").ToString(0)

                    ' "00" is tested before the single-number branch, so it spreads to the ten
                    ' numbers ending in 0 (00, 10 … 90) instead of adding only to item 0.
                    If .Tables("result_number").Rows(Row)("2lowup").ToString = "00" Then
                        Dim List As New ArrayList
                        List.Add("00")
                        List.Add("10")
                        List.Add("20")
                        List.Add("30")
                        List.Add("40")
                        List.Add("50")
                        List.Add("60")
                        List.Add("70")
                        List.Add("80")
                        List.Add("90")

                        For I As Integer = 0 To List.Count - 1
                            L2down.Items(CInt(List(I))).SubItems(1).Text = CDec(L2down.Items(CInt(List(I))).SubItems(1).Text) + gan_val2up
                        Next
                    ' "*X" is a wildcard in front: "*5" adds the amount to 05, 15, 25 … 95.
                    ElseIf .Tables("result_number").Rows(Row)("2lowup").ToString.IndexOf("*") = 0 Then ' *X
                        Dim List As New ArrayList
                        List.Add("0" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("1" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("2" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("3" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("4" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("5" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("6" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("7" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("8" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))
                        List.Add("9" & .Tables("result_number").Rows(Row)("2lowup").ToString(1))

                        For I As Integer = 0 To List.Count - 1
                            L2down.Items(CInt(List(I))).SubItems(1).Text = CDec(L2down.Items(CInt(List(I))).SubItems(1).Text) + gan_val2up
                        Next
                    ' "X*" is a wildcard behind: "4*" adds the amount to 40, 41 … 49.
                    ElseIf .Tables("result_number").Rows(Row)("2lowup").ToString.IndexOf("*") = 1 Then ' X*
                        Dim List As New ArrayList
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "0")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "1")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "2")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "3")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "4")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "5")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "6")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "7")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "8")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "9")

                        For I As Integer = 0 To List.Count - 1
                            L2down.Items(CInt(List(I))).SubItems(1).Text = CDec(L2down.Items(CInt(List(I))).SubItems(1).Text) + gan_val2up
                        Next
                    ' A key that contains "<" uses its first character as a digit that may sit in
                    ' either place, first building X0 through X9.
                    ElseIf .Tables("result_number").Rows(Row)("2lowup").ToString.IndexOf("<") <> -1 Then
                        Dim List As New ArrayList
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "0")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "1")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "2")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "3")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "4")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "5")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "6")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "7")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "8")
                        List.Add(.Tables("result_number").Rows(Row)("2lowup").ToString(0) & "9")
                        ' The second half adds 0X through 9X but skips XX, because it is already
                        ' in the first half, so "3<" gives 30 … 39 plus 03, 13, 23, 43 … 93, which
                        ' is 19 items each added once.
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "0" Then List.Add("0" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "1" Then List.Add("1" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "2" Then List.Add("2" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "3" Then List.Add("3" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "4" Then List.Add("4" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "5" Then List.Add("5" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "6" Then List.Add("6" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "7" Then List.Add("7" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "8" Then List.Add("8" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))
                        If .Tables("result_number").Rows(Row)("2lowup").ToString(0) <> "9" Then List.Add("9" & .Tables("result_number").Rows(Row)("2lowup").ToString(0))

                        ' Each number in the list is turned into an item index by CInt, so "05"
                        ' becomes index 5; the cell text is read with CDec, the amount is added,
                        ' and the sum is written back as text.
                        For I As Integer = 0 To List.Count - 1
                            L2down.Items(CInt(List(I))).SubItems(1).Text = CDec(L2down.Items(CInt(List(I))).SubItems(1).Text) + gan_val2up
                        Next
                    Else
                        ' A plain key gets the amount only if IsNumeric accepts it; anything else
                        ' that reaches this branch adds nothing.
                        If IsNumeric(key2low) Then L2down.Items(CInt(key2low)).SubItems(1).Text = CDec(L2down.Items(CInt(key2low)).SubItems(1).Text) + gan_val2up
                    End If

                    ' The reversed number gets gan_val2tod, so a row "37" with amounts 10 and 5
                    ' adds 10 to item 37 and 5 to item 73; for "11" both amounts land on item 11.
                    If kp_2up <> "" Then
                        If IsNumeric(kp_2up) Then L2down.Items(CInt(kp_2up)).SubItems(1).Text = CDec(L2down.Items(CInt(kp_2up)).SubItems(1).Text) + gan_val2tod
                    End If
                End If

            Next
        End With

        ' Sorting comes after every row has been added, so it works on the finished totals.
        Sort(L2down)

    End Sub

End Class
