' Adds stake amounts from the data_local table named by tablenamedetail into number-indexed rows
' of three ListViews, one Load method each: L3down, L2tod and L3tod. Each method sets the PanelEx1
' caption and walks every table row. For each row it reads the "3" and "3T" amounts and filters on
' the length of "d" and on the "fc" and "fd" tag columns. It then adds amounts to SubItems(1) of
' the item whose index is the number, and finally calls Sort on that list. Before a call, each
' list needs an item at every index a number can reach, such as 0 to 999 for three digits, with
' SubItems(1) holding text CDec can parse.
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each tag holds its own name as text through NameOf, e.g. RevWinGroup2 is "RevWinGroup2", so
    ''' a row matches only when its "fc" or "fd" cell stores that exact name.
    ''' </summary>
    Private ReadOnly RevWinGroup2 As String = NameOf(RevWinGroup2)
    Private ReadOnly RevWinGroup3 As String = NameOf(RevWinGroup3)
    Private ReadOnly RevWinLabledsheet As String = NameOf(RevWinLabledsheet)
    Private ReadOnly RevWinLimit3x As String = NameOf(RevWinLimit3x)
    Private ReadOnly RevWinLimit6TPD75x3x As String = NameOf(RevWinLimit6TPD75x3x)
    Private ReadOnly RevWinLimit9TPD310x3x As String = NameOf(RevWinLimit9TPD310x3x)
    Private ReadOnly tablenamedetail As String = NameOf(tablenamedetail)

    Public Sub Load3Down()
        PanelEx1.Text = "10 อันดับเลข 3 ตัวล่าง"
        With data_local
            For i As Integer = 0 To .Tables(tablenamedetail).Rows.Count - 1
                Dim SubD As String = .Tables(tablenamedetail).Rows(i)("d") ' Detail 

                Dim re As String = "" ' ค่าถูกเรท
                Dim moneyd As Decimal = 0 ' หวยราคาด

                ' A blank or DBNull cell gives an empty ToString, so that amount stays 0 rather
                ' than failing the Decimal conversion.
                Dim rep3 As Decimal = 0
                '3 ตัว
                If .Tables(tablenamedetail).Rows(i)("3").ToString <> "" Then 'ซื้อราคา3ตัว
                    moneyd = .Tables(tablenamedetail).Rows(i)("3")
                End If
                If .Tables(tablenamedetail).Rows(i)("3T").ToString <> "" Then 'ซื้อถูก3ตัว
                    rep3 = .Tables(tablenamedetail).Rows(i)("3T")
                End If

                ' Revwin  
                If .Tables(tablenamedetail).Rows(i)("d").ToString.Length = 3 Then 'Check เลข Group
                    ' Only three-character "d" values reach here; a row then goes on only when
                    ' "fc" is RevWinLimit9TPD310x3x or "fd" is RevWinLabledsheet, and any other
                    ' row is skipped.
                    If .Tables(tablenamedetail).Rows(i)("fc").ToString <> RevWinLimit9TPD310x3x Then
                        If .Tables(tablenamedetail).Rows(i)("fd").ToString <> RevWinLabledsheet Then Continue For
                    End If

                    ' The "3" amount is added to the number's own item, e.g. a "d" of "045" goes
                    ' to item 45, but not for RevWinLabledsheet rows, which can take only "3T"
                    ' below.
                    If IsNumeric(.Tables(tablenamedetail).Rows(i)("d")) And .Tables(tablenamedetail).Rows(i)("fd").ToString <> RevWinLabledsheet Then
                        L3down.Items(CInt(SubD)).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(SubD)).SubItems(1).Text) + moneyd)
                    End If

                    ' For RevWinLimit6TPD75x3x rows with a nonzero "3T", the whole "3T" amount
                    ' goes, undivided, to every other ordering of the three digits.
                    If IsNumeric(.Tables(tablenamedetail).Rows(i)("d")) And .Tables(tablenamedetail).Rows(i)("fd").ToString = RevWinLimit6TPD75x3x And rep3 <> 0 Then
                        Dim SumRep3 As Decimal = 0
                        ' revenb is set when any two digits match, since such a number has only
                        ' three distinct orderings instead of six.
                        Dim revenb As Boolean = False
                        Dim Atex As String = SubD(0)
                        Dim btex As String = SubD(1)
                        Dim ctex As String = SubD(2)

                        'เช็คว่าซ้ำกันกี่ตำแหน่ง
                        If Atex = btex Or Atex = ctex Or btex = ctex Then 'เมื่อเลขซ้ำเท่ากับว่าเก็บเป็นสองตัว
                            revenb = True
                        End If

                        Dim myar As New ArrayList
                        If revenb = True Then 'เมื่อเลขซ้ำ

                            ' Code คัดซ้ำเพื่อให้ได้ 3 ชุดตัวเลข สับ12 23 13
                            Dim temp As String = ""
                            ' temp puts the lone digit first and the pair after it; for "212" it
                            ' is "122", and for "222" all three digits are equal.
                            If Atex = btex Then
                                temp = ctex + Atex + Atex 'สมมุติ 222 จะเป็น A และตัว A

                            ElseIf Atex = ctex Then
                                temp = btex + Atex + Atex

                            ElseIf btex = ctex Then
                                temp = Atex + btex + btex ' สมมติ 122 จะเป็น A และตัว C
                            End If

                            ' From temp these give lone-pair-pair, pair-lone-pair and
                            ' pair-pair-lone, e.g. "122", "212", "221"; for "222" all three equal
                            ' "d" and are skipped below.
                            myar.Add(temp(0) + temp(1) + temp(2))
                            myar.Add(temp(1) + temp(0) + temp(2)) '3 แก้เพิ่มมา
                            myar.Add(temp(2) + temp(1) + temp(0)) '3 แก้เพิ่มมา

                        Else
                            ' With three distinct digits all six orderings are listed, e.g. "123"
                            ' gives 123, 132, 213, 231, 312 and 321.
                            myar.Add(Atex + btex + ctex)
                            myar.Add(Atex + ctex + btex)
                            myar.Add(btex + Atex + ctex)
                            myar.Add(btex + ctex + Atex)
                            myar.Add(ctex + Atex + btex)
                            myar.Add(ctex + btex + Atex)
                        End If

                        For icour As Integer = 0 To myar.Count - 1
                            'Code ตัดซ้ำ
                            If myar(icour) = SubD Then
                            Else
                                ' The ordering equal to "d" itself is left out, so "123" credits
                                ' only the five others with "3T".
                                L3down.Items(CInt(myar(icour))).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(myar(icour))).SubItems(1).Text) + rep3)
                            End If
                        Next
                    End If

                    ' RevWinLabledsheet rows credit "3T" to the number's own item only, with no
                    ' orderings.
                    If IsNumeric(.Tables(tablenamedetail).Rows(i)("d")) And .Tables(tablenamedetail).Rows(i)("fd").ToString = RevWinLabledsheet And rep3 <> 0 Then
                        L3down.Items(CInt(SubD)).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(SubD)).SubItems(1).Text) + rep3)
                    End If
                End If
            Next

            ' Sorting happens once, after every row has been added.
            Sort(L3down)
        End With
    End Sub
    Public Sub Load2Tod()
        PanelEx1.Text = "10 อันดับเลข 2 ตัวบน"
        With data_local
            ' Tod 2 Ton
            For i As Integer = 0 To .Tables(tablenamedetail).Rows.Count - 1
                Dim SubD As String = .Tables(tablenamedetail).Rows(i)("d") ' Detail 
                Dim re As String = "" ' ค่าถูกเรท
                Dim moneyd As Decimal = 0 ' หวยราคาด

                Dim rep2 As Decimal = 0
                If .Tables(tablenamedetail).Rows(i)("3").ToString <> "" Then 'ซื้อราคา
                    moneyd = .Tables(tablenamedetail).Rows(i)("3")
                End If
                If .Tables(tablenamedetail).Rows(i)("3T").ToString <> "" Then 'ซื้อถูก
                    rep2 = .Tables(tablenamedetail).Rows(i)("3T")
                End If

                'Revwin
                If .Tables(tablenamedetail).Rows(i)("d").ToString.Length = 2 Then 'Check เลข Group
                    ' Only two-character "d" values tagged RevWinGroup2 in "fc" count here, adding
                    ' the "3" amount; rows with a non-numeric "d" are skipped by IsNumeric before
                    ' CInt could fail.
                    If .Tables(tablenamedetail).Rows(i)("fc").ToString <> RevWinGroup2 Then Continue For
                    If IsNumeric(SubD) = True Then
                        ' The index is whatever LottoModule.SortString returns for "d", so that
                        ' result must be numeric text within the list's range.
                        SubD = LottoModule.SortString(SubD)
                        L2tod.Items(CInt(SubD)).SubItems(1).Text = CStr(CDec(L2tod.Items(CInt(SubD)).SubItems(1).Text) + moneyd)
                    End If
                End If

            Next
            Sort(L2tod)

        End With
    End Sub

    Public Sub Load3Tod()
        PanelEx1.Text = "10 อันดับเลข 3 ตัวโต๊ด"
        With data_local
            ' Tod 3 Ton
            For i As Integer = 0 To .Tables(tablenamedetail).Rows.Count - 1
                Dim SubD As String = .Tables(tablenamedetail).Rows(i)("d") 'Detail

                Dim re As String = "" ' ค่าถูกเรท
                Dim moneyd As Decimal = 0 ' หวยราคาด

                Dim rep3 As Decimal = 0
                '3 ตัว
                If .Tables(tablenamedetail).Rows(i)("3").ToString <> "" Then 'ซื้อราคา3ตัว
                    moneyd = .Tables(tablenamedetail).Rows(i)("3")
                End If
                If .Tables(tablenamedetail).Rows(i)("3T").ToString <> "" Then 'ซื้อถูก3ตัว
                    rep3 = .Tables(tablenamedetail).Rows(i)("3T")
                End If

                'Revwin
                If .Tables(tablenamedetail).Rows(i)("d").ToString.Length < 3 Then 'Check เลข Group
                Else
                    ' Rows with "d" shorter than three characters are passed over above; the rest
                    ' need an "fc" of RevWinGroup2 or RevWinGroup3.
                    If .Tables(tablenamedetail).Rows(i)("fc").ToString <> RevWinGroup2 And _
                       .Tables(tablenamedetail).Rows(i)("fc").ToString <> RevWinGroup3 Then Continue For
                    If .Tables(tablenamedetail).Rows(i)("d").ToString.Length = 3 Then 'XXX ใช้ตัวเดียวกัน
                        ' A three-character "d" tagged RevWinGroup3 with "fd" RevWinLimit3x adds
                        ' its "3T" amount at the index from LottoModule.SortString.
                        If .Tables(tablenamedetail).Rows(i)("fc").ToString = RevWinGroup3 And _
                            .Tables(tablenamedetail).Rows(i)("fd").ToString = RevWinLimit3x Then
                            If IsNumeric(SubD) = True Then
                                SubD = LottoModule.SortString(SubD)
                                L3tod.Items(CInt(SubD)).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(SubD)).SubItems(1).Text) + rep3)
                            End If
                        Else 'XXT ใช้ตัว XX / T
                            ' Any other three-character row adds its "3" amount at the SortString
                            ' index, but only if "fc" is RevWinGroup2; a RevWinGroup3 row with a
                            ' different "fd" adds nothing.
                            If .Tables(tablenamedetail).Rows(i)("fc").ToString = RevWinGroup2 Then
                                If IsNumeric(SubD) = True Then
                                    SubD = LottoModule.SortString(SubD)
                                    L3tod.Items(CInt(SubD)).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(SubD)).SubItems(1).Text) + moneyd)
                                End If
                            End If

                        End If
                    Else 'เลขฝั่ง3ตัว ตอบ XX shot X
                        ' For a "d" longer than three characters, every three-digit combination of
                        ' its digits is collected, and the "3" amount is shared among them.
                        If IsNumeric(SubD) = True Then
                            Dim mit As New ArrayList
                            Dim LKcod As String = SubD '"254"
                            Dim snum As String 'Code หาค่ามาสลับ
                            ' posA, posB and posC walk all ordered picks of three different
                            ' positions; snum holds the chosen positions as text, and a pick is
                            ' dropped when a position repeats an earlier one.
                            For posA As Integer = 0 To LKcod.Length - 1
                                snum = ""
                                For posB As Integer = 0 To LKcod.Length - 1
                                    snum = CStr(posA) 'ใส่ posA แทนเฉย ๆ ค่าก็คือตัวเลข 0 1 2 3 4
                                    Dim valH As Boolean = False
                                    For chkA As Integer = 0 To snum.Length - 1
                                        If snum(chkA) = posB.ToString Then 'เช็คซ้ำแบบ 11 เนี่ย
                                            valH = True
                                        End If
                                    Next
                                    If valH = True Then
                                    Else
                                        For posC As Integer = 0 To LKcod.Length - 1
                                            snum = CStr(posA) + CStr(posB)
                                            Dim Ncheck4 As Boolean = False
                                            For Ncou As Integer = 0 To snum.Length - 1
                                                If snum(Ncou) = posC.ToString Then 'เช็คซ้ำ แบบ A
                                                    Ncheck4 = True
                                                End If
                                            Next
                                            If Ncheck4 = True Then
                                            Else
                                                snum = snum + CStr(posC)
                                                'Hacknum
                                                snum = LKcod(CInt(snum(0).ToString)) + LKcod(CInt(snum(1).ToString)) + LKcod(CInt(snum(2).ToString))
                                                'Code เรียงเลข
                                                Dim myar() As String = {snum(0), snum(1), snum(2)}
                                                Array.Sort(myar)
                                                snum = "" 'ล้างค่า
                                                For Each stxt As String In myar 'สตริง
                                                    snum = snum + stxt  '123 ได้แล้ว
                                                Next
                                                ' Code คัดซ้ำถ้าเจอเลขซ้ำไม่รับ
                                                Dim wicheck As Boolean = False
                                                ' mit keeps each key once, so "1234" yields 123,
                                                ' 124, 134 and 234, and "1123" yields 112, 113 and
                                                ' 123.
                                                For isn As Integer = 0 To mit.Count - 1
                                                    If mit(isn) = snum Then wicheck = True
                                                Next
                                                If wicheck = False Then mit.Add(snum)

                                            End If
                                        Next
                                    End If
                                Next
                            Next

                            ' Each key gets CInt of the amount divided by the key count; with a
                            ' "3" of 100 and three keys each gets 33, so 99 in total is added.
                            ' CInt rounds half to even, e.g. 2.5 becomes 2.
                            For n As Integer = 0 To mit.Count - 1
                                Dim numKey As String = CStr(mit(n))
                                L3tod.Items(CInt(numKey)).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(numKey)).SubItems(1).Text) + CInt(moneyd / mit.Count))
                            Next

                        End If
                    End If
                End If

            Next
            Sort(L3tod)
        End With
    End Sub

End Class
