' Turns the number in Tnum and the values in the Tup, Tdown and Ttod boxes into entries in DG. The
' row layout depends on the length of Tnum.Text and on which boxes are filled. Before most
' insertions it calls searchLastMode until Label1.Text shows the wanted mode (UP, DOWN or TOD). It
' then writes into the first index from 1 whose column 1 is empty. When CheckBoxกลับ is checked it
' repeats the insertion for the swapped 2-digit number, or for every other order of a 3-digit
' number. Mode searches are counted in countL, that many rows are added at the end, and the inputs
' and checkbox are reset.
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The server state that closes betting, and the login mode that may still bet then.
    Private Const OFF As String = "OFF"
    Private Const ADDMIN As String = "ADMIN"
    ''' <summary>
    ''' Holds Application.ProductName and serves here only as the caption of the closed-betting
    ''' message box.
    ''' </summary>
    Private ReadOnly OVER_LIMITx As String = Application.ProductName

    ''' <summary>
    ''' Reads Tnum, Tup, Tdown, Ttod, Label1 and CheckBoxกลับ and writes into DG. Unless an early
    ''' check exits, it always ends by clearing Tnum and calling clearbox(False). Tnum.Text is
    ''' overwritten during a reversal, so code after the reversal block cannot rely on it holding
    ''' the typed number.
    ''' </summary>
    Public Sub DO_COMMAND()

        ' And evaluates both sides; the block runs only when Server_STATUS equals OFF and the
        ' login mode is anything other than the ADDMIN value, so that login mode carries on even
        ' while betting is closed.
        If (Server_STATUS = OFF And program_login_mode <> ADDMIN) Then

            MessageBox.Show("ขณะนี้ปิดรับแทงหวย ติดต่อ ADMIN", OVER_LIMITx, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Returns before any row is written or any box is cleared, so the typed values stay in
            ' place for a later attempt.
            Exit Sub

        ElseIf (ISTrial = True) Then

            ' Trial limit on the running total: LTOTAL.Text must hold a number CDec can convert.
            ' For example, 49999.99 passes and 50000 stops the entry with a quota message.
            If CDec(LTOTAL.Text) >= 50000 Then
                MessageBox.Show("วันนี้เต็มโควต้าการใช้งานแล้ว กรุณาขอรหัส Upgrade Full Version")
                Exit Sub
            ElseIf DG.Rows.Count > 20 Then
                MessageBox.Show("เต็มโควต้าการใช้ใส่เลขในบิลละ 20 ตัว")
                Exit Sub
            End If

        End If

        ' Counts each insertion where Label1.Text did not already show the target mode before its
        ' search loop; the loop near the end adds this many extra rows to DG. Example: a 2-digit
        ' entry with Tup and Ttod filled while Label1 shows DOWN counts 1 for the UP search and 1
        ' for the TOD search, so 2 rows are added at the end.
        Dim countL As Integer = 0

        ' เช็คว่าพิมพ์ตัวเดียว
        If Tnum.Text.Length = 1 Then

            '-บน
            If Tup.Text <> "" Then
                ' The count must be taken before the search loop, because once the loop finishes
                ' Label1.Text equals UP.
                If Label1.Text <> UP Then
                    countL = countL + 1
                End If

                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    ' The loop ends only when Label1.Text equals UP, so it depends on
                    ' searchLastMode or the DG.Select call that follows changing Label1.Text; each
                    ' pass calls DG.Select with DG.Rows.Count - 1.
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                ' b stays 0 when no index from 1 to DG.Rows.Count - 1 has an empty column 1, so
                ' the entry then goes to index 0.
                Dim b As Integer = 0

                ' The For bound is read once, before the Rows.Add below, so the added row is never
                ' searched. Example: with DG.Item(1, 1) and DG.Item(2, 1) filled and DG.Item(3, 1)
                ' empty, b becomes 3.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If

                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 1

                ' Selection first moves to the written value cell, then DG.Select is called with
                ' DG.Rows.Count - 1, which by now includes the row just added.
                DG.Select(b, 3)

                ' keychange is only ever set to True in this method, after each insertion; nothing
                ' here sets it back.
                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            End If

            '-ล่าง
            If Tdown.Text <> "" Then
                ' Runs independently of the up step: with both Tup and Tdown filled, a 1-digit
                ' number gets two separate rows, one placed after searching for UP and one after
                ' searching for DOWN.
                If Label1.Text <> DOWN Then
                    countL = countL + 1
                End If

                'หาช่องว่างช่วงล่างสุดที่มีการเก็บล่าง
                While (Label1.Text <> DOWN)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                ' c follows the same rule as b: the first index from 1 with an empty column 1,
                ' else 0.
                Dim c As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        c = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(c, 1) = Tnum.Text ' เลข
                DG.Item(c, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                DG.Item(c, 3) = Tdown.Text ' เลข 1

                DG.Select(c, 3)
                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)
            End If


            'เช็คว่าเป็นเลขสอง
        ElseIf Tnum.Text.Length = 2 Then

            ' Records whether the Tdown value already went into the up row, so that the separate
            ' down step below is skipped.
            Dim checkH As Boolean = False

            If Tup.Text <> "" Then
                If Label1.Text <> UP Then
                    countL = countL + 1
                End If
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 1

                ' Tdown shares the up row (columns 4 and 5) only when Tnum.Text is numeric and has
                ' no minus sign; the IndexOf test excludes text such as "-5", which IsNumeric
                ' accepts. Because this test sits inside the Tup branch, an empty Tup always sends
                ' Tdown to its own row.
                If IsNumeric(Tnum.Text) And Tdown.Text <> "" And Tnum.Text.IndexOf("-") = -1 Then

                    DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                    DG.Item(b, 5) = Tdown.Text ' เลข 2
                    ' Selection goes to column 5 when the down value was written into this row,
                    ' otherwise to column 3.
                    DG.Select(b, 5)
                    checkH = True
                Else
                    DG.Select(b, 3)
                End If

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

            ' ใส่ล่าง
            If checkH = False Then
                ' Reached when Tup was empty or the shared-row test failed; the search then runs
                ' for DOWN and the value lands in column 3 of its own row.
                If Tdown.Text <> "" Then
                    If Label1.Text <> DOWN Then
                        countL = countL + 1
                    End If
                    'หาช่องว่างช่วงล่างสุดที่มีการเก็บทาง
                    While (Label1.Text <> DOWN)
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    End While

                    ' Despite its name, cntmax holds the first empty index, found exactly as in
                    ' the steps above.
                    Dim cntmax As Integer = 0

                    For i As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(i, 1) = "" Then
                            cntmax = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                            Exit For
                        End If
                    Next

                    ' เพิ่ม ROW
                    DG.Rows.Add()

                    ' ใส่ข้อมูล
                    DG.Item(cntmax, 1) = Tnum.Text ' เลข
                    DG.Item(cntmax, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                    DG.Item(cntmax, 3) = Tdown.Text ' เลข 1

                    DG.Select(cntmax, 3)
                    keychange = True

                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If
            End If

            '-โต๊ด
            If Ttod.Text <> "" Then
                ' Tod is handled last and always on its own row after a TOD search, whatever
                ' happened with up and down.
                If Label1.Text <> TOD Then
                    countL = countL + 1
                End If
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                While (Label1.Text <> TOD)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim cntmaxT As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        cntmaxT = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(cntmaxT, 1) = Tnum.Text ' เลข
                DG.Item(cntmaxT, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                DG.Item(cntmaxT, 3) = Ttod.Text ' เลข 1

                DG.Select(cntmaxT, 3)
                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)
            End If


        ElseIf Tnum.Text.Length = 3 Then

            ' A 3-digit entry takes exactly one branch, chosen by which of Tup, Tdown and Ttod are
            ' filled; with none filled, no row is written. Every branch except down-only and
            ' tod-only searches the UP section.
            If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                If Label1.Text <> UP Then
                    countL = countL + 1
                End If

                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 1
                DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Tdown.Text ' เลข 2

                ' As in the 2-digit shared row, both values sit in one row and the selection ends
                ' on column 5.
                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

                '-โต๊ด
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                b = 0

                ' The tod row is placed without a new search, so it takes the next empty index
                ' while Label1 still shows UP and adds nothing to countL.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                ' Column 3 gets NUMBER.Ttod instead of a box value and column 4 gets ZXMODE.Ttod,
                ' with Ttod.Text in column 5. The all-three case therefore writes two rows for the
                ' same number.
                DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Ttod.Text ' เลข 2

                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then

                If Label1.Text <> UP Then
                    countL = countL + 1
                End If
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                ' Up and down share one row here, and no tod row follows because Ttod is empty.
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 2
                DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Tdown.Text ' เลข 1

                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                If Label1.Text <> UP Then
                    countL = countL + 1
                End If
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 2
                ' Up and tod share one row: Tup in column 3, ZXMODE.Ttod in column 4 and Ttod.Text
                ' in column 5, with no second row.
                DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Ttod.Text ' เลข 1

                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                ' Even though Tup is empty, this branch searches the UP section and counts against
                ' UP.
                If Label1.Text <> UP Then
                    countL = countL + 1
                End If
                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                ' The first row holds NUMBER.Ttod in column 3, ZXMODE.ROXAG1 in column 4 and Tdown
                ' in column 5.
                DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Tdown.Text ' เลข 2

                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

                '-โต๊ด
                b = 0

                ' As in the all-three branch, the second row is placed without a new search or
                ' count, and it has the same layout as the tod row there.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 5) = Ttod.Text ' เลข 2

                DG.Select(b, 5)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then
                ' เอาเลข 1 บน
                If Label1.Text <> UP Then
                    ' Up only: one row with Tup in column 3, placed in the UP section.
                    countL = countL + 1
                End If

                'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                While (Label1.Text <> UP)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Tup.Text ' เลข 2

                DG.Select(b, 3)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then
                'เอาเลข 2 ล่าง
                If Label1.Text <> DOWN Then
                    ' Down only is the one 3-digit branch that searches the DOWN section.
                    countL = countL + 1
                End If


                'หาช่องว่างช่วงล่างสุดที่มีการเก็บล่าง
                While (Label1.Text <> DOWN)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Tdown.Text ' เลข 2

                DG.Select(b, 3)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then
                'เอาโต๊ด
                If Label1.Text <> TOD Then
                    ' Tod only searches the TOD section and writes Ttod.Text to column 3 like a
                    ' plain value, with no NUMBER.Ttod marker.
                    countL = countL + 1
                End If


                'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                While (Label1.Text <> TOD)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Ttod.Text ' เลข 2

                DG.Select(b, 3)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)


            End If


        ElseIf Tnum.Text.Length > 3 Then

            ' For numbers longer than 3 characters only Ttod is used; Tup and Tdown are ignored,
            ' and nothing is written when Ttod is empty.
            If Ttod.Text <> "" Then


                If Label1.Text <> TOD Then
                    countL = countL + 1
                End If


                'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                While (Label1.Text <> TOD)
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End While

                Dim b As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" Then
                        b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                        Exit For
                    End If
                Next

                ' เพิ่ม ROW
                DG.Rows.Add()

                ' ใส่ข้อมูล
                DG.Item(b, 1) = Tnum.Text ' เลข
                DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                DG.Item(b, 3) = Ttod.Text ' เลข 2

                DG.Select(b, 3)

                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)


            End If

        End If

        ' จดกลับ
        If CheckBoxกลับ.Checked = True Then
            ' Tnum.Text is overwritten with the swapped digits, for example "12" becomes "21", and
            ' rows are added again as in the 2-digit pass. Equal digits such as "11" swap to
            ' themselves, so they get no reversal. 1-digit numbers and numbers longer than 3
            ' digits get no reversal.
            If Tnum.Text.Length = 2 AndAlso Tnum.Text.Chars(0) <> Tnum.Text.Chars(1) Then
                Tnum.Text = Tnum.Text.Chars(1) & Tnum.Text.Chars(0)

                '-บน
                Dim bb As Boolean = False
                ' bb plays the role of checkH for the swapped number and marks that Tdown went
                ' into the up row.
                If Tup.Text <> "" Then
                    If Label1.Text <> UP Then
                        countL = countL + 1
                    End If


                    'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                    While (Label1.Text <> UP)
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    End While

                    Dim b As Integer = 0

                    For i As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(i, 1) = "" Then
                            b = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                            Exit For
                        End If
                    Next

                    ' เพิ่ม ROW
                    DG.Rows.Add()

                    ' ใส่ข้อมูล
                    DG.Item(b, 1) = Tnum.Text ' เลข
                    DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                    DG.Item(b, 3) = Tup.Text ' เลข 1

                    ' Same shared-row rule as the first pass, but only IsNumeric is tested.
                    If IsNumeric(Tnum.Text) And Tdown.Text <> "" Then
                        DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                        DG.Item(b, 5) = Tdown.Text ' เลข 2

                        ' When both values share the row the selection ends on column 5, otherwise
                        ' on column 3.
                        DG.Select(b, 5)
                        bb = True
                    Else
                        DG.Select(b, 3)
                    End If

                    keychange = True

                    DG.Select(DG.Rows.Count - 1, 1, True)

                End If


                ' ใส่ล่าง
                If bb = False Then
                    ' Skipped when the down value already shared the up row of the swapped number.
                    If Tdown.Text <> "" Then
                        If Label1.Text <> DOWN Then
                            countL = countL + 1
                        End If
                        'หาช่องว่างช่วงล่างสุดที่มีการเก็บทาง
                        While (Label1.Text <> DOWN)
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                        End While

                        Dim cntmax As Integer = 0

                        For i As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(i, 1) = "" Then
                                cntmax = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                Exit For
                            End If
                        Next

                        ' เพิ่ม ROW
                        DG.Rows.Add()

                        ' ใส่ข้อมูล
                        DG.Item(cntmax, 1) = Tnum.Text ' เลข
                        DG.Item(cntmax, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                        DG.Item(cntmax, 3) = Tdown.Text ' เลข 1

                        DG.Select(cntmax, 3)
                        keychange = True

                        DG.Select(DG.Rows.Count - 1, 1, True)

                    End If
                End If

                '-โต๊ด
                If Ttod.Text <> "" Then
                    ' Tod for the swapped number again gets its own row after a TOD search.
                    If Label1.Text <> TOD Then
                        countL = countL + 1
                    End If
                    'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                    While (Label1.Text <> TOD)
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    End While

                    Dim cntmaxT As Integer = 0

                    For i As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(i, 1) = "" Then
                            cntmaxT = i ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                            Exit For
                        End If
                    Next

                    ' เพิ่ม ROW
                    DG.Rows.Add()

                    ' ใส่ข้อมูล
                    DG.Item(cntmaxT, 1) = Tnum.Text ' เลข
                    DG.Item(cntmaxT, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                    DG.Item(cntmaxT, 3) = Ttod.Text ' เลข 1

                    DG.Select(cntmaxT, 3)
                    keychange = True

                    DG.Select(DG.Rows.Count - 1, 1, True)

                End If

            ElseIf Tnum.Text.Length = 3 Then
                ' gitnum keeps the typed order so it can be skipped in the permutation loop,
                ' because Tnum.Text is overwritten inside that loop.
                Dim gitnum As String = Tnum.Text
                Dim check_chk As Boolean = False


                ' chk1 to chk3 are one-character Strings, so + and & below join them as text and
                ' never add digit values.
                Dim chk1 As String = Tnum.Text.Chars(0)
                Dim chk2 As String = Tnum.Text.Chars(1)
                Dim chk3 As String = Tnum.Text.Chars(2)

                ' ตรวจสอบว่าเหมือนกันอยู่ 2 หรือ 3 ตัวหรือไม่
                If chk1 = chk2 Or chk1 = chk3 Or chk2 = chk3 Then
                    ' True when any two of the three characters match, including when all three
                    ' are equal.
                    check_chk = True
                End If

                Dim newgk As New ArrayList
                ' With a repeated digit there are only three distinct orders. SHOWX puts the
                ' single digit first and the pair after it. Example "121": chk1 = chk3, so SHOWX =
                ' "211", and newgk gets "211", "121" and "112".
                If check_chk = True Then
                    ' กลับเลขที่ถ้า มีสองตัวซ้ำ

                    Dim SHOWX As String = ""

                    ' For "111" the first test matches and SHOWX is "111". All three entries then
                    ' equal the typed number, so the loop below writes nothing.
                    If chk1 = chk2 Then
                        SHOWX = chk3 + chk1 + chk1
                    ElseIf chk1 = chk3 Then
                        SHOWX = chk2 + chk1 + chk1
                    ElseIf chk2 = chk3 Then
                        SHOWX = chk1 + chk2 + chk2
                    End If

                    ' เรียงรอบ

                    newgk.Add(SHOWX.Chars(0) & SHOWX.Chars(1) & SHOWX.Chars(2))
                    newgk.Add(SHOWX.Chars(1) & SHOWX.Chars(0) & SHOWX.Chars(2))
                    newgk.Add(SHOWX.Chars(2) & SHOWX.Chars(1) & SHOWX.Chars(0))


                Else

                    ' Distinct digits give all six orders. Example "123" yields 123, 132, 213,
                    ' 231, 312 and 321; the loop below skips 123 and writes the other five.
                    newgk.Add(chk1 & chk2 & chk3)
                    newgk.Add(chk1 & chk3 & chk2)
                    newgk.Add(chk2 & chk1 & chk3)
                    newgk.Add(chk2 & chk3 & chk1)
                    newgk.Add(chk3 & chk1 & chk2)
                    newgk.Add(chk3 & chk2 & chk1)

                End If

                ' เรียงรอบ

                For i As Integer = 0 To newgk.Count - 1

                    ' The empty Then branch skips the order the user typed, which the first
                    ' 3-digit pass already wrote.
                    If gitnum = newgk(i) Then
                    Else
                        ' Each other order replaces Tnum.Text and runs the same branch rules as
                        ' the first 3-digit pass, so countL and the row count grow once per order.
                        ' After the loop, Tnum.Text holds the last order that differed from the
                        ' typed one.
                        Tnum.Text = newgk(i)

                        ' Same all-three layout as before: an up-and-down row found after an UP
                        ' search, then a NUMBER.Ttod row with no new search.
                        If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                            If Label1.Text <> UP Then
                                countL = countL + 1
                            End If
                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                            While (Label1.Text <> UP)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i2 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i2, 1) = "" Then
                                    b = i2 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Tup.Text ' เลข 1
                            DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 5) = Tdown.Text ' เลข 2

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                            'โต๊ด
                            b = 0

                            ' The second row takes the next empty index without searching again
                            ' and adds nothing to countL.
                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                            DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                            DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                            DG.Item(b, 5) = Ttod.Text ' เลข 2

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then

                            If Label1.Text <> UP Then
                                countL = countL + 1
                            End If
                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                            While (Label1.Text <> UP)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Tup.Text ' เลข 1
                            DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 5) = Tdown.Text ' เลข 2

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                            ' Up-and-tod layout of the first pass, repeated for this order.
                            If Label1.Text <> UP Then
                                countL = countL + 1
                            End If
                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                            While (Label1.Text <> UP)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Tup.Text ' เลข 2
                            DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 5) = Ttod.Text ' เลข 1

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                            ' Even with Tup empty this searches the UP section, then writes two
                            ' rows as in the first pass.
                            If Label1.Text <> UP Then
                                countL = countL + 1
                            End If
                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                            While (Label1.Text <> UP)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                            DG.Item(b, 4) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 5) = Tdown.Text ' เลข 2

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                            'โต๊ด
                            b = 0

                            ' As above, the tod row is placed without a search or count.
                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                            DG.Item(b, 3) = NUMBER.Ttod ' เลข 1
                            DG.Item(b, 4) = ZXMODE.Ttod ' mode จดกลับ 1 -บน  2 - ล่าง   3 - โต๊ด
                            DG.Item(b, 5) = Ttod.Text ' เลข 2

                            DG.Select(b, 5)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then
                            ' เอาเลข 1 บน
                            If Label1.Text <> UP Then
                                countL = countL + 1
                            End If

                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บบน
                            While (Label1.Text <> UP)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Tup.Text ' เลข 2

                            DG.Select(b, 3)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then
                            'เอาเลข 2 ล่าง
                            If Label1.Text <> DOWN Then
                                ' Only the down-only branch searches the DOWN section for each
                                ' permuted order.
                                countL = countL + 1
                            End If


                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บล่าง
                            While (Label1.Text <> DOWN)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Tdown.Text ' เลข 2

                            DG.Select(b, 3)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)

                        ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then
                            'เอาโต๊ด
                            If Label1.Text <> TOD Then
                                ' Tod-only orders go to the TOD section with Ttod.Text in column
                                ' 3.
                                countL = countL + 1
                            End If


                            'หาช่องว่างช่วงล่างสุดที่มีการเก็บโต๊ด
                            While (Label1.Text <> TOD)
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            End While

                            Dim b As Integer = 0

                            For i3 As Integer = 1 To DG.Rows.Count - 1
                                If DG.Item(i3, 1) = "" Then
                                    b = i3 ' หาตำแหน่ง ที่สามารถใส่ค่าได้
                                    Exit For
                                End If
                            Next

                            ' เพิ่ม ROW
                            DG.Rows.Add()

                            ' ใส่ข้อมูล
                            DG.Item(b, 1) = Tnum.Text ' เลข
                            DG.Item(b, 2) = ZXMODE.ROXAG1 ' mode จดกลับ 1 -บน  2 - ล่าง    3 - โต๊ด
                            DG.Item(b, 3) = Ttod.Text ' เลข 2

                            DG.Select(b, 3)

                            keychange = True

                            DG.Select(DG.Rows.Count - 1, 1, True)


                        End If

                    End If

                Next



            End If
        End If

        ' Adds one extra row per counted mode search; with countL at 0 the loop body does not run.
        For i As Integer = 1 To countL
            DG.Rows.Add()
        Next

        ' The reversal checkbox is re-enabled, unchecked and relabelled after every completed
        ' entry, so reversal applies to one entry at a time.
        CheckBoxกลับ.Enabled = True
        CheckBoxกลับ.Checked = False
        CheckBoxกลับ.Text = "กลับ"

        'ส่วนจบการทำงาน

        Tnum.Focus()
        ' Clearing comes after all inserts, because every step above reads Tnum.Text.
        ' clearbox(False) is then called and Tnum receives focus again.
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()


    End Sub

End Class
