' Fills three list views with running payout totals per lottery number, read from the rows of one
' table in data_local: Load3Down totals three-digit straight and permuted bets into L3down,
' Load2Tod totals two-digit rows into L2tod, and Load3Tod totals rows of three or more digits into
' L3tod. Each method sets the panel caption, walks every row, skips rows whose length or type code
' does not match, and adds a rate to column 1 of the item whose index is the number's integer
' value. Totals build on the text already in the lists, so that text must parse as a number before
' a call, and each method hands its list to Sort once all rows are in.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each of these fields holds its own name as text, so the table, its columns and the type and
    ''' description codes compared below are named by exactly these strings.
    ''' </summary>
    Private ReadOnly desc_3t As String = NameOf(desc_3t)
    Private ReadOnly desc_3u As String = NameOf(desc_3u)
    Private ReadOnly desc_up As String = NameOf(desc_up)
    Private ReadOnly FieldDescType As String = NameOf(FieldDescType)
    Private ReadOnly FieldNumber As String = NameOf(FieldNumber)
    Private ReadOnly FieldRate3t As String = NameOf(FieldRate3t)
    Private ReadOnly FieldRate3u As String = NameOf(FieldRate3u)
    Private ReadOnly FieldTypeId As String = NameOf(FieldTypeId)
    Private ReadOnly LottoSingleChildName As String = NameOf(LottoSingleChildName)
    Private ReadOnly type_2T As String = NameOf(type_2T)
    Private ReadOnly type_2U As String = NameOf(type_2U)
    Private ReadOnly type_3U As String = NameOf(type_3U)

    Sub Load3Down()
        PanelEx1.Text = "ตัวเลขท๊อปวิ่งบน"

        Dim dataset As DataSet = data_local
        For j As Integer = 0 To dataset.Tables(LottoSingleChildName).Rows.Count - 1 Step 1
            Dim num As String = dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber)
            Dim pay As String = ""

            Dim pay3U As Decimal = 0
            Dim pay3T As Decimal = 0

            ' An empty text, as a DBNull cell gives, leaves the rate at zero; otherwise the cell
            ' is converted to Decimal implicitly.
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u).ToString() <> "" Then
                pay3U = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u)
            End If
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t).ToString() <> "" Then
                pay3T = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t)
            End If

            ' Only three-character numbers are kept, and a row then passes if its type is type_3U
            ' or its description is desc_3u, so a desc_3t row reaches the tote block only when it
            ' is typed type_3U.
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber).ToString().Length <> 3 Then Continue For
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString() <> type_3U Then
                If dataset.Tables(LottoSingleChildName).Rows(j)(FieldDescType).ToString() <> desc_3u Then Continue For
            End If

            If IsNumeric(dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber)) And dataset.Tables(LottoSingleChildName).Rows(j)(FieldDescType).ToString() = desc_3u Then
                ' Adds the straight rate to the number's own item, e.g. "045" is item 45; the cell
                ' text is parsed with CDec, summed, and written back as text.
                L3down.Items(CInt(num)).SubItems(1).Text = CDec(L3down.Items(CInt(num)).SubItems(1).Text) + pay3U
            End If

            ' Tote rows spread pay3T over every other arrangement of the three digits, never onto
            ' the number itself.
            If IsNumeric(num) And dataset.Tables(LottoSingleChildName).Rows(j)(FieldDescType).ToString() = desc_3t And pay3T <> 0 Then
                'add tote
                Dim sumpaytote As Decimal = 0
                Dim IsHiTote As Boolean = False
                Dim number1 As String = num(0)
                Dim number2 As String = num(1)
                Dim number3 As String = num(2)

                ' Any two equal digits give only three distinct arrangements instead of six.
                If number1 = number2 Or number1 = number3 Or number2 = number3 Then IsHiTote = True

                Dim listnum As New ArrayList
                If IsHiTote Then
                    Dim StringTote As String = ""
                    ' The odd digit is put first, e.g. "112" becomes "211", and the entries below
                    ' are "211", "121" and "112". If all three digits match, StringTote equals the
                    ' number, every entry equals num, and nothing is added.
                    If number1 = number2 Then
                        StringTote = number3 & number1 & number1
                    ElseIf number1 = number3 Then
                        StringTote = number2 & number1 & number1
                    ElseIf number2 = number3 Then
                        StringTote = number1 & number2 & number2
                    End If

                    listnum.Add(StringTote(0) + StringTote(1) + StringTote(2))
                    listnum.Add(StringTote(1) + StringTote(0) + StringTote(2))
                    listnum.Add(StringTote(2) + StringTote(1) + StringTote(0))

                Else
                    ' Six orderings of three different digits, e.g. "123" yields 123, 132, 213,
                    ' 231, 312 and 321, of which five receive the rate.
                    listnum.Add(number1 + number2 + number3)
                    listnum.Add(number1 + number3 + number2)
                    listnum.Add(number2 + number1 + number3)
                    listnum.Add(number2 + number3 + number1)
                    listnum.Add(number3 + number1 + number2)
                    listnum.Add(number3 + number2 + number1)
                End If

                For i As Integer = 0 To listnum.Count - 1
                    If listnum(i) = num Then Continue For
                    L3down.Items(CInt(listnum(i))).SubItems(1).Text = CDec(L3down.Items(CInt(listnum(i))).SubItems(1).Text) + pay3T
                Next
            End If

            ' A desc_3u row with a tote rate also adds pay3T to its own item, on top of the pay3U
            ' added above.
            If IsNumeric(num) And dataset.Tables(LottoSingleChildName).Rows(j)(FieldDescType).ToString() = desc_3u And pay3T <> 0 Then
                L3down.Items(CInt(num)).SubItems(1).Text = CDec(L3down.Items(CInt(num)).SubItems(1).Text) + pay3T
            End If

        Next
        ' Sort is called once, after every row has been added, so it works on the final totals.
        Sort(L3down)
    End Sub


