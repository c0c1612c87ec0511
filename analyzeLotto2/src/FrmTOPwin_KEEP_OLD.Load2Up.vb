' Totals the amounts in the "flist" rows of data_local into the L2up list, one entry per two-digit
' number. The item index is the number itself, and sub-item 1 holds a running decimal total.
' LOAD2UP walks every row and works out which numbers the row touches: a plain pair, a pair with a
' wildcard digit, or a pair plus its reversed digits. It adds the row's amounts to those items,
' then sorts the list once after all rows are counted.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits Office2007Form

    ''' <summary>
    ''' Relies on L2up holding at least 100 items whose position equals the two-digit number, for
    ''' example position 7 for "07". Each sub-item 1 must already hold numeric text, because it is
    ''' read back with CDec before each addition.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "สูตร 2ตัวบน เดาใจกลุ่มเลข"
        With data_local
            For i As Integer = 0 To .Tables("flist").Rows.Count - 1
                ' NUMBER2 is read without a null check, so every row must carry a NUMBER2 value.
                Dim gNUMBER2D As String = .Tables("flist").Rows(i)("NUMBER2")
                Dim Rever_NUMBER2D As String = ""
                Dim num2 As Decimal = 0
                Dim numD2 As Decimal = 0
                ' An empty or DBNull amount gives "" from ToString, so the row adds 0 instead of
                ' failing the conversion.
                If .Tables("flist").Rows(i)("CLOSENUM2").ToString <> "" Then
                    num2 = .Tables("flist").Rows(i)("CLOSENUM2")
                End If
                If .Tables("flist").Rows(i)("closenumD2").ToString <> "" Then
                    numD2 = .Tables("flist").Rows(i)("closenumD2")
                End If

                ' Only two-character entries are handled, such as "25", "X8", "8X" or "8*". Longer
                ' or shorter entries are skipped entirely.
                If .Tables("flist").Rows(i)("NUMBER2").ToString.Length = 2 Then
                    If .Tables("flist").Rows(i)("RICKTYPE").ToString = "02" Then
                        ' TYPE2 "1" rows only add CLOSENUM2 to the exact number. Wildcards and the
                        ' reversed amount apply only to the other types.
                        If .Tables("flist").Rows(i)("TYPE2").ToString = "1" Then
                            ' The IsNumeric guard makes TYPE2 "1" entries that contain X or * add
                            ' nothing, rather than throwing in CInt.
                            If IsNumeric(gNUMBER2D) Then L2up.Items(CInt(gNUMBER2D)).SubItems(1).Text = CDec(L2up.Items(CInt(gNUMBER2D)).SubItems(1).Text) + num2
                        Else
                            ' The reversed pair is built only when a reverse amount exists and the
                            ' entry has no wildcard. For example, "25" yields "52", which later
                            ' receives closenumD2.
                            If .Tables("flist").Rows(i)("closenumD2").ToString <> "" And .Tables("flist").Rows(i)("NUMBER2").ToString.IndexOf("X") = -1 And .Tables("flist").Rows(i)("NUMBER2").ToString.IndexOf("*") = -1 Then
                                Rever_NUMBER2D = .Tables("flist").Rows(i)("NUMBER2").ToString(1) & .Tables("flist").Rows(i)("NUMBER2").ToString(0)
                            End If

                            If .Tables("flist").Rows(i)("NUMBER2").ToString = "GROUP" Then
                                Dim gR As New ArrayList
                                gR.Add("GROUP0")
                                gR.Add("GROUP1")
                                gR.Add("GROUP2")
                                gR.Add("GROUP3")
                                gR.Add("GROUP4")
                                gR.Add("GROUP5")
                                gR.Add("GROUP6")
                                gR.Add("GROUP7")
                                gR.Add("GROUP8")
                                gR.Add("GROUP9")

                                For ii As Integer = 0 To gR.Count - 1
                                    L2up.Items(CInt(gR(ii))).SubItems(1).Text = CDec(L2up.Items(CInt(gR(ii))).SubItems(1).Text) + num2
                                Next
                                '================================================

                            ElseIf .Tables("flist").Rows(i)("NUMBER2").ToString.IndexOf("X") = 0 Then
                                '-----------------
                                '  X8
                                '-----------------
                                Dim gR As New ArrayList
                                ' A leading X expands to all ten numbers ending in the second
                                ' digit. "X8" gives 08, 18, …, 98, and each gets CLOSENUM2. CInt
                                ' turns "08" into index 8.
                                gR.Add("0" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("1" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("2" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("3" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("4" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("5" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("6" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("7" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("8" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))
                                gR.Add("9" & .Tables("flist").Rows(i)("NUMBER2").ToString(1))

                                For ii As Integer = 0 To gR.Count - 1
                                    L2up.Items(CInt(gR(ii))).SubItems(1).Text = CDec(L2up.Items(CInt(gR(ii))).SubItems(1).Text) + num2
                                Next
                                '================================================

                            ElseIf .Tables("flist").Rows(i)("NUMBER2").ToString.IndexOf("X") = 1 Then
                                '-----------------
                                '  8X
                                '-----------------
                                Dim gR As New ArrayList
                                ' A trailing X expands to all ten numbers starting with the first
                                ' digit. "8X" gives 80 through 89.
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "0")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "1")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "2")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "3")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "4")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "5")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "6")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "7")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "8")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "9")

                                For ii As Integer = 0 To gR.Count - 1
                                    L2up.Items(CInt(gR(ii))).SubItems(1).Text = CDec(L2up.Items(CInt(gR(ii))).SubItems(1).Text) + num2
                                Next
                                '================================================

                            ElseIf .Tables("flist").Rows(i)("NUMBER2").ToString.IndexOf("*") <> -1 Then
                                ' A * in the entry is driven only by the first character. "8*"
                                ' first takes 80 through 89, the same as "8X".
                                Dim gR As New ArrayList
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "0")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "1")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "2")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "3")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "4")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "5")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "6")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "7")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "8")
                                gR.Add(.Tables("flist").Rows(i)("NUMBER2").ToString(0) & "9")

                                ' The same digit is then added in the second position, for example
                                ' 08, 18, …, 78, 98. The digit's own double, 88 for "8*", is
                                ' skipped because the first ten already contain it. That gives 19
                                ' numbers, each counted once.
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "0" Then gR.Add("0" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "1" Then gR.Add("1" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "2" Then gR.Add("2" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "3" Then gR.Add("3" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "4" Then gR.Add("4" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "5" Then gR.Add("5" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "6" Then gR.Add("6" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "7" Then gR.Add("7" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "8" Then gR.Add("8" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))
                                If .Tables("flist").Rows(i)("NUMBER2").ToString(0) <> "9" Then gR.Add("9" & .Tables("flist").Rows(i)("NUMBER2").ToString(0))

                                ' Every number collected for the wildcard receives the full
                                ' CLOSENUM2 amount; the amount is not divided among them.
                                For ii As Integer = 0 To gR.Count - 1
                                    L2up.Items(CInt(gR(ii))).SubItems(1).Text = CDec(L2up.Items(CInt(gR(ii))).SubItems(1).Text) + num2
                                Next
                                '================================================

                            Else
                                ' Plain numeric pairs add CLOSENUM2 to their own item. A
                                ' non-numeric entry that matched no wildcard branch is ignored.
                                If IsNumeric(gNUMBER2D) Then L2up.Items(CInt(gNUMBER2D)).SubItems(1).Text = CDec(L2up.Items(CInt(gNUMBER2D)).SubItems(1).Text) + num2
                            End If

                            '============================================================================ 2d
                            If Rever_NUMBER2D <> "" Then
                                ' The reverse amount goes to the swapped pair after the direct
                                ' amount. For a double such as "55", the reversal is the same
                                ' number, so item 55 receives both CLOSENUM2 and closenumD2.
                                If IsNumeric(Rever_NUMBER2D) Then L2up.Items(CInt(Rever_NUMBER2D)).SubItems(1).Text = CDec(L2up.Items(CInt(Rever_NUMBER2D)).SubItems(1).Text) + numD2
                            End If
                        End If
                    End If
                End If
            Next
        End With
        ' Sorting happens only after the loop. Every lookup above uses the item's position as the
        ' number, so items must still be in number order while totals are added.
        Sort(Me.L2up)
    End Sub
End Class
