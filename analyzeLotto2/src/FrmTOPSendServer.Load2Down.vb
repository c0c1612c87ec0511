' Adds up the amounts in the RData2 table of the shared dataset into the L2down list, where the
' item at index N holds the total for the two-digit number N. Load2Down goes through each row,
' keeps only two-character numbers whose Pay10_Type and Pay_Type pass its checks, and adds Pay to
' the item for the number and Pay10 to the item for its reversed number. Totals build up in each
' item's second column text and are never reset here, so running it twice over the same data
' counts every amount twice.
Imports System.Net.Mail
Imports Analyze_Lotto2.FrmSendWebNet
Imports System.Security.Cryptography


Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs as step 5 of the form. It relies on L2down having an item at every index a two-digit
    ''' number can give and on each item's SubItems(1) text parsing as a Decimal; otherwise the
    ''' indexing or CDec throws partway through the rows.
    ''' </summary>
    Sub Load2Down()


        Me.PanelEx1.Text = "STEP 5"
        ' The table RData2 must exist with the columns Lotto_no, Pay, Pay10, Pay10_Type and
        ' Pay_Type, since each row reads all of them by name.
        Dim dset As DataSet = LottoModule.data_local
        Dim lotto_no As String
        ' Moves the bar forward one step out of eight, once per call, not once per row.
        ProgressBarX1.Maximum = 8

        ProgressBarX1.Value += 1

        For j = 0 To dset.Tables("RData2").Rows.Count - 1

            ' Converting a DBNull Lotto_no to String throws, so every row needs a value in that
            ' column.
            lotto_no = dset.Tables("RData2").Rows(j)("Lotto_no")

            Dim temp As String = ""
            Dim temp_pay As Decimal = 0
            Dim temp_pay10 As Decimal = 0
            ' A null or empty Pay or Pay10 reads as "" through ToString, so the amount stays 0
            ' instead of failing the Decimal conversion.
            If dset.Tables("RData2").Rows(j)("Pay").ToString <> "" Then
                temp_pay = dset.Tables("RData2").Rows(j)("Pay")
            End If
            If dset.Tables("RData2").Rows(j)("Pay10").ToString <> "" Then
                temp_pay10 = dset.Tables("RData2").Rows(j)("Pay10")
            End If

            ' Rows whose Lotto_no is not exactly two characters are skipped entirely and add
            ' nothing.
            If dset.Tables("RData2").Rows(j)("Lotto_no").ToString.Length = 2 Then
                '-----รูด-----

                If dset.Tables("RData2").Rows(j)("Pay10_Type").ToString <> "3ตัวบน" And dset.Tables("RData2").Rows(j)("Pay10_Type").ToString <> "3ตัว" Then
                    ' A Pay10_Type other than "3ตัวบน" or "3ตัว" drops the row, so none of its
                    ' amounts are counted.
                    Continue For
                ElseIf dset.Tables("RData2").Rows(j)("Pay10_Type").ToString = "3ตัว" And dset.Tables("RData2").Rows(j)("Pay_Type").ToString <> "3 ตัวไม่อั้น" Then
                    ' "3ตัว" is counted only together with Pay_Type "3 ตัวไม่อั้น"; with any other
                    ' Pay_Type the row is dropped.
                    Continue For
                ElseIf dset.Tables("RData2").Rows(j)("Pay10_Type").ToString = "3ตัว" And dset.Tables("RData2").Rows(j)("Pay_Type").ToString = "3 ตัวไม่อั้น" Then
                    ' In the "3ตัว" case Pay10 takes Pay's place for the number itself and the
                    ' reversed number gets 0. For example, Lotto_no "52" with Pay10 5 adds 5 to
                    ' item 52 and nothing to item 25.
                    temp_pay = temp_pay10
                    temp_pay10 = 0
                End If
                ' The reversed number is built only when Pay10 has a value, by swapping the two
                ' characters, so "52" gives "25". A double such as "33" reverses to itself, so
                ' item 33 receives both Pay and Pay10.
                If dset.Tables("RData2").Rows(j)("Pay10").ToString <> "" And dset.Tables("RData2").Rows(j)("Lotto_no").ToString.IndexOf("โต๊ด") = -1 And dset.Tables("RData2").Rows(j)("Lotto_no").ToString.IndexOf("XY") = -1 Then
                    temp = dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1) & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0)
                End If

                If dset.Tables("RData2").Rows(j)("Lotto_no").ToString = "3ตัวโต๊ด" Then


                    Dim arr As New ArrayList()

                    arr.Add("000")
                    arr.Add("123")

                    arr.Add("025")

                    arr.Add("345")

                    arr.Add("169")
                    arr.Add("027")
                    arr.Add("268")
                    arr.Add("035")

                    arr.Add("369")
                    arr.Add("159")

                    For i = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr(i))).SubItems(1).Text) + temp_pay

                    Next

                ElseIf dset.Tables("RData2").Rows(j)("Lotto_no").ToString.IndexOf("โต๊ด") = 0 Then
                    Dim arr As New ArrayList()

                    arr.Add("00" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("01" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("02" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("03" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("04" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("05" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("06" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("07" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("08" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))
                    arr.Add("09" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(1))

                    For i = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr(i))).SubItems(1).Text) + temp_pay

                    Next

                ElseIf dset.Tables("RData2").Rows(j)("Lotto_no").ToString.IndexOf("โต๊ด") = 1 Then
                    Dim arr As New ArrayList()

                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "00")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "01")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "02")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "03")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "04")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "05")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "06")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "07")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "08")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "09")
                    For i = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr(i))).SubItems(1).Text) + temp_pay

                    Next
                ElseIf dset.Tables("RData2").Rows(j)("Lotto_no").ToString.IndexOf("XY") <> -1 Then
                    Dim arr As New ArrayList()
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "00")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "01")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "02")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "03")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "04")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "05")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "06")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "07")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "08")
                    arr.Add(dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) & "09")

                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "00" Then arr.Add("00" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "01" Then arr.Add("01" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "02" Then arr.Add("02" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "03" Then arr.Add("03" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "04" Then arr.Add("04" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "05" Then arr.Add("05" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "06" Then arr.Add("06" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "07" Then arr.Add("07" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "08" Then arr.Add("08" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))
                    If dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0) <> "09" Then arr.Add("09" & dset.Tables("RData2").Rows(j)("Lotto_no").ToString(0))

                    For i = 0 To arr.Count - 1
                        L2down.Items(CInt(arr(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr(i))).SubItems(1).Text) + temp_pay

                    Next

                Else


                    ' The item index is the number's own value, so "07" adds Pay to item 7. A
                    ' non-numeric Lotto_no fails IsNumeric and adds nothing here.
                    If IsNumeric(lotto_no) Then L2down.Items(CInt(lotto_no)).SubItems(1).Text = CDec(L2down.Items(CInt(lotto_no)).SubItems(1).Text) + temp_pay

                End If



                ' temp stays "" when Pay10 was empty or the number held "โต๊ด" or "XY", and in
                ' that case no reversed amount is added.
                If temp <> "" Then
                    ' The reversed number's item gets Pay10. For example, Lotto_no "52" with Pay
                    ' 10 and Pay10 5 under "3ตัวบน" ends with item 52 up by 10 and item 25 up by
                    ' 5.
                    If IsNumeric(temp) Then L2down.Items(CInt(temp)).SubItems(1).Text = CDec(L2down.Items(CInt(temp)).SubItems(1).Text) + temp_pay10

                End If

            End If

        Next

    End Sub


End Class
