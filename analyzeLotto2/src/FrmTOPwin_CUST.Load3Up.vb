' Adds customer bet amounts into L3up, a list whose item index is the three-digit number itself
' and whose second column holds a running total as text. Load3UP reads every row of the
' "_TableName" table in the shared data_local DataSet, taking the row's number string, two amounts
' and a kind value checked against two resource strings. For the TOP3UP kind the first amount goes
' to the exact number, and a nonzero second amount goes to that number's other digit orderings.
' For the TOP3Down kind the number string is expanded into a set of three-digit strings with no
' repeats, and each one gets the first amount. Option Strict Off lets the code mix strings,
' characters and numbers freely, and Sort is called on L3up once all rows are done.
Option Strict Off
Option Explicit On

Imports System
Imports ADODB
Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf returns the identifier's own text, so the table is looked up by the literal name
    ''' "_TableName" and each column below by its field's name; renaming a field also renames the
    ''' column it reads.
    ''' </summary>
    Private ReadOnly _TableName As String = NameOf(_TableName)
    Private ReadOnly ColumnNum123_Amt As String = NameOf(ColumnNum123_Amt)
    Private ReadOnly ColumnNum123_Str As String = NameOf(ColumnNum123_Str)
    Private ReadOnly ColumnNum456_Amt As String = NameOf(ColumnNum456_Amt)
    Private ReadOnly ColumnNumKei As String = NameOf(ColumnNumKei)

#Region "Function ปู้ม และตัวเลือกที่ต้องการนำเสนอ"

    ''' <summary>
    ''' Adds to the totals already shown in L3up instead of resetting them, so calling it twice
    ''' counts each row twice. L3up must already hold an item, with numeric text in SubItems(1), for
    ''' every index that is written, which can be any value from 0 to 999.
    ''' </summary>
    Public Sub Load3UP()

        PanelEx1.Text = RM.GetString("Refine_3UP_Group_Num")

        ' Rs is only read here; every result goes into L3up.
        Dim Rs As DataSet = data_local

        'เอา Loop แถวในกริต - 1 
        For k As Integer = 0 To Rs.Tables(_TableName).Rows.Count - 1
            Dim Str3 As String = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)
            Dim KeepStr As String = ""
            Dim T123 As Decimal = 0
            ' A DBNull amount turns into an empty string through ToString, so a missing amount
            ' leaves T123 at 0 rather than failing the Decimal conversion.
            If Rs.Tables(_TableName).Rows(k)(ColumnNum123_Amt).ToString <> "" Then  'ถ้าเบอร์นี้ไม่มียอดให้ข้ามไป
                T123 = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Amt)
            End If
            Dim T456 As Decimal = 0
            If Rs.Tables(_TableName).Rows(k)(ColumnNum456_Amt).ToString <> "" Then  'ถ้าเบอร์นี้ไม่มียอดให้ข้ามไป
                T456 = Rs.Tables(_TableName).Rows(k)(ColumnNum456_Amt)
            End If

            ' Rows whose kind matches neither resource string fall into this empty branch and add
            ' nothing.
            If Rs.Tables(_TableName).Rows(k)(ColumnNumKei).ToString <> RM.GetString("ListCustomer_TOP3UP") And Rs.Tables(_TableName).Rows(k)(ColumnNumKei).ToString <> RM.GetString("ListCustomer_TOP3Down") Then
            ElseIf Rs.Tables(_TableName).Rows(k)(ColumnNumKei).ToString = RM.GetString("ListCustomer_TOP3UP") Then
                ' TOP3UP rows count only for exact three-character numbers, because the digit
                ' splitting below reads positions 0 to 2 without checking the length.
                If Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str).ToString.Length <> 3 Then
                    Continue For
                End If
                If IsNumeric(Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)) Then
                    ' Reads the current total, adds the amount and writes it back as text; the
                    ' number "042" becomes item 42.
                    L3up.Items(CInt(Str3)).SubItems(1).Text = CDec(L3up.Items(CInt(Str3)).SubItems(1).Text) + T123
                End If
                ' The second amount goes only to the other orderings of the same three digits and
                ' never to the number itself.
                If T456 <> 0 Then 'Top 2 ตัวล่าง

                    Dim _TON3Group As Decimal = 0
                    Dim IsMoreTwoDig As Boolean = False
                    Dim FistSub As String = Str3(0)
                    Dim SecondSub As String = Str3(1)
                    Dim ThirdSub As String = Str3(2)
                    ' Any repeated digit means there are at most three distinct orderings instead
                    ' of six.
                    If FistSub = SecondSub Or FistSub = ThirdSub Or SecondSub = ThirdSub Then
                        IsMoreTwoDig = True
                    End If
                    Dim strGroup123 As New ArrayList

                    If IsMoreTwoDig Then
                        Dim KeepNumber As String = ""
                        If FistSub = SecondSub Then
                            ' Rebuilds the number as the single digit followed by the pair. For
                            ' example, "112" gives "211", and the three entries below become 211,
                            ' 121 and 112. For "111" all three entries equal Str3, so no amount is
                            ' added.
                            KeepNumber = ThirdSub & FistSub & FistSub
                        ElseIf FistSub = ThirdSub Then
                            KeepNumber = SecondSub & FistSub & FistSub
                        ElseIf SecondSub = ThirdSub Then
                            KeepNumber = FistSub & SecondSub & SecondSub
                        End If
                        strGroup123.Add(KeepNumber(0) & KeepNumber(1) & KeepNumber(2))
                        strGroup123.Add(KeepNumber(1) & KeepNumber(0) & KeepNumber(2))
                        strGroup123.Add(KeepNumber(2) & KeepNumber(1) & KeepNumber(0))
                    Else
                        ' With three different digits, such as "123", all six orderings are
                        ' listed, and five of them receive T456.
                        strGroup123.Add(FistSub & SecondSub & ThirdSub)
                        strGroup123.Add(FistSub & ThirdSub & SecondSub)
                        strGroup123.Add(SecondSub & FistSub & ThirdSub)
                        strGroup123.Add(SecondSub & ThirdSub & FistSub)
                        strGroup123.Add(ThirdSub & FistSub & SecondSub)
                        strGroup123.Add(ThirdSub & SecondSub & FistSub)
                    End If

                    For m As Integer = 0 To strGroup123.Count - 1
                        ' Skipping the entry equal to Str3 is what keeps the bought number out of
                        ' the T456 total.
                        If strGroup123(m) = Str3 Then

                        Else
                            'ถ้าเบอร์เท่ากัน การซื้อครั้งแรกจะให้ยอด 0 เสมอ 
                            L3up.Items(CInt(strGroup123(m))).SubItems(1).Text = _
                                CDec(L3up.Items(CInt(strGroup123(m))).SubItems(1).Text) + T456
                        End If
                    Next

                End If
            ElseIf Rs.Tables(_TableName).Rows(k)(ColumnNumKei).ToString = RM.GetString("ListCustomer_TOP3Down") Then
                ' strGroup gathers every three-digit string that this TOP3Down row covers, with no
                ' repeats; each one gets the full T123 at the end.
                Dim strGroup As New ArrayList
                Dim str3Length As Integer = 0
                Try
                    ' If the length cannot be read, str3Length stays 0, no branch matches,
                    ' strGroup stays empty and the row adds nothing.
                    str3Length = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str).ToString.Length
                Catch ex As Exception
                End Try
                ' A one-digit entry covers every number from 000 to 999 whose three-digit form
                ' contains that digit. For "7" that is 1000 − 9×9×9 = 271 numbers.
                If str3Length = 1 Then 'จำแนกเบอร์ 2 ตัวออกมา จะต้องทำลูปป์ 3 ชั้น
                    Dim _Tabel6 As String = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)
                    Dim _a1 As Integer = 0
                    'ลูปป์ 10 คู่ แรก
                    Do While True
                        ' Format pads to three digits, so 7 is tested as "007" and leading zeros
                        ' count as digits.
                        If Format(_a1, "000").ToString.IndexOf(_Tabel6) <> -1 Then
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = Format(_a1, "000").ToString Then
                                    _Dub = True
                                    Exit For
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(Format(_a1, "000").ToString)
                            End If
                        End If
                        _a1 = _a1 + 1
                        If _a1 > 999 Then
                            Exit Do
                        End If
                    Loop
                ElseIf str3Length = 2 Then

                    Dim _Tabel6 As String = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)
                    'กรณีลาก X X
                    If _Tabel6(0) = _Tabel6(1) Then
                        Dim _t1 As Integer = 0
                        'เก็บคู่ที่เหมือนกัน
                        Do While True
                            ' This first list starts empty and its ten values all differ, so no
                            ' repeat check is made.
                            strGroup.Add(_t1 & _Tabel6)
                            _t1 = _t1 + 1
                            If _t1 > 9 Then
                                Exit Do
                            End If
                        Loop
                        Dim _1 As Integer = 0
                        'ลูปป์ 10 คู่ แรก
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                ' The whole list is scanned each time. _Dub is not cleared during
                                ' the scan, so a single match is enough to skip the add.
                                If strGroup(_d) = _Tabel6(0) & _1 & _Tabel6(1) Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_Tabel6(0) & _1 & _Tabel6(1))
                            End If
                            _1 = _1 + 1
                            If _1 > 9 Then
                                Exit Do
                            End If
                        Loop
                        Dim _2 As Integer = 0
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _Tabel6 & _2 Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_Tabel6 & _2)
                            End If
                            _2 = _2 + 1
                            If _2 > 9 Then
                                Exit Do
                            End If
                        Loop
                    Else
                        ' For two different digits such as "12", the loops cover x12, 1x2 and 12x,
                        ' then the same three shapes for "21". Together these are every
                        ' three-digit number that contains both digits, in either order.
                        Dim _z2 As Integer = 0
                        'ลูปป์ 10 คู่ แรก
                        Do While True
                            ' As in the doubled case, the first ten entries cannot clash, so they
                            ' are added without a check.
                            strGroup.Add(_z2 & _Tabel6)
                            _z2 = _z2 + 1
                            If _z2 > 9 Then
                                Exit Do
                            End If
                        Loop

                        Dim _1 As Integer = 0
                        'ลูปป์ 10 คู่ แรก
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _Tabel6(0) & _1 & _Tabel6(1) Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                ' The repeat check drops values already made by the first loop.
                                ' For "12", the value 112 was already added as x12.
                                strGroup.Add(_Tabel6(0) & _1 & _Tabel6(1))
                            End If
                            _1 = _1 + 1
                            If _1 > 9 Then
                                Exit Do
                            End If
                        Loop
                        Dim _3 As Integer = 0
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _Tabel6 & _3 Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_Tabel6 & _3)
                            End If
                            _3 = _3 + 1
                            If _3 > 9 Then
                                Exit Do
                            End If
                        Loop
                        ' Swapping the two characters lets the three loops below cover the
                        ' reversed pair, for example "21", using the same x__, _x_ and __x shapes.
                        _Tabel6 = _Tabel6(1) & _Tabel6(0)

                        Dim _2 As Integer = 0
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _2 & _Tabel6 Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_2 & _Tabel6)
                            End If
                            _2 = _2 + 1
                            If _2 > 9 Then
                                Exit Do
                            End If
                        Loop

                        Dim _4 As Integer = 0
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _Tabel6(0) & _4 & _Tabel6(1) Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_Tabel6(0) & _4 & _Tabel6(1))
                            End If
                            _4 = _4 + 1
                            If _4 > 9 Then
                                Exit Do
                            End If
                        Loop
                        Dim _5 As Integer = 0
                        Do While True
                            Dim _Dub As Boolean = False
                            For _d As Integer = 0 To strGroup.Count - 1
                                If strGroup(_d) = _Tabel6 & _5 Then
                                    _Dub = True
                                End If
                            Next
                            If Not _Dub Then
                                strGroup.Add(_Tabel6 & _5)
                            End If
                            _5 = _5 + 1
                            If _5 > 9 Then
                                Exit Do
                            End If
                        Loop
                    End If
                ElseIf str3Length = 3 Then 'กรณีเลือกเบอร์ 6 ชุด
                    ' For three digits, all six position orderings are tried. Repeats are dropped,
                    ' so "112" adds only 112, 121 and 211.
                    Dim _Tabel3 As String = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)
                    For _Ch As Integer = 1 To 6
                        Dim _Tabel6 As String = ""
                        If _Ch = 1 Then
                            _Tabel6 = _Tabel3
                        ElseIf _Ch = 2 Then
                            _Tabel6 = _Tabel3(0) & _Tabel3(2) & _Tabel3(1)
                        ElseIf _Ch = 3 Then
                            _Tabel6 = _Tabel3(1) & _Tabel3(0) & _Tabel3(2)
                        ElseIf _Ch = 4 Then
                            _Tabel6 = _Tabel3(1) & _Tabel3(2) & _Tabel3(0)
                        ElseIf _Ch = 5 Then
                            _Tabel6 = _Tabel3(2) & _Tabel3(0) & _Tabel3(1)
                        ElseIf _Ch = 6 Then
                            _Tabel6 = _Tabel3(2) & _Tabel3(1) & _Tabel3(0)
                        End If
                        Dim _Dub As Boolean = False
                        For _d As Integer = 0 To strGroup.Count - 1
                            If strGroup(_d) = _Tabel6 Then
                                _Dub = True
                            End If
                        Next
                        If Not _Dub Then
                            strGroup.Add(_Tabel6)
                        End If
                    Next

                ElseIf str3Length >= 4 Then 'กรณีเลือกมากกว่า 4 ตัว
                    Dim _Tabel3 As String = Rs.Tables(_TableName).Rows(k)(ColumnNum123_Str)

                    ' For four or more digits, x, y and n run over the positions of the entry and
                    ' must be three different positions. Each ordered pick of three positions
                    ' gives one number, so "1234" yields 24 numbers, and repeated digits such as
                    ' in "1123" are dropped by the repeat check.
                    For x As Integer = 0 To _Tabel3.Length - 1
                        Dim newNum As String = ""
                        For y As Integer = 0 To _Tabel3.Length - 1
                            ' y is accepted only when its text does not appear among the
                            ' characters of x, which rules out using the same position twice.
                            newNum = x
                            Dim Keystr As Boolean = False
                            For z As Integer = 0 To newNum.Length - 1
                                If newNum(z) = y.ToString Then
                                    Keystr = True
                                End If
                            Next
                            If Keystr Then
                            Else
                                For n As Integer = 0 To _Tabel3.Length - 1
                                    ' The third position n is tested against the joined text of x
                                    ' and y in the same way.
                                    newNum = x & y
                                    Dim KeyStr2 As Boolean = False
                                    For m As Integer = 0 To newNum.Length - 1
                                        If newNum(m) = n.ToString Then
                                            KeyStr2 = True
                                        End If
                                    Next
                                    If KeyStr2 Then
                                    Else
                                        newNum = newNum & n
                                        ' Each character of the joined index string is turned back
                                        ' into a position in _Tabel3. Index text "021" on "5678"
                                        ' picks 5, 7 and 6, giving "576".
                                        newNum = _Tabel3(newNum(0).ToString()) & _Tabel3(newNum(1).ToString()) & _Tabel3(newNum(2).ToString())
                                        Dim _Dub As Boolean = False
                                        For _d As Integer = 0 To strGroup.Count - 1
                                            If strGroup(_d) = newNum Then
                                                _Dub = True
                                            End If
                                        Next
                                        If Not _Dub Then
                                            strGroup.Add(newNum)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next
                End If

                ' Every number in the expanded set gets the whole T123 amount; the amount is not
                ' divided among them.
                For P As Integer = 0 To strGroup.Count - 1
                    L3up.Items(CInt(strGroup(P))).SubItems(1).Text = CDec(L3up.Items(CInt(strGroup(P))).SubItems(1).Text) + T123
                Next
            End If
        Next

        ' Sort runs once, after every row's amounts have been added.
        Sort(L3up)
    End Sub

#End Region


End Class