#Region "lotto 2 ตัวบน"
    ''' <summary>
    ''' Totals two-character rows of type type_2T into L2tod, adding each row's pay3U to the item
    ''' indexed by the number after SortString has processed it.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = "ตัวเลขท๊อปสองตัว"
        Dim dataset As DataSet = data_local
        For j As Integer = 0 To dataset.Tables(LottoSingleChildName).Rows.Count - 1 Step 1
            Dim num As String = dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber)
            Dim pay As String = ""

            Dim pay3U As Decimal = 0
            Dim pay3T As Decimal = 0

            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u).ToString() <> "" Then
                pay3U = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u)
            End If
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t).ToString() <> "" Then
                pay3T = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t)
            End If

            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber).ToString().Length <> 2 Then Continue For

            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString() <> type_2T Then Continue For

            If IsNumeric(num) Then
                num = SortString(num)
                L2tod.Items(CInt(num)).SubItems(1).Text = CDec(L2tod.Items(CInt(num)).SubItems(1).Text) + pay3U
            End If
        Next
        Sort(L2tod)
    End Sub
#End Region
#Region "lotto 3ตัวโต๊ด"
    Sub Load3Tod()
        PanelEx1.Text = "ตัวเลขท๊อปสองตัว"

        Dim dataset As DataSet = data_local

        For j As Integer = 0 To dataset.Tables(LottoSingleChildName).Rows.Count - 1 Step 1
            Dim num As String = dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber)
            Dim pay As String = ""

            Dim pay3U As Decimal = 0
            Dim pay3T As Decimal = 0

            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u).ToString() <> "" Then
                pay3U = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3u)
            End If
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t).ToString() <> "" Then
                pay3T = dataset.Tables(LottoSingleChildName).Rows(j)(FieldRate3t)
            End If

            ' Rows shorter than three characters, or with a type other than type_2T or type_2U,
            ' are ignored.
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber).ToString().Length < 3 Then Continue For
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString <> type_2T And dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString <> type_2U Then Continue For
            ' For exactly three characters, a type_2U row with desc_up adds pay3T and a type_2T
            ' row adds pay3U; a type_2U row with any other description adds nothing.
            If dataset.Tables(LottoSingleChildName).Rows(j)(FieldNumber).ToString().Length = 3 Then
                If dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString = type_2U And dataset.Tables(LottoSingleChildName).Rows(j)(FieldDescType).ToString = desc_up Then
                    If IsNumeric(num) Then
                        num = SortString(num)
                        L3tod.Items(CInt(num)).SubItems(1).Text = CDec(L3tod.Items(CInt(num)).SubItems(1).Text) + pay3T
                    End If
                Else
                    If dataset.Tables(LottoSingleChildName).Rows(j)(FieldTypeId).ToString = type_2T Then
                        If IsNumeric(num) Then
                            num = SortString(num)
                            L3tod.Items(CInt(num)).SubItems(1).Text = CDec(L3tod.Items(CInt(num)).SubItems(1).Text) + pay3U
                        End If
                    End If
                End If
            Else
                ' Longer numbers are split into every set of three digits taken from different
                ' positions, each set stored with its digits sorted, and pay3U is shared among the
                ' distinct sets.
                If IsNumeric(num) Then
                    Dim alist As New ArrayList
                    Dim a As String = num

                    For i As Integer = 0 To a.Length - 1 Step 1

                        Dim number As String = ""
                        For j2 As Integer = 0 To a.Length - 1 Step 1
                            ' number holds the chosen positions as text, and a candidate position
                            ' is skipped when its text matches any character already there, so i,
                            ' j2 and j3 differ while each position is a single digit.
                            number = i
                            Dim ishi As Boolean = False
                            For k As Integer = 0 To number.Length - 1
                                If number(k) = j2.ToString Then ishi = True
                            Next
                            If ishi Then Continue For

                            For j3 As Integer = 0 To a.Length - 1 Step 1
                                number = i & j2
                                Dim ishi2 As Boolean = False
                                For k2 As Integer = 0 To number.Length - 1
                                    If number(k2) = j3.ToString Then ishi2 = True
                                Next
                                If ishi2 Then Continue For

                                number = number & j3
                                Dim const1 As String
                                ' Each position character is turned back into an index into a, the
                                ' string being converted to Integer implicitly.
                                const1 = a(number(0).ToString())
                                Dim const2 As String
                                const2 = a(number(1).ToString())
                                Dim const3 As String
                                const3 = a(number(2).ToString())
                                number = const1 & const2 & const3

                                Dim a2() As String = New String(2) {}
                                a2(0) = number(0)
                                a2(1) = number(1)
                                a2(2) = number(2)
                                Dim b As String() = a2
                                ' Sorting the three one-digit strings makes every ordering of the
                                ' same digits one key, e.g. "321" becomes "123".
                                Array.Sort(Of String)(b)
                                number = ""
                                For Each c As String In b
                                    number = number + c
                                Next

                                Dim isHidup As Boolean = False
                                ' The linear scan keeps alist free of duplicates, so each distinct
                                ' set is counted once in alist.Count.
                                For h As Integer = 0 To alist.Count - 1 Step 1
                                    If alist(h) = number Then isHidup = True
                                Next
                                If Not isHidup Then
                                    alist.Add(number)
                                End If
                            Next
                        Next

                    Next
                    For i As Integer = 0 To alist.Count - 1 Step 1
                        Dim toname As String = alist(i)
                        ' The share is pay3U divided by the number of distinct sets, rounded by
                        ' Convert.ToInt32 to the nearest whole number with halves going to even:
                        ' "1234" gives 123, 124, 134 and 234, so a pay3U of 10 adds 2 (from 2.5)
                        ' to each.
                        L3tod.Items(CInt(toname)).SubItems(1).Text = CDec(L3tod.Items(CInt(toname)).SubItems(1).Text) + Convert.ToInt32(pay3U / alist.Count)
                    Next
                End If
            End If
        Next

        Sort(L3tod)
    End Sub
#End Region


End Class
