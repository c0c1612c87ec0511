' Builds running payout totals in the L3up list for three-digit numbers. For each row of one table
' in data_local, it reads a number and two amounts. A mode column then picks one of two paths. In
' the first path, the first amount goes to the list row whose index equals the number, and the
' second amount is spread over the number's other digit orders. In the second path, a one-, two-,
' three- or longer-digit entry is expanded into every three-digit string it covers, and the first
' amount is added to each. Totals are kept as decimal text in SubItems(1), so L3up must already
' hold those rows before the loop; Sort(L3up) runs only once every data row has been added.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " LOAD3UP "

    Public Sub Load3UP()

        ' The panel caption is set before any totals are built, from the string returned for key
        ' 374766.
        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(374766)

        ' Every table and column in this method is reached through this DataSet, always using the
        ' same table key 2554, so all rows come from one table.
        Dim ds As DataSet = data_local


        ' วนขึ้นข้อมูล 3 ตัว 
        For i As Integer = 0 To ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows.Count - 1


            ' find3 is the entry's digit text, such as 965. Later code indexes L3up by CInt of
            ' this text, so "045" and "45" land on the same list row, index 45.
            Dim find3 As String = CStr(ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)))
            ' Ex.  965 451 ..

            ' (0) กำหนดตัวแปร ------------------------------------------
            Dim typepay As String = "" ' ประเภท จ่าย
            ' Both amounts start at 0 on each row, so a row whose amount cells fail the checks
            ' below adds nothing.
            Dim num3up As Decimal = 0, num3tod As Decimal = 0 ' ราคาจ่าย


            ' (1) หาราคา -------------------------------------------


            ' หาประเภท จ่าย 
            If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString() <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158552) Then num3up = CDec(ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)))
            ' Each amount is parsed with CDec only when its cell text differs from the string for
            ' key 158552; otherwise it stays 0. Any other text must be numeric, or CDec throws and
            ' stops the whole loop.
            If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString() <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158552) Then num3tod = CDec(ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)))

            ' (1A) ตัดเลขอั้น ------------------------------------------------------
            If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) And ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158738) Then

            Else

                ' เช็คกรณี เลือกอัดเฉพาะ 3 ตัวบน 
                If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then

                    ' The outer test above has an empty Then branch, so only rows whose mode cell
                    ' equals the string for key 158676 (this branch) or key 158738 (the Else
                    ' branch) change any total. In this branch, entries that are not exactly three
                    ' characters are skipped, which guarantees that find3(0), find3(1) and
                    ' find3(2) exist below.
                    If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length <> 3 Then Continue For


                    ' เช็คกรณี เลขเดี่ยวอั้น เลขชุดอั้นจะถูกจ่าย หน้าเดียว เท่านั้น 
                    If IsNumeric(ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))) Then
                        ' The first amount is added straight onto the row numbered by the entry.
                        ' For example, 965 with num3up 50 turns a total of "100" into "150"; the
                        ' Decimal result is written back as text.
                        L3up.Items.Item(CInt(find3)).SubItems(1).Text = Decimal.Add(CDec(L3up.Items.Item(CInt(find3)).SubItems(1).Text), num3up)
                    End If

                    ' The digit-order spread runs only when a second column matches the string for
                    ' key 346514 and there is a nonzero second amount to share out.
                    If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345980)).ToString() = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346514) And num3tod <> 0 Then


                        '  แยกเลข แบบชุด 

                        Dim Anum As String, Bnum As String, Cnum As String

                        Dim sum As Decimal = 0 ' ผลลัพธ์
                        ' เช็คว่า แบบชุด เลขซ้ำ
                        Dim Statepassexist As Boolean = False
                        ' The three digits are pulled out one character at a time so their orders
                        ' can be rebuilt below.
                        Anum = CStr(find3(0))
                        Bnum = CStr(find3(1))
                        Cnum = CStr(find3(2))
                        ' 796 879 
                        If Anum = Bnum Or Anum = Cnum Or Bnum = Cnum Then
                            ' 796 
                            Statepassexist = True
                        End If

                        ' calist collects candidate orders of the entry's digits, which are then
                        ' credited with num3tod.
                        Dim calist As New ArrayList

                        ' ใส่ ครบ ตามเลขแบบชุด
                        If Statepassexist = True Then


                            ' nummd rearranges a number with a repeated digit so the odd digit
                            ' comes first and the pair follows. For example, 979 has Anum = Cnum =
                            ' 9, giving nummd = "799". For 777, the first case applies and nummd
                            ' stays "777".
                            Dim nummd As String = ""
                            ' กรณี set numA =numC เช่น 779
                            If Anum = Bnum Then
                                ' สร้าง เลขวน

                                nummd = Cnum + Anum + Anum
                            Else
                                ' กรณี set numA =numB เช่น 979
                                If Anum = Cnum Then
                                    ' Only reached when Anum differs from Bnum, so here the pair
                                    ' is the first and last digits.
                                    nummd = Bnum + Anum + Anum
                                Else
                                    If Bnum = Cnum Then
                                        ' The last remaining pairing; at least one of the three
                                        ' cases is true whenever Statepassexist was set.
                                        nummd = Anum + Bnum + Bnum
                                    End If
                                End If
                            End If

                            ' ลูปหา แบบ ชุด เลขซ้ำ 

                            calist.Add(nummd(0) & nummd(1) & nummd(2))
                            ' From nummd "799", the three adds give 799, 979 and 997, the three
                            ' distinct orders of a number with one repeated digit. For 777, all
                            ' three adds give "777".
                            calist.Add(nummd(1) & nummd(0) & nummd(2))
                            calist.Add(nummd(2) & nummd(1) & nummd(0))
                            ' 664 646 466


                        Else
                            '  แบบไม่ timeback

                            calist.Add(Anum & Bnum & Cnum)
                            ' With three different digits, these six adds cover every order
                            ' exactly once. For example, 451 gives 451, 415, 541, 514, 145 and
                            ' 154.
                            calist.Add(Anum & Cnum & Bnum)
                            calist.Add(Bnum & Anum & Cnum)
                            calist.Add(Bnum & Cnum & Anum)
                            calist.Add(Cnum & Anum & Bnum)
                            calist.Add(Cnum & Bnum & Anum)

                        End If


                        ' Add รายการ แบบชุด 
                        For dd As Integer = 0 To calist.Count - 1
                            ' The order equal to the entry itself is skipped because that row
                            ' already received num3up above. So 451 pays num3tod on its other five
                            ' orders, 979 on 799 and 997, and 777 on none.
                            If calist(dd) = find3 Then
                                ' หากเลขที่ Add เจอเลขที่ถูก เจอทำ ข้าม จะไม่เพิ่มเงิน 
                            Else


                                ' ตอบเงิน 
                                L3up.Items.Item(CInt(calist(dd))).SubItems(1).Text = Decimal.Add(CDec(L3up.Items.Item(CInt(calist(dd))).SubItems(1).Text), num3tod)


                            End If
                        Next

                    End If


                Else

                    ' เช็คกรณี เลือกอัดเฉพาะ โต้ดย่อย 
                    If ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158738) Then

                        ' แยกเลข ที่เหมือนกัน แล้วเงิน ไป บวก -------------------------------------------------------

                        ' เลขประตู 
                        Dim lipass As New ArrayList
                        ' lenAnum stays 0 if the length cannot be read, and then none of the
                        ' length branches below match, so the row adds nothing.
                        Dim lenAnum As Integer = 0
                        Try
                            lenAnum = CInt(ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length)
                        Catch ex As Exception
                        End Try

                        ' lipass is filled with every three-digit string the entry covers,
                        ' depending on how many digits it has. Each branch checks for duplicates,
                        ' so every string in lipass is credited only once at the end.
                        If lenAnum = 1 Then


                            '3 ตัว 
                            Dim AnumA As String = ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
                            ' 7 
                            ' 0=007  , 1=017  2=027
                            Dim loopmeen As Integer
                            ' For a one-digit entry, each of the numbers 0 to 999 is formatted
                            ' with the pattern for key 141286 and kept if the digit appears
                            ' anywhere in it. For example, digit 7 matches 17 and 170 but not 18.
                            For loopmeen = 0 To 999

                                ' IndexOf looks for the digit anywhere in the formatted text, so
                                ' its position does not matter.
                                If Format(loopmeen, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(141286)).ToString.IndexOf(AnumA) <> -1 Then


                                    ' เจอ เลข เดี่ยว  บวก เงิน 

                                    ' เพื่อป้องกัน เลขเบิ้ล 
                                    Dim Statepassexist As Boolean = False
                                    For dd As Integer = 0 To lipass.Count - 1
                                        ' The formatted text is compared with every string already
                                        ' collected. A repeat sets the flag and ends the scan
                                        ' early.
                                        If lipass(dd) = Format(loopmeen, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(141286)).ToString() Then
                                            Statepassexist = True
                                            Exit For
                                        End If
                                    Next
                                    If Statepassexist = False Then
                                        lipass.Add(Format(loopmeen, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(141286)).ToString())
                                    End If

                                End If

                            Next


                        Else

                            ' กรณี เลขเต็ม 
                            If lenAnum = 2 Then


                                ' For a two-digit entry, every three-digit string is built that
                                ' contains the pair in order with one extra digit in front, in the
                                ' middle or behind. For unequal digits, the reversed pair is
                                ' handled the same way.
                                Dim mood2str As String = ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))

                                ' เช็คกรณี เป็นเลขถอดโด ย่อย เช่น     334 
                                If mood2str(0) = mood2str(1) Then
                                    ' For a doubled pair such as 33, the reversed pair would be
                                    ' identical, so only one order is built. The first loop adds
                                    ' 033 to 933 with no check because lipass starts empty.
                                    For loopnum As Integer = 0 To 9
                                        lipass.Add(loopnum & mood2str)
                                    Next

                                    ' ลูปบนหลังเลขเดี่ยว 
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' This middle-digit pass repeats 333 from the first
                                            ' loop, so only 9 new strings are added. The pass
                                            ' behind adds another 9, giving 28 strings in total
                                            ' for 33.
                                            If lipass(dd) = mood2str(0) & loopnum & mood2str(1) Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str(0) & loopnum & mood2str(1))
                                        End If

                                    Next

                                    ' ลูปหลังเลขเดี่ยว  เท่านั้น
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' Here the pair comes first and the extra digit last,
                                            ' as in 330 to 339.
                                            If lipass(dd) = mood2str & loopnum Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str & loopnum)
                                        End If

                                    Next

                                Else

                                    ' ลูปหลัง
                                    For loopnum As Integer = 0 To 9
                                        ' With unequal digits, this first pass cannot produce
                                        ' repeats, so it adds all ten strings without checking.
                                        lipass.Add(loopnum & mood2str) ' Ex. 1 15 = 115
                                    Next


                                    ' ลูปหน้า
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' Strings such as 115 appear both as 1 plus 15 and as
                                            ' 1, 1, 5 with the middle digit inserted. The check
                                            ' keeps only one copy.
                                            If lipass(dd) = mood2str(0) & loopnum & mood2str(1) Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str(0) & loopnum & mood2str(1))
                                        End If


                                    Next


                                    ' ลูปบน เช่น 15 -> 151-159 , 251-259
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' For 15, this gives 150 to 159, except any string
                                            ' already collected by the earlier passes.
                                            If lipass(dd) = mood2str & loopnum Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str & loopnum)
                                        End If


                                    Next

                                    ' สลับเลข  ex. 15 = 51
                                    mood2str = mood2str(1) & mood2str(0)

                                    ' ลูปหลัง
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' Each reversed-pair string is checked against
                                            ' everything collected so far, including all strings
                                            ' from the original order.
                                            If lipass(dd) = loopnum & mood2str Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(loopnum & mood2str)
                                        End If


                                    Next

                                    ' ลูปหน้า
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            If lipass(dd) = mood2str(0) & loopnum & mood2str(1) Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str(0) & loopnum & mood2str(1))
                                        End If

                                    Next

                                    ' ลูปบน
                                    For loopnum As Integer = 0 To 9

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            If lipass(dd) = mood2str & loopnum Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(mood2str & loopnum)
                                        End If


                                    Next

                                End If


                            Else

                                ' เลข 3 ตัว ขึ้นไป  ---------------------------------------------------------------------

                                'Like 135

                                If lenAnum = 3 Then

                                    ' For a three-digit entry, all six digit orders are collected,
                                    ' as on the other path, but here the entry itself is included
                                    ' and receives num3up.
                                    Dim num3str As String = ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))

                                    ' กลับเลข 6 แบบ
                                    For loopset As Integer = 1 To 6

                                        Dim setstr As String = ""
                                        If loopset = 1 Then
                                            ' loopset picks one of the six fixed position orders:
                                            ' 1 keeps the entry, and 2 to 6 are the other
                                            ' arrangements of the positions 0, 1 and 2.
                                            setstr = num3str
                                        Else
                                            If loopset = 2 Then
                                                setstr = num3str(0) & num3str(2) & num3str(1)
                                            Else
                                                If loopset = 3 Then
                                                    setstr = num3str(1) & num3str(0) & num3str(2)
                                                Else
                                                    If loopset = 4 Then
                                                        setstr = num3str(1) & num3str(2) & num3str(0)
                                                    Else
                                                        If loopset = 5 Then
                                                            setstr = num3str(2) & num3str(0) & num3str(1)
                                                        Else
                                                            If loopset = 6 Then
                                                                setstr = num3str(2) & num3str(1) & num3str(0)
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If

                                        Dim Statepassexist As Boolean = False
                                        For dd As Integer = 0 To lipass.Count - 1
                                            ' Repeated digits produce equal orders, so 335 leaves
                                            ' only 335, 353 and 533, and 777 leaves just 777.
                                            If lipass(dd) = setstr Then
                                                Statepassexist = True
                                            End If
                                        Next
                                        If Statepassexist = False Then
                                            lipass.Add(setstr)
                                        End If

                                    Next

                                Else

                                    'Like 1234

                                    If lenAnum >= 4 Then


                                        ' For four or more digits, every ordered choice of three
                                        ' different positions is taken, and the digits at those
                                        ' positions are joined. For example, 1234 gives 4 × 3 × 2
                                        ' = 24 positions and 24 different strings, such as 123,
                                        ' 132 and 421.
                                        Dim noengit As String = ds.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))

                                        ' ลูป หา เลขไม่ซ้ำ
                                        For i_dd As Integer = 0 To noengit.Length - 1

                                            ' ลูป บน
                                            Dim Pusupusu As String = ""

                                            For i_re As Integer = 0 To noengit.Length - 1
                                                ' Pusupusu is reset to the first position's index
                                                ' each time, so the test below only stops the second
                                                ' position from reusing the first.
                                                Pusupusu = CStr(i_dd)

                                                Dim statepassA As Boolean = False
                                                For dd As Integer = 0 To Pusupusu.Length - 1
                                                    ' Each character of Pusupusu is a position index
                                                    ' written as text, compared with the candidate index
                                                    ' written the same way.
                                                    If Pusupusu(dd) = i_re.ToString Then
                                                        statepassA = True
                                                    End If
                                                Next

                                                If statepassA = True Then
                                                    Continue For
                                                End If


                                                ' ลูป หลัง
                                                For i_re_beh As Integer = 0 To noengit.Length - 1

                                                    ' The first two chosen positions are rebuilt as text
                                                    ' so the third position can be tested against both.
                                                    Pusupusu = CStr(i_dd) & CStr(i_re)

                                                    Dim statepassB As Boolean = False
                                                    For dd As Integer = 0 To Pusupusu.Length - 1
                                                        If Pusupusu(dd) = i_re_beh.ToString Then
                                                            statepassB = True
                                                        End If
                                                    Next
                                                    If statepassB = True Then
                                                        Continue For
                                                    End If

                                                    Pusupusu &= CStr(i_re_beh)
                                                    ' The three position indexes are swapped for the
                                                    ' digits stored at those positions. With 1123,
                                                    ' positions 0, 2, 3 and 1, 2, 3 both give 123, so
                                                    ' the check below keeps one copy.
                                                    Pusupusu = noengit(CInt(Pusupusu(0).ToString)) & noengit(CInt(Pusupusu(1).ToString)) & noengit(CInt(Pusupusu(2).ToString))


                                                    Dim statepassCal As Boolean = False
                                                    For dd As Integer = 0 To lipass.Count - 1
                                                        If lipass(dd) = Pusupusu Then
                                                            statepassCal = True
                                                        End If
                                                    Next
                                                    If statepassCal = False Then
                                                        lipass.Add(Pusupusu)
                                                    End If

                                                Next

                                            Next

                                        Next


                                    End If

                                End If

                            End If

                        End If


                        '' Add รายการ ก่อนไล่บวกเงิน 
                        For dd As Integer = 0 To lipass.Count - 1
                            ' Every collected string gets num3up added on the row indexed by its
                            ' numeric value, so 007 lands on row 7. The amount is added once per
                            ' string, however many passes produced it.
                            L3up.Items.Item(CInt(lipass(dd))).SubItems(1).Text = Decimal.Add(CDec(L3up.Items.Item(CInt(lipass(dd))).SubItems(1).Text), num3up)
                        Next


                        ' -------------------------------------------------------------------

                    End If

                End If


            End If


        Next


        ' เรียง
        Sort(L3up)


    End Sub

#End Region

End Class
