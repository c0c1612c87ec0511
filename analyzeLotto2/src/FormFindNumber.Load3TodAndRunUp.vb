' Scans every row of the "data" table in data_local, keeps only rows whose c_value length and
' lottery_type_2/lottery_type_3 columns match the wanted kind, and hands each kept number with its
' payout and row details to AddNumBer. Load3Tod turns a 3-digit entry into one digit-sorted
' number. A longer entry becomes its unique digit-sorted 3-digit combinations, with pay2 shared
' evenly among them. LoadRunUp passes single-digit run-up entries through as they are. Both
' methods drive PanelEx1's caption and ProgressBarX1, and both read TextBox1 only for the caption
' text.
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const c_value As String = "c_value"
    Private Const field_cart As String = "field_cart"
    Private Const field_date As String = "field_date"
    Private Const field_m As String = "field_m"
    Private Const field_pay2 As String = "field_pay2"
    Private Const field_pay3 As String = "field_pay3"
    Private Const field_round As String = "field_round"
    Private Const field_separator As String = "field_separator"
    Private Const field_w As String = "field_w"
    Private Const lottery_type_2 As String = "lottery_type_2"
    Private Const lottery_type_3 As String = "lottery_type_3"


    ''' <summary>
    ''' Collects 3-digit "tod" numbers, where digit order does not matter. The loop index i is
    ''' passed to AddNumBer as the source row.
    ''' </summary>
    Public Sub Load3Tod()
        Me.PanelEx1.Text = "ผลวิเคราะห์ 3 ตัวบน ระบุ " & Me.TextBox1.Text & " พบ ทั้งหมด("

        Dim ds As DataSet = data_local

        Me.ProgressBarX1.Value = 0
        Me.ProgressBarX1.Maximum = ds.Tables("data").Rows.Count
        For i As Integer = 0 To ds.Tables("data").Rows.Count - 1
            ' DoEvents runs on row 0 and then every 1000 rows, so the form keeps repainting and
            ' handling input during a long scan without paying that cost on every row.
            If i Mod 1000 = 0 Then System.Windows.Forms.Application.DoEvents()
            Me.ProgressBarX1.Value = i

            Dim num As String = CStr(ds.Tables("data").Rows(i).Item(c_value))
            Dim numMain2 As String = ""
            Dim pay2 As Decimal = 0
            Dim pay3 As Decimal = 0
            ' An empty payout cell leaves the value at 0. A non-empty value that cannot convert to
            ' Decimal raises an exception and ends the scan.
            If Not ds.Tables("data").Rows(i).Item(field_pay2).ToString = "" Then _
                    pay2 = ds.Tables("data").Rows(i).Item(field_pay2)
            If Not ds.Tables("data").Rows(i).Item(field_pay3).ToString = "" Then _
                pay3 = ds.Tables("data").Rows(i).Item(field_pay3)

            ' The empty branches act as filters: entries shorter than 3 characters, and rows whose
            ' lottery_type_2 is neither NumberRunTod3 nor NumberRunUp3, add nothing.
            If ds.Tables("data").Rows(i).Item(c_value).ToString.Length < 3 Then
            ElseIf ds.Tables("data").Rows(i).Item(lottery_type_2).ToString <> LottoNumberType.NumberRunTod3 And _
                    ds.Tables("data").Rows(i).Item(lottery_type_2).ToString <> LottoNumberType.NumberRunUp3 Then
            ElseIf ds.Tables("data").Rows(i).Item(c_value).ToString.Length = 3 Then

                ' A run-up row whose lottery_type_3 column is NumberTod3 is credited with pay3,
                ' while a plain NumberRunTod3 row below uses pay2.
                If ds.Tables("data").Rows(i).Item(lottery_type_2).ToString = LottoNumberType.NumberRunUp3 And _
                        ds.Tables("data").Rows(i).Item(lottery_type_3).ToString = LottoNumberType.NumberTod3 Then

                    If IsNumeric(num) Then
                        num = SortString(num)
                        ' CInt drops any leading zeros from the SortString result, and the
                        ' ThreeDigits format string is applied to that integer. The last argument
                        ' joins c_value, the field_separator text, pay2, lottery_type_3 and pay3
                        ' as the row's detail string.
                        AddNumBer(Format(CInt(num), LottoFormatString.ThreeDigits), pay3, LottoNumberType.NumberRunTod3, ds.Tables("data").Rows(i).Item(field_date).ToString, ds.Tables("data").Rows(i).Item(field_round).ToString, ds.Tables("data").Rows(i).Item(field_cart).ToString, i, ds.Tables("data").Rows(i).Item(field_w).ToString, ds.Tables("data").Rows(i).Item(field_m).ToString, (ds.Tables("data").Rows(i).Item(c_value) & field_separator & ds.Tables("data").Rows(i).Item(field_pay2).ToString & ds.Tables("data").Rows(i).Item(lottery_type_3).ToString & ds.Tables("data").Rows(i).Item(field_pay3).ToString))
                    End If

                ElseIf ds.Tables("data").Rows(i).Item(lottery_type_2).ToString = LottoNumberType.NumberRunTod3 Then
                    If IsNumeric(num) Then
                        num = SortString(num)
                        AddNumBer(Format(CInt(num), LottoFormatString.ThreeDigits), pay2, LottoNumberType.NumberRunTod3, ds.Tables("data").Rows(i).Item(field_date).ToString, ds.Tables("data").Rows(i).Item(field_round).ToString, ds.Tables("data").Rows(i).Item(field_cart).ToString, i, ds.Tables("data").Rows(i).Item(field_w).ToString, ds.Tables("data").Rows(i).Item(field_m).ToString, (ds.Tables("data").Rows(i).Item(c_value) & field_separator & ds.Tables("data").Rows(i).Item(field_pay2).ToString & ds.Tables("data").Rows(i).Item(lottery_type_3).ToString & ds.Tables("data").Rows(i).Item(field_pay3).ToString))
                    End If
                End If

            Else

                If IsNumeric(num) Then

                    ' lst collects each distinct digit-sorted combination once, so repeated digits
                    ' do not produce the same number twice.
                    Dim lst As ArrayList = New ArrayList
                    For idx1 As Integer = 0 To num.Length - 1
                        Dim CountMultiple As String = ""
                        For idx2 As Integer = 0 To num.Length - 1
                            ' idx2 is skipped when it equals idx1, and idx3 is skipped when it
                            ' equals either, so each combination uses three different positions.
                            CountMultiple = CStr(idx1)
                            Dim Detectkey As Boolean = False
                            For k1 As Integer = 0 To CountMultiple.Length - 1
                                If CStr(CountMultiple.Chars(k1)) = idx2.ToString Then Detectkey = True
                            Next

                            If Detectkey = True Then Continue For

                            For idx3 As Integer = 0 To num.Length - 1
                                CountMultiple = CStr(idx1) & CStr(idx2)

                                Dim DetectkeyMultiple As Boolean = False
                                For k2 As Integer = 0 To CountMultiple.Length - 1
                                    If CStr(CountMultiple.Chars(k2)) = idx3.ToString Then DetectkeyMultiple = True
                                Next

                                If DetectkeyMultiple = True Then Continue For

                                CountMultiple &= CStr(idx3)
                                ' The three position digits are replaced by the digits of num at
                                ' those positions, e.g. positions "021" of "4791" give "497".
                                CountMultiple = CStr(num.Chars(CInt(CountMultiple.Chars(0).ToString))) & CStr(num.Chars(CInt(CountMultiple.Chars(1).ToString))) & CStr(num.Chars(CInt(CountMultiple.Chars(2).ToString)))

                                Dim str(2) As String
                                str(0) = CStr(CountMultiple.Chars(0))
                                str(1) = CStr(CountMultiple.Chars(1))
                                str(2) = CStr(CountMultiple.Chars(2))
                                'เรียง 000->000
                                Array.Sort(str)
                                ' After sorting, the three digits are joined again, so every
                                ' ordering of the same digits yields one key, e.g. "497" becomes
                                ' "479".
                                CountMultiple = ""
                                For Each s2 As String In str
                                    CountMultiple &= s2
                                Next


                                ' Linear search for duplicates. The list stays small because a
                                ' string of n digits has at most n·(n−1)·(n−2)/6 distinct sorted
                                ' triples.
                                Dim detectMultiple As Boolean = False
                                For num2 As Integer = 0 To lst.Count - 1
                                    If lst.Item(num2) = CountMultiple Then detectMultiple = True
                                Next

                                If detectMultiple = False Then lst.Add(CountMultiple)
                            Next
                        Next

                    Next
                    For Each s As String In lst
                        ' pay2 is split evenly and rounded by CInt. For example, "1123" with pay2
                        ' = 100 gives 112, 113 and 123, each credited CInt(33.33) = 33. CInt
                        ' rounds halves to even, so 50/4 = 12.5 gives 12.
                        AddNumBer(Format(CInt(s), LottoFormatString.ThreeDigits), CInt(pay2 / lst.Count), LottoNumberType.NumberRunTod3, ds.Tables("data").Rows(i).Item(field_date).ToString, ds.Tables("data").Rows(i).Item(field_round).ToString, ds.Tables("data").Rows(i).Item(field_cart).ToString, i, ds.Tables("data").Rows(i).Item(field_w).ToString, ds.Tables("data").Rows(i).Item(field_m).ToString, (ds.Tables("data").Rows(i).Item(c_value) & field_separator & ds.Tables("data").Rows(i).Item(field_pay2).ToString & ds.Tables("data").Rows(i).Item(lottery_type_3).ToString & ds.Tables("data").Rows(i).Item(field_pay3).ToString))
                    Next

                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Collects single-digit run-up entries, passing each digit and its pay2 to AddNumBer as
    ''' NumberRunUp3.
    ''' </summary>
    Public Sub LoadRunUp()
        Me.PanelEx1.Text = "ผลวิเคราะห์ 3 ตัวบน ระบุ " & Me.TextBox1.Text & " รอบ พบ ทั้งหมด("

        Dim ds As DataSet = data_local

        Me.ProgressBarX1.Value = 0
        Me.ProgressBarX1.Maximum = ds.Tables("data").Rows.Count
        For i As Integer = 0 To ds.Tables("data").Rows.Count - 1
            If i Mod 1000 = 0 Then System.Windows.Forms.Application.DoEvents()
            Me.ProgressBarX1.Value = i
            ' The caption shows a 1-based counter on every row, e.g. "3/250" while processing the
            ' third of 250 rows, and overwrites the caption set at the start.
            Me.PanelEx1.Text = "ผลวิเคราะห์ 3 ตัวบน ระบุ " & Me.TextBox1.Text & " คำนวน " & CStr(i + 1) & "/" & CStr(ds.Tables("data").Rows.Count)
            Dim num As String = CStr(ds.Tables("data").Rows(i).Item(c_value))
            Dim numMain2 As String = ""
            Dim pay2 As Decimal = 0
            Dim pay3 As Decimal = 0
            ' Only pay2 is read here. pay3 stays 0 and is not used by this method.
            If Not ds.Tables("data").Rows(i).Item(field_pay2).ToString = "" Then _
                pay2 = ds.Tables("data").Rows(i).Item(field_pay2)

            ' Only a value of exactly one character whose lottery_type_2 is NumberRunUp3 and which
            ' is numeric reaches AddNumBer. Any other row is skipped.
            If ds.Tables("data").Rows(i).Item(c_value).ToString.Length <> 1 Then
            ElseIf ds.Tables("data").Rows(i).Item(lottery_type_2).ToString <> LottoNumberType.NumberRunUp3 Then
            ElseIf IsNumeric(num) Then
                ' CStr(CInt(num)) turns a one-character numeric value into its plain digit text
                ' before it is stored.
                AddNumBer(CStr(CInt(num)), pay2, LottoNumberType.NumberRunUp3, ds.Tables("data").Rows(i).Item(field_date).ToString, ds.Tables("data").Rows(i).Item(field_round).ToString, ds.Tables("data").Rows(i).Item(field_cart).ToString, i, ds.Tables("data").Rows(i).Item(field_w).ToString, ds.Tables("data").Rows(i).Item(field_m).ToString, (ds.Tables("data").Rows(i).Item(c_value) & field_separator & ds.Tables("data").Rows(i).Item(field_pay2).ToString & ds.Tables("data").Rows(i).Item(lottery_type_3).ToString & ds.Tables("data").Rows(i).Item(field_pay3).ToString))
            End If
        Next

    End Sub
End Class
