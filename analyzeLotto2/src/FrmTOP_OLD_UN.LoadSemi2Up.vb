' Adds up two-digit amounts from the lotto4pos rows of data_local into the second column of the
' L2up list, using each target number as the item index. LOAD_SEMI_2UP reads each row's Digit,
' 2ALL and 2TOD cells and keeps only two-character Digit values whose result is one of two labels.
' It expands patterned Digit values such as "-5", "5-" or "5/" into sets of numbers before adding.
' The 2TOD amount goes to the reversed number of a plain pair. Totals are read from and written
' back to the list text, so every item reached must already hold a number CDec can parse, and Sort
' runs on L2up only after all rows are added.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each amount is added to what L2up column 1 already holds, so running this twice without
    ''' resetting those cells doubles every total.
    ''' </summary>
    Sub LOAD_SEMI_2UP()
        PanelEx1.Text = "2UP "

        ' Rows are handled in table order, and amounts from several rows that hit the same number
        ' add up in that number's cell.
        With data_local
            For ic As Integer = 0 To .Tables("lotto4pos").Rows.Count - 1


                ' s2up is the raw Digit cell. It is used as an index only when IsNumeric accepts
                ' it, so a pattern such as "-5" goes to the expansion branches below instead.
                Dim s2up As String = .Tables("lotto4pos").Rows(ic).Item("Digit")
                Dim ALLSTR As String = ""
                Dim s2DOWB As Decimal = 0.0
                Dim s2TOD As Decimal = 0.0

                ' A blank cell, including DBNull whose ToString is empty, leaves the amount at
                ' zero instead of reaching the implicit conversion to Decimal.
                If .Tables("lotto4pos").Rows(ic).Item("2ALL").ToString <> "" Then s2DOWB = .Tables("lotto4pos").Rows(ic).Item("2ALL")
                If .Tables("lotto4pos").Rows(ic).Item("2TOD").ToString <> "" Then s2TOD = .Tables("lotto4pos").Rows(ic).Item("2TOD")

                ' Only two-character Digit values go on, either a plain pair like "12" or a
                ' pattern like "-5", "5-" or "5/".
                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Length = 2 Then
                    ' Only rows whose result is "เบิ้ล" or "ทั้ง2หน้า" reach the totals below.
                    If .Tables("lotto4pos").Rows(ic).Item("result").ToString = "เบิ้ล" Or .Tables("lotto4pos").Rows(ic).Item("result").ToString = "ทั้ง2หน้า" Then

                        ' Under the "ทั้ง2หน้า" label only the number itself gets the 2ALL amount,
                        ' with no reversal and no pattern expansion.
                        If .Tables("lotto4pos").Rows(ic).Item("result").ToString = "ทั้ง2หน้า" Then

                            ' The item index is the numeric value of the pair, so Digit "07"
                            ' becomes index 7, and that item's column 1 grows by 2ALL.
                            If IsNumeric(s2up) Then L2up.Items(CInt(s2up)).SubItems(1).Text = CDec(L2up.Items(CInt(s2up)).SubItems(1).Text) + s2DOWB

                        Else

                            ' A reversed pair is built only for a plain pair that has a 2TOD
                            ' value. For "12", ALLSTR becomes "21", which later receives the 2TOD
                            ' amount.
                            If .Tables("lotto4pos").Rows(ic).Item("2TOD").ToString <> "" And .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.IndexOf("-") = -1 And .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.IndexOf("/") = -1 Then
                                '//กลับ
                                ALLSTR = .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1) & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0)
                            End If

                            ' The strings "01" to "09" and "00" become indices 1 to 9 and 0, so
                            ' ten items each receive 2ALL.
                            If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString = "ด. เบี้ย" Then
                                Dim arBT As New ArrayList
                                arBT.Add("01")
                                arBT.Add("02")
                                arBT.Add("03")
                                arBT.Add("04")
                                arBT.Add("05")
                                arBT.Add("06")
                                arBT.Add("07")
                                arBT.Add("08")
                                arBT.Add("09")
                                arBT.Add("00")


                                For bt As Integer = 0 To arBT.Count - 1
                                    L2up.Items(CInt(arBT(bt))).SubItems(1).Text = CDec(L2up.Items(CInt(arBT(bt))).SubItems(1).Text) + s2DOWB
                                Next

                            ' A leading minus fixes the last digit: "-5" expands to 05, 15 and so
                            ' on up to 95, and each of these ten items gets 2ALL.
                            ElseIf .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.IndexOf("-") = 0 Then
                                '//ตัวลบ หน้า -5
                                Dim arBT As New ArrayList
                                arBT.Add("0" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("1" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("2" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("3" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("4" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("5" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("6" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("7" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("8" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))
                                arBT.Add("9" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(1))

                                For bt As Integer = 0 To arBT.Count - 1
                                    L2up.Items(CInt(arBT(bt))).SubItems(1).Text = CDec(L2up.Items(CInt(arBT(bt))).SubItems(1).Text) + s2DOWB
                                Next
                            ' A trailing minus fixes the first digit: "5-" expands to 50 through
                            ' 59.
                            ElseIf .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.IndexOf("-") = 1 Then
                                '//ตัวลบ หลัง 5-
                                Dim arBT As New ArrayList
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "0")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "1")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "2")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "3")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "4")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "5")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "6")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "7")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "8")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "9")

                                For bt As Integer = 0 To arBT.Count - 1
                                    L2up.Items(CInt(arBT(bt))).SubItems(1).Text = CDec(L2up.Items(CInt(arBT(bt))).SubItems(1).Text) + s2DOWB
                                Next

                            ' A slash covers both the row and the column of the first digit. "5/"
                            ' gives 50 through 59 from the first ten entries, then 05, 15 and so
                            ' on up to 95, so 19 items each get 2ALL.
                            ElseIf .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.IndexOf("/") <> -1 Then
                                '//เจาะตาราง
                                Dim arBT As New ArrayList
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "0")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "1")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "2")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "3")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "4")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "5")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "6")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "7")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "8")
                                arBT.Add(.Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) & "9")

                                ' The inequality test drops the doubled pair so it is counted
                                ' once. For "3/", "33" is already in the first ten and is skipped
                                ' here.
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "0" Then arBT.Add("0" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "1" Then arBT.Add("1" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "2" Then arBT.Add("2" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "3" Then arBT.Add("3" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "4" Then arBT.Add("4" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "5" Then arBT.Add("5" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "6" Then arBT.Add("6" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "7" Then arBT.Add("7" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "8" Then arBT.Add("8" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))
                                If .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0) <> "9" Then arBT.Add("9" & .Tables("lotto4pos").Rows(ic).Item("Digit").ToString.Chars(0))

                                For bt As Integer = 0 To arBT.Count - 1
                                    L2up.Items(CInt(arBT(bt))).SubItems(1).Text = CDec(L2up.Items(CInt(arBT(bt))).SubItems(1).Text) + s2DOWB
                                Next

                            Else

                                ' A plain pair gives 2ALL to the number itself. A non-numeric
                                ' Digit that matched no pattern adds nothing.
                                If IsNumeric(s2up) Then L2up.Items(CInt(s2up)).SubItems(1).Text = CDec(L2up.Items(CInt(s2up)).SubItems(1).Text) + s2DOWB

                            End If

                            ' ALLSTR stays empty for patterns and when 2TOD is blank, so only
                            ' plain pairs reach this step. For Digit "12" with 2ALL 100 and 2TOD
                            ' 50, item 12 gains 100 and item 21 gains 50. For "33", the reversed
                            ' pair is the same item, which gains both amounts.
                            If ALLSTR <> "" Then
                                If IsNumeric(ALLSTR) Then L2up.Items(CInt(ALLSTR)).SubItems(1).Text = CDec(L2up.Items(CInt(ALLSTR)).SubItems(1).Text) + s2TOD
                            End If
                        End If
                    End If
                End If
            Next
            ' Sort is called once, after all totals are in, because the additions above find each
            ' number by its item position in L2up.
            Sort(L2up)
        End With
    End Sub

End Class
