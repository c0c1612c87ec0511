' Adds up amounts from the rows of the tb_sendTohouse table in LottoModule.data_local into three
' list views, one per kind of bet: L3down, L2tod and L3tod. Each Load method sets PanelEx1's
' caption and walks every row. It reads two optional amounts from col_stomFor and col_see_box,
' filters the row by text length, title type and style, and adds the amount to column 1 of the
' list item whose index equals the number. The lists must already hold items whose positions match
' the numbers and whose column 1 text parses as a decimal. The methods only add to what is there,
' so calling one twice doubles its totals.
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each field holds its own identifier as text, so the table name, the column names and the
    ''' title type and style values compared below are exactly these names.
    ''' </summary>
    Private ReadOnly col_Owner_Txt As String = NameOf(col_Owner_Txt)
    Private ReadOnly col_see_box As String = NameOf(col_see_box)
    Private ReadOnly col_stomFor As String = NameOf(col_stomFor)
    Private ReadOnly col_Style_Number As String = NameOf(col_Style_Number)
    Private ReadOnly col_Title_Type As String = NameOf(col_Title_Type)
    Private ReadOnly tb_sendTohouse As String = NameOf(tb_sendTohouse)
    Private ReadOnly TitleStyle3Down1 As String = NameOf(TitleStyle3Down1)
    Private ReadOnly TitleStyle3Down2 As String = NameOf(TitleStyle3Down2)
    Private ReadOnly TitleStyle3Tod5 As String = NameOf(TitleStyle3Tod5)
    Private ReadOnly TitleType3Down As String = NameOf(TitleType3Down)
    Private ReadOnly TitleType3Tod As String = NameOf(TitleType3Tod)
    Private ReadOnly TitleType3Tod2 As String = NameOf(TitleType3Tod2)

    ''' <summary>
    ''' Totals three-character rows into L3down. The col_stomFor amount goes to the number itself,
    ''' and the col_see_box amount goes either to the number or to its other digit orderings,
    ''' depending on the style.
    ''' </summary>
    Public Sub Load3Down()
        Me.PanelEx1.Text = "3 ตัว บน"
        With LottoModule.data_local

            For L As Integer = 0 To .Tables(tb_sendTohouse).Rows.Count - 1
                Dim get_txt As String = .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt)
                Dim str_replace As String = ""

                Dim re1 As Decimal = 0
                Dim re2 As Decimal = 0

                ' A blank cell leaves the amount at zero; a non-blank cell is converted to Decimal
                ' implicitly, so non-numeric text would throw here.
                If .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor).ToString <> "" Then
                    re1 = .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor)
                End If

                If .Tables(tb_sendTohouse).Rows(L).Item(col_see_box).ToString <> "" Then
                    re2 = .Tables(tb_sendTohouse).Rows(L).Item(col_see_box)
                End If

                ' Only three-character owner texts are handled; every other row is passed over.
                If .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt).ToString.Length = 3 Then
                    ' A row passes when its title type is TitleType3Down or its style is
                    ' TitleStyle3Down1; only rows matching neither are skipped.
                    If .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString <> TitleType3Down Then
                        If .Tables(tb_sendTohouse).Rows(L).Item(col_Style_Number).ToString <> TitleStyle3Down1 Then
                            Continue For
                        End If
                    End If

                    ' Any style other than TitleStyle3Down1 adds the col_stomFor amount to the
                    ' number itself. The item index is the numeric value, so "045" goes to item
                    ' 45.
                    If IsNumeric(.Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt)) And .Tables(tb_sendTohouse).Rows(L).Item(col_Style_Number).ToString <> TitleStyle3Down1 Then
                        Me.L3down.Items(CInt(get_txt)).SubItems(1).Text = CDec(Me.L3down.Items(CInt(get_txt)).SubItems(1).Text) + re1   'row
                    End If

                    ' For style TitleStyle3Down2, the col_see_box amount is spread over the other
                    ' orderings of the digits and never added to the number as written.
                    If IsNumeric(get_txt) And .Tables(tb_sendTohouse).Rows(L).Item(col_Style_Number).ToString = TitleStyle3Down2 And re2 <> 0 Then
                        'ถ่าง สำหรับ 3 ตัว บน
                        Dim count_iList As Decimal = 0

                        Dim Lchk As Boolean = False
                        Dim String1 As String = get_txt.Chars(0)
                        Dim String2 As String = get_txt.Chars(1)
                        Dim String3 As String = get_txt.Chars(2)

                        ' Lchk marks a repeated digit, which gives only three distinct orderings
                        ' instead of six.
                        If String1 = String2 Or String1 = String3 Or String2 = String3 Then
                            Lchk = True
                        End If

                        Dim iList As New ArrayList
                        If Lchk = True Then
                            Dim strR As String = ""
                            ' strR puts the single digit first and the repeated digit twice after
                            ' it. For example, "121" becomes "211", whose three listed orderings
                            ' are 211, 121 and 112; for "111" all three are 111.
                            If String1 = String2 Then
                                strR = String3 & String1 & String1
                            ElseIf String1 = String3 Then
                                strR = String2 & String1 & String1
                            ElseIf String2 = String3 Then
                                strR = String1 & String2 & String2
                            End If
                            iList.Add(CStr(strR.Chars(0)) & CStr(strR.Chars(1)) & CStr(strR.Chars(2)))
                            iList.Add(CStr(strR.Chars(1)) & CStr(strR.Chars(0)) & CStr(strR.Chars(2)))
                            iList.Add(CStr(strR.Chars(2)) & CStr(strR.Chars(1)) & CStr(strR.Chars(0)))

                        Else
                            'แบบไม่เท่ากัน 3 ตัวบน
                            iList.Add(String1 & String2 & String3)
                            iList.Add(String1 & String3 & String2)
                            iList.Add(String2 & String1 & String3)
                            iList.Add(String2 & String3 & String1)
                            iList.Add(String3 & String1 & String2)
                            iList.Add(String3 & String2 & String1)
                        End If

                        ' The ordering equal to the original text is skipped. So "123" adds re2 to
                        ' 132, 213, 231, 312 and 321, "121" adds it to 211 and 112, and "111" adds
                        ' it to nothing.
                        For il As Integer = 0 To iList.Count - 1

                            If iList.Item(il) = get_txt Then
                                'ไม่นำมา
                            Else
                                Me.L3down.Items(CInt(iList.Item(il))).SubItems(1).Text = CDec(Me.L3down.Items(CInt(iList.Item(il))).SubItems(1).Text) + re2   'row
                            End If
                        Next
                    End If

                    ' With style TitleStyle3Down1, the col_see_box amount goes to the number
                    ' itself instead of its orderings.
                    If IsNumeric(get_txt) And .Tables(tb_sendTohouse).Rows(L).Item(col_Style_Number).ToString = TitleStyle3Down1 And re2 <> 0 Then
                        Me.L3down.Items(CInt(get_txt)).SubItems(1).Text = CDec(Me.L3down.Items(CInt(get_txt)).SubItems(1).Text) + re2
                    End If
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' Totals two-character rows with title type TitleType3Tod into L2tod, adding only the
    ''' col_stomFor amount; col_see_box is read but never added here.
    ''' </summary>
    Public Sub Load2Tod()
        Me.PanelEx1.Text = "2 ตัว โต๊ด"
        With LottoModule.data_local

            For L As Integer = 0 To .Tables(tb_sendTohouse).Rows.Count - 1
                Dim get_txt As String = .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt)
                Dim str_replace As String = ""

                Dim re1 As Decimal = 0
                Dim re2 As Decimal = 0

                If .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor).ToString <> "" Then
                    re1 = .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor)
                End If

                If .Tables(tb_sendTohouse).Rows(L).Item(col_see_box).ToString <> "" Then
                    re2 = .Tables(tb_sendTohouse).Rows(L).Item(col_see_box)
                End If

                If .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt).ToString.Length = 2 Then
                    If .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString <> TitleType3Tod Then
                        ' Jumps to G1 at the end of the loop body, which acts as a continue.
                        GoTo G1
                    End If
                    If IsNumeric(get_txt) Then

                        ' The L2tod item is chosen by what SortString returns, not by the text as
                        ' written.
                        get_txt = SortString(get_txt)
                        Me.L2tod.Items(CInt(get_txt)).SubItems(1).Text = CDec(Me.L2tod.Items(CInt(get_txt)).SubItems(1).Text) + re1
                    End If
                End If
G1:
            Next

        End With
    End Sub

    ''' <summary>
    ''' Totals rows of three or more characters into L3tod, each keyed through SortString or through
    ''' sorted three-digit combinations.
    ''' </summary>
    Public Sub Load3Tod()
        Me.PanelEx1.Text = "3 ตัว ตรง/โต๊ด"
        With LottoModule.data_local

            For L As Integer = 0 To .Tables(tb_sendTohouse).Rows.Count - 1
                Dim get_txt As String = .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt)
                Dim str_replace As String = ""

                Dim re1 As Decimal = 0
                Dim re2 As Decimal = 0

                If .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor).ToString <> "" Then
                    re1 = .Tables(tb_sendTohouse).Rows(L).Item(col_stomFor)
                End If

                If .Tables(tb_sendTohouse).Rows(L).Item(col_see_box).ToString <> "" Then
                    re2 = .Tables(tb_sendTohouse).Rows(L).Item(col_see_box)
                End If

                ' Texts shorter than three characters are skipped via G2, and so are rows whose
                ' title type is neither TitleType3Tod nor TitleType3Tod2.
                If .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt).ToString.Length < 3 Then
                    GoTo G2
                End If
                If .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString <> TitleType3Tod And _
                .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString <> TitleType3Tod2 Then
                    GoTo G2
                End If
                If .Tables(tb_sendTohouse).Rows(L).Item(col_Owner_Txt).ToString.Length = 3 Then

                    ' For three-character rows, type TitleType3Tod2 with style TitleStyle3Tod5
                    ' adds the col_see_box amount and type TitleType3Tod adds the col_stomFor
                    ' amount. Type TitleType3Tod2 with any other style adds nothing.
                    If .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString = TitleType3Tod2 And .Tables(tb_sendTohouse).Rows(L).Item(col_Style_Number).ToString = TitleStyle3Tod5 Then
                        If IsNumeric(get_txt) Then

                            get_txt = SortString(get_txt)
                            Me.L3tod.Items(CInt(get_txt)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(get_txt)).SubItems(1).Text) + re2
                        End If
                    Else
                        If .Tables(tb_sendTohouse).Rows(L).Item(col_Title_Type).ToString = TitleType3Tod Then
                            If IsNumeric(get_txt) Then
                                get_txt = SortString(get_txt)
                                Me.L3tod.Items(CInt(get_txt)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(get_txt)).SubItems(1).Text) + re1
                            End If
                        End If
                    End If


                Else

                    ' For longer texts, every choice of three different positions is taken and its
                    ' digits are sorted ascending. Each distinct result is kept once in j, and the
                    ' col_stomFor amount is then split evenly among them.
                    If IsNumeric(get_txt) Then

                        Dim j As New ArrayList

                        Dim str_txt As String = get_txt
                        ' loop นี้สำหรับสร้าง 00-09 เพื่อ loop หาว่าตัวไหนอยู่ใน string ตัวที่ส่งมา
                        For n As Integer = 0 To str_txt.Length - 1
                            Dim str_split As String = ""
                            For str As Integer = 0 To str_txt.Length - 1
                                str_split = n
                                Dim Lchk As Boolean = False
                                For c As Integer = 0 To str_split.Length - 1
                                    If CStr(str_split.Chars(c)) = str.ToString Then
                                        Lchk = True
                                    End If
                                Next
                                If Lchk = True Then
                                Else
                                    For k As Integer = 0 To str_txt.Length - 1
                                        'หาใน string ส่ง
                                        str_split = n & str

                                        Dim Lchk2 As Boolean = False
                                        For s As Integer = 0 To str_split.Length - 1
                                            If CStr(str_split.Chars(s)) = k.ToString Then
                                                Lchk2 = True
                                            End If
                                        Next
                                        If Lchk2 = True Then
                                        Else
                                            str_split &= k
                                            ' The three position digits are replaced by the
                                            ' characters at those positions, then sorted, so every
                                            ' ordering of the same digits gives one key.
                                            str_split = str_txt.Chars(CInt(str_split.Chars(0).ToString)) & str_txt.Chars(CInt(str_split.Chars(1).ToString)) & str_txt.Chars(CInt(str_split.Chars(2).ToString))
                                            Dim wordChars() As String = New String(2) {str_split.Chars(0), str_split.Chars(1), str_split.Chars(2)}
                                            Array.Sort(wordChars)
                                            str_split = ""
                                            For Each s As String In wordChars
                                                str_split += s
                                            Next

                                            ' Duplicate keys arise when the same positions are
                                            ' picked in another order or when the text repeats a
                                            ' digit; each key is added only once.
                                            Dim Lfound As Boolean = False
                                            For x As Integer = 0 To j.Count - 1
                                                If j.Item(x) = str_split Then
                                                    Lfound = True
                                                End If
                                            Next

                                            If Lfound = False Then
                                                j.Add(str_split)
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        Next

                        ' Each key gets re1 divided by the number of keys, rounded by CInt. For
                        ' example, "1234" gives 123, 124, 134 and 234, so 100 adds 25 to each.
                        ' "1123" gives 112, 113 and 123, so 100 adds 33 to each, totalling 99.
                        For i As Integer = 0 To j.Count - 1
                            Dim get_ii As String = j.Item(i)
                            Me.L3tod.Items(CInt(get_ii)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(get_ii)).SubItems(1).Text) + CInt(re1 / j.Count)
                        Next
                    End If

                End If
G2:
            Next

        End With
    End Sub
End Class
