' Scans every row of the "lotto" table in LottoModule.data_local and turns each accepted
' two-character result into one or more two-digit numbers, each passed to AddNumBer with an
' amount, the row's session, description, date, row index, seller fields and a combined label. A
' plain numeric result gives one number. A result holding SLI, PEAN or equal to BAK_TOOT gives a
' family of ten or nineteen numbers. When the second amount column is filled, the swapped digits
' are also passed, with that second amount. While the scan runs, the progress bar follows the row
' index and the panel heading shows TextBox1's text.
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const BAK_TOOT As String = "BAK_TOOT"
    Private Const DESCRIPTION_COL As String = "DESCRIPTION_COL"
    Private Const GAIN_ACTUAL_COL As String = "GAIN_ACTUAL_COL"
    Private Const GAIN_ACTUAL_TOD_COL As String = "GAIN_ACTUAL_TOD_COL"
    Private Const LOTTO As String = "LOTTO"
    Private Const LOTTO_15D As String = "LOTTO_15D"
    Private Const LOTTO_16D As String = "LOTTO_16D"
    Private Const lotto_type_COL As String = "lotto_type_COL"
    Private Const pay_name As String = "pay_name"
    Private Const PEAN As String = "PEAN"
    Private Const RESULTCOL As String = "RESULTCOL"
    Private Const SELER_NAME_COL As String = "SELER_NAME_COL"
    Private Const SELLER_COL As String = "SELLER_COL"
    Private Const SESSIONCOL As String = "SESSIONCOL"
    Private Const SLI As String = "SLI"
    Private Const WARP_GENEALOGY_DATE_COL As String = "WARP_GENEALOGY_DATE_COL"


    ''' <summary>
    ''' Reads its rows from the shared DataSet, so LottoModule.data_local must hold a "lotto" table
    ''' before the call. An empty table leaves the loop unentered and the progress bar at zero.
    ''' </summary>
    Public Sub Load2Down()
        PanelEx1.Text = "Find ชุด " & TextBox1.Text & "เต็ง (คำนาญ 29 เท่า)*คมชัดลึกธรรมานุภาพ"
        Dim data As DataSet = LottoModule.data_local
        ProgressBarX1.Value = 0
        ' The maximum is the row count, while the value is set to the zero-based row index, so the
        ' bar moves from 0 up to one less than the count.
        ProgressBarX1.Maximum = data.Tables("lotto").Rows.Count
        For i As Integer = 0 To data.Tables("lotto").Rows.Count - 1
            ' Every 1000th row, starting with row 0, the message queue is pumped so the form keeps
            ' repainting during a long scan.
            If i Mod 1000 = 0 Then Application.DoEvents()
            ProgressBarX1.Value = i
            Dim strData1 As String = data.Tables("lotto").Rows(i)(RESULTCOL).ToString
            Dim strData2 As String = ""
            ' b is the amount for the number as written and thuang the amount for its swapped
            ' form. Both start at 0 and stay 0 when their column is blank; a filled column is
            ' converted implicitly to Decimal.
            Dim b As Decimal = 0
            Dim thuang As Decimal = 0
            If data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString <> "" Then
                b = data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL)
            End If
            If data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString <> "" Then
                thuang = data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL)
            End If
            ' Rows are skipped unless the result has exactly two characters and the pay name is
            ' LOTTO, or LOTTO_15D with lotto type LOTTO_16D; the empty branches above Else are
            ' these rejections. For example, a three-character result, or LOTTO_15D with any other
            ' type, adds nothing.
            If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Length <> 2 Then
            ElseIf data.Tables("lotto").Rows(i)(pay_name).ToString <> LOTTO And data.Tables("lotto").Rows(i)(pay_name).ToString <> LOTTO_15D Then
            ElseIf data.Tables("lotto").Rows(i)(pay_name).ToString = LOTTO_15D And data.Tables("lotto").Rows(i)(lotto_type_COL).ToString <> LOTTO_16D Then
            Else
                ' For LOTTO_15D rows of type LOTTO_16D, the second column's amount becomes the
                ' main amount and thuang drops to 0. A swapped number built below is then still
                ' passed, but with an amount of 0.
                If data.Tables("lotto").Rows(i)(pay_name).ToString = LOTTO_15D And data.Tables("lotto").Rows(i)(lotto_type_COL).ToString = LOTTO_16D Then
                    b = thuang
                    thuang = 0
                End If
                ' The swapped number is built only when the second amount column is filled and the
                ' result contains neither SLI nor PEAN; swapping turns "12" into "21". A double
                ' such as "55" swaps to itself and so is passed a second time.
                If data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString <> "" And data.Tables("lotto").Rows(i)(RESULTCOL).ToString.IndexOf(SLI) = -1 And data.Tables("lotto").Rows(i)(RESULTCOL).ToString.IndexOf(PEAN) = -1 Then
                    strData2 = data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1) & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0)
                End If
                ' Each marker branch builds its candidates as strings and sends every entry
                ' through CInt and Format "00", so "05" becomes 5 and then "05" again. An entry
                ' that is not numeric makes CInt raise an exception out of this method. Here the
                ' list is "00" plus nine numbers with tens digit 1 to 9 and the result's second
                ' character as units.
                If data.Tables("lotto").Rows(i)(RESULTCOL).ToString = BAK_TOOT Then
                    Dim a As New ArrayList
                    a.Add("00")
                    a.Add("1" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("2" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("3" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("4" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("5" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("6" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("7" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("8" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("9" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    For k As Integer = 0 To a.Count - 1
                        AddNumBer(Format(CInt(a.Item(k)), "00"), b, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                    Next
                ElseIf data.Tables("lotto").Rows(i)(RESULTCOL).ToString.IndexOf(SLI) = 0 Then
                    ' With SLI at the start, the result's second character is fixed as the units
                    ' digit and the tens digit runs 0 to 9, giving ten numbers. For example, 7
                    ' gives 07, 17, ..., 97.
                    Dim a As New ArrayList
                    a.Add("0" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("1" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("2" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("3" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("4" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("5" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("6" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("7" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("8" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))
                    a.Add("9" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(1))

                    For k As Integer = 0 To a.Count - 1
                        AddNumBer(Format(CInt(a.Item(k)), "00"), b, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                    Next
                ElseIf data.Tables("lotto").Rows(i)(RESULTCOL).ToString.IndexOf(SLI) = 1 Then
                    ' With SLI at the second position, the first character is fixed as the tens
                    ' digit and the units run 0 to 9. For example, 4 gives 40 through 49.
                    Dim a As New ArrayList
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "0")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "1")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "2")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "3")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "4")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "5")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "6")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "7")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "8")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "9")
                    For k As Integer = 0 To a.Count - 1
                        AddNumBer(Format(CInt(a.Item(k)), "00"), b, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                    Next
                ElseIf data.Tables("lotto").Rows(i)(RESULTCOL).ToString.IndexOf(PEAN) <> -1 Then
                    ' With PEAN anywhere in the result, first come the ten numbers with the first
                    ' character as tens digit; the lines below add those with it as units digit.
                    Dim a As New ArrayList
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "0")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "1")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "2")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "3")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "4")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "5")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "6")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "7")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "8")
                    a.Add(data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) & "9")

                    ' Each guard skips the digit equal to the first character, because that double
                    ' is already in the list. With first character 3, the list is 30 to 39 plus
                    ' 03, 13, 23, 43, ..., 93: nineteen numbers, with 33 appearing once.
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "0" Then a.Add("0" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "1" Then a.Add("1" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "2" Then a.Add("2" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "3" Then a.Add("3" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "4" Then a.Add("4" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "5" Then a.Add("5" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "6" Then a.Add("6" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "7" Then a.Add("7" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "8" Then a.Add("8" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    If data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0) <> "9" Then a.Add("9" & data.Tables("lotto").Rows(i)(RESULTCOL).ToString.Chars(0))
                    ' All candidates from one row share the same amount b and the same session,
                    ' description, date, row index and seller fields, so a marker row adds its
                    ' amount once per listed number.
                    For k As Integer = 0 To a.Count - 1
                        AddNumBer(Format(CInt(a.Item(k)), "00"), b, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                    Next
                Else
                    ' A result without markers is passed once, as itself, with amount b; a
                    ' non-numeric one adds nothing. The last argument of every call is a label
                    ' made of the result, a space, then the first amount, the lotto type and the
                    ' second amount run together.
                    If IsNumeric(strData1) Then AddNumBer(Format(CInt(strData1), "00"), b, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                End If

                ' The swapped number is sent after the main number or numbers, with thuang as its
                ' amount, and only if the swapped pair is numeric.
                If strData2 <> "" Then
                    If IsNumeric(strData2) Then

                        AddNumBer(Format(CInt(strData2), "00"), thuang, LOTTO, data.Tables("lotto").Rows(i)(SESSIONCOL).ToString, data.Tables("lotto").Rows(i)(DESCRIPTION_COL).ToString, data.Tables("lotto").Rows(i)(WARP_GENEALOGY_DATE_COL).ToString, i, data.Tables("lotto").Rows(i)(SELLER_COL).ToString, data.Tables("lotto").Rows(i)(SELER_NAME_COL).ToString, data.Tables("lotto").Rows(i)(RESULTCOL) & " " & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_COL).ToString & data.Tables("lotto").Rows(i)(lotto_type_COL).ToString & data.Tables("lotto").Rows(i)(GAIN_ACTUAL_TOD_COL).ToString)
                    End If

                End If
            End If
        Next

    End Sub

End Class
