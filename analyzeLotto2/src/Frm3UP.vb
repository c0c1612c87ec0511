' Builds, for every three-digit number from 000 to 999, the total staked on it from the local
' TBL_CAL_BUY table, spreading each permutation-style entry over every number it covers. It then
' shows either the plain totals, checked against per-number limits, or only the part of each total
' above one fixed limit. Load reads the rates and the limit from the first user_lotto row and
' starts Timer1, and the first tick picks a computation from MODE, then prints and closes the form
' when PrintOnly is set. Both computations rebuild ListViewEx1 so that, while they run, item index
' equals the number, subitem 2 holds its running total and subitem 3 its zero-padded key. F1/F2
' sorting, F3 printing and the F4 grid read these columns afterwards, so MODE, PrintOnly and
' GETCOM must be set before the form loads.
Public Partial Class Frm3UP
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const RUBTHING As String = "RUBTHING"
    Private Const TBL_CAL_BUY As String = "TBL_CAL_BUY"
    Private Const TYPE_BUY As String = "TYPE_BUY"
    Private Const TYPE_BUY_RUB As String = "TYPE_BUY_RUB"

    ''' <summary>
    ''' pay, per and keep are filled from the first user_lotto row in Load. per is a percentage
    ''' taken off the grand total to give Tper. keep is the per-number limit: it is the default
    ''' threshold in ยอดรวม and the fixed deduction in ยอดส่งออก.
    ''' </summary>
    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    Dim keep As Decimal = 0
    ''' <summary>
    ''' When True, the first timer tick prints the computed list and closes the form instead of
    ''' leaving it open.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' The default value equals the string Timer1_Tick and F3 test for, so ยอดส่งออก runs unless a
    ''' caller sets another mode first.
    ''' </summary>
    Public MODE = "ยอดส่งออก"
    ''' <summary>
    ''' When not empty, this text replaces the "[ยี่ห้อ]" placeholder in the heading shown on screen
    ''' and in the printed heading.
    ''' </summary>
    Public GETCOM As String = ""
    ''' <summary>
    ''' F1–F4 and Escape run their action and are reported as handled; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            F1()
            Return True
        ElseIf keyData = Keys.F2 Then
            F2()
            Return True
        ElseIf keyData = Keys.F3 Then
            F3()
            Return True
        ElseIf keyData = Keys.F4 Then
            F4()
            Return True
        ElseIf keyData = Keys.Escape Then
            ' Closing here raises FormClosing, which empties the list, so F3 or F4 cannot run on
            ' stale rows afterwards.
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Frm3UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The list is emptied on every close, including the close at the end of a print-only run.
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only row 0 is read. If user_lotto is empty, Rows(0) throws before Timer1 is enabled, so
        ' no computation is ever started.
        Dim data As DataSet = connect("SELECT * FROM user_lotto")
        pay = data.Tables(0).Rows(0).Item("ค่าเลข")
        per = data.Tables(0).Rows(0).Item("ส่วนลด")
        keep = data.Tables(0).Rows(0).Item("feetcontrol")
        ' Enabling the timer moves the heavy computation to its first tick, which comes after Load
        ' has finished, so the form can show before the list is filled.
        Timer1.Enabled = True
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
    End Sub
    ''' <summary>
    ''' Replaces the local DataKEEP2 table with every fall_keep2 row (consign, number, set). ยอดรวม
    ''' reads it to find a per-number limit that overrides keep.
    ''' </summary>
    Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim dataKEEP2 As DataSet = connect("SELECT * FROM fall_keep2 ")
        For i = 0 To dataKEEP2.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(dataKEEP2.Tables(0).Rows(i).Item("consign"), dataKEEP2.Tables(0).Rows(i).Item("number"), dataKEEP2.Tables(0).Rows(i).Item("set"))

        Next
    End Sub
    ''' <summary>
    ''' Totals every number from 000 to 999 and colours each total that reaches its limit. The limit
    ''' is the "set" value of the first DataKEEP2 row whose number matches, or keep when no row
    ''' matches. The optional title is only the heading text.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน")
        Dim MyNumber As Integer
        Dim NumberPayout1 As Decimal
        Dim totalKeepAll As Decimal

        ' The limits are reloaded on every run, so changes in fall_keep2 show up without reopening
        ' the form.
        load_load_keep2()
        PanelEx1.Text = "กำลังประมวลผล"
        PanelEx1.Visible = True
        Label1.Text = title

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' DoEvents lets the "processing" panel paint before the long accumulation loop runs under
        ' BeginUpdate.
        System.Windows.Forms.Application.DoEvents()
        ' Adds one row per number in ascending order, so item index L is the number L. Every later
        ' Items(CInt(x)) lookup depends on this order. Subitem 2 starts at "0" as the running
        ' total and subitem 3 keeps the padded key for sorting and the final labels.
        For L = 0 To 999
            With ListViewEx1
                MyNumber = .Items.Count
                .Items.Add(Format(L, "000") & " = ")
                .Items(MyNumber).SubItems.Add("")
                .Items(MyNumber).SubItems.Add("0")
                .Items(MyNumber).SubItems.Add(Format(L, "000"))
            End With
        Next

        With data_local
            For i = 0 To .Tables(TBL_CAL_BUY).Rows.Count - 1
                Dim keepNo As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                Dim number3 As String = ""
                Dim keepAmount As Decimal = 0
                Dim keepTod As Decimal = 0
                ' A blank price cell counts as zero instead of failing the Decimal conversion.
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ราคา2ตัวบน").ToString <> "" Then keepAmount = .Tables(TBL_CAL_BUY).Rows(i).Item("ราคา2ตัวบน")
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ราคาโต๊ด").ToString <> "" Then keepTod = .Tables(TBL_CAL_BUY).Rows(i).Item("ราคาโต๊ด")
                ' Rows of any other type are ignored. TYPE_BUY is a single three-digit entry with
                ' an optional extra permutation amount, and TYPE_BUY_RUB spreads one amount over a
                ' generated set of numbers.
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString <> TYPE_BUY And .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString <> TYPE_BUY_RUB Then
                    Continue For
                ElseIf .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString = TYPE_BUY Then
                    ' A TYPE_BUY entry is counted only when its number has exactly three
                    ' characters, so shorter entries add nothing here.
                    If .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง").ToString.Length <> 3 Then Continue For
                    If IsNumeric(.Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")) Then
                        ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text) + keepAmount

                        ListViewEx1.Items(CInt(keepNo)).SubItems(0).Text = keepNo & " = " & ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text
                    End If
                    ' When the row is marked RUBTHING and has a non-zero keepTod, that amount is
                    ' added to each other arrangement of the same three digits. The entered number
                    ' itself keeps only keepAmount.
                    If .Tables(TBL_CAL_BUY).Rows(i).Item("เลขรูด").ToString = RUBTHING And keepTod <> 0 Then
                        NumberPayout1 = 0
                        Dim once As Boolean = False  'ตัวแรก
                        Dim once1 As String = keepNo(0)
                        Dim once2 As String = keepNo(1)
                        Dim once3 As String = keepNo(2)

                        ' A repeated digit means the digits have only three distinct arrangements,
                        ' not six.
                        If once1 = once2 Or once1 = once3 Or once2 = once3 Then
                            once = True
                        End If
                        Dim ArrayRUB2 As New ArrayList
                        If once = True Then
                            Dim twice1 As String = ""
                            ' The pattern is normalised so the odd digit comes first. For example,
                            ' 112 and 121 both become 211, and 211 stays 211.
                            If once1 = once2 Then
                                twice1 = once3 & once1 & once1
                            ElseIf once1 = once3 Then
                                twice1 = once2 & once1 & once1
                            ElseIf once2 = once3 Then
                                twice1 = once1 & once2 & once2
                            End If
                            ' These three arrangements, 211, 121 and 112 for the example, cover
                            ' every order of a digit pair plus one other digit. For 111 all three
                            ' equal the entered number and are skipped below, so nothing extra is
                            ' added.
                            ArrayRUB2.Add(twice1(0) & twice1(1) & twice1(2))
                            ArrayRUB2.Add(twice1(1) & twice1(0) & twice1(2))
                            ArrayRUB2.Add(twice1(2) & twice1(1) & twice1(0))
                        Else
                            ' With three different digits, all six orders are listed. For 123 they
                            ' are 123, 132, 213, 231, 312 and 321.
                            ArrayRUB2.Add(once1 + once2 + once3)
                            ArrayRUB2.Add(once1 + once3 + once2)
                            ArrayRUB2.Add(once2 + once1 + once3)
                            ArrayRUB2.Add(once2 + once3 + once1)
                            ArrayRUB2.Add(once3 + once1 + once2)
                            ArrayRUB2.Add(once3 + once2 + once1)
                        End If
                        For ar = 0 To ArrayRUB2.Count - 1
                            ' Skipping the entered number keeps it from getting keepTod on top of
                            ' keepAmount. With 123, keepAmount 10 and keepTod 5, number 123 gains
                            ' 10 and the other five orders gain 5 each.
                            If ArrayRUB2.Item(ar) = keepNo Then Continue For
                            ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text) + keepTod
                            ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(0).Text = CInt(ArrayRUB2.Item(ar)) & " = " & ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text

                        Next

                    End If
                ' For a TYPE_BUY_RUB row, the list of covered numbers depends on how many digits
                ' were entered, and each covered number gains keepAmount once.
                ElseIf .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString = TYPE_BUY_RUB Then
                    Dim twice1 As New ArrayList
                    Dim lenNumber As Integer = 0
                    ' If the length cannot be read, lenNumber stays 0. No branch then matches, the
                    ' list stays empty and the row adds nothing.
                    Try
                        lenNumber = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง").ToString.Length
                    Catch ex As Exception

                    End Try
                    ' A single digit covers every number that contains it anywhere. For 7 that is
                    ' 1000 − 9×9×9 = 271 numbers.
                    If lenNumber = 1 Then
                        ' เลขที่จะใส่ต้องเป็นตัวเลขเดียวกัน
                        Dim ss As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        For y = 0 To 999
                            If Format(y, "000").ToString.IndexOf(ss) <> -1 Then
                                Dim once_add As Boolean = False
                                ' Each y is visited once, so this duplicate check never finds a
                                ' match here, but it keeps the list free of repeats.
                                For twice = 0 To twice1.Count - 1
                                    If twice1.Item(twice) = Format(y, "000").ToString Then
                                        once_add = True
                                        Exit For
                                    End If
                                Next
                                If once_add = False Then
                                    twice1.Add(Format(y, "000").ToString)
                                End If
                            End If
                        Next

                    ElseIf lenNumber = 2 Then
                        Dim numbers As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        ' For a doubled pair such as 55, the pair is placed in the last two, the
                        ' outer two and the first two positions with any digit in the free slot.
                        ' The number 555 is produced in every placement and is kept only once,
                        ' giving 10 + 9 + 9 = 28 numbers.
                        If numbers.Chars(0) = numbers.Chars(1) Then
                            For c = 0 To 9
                                twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next
                        Else ' ไม่ซ้ำ ***********************************************
                            ' For two different digits, all three placements are done for the pair
                            ' as entered and again for the reversed pair. For 12 this gives every
                            ' number with 1 and 2 in some two positions, in either order: 6
                            ' placements × 10 digits minus 6 repeats, so 54 numbers.
                            For c = 0 To 9
                                twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next
                            ' Reversing the pair lets the next three passes add numbers such as
                            ' x21, 2x1 and 21x that the first passes could not produce.
                            numbers = numbers.Chars(1) & numbers.Chars(0) ' เรียงใหม่ กลับด้าน

                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = c & numbers Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next

                        End If
                    ElseIf lenNumber = 3 Then
                        ' Three digits cover all six orders of those digits, including the entered
                        ' order. Repeats are dropped, so 112 yields only 112, 121 and 211.
                        Dim datarub As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        For numberset = 1 To 6
                            Dim setnumber As String = ""
                            If numberset = 1 Then
                                setnumber = datarub
                            ElseIf numberset = 2 Then
                                setnumber = datarub.Chars(0) & datarub.Chars(2) & datarub.Chars(1)
                            ElseIf numberset = 3 Then
                                setnumber = datarub.Chars(1) & datarub.Chars(0) & datarub.Chars(2)
                            ElseIf numberset = 4 Then
                                setnumber = datarub.Chars(1) & datarub.Chars(2) & datarub.Chars(0)
                            ElseIf numberset = 5 Then
                                setnumber = datarub.Chars(2) & datarub.Chars(0) & datarub.Chars(1)
                            ElseIf numberset = 6 Then
                                setnumber = datarub.Chars(2) & datarub.Chars(1) & datarub.Chars(0)
                            End If
                            Dim once_add As Boolean = False
                            For twice = 0 To twice1.Count - 1
                                If twice1.Item(twice) = setnumber Then
                                    once_add = True
                                End If
                            Next
                            If once_add = False Then twice1.Add(setnumber)
                        Next

                    ElseIf lenNumber >= 4 Then
                        ' Four or more digits cover every ordered choice of three different
                        ' positions, taking the digit at each chosen position. For 1234 that is 4
                        ' × 3 × 2 = 24 numbers.
                        Dim datarub As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")

                        For n1 = 0 To datarub.Length - 1
                            Dim twice1_set As String = ""
                            For n2 = 0 To datarub.Length - 1
                                ' Positions are handled as the text of their index. A position
                                ' already used is detected by finding its digit text among the
                                ' characters chosen so far, which makes each triple use three
                                ' different positions.
                                twice1_set = n1
                                Dim once_add As Boolean = False
                                For set1 = 0 To twice1_set.Length - 1
                                    If twice1_set(set1) = n2.ToString Then
                                        once_add = True
                                    End If
                                Next
                                If once_add = True Then
                                    Continue For
                                Else
                                    For n3 = 0 To datarub.Length - 1
                                        twice1_set = n1 & n2
                                        Dim once_add2 As Boolean = False
                                        For set2 = 0 To twice1_set.Length - 1
                                            If twice1_set(set2) = n3.ToString Then
                                                once_add2 = True
                                            End If
                                        Next
                                        If once_add2 = True Then
                                            Continue For
                                        Else
                                            twice1_set = twice1_set & n3
                                            ' The three chosen position indices are replaced by
                                            ' the digits stored at those positions. For 1234 with
                                            ' positions 0, 2 and 3 this gives 134.
                                            twice1_set = datarub(CInt(twice1_set(0).ToString)) & datarub(CInt(twice1_set(1).ToString)) & datarub(CInt(twice1_set(2).ToString))

                                            Dim once_set As Boolean = False
                                            For twice = 0 To twice1.Count - 1
                                                If twice1.Item(twice) = twice1_set Then
                                                    once_set = True
                                                End If
                                            Next
                                            ' Entries with repeated digits produce the same triple
                                            ' from different positions, and only the first copy is
                                            ' kept. For 1123, positions 0, 2, 3 and 1, 2, 3 both
                                            ' give 123.
                                            If once_set = False Then twice1.Add(twice1_set)
                                        End If
                                    Next
                                End If
                            Next
                        Next
                    End If
                    'ในที่นี้ twice1 คือเลขกลับที่ได้ แล้วนำไปคำนวณยอด ******************************

                    For ar = 0 To twice1.Count - 1
                        ' Each covered number gets the row's full keepAmount, not a share of it. A
                        ' single-digit entry of 7 at 10 therefore adds 2710 to the overall total.
                        ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text) + keepAmount
                        ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(0).Text = CInt(twice1.Item(ar)) & " = " & ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text
                    Next
                End If

            Next
        End With

        ' From here on every item is visited once to build the grand total, choose the limit for
        ' that number, colour the item and rewrite its label.
        Dim Totalamount As Decimal = 0

        For a = 0 To ListViewEx1.Items.Count - 1
            Totalamount = Totalamount + CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ' The limit is reset to keep for each number before the lookup, so a match for one
            ' number does not carry over to the next.
            totalKeepAll = keep
            For K As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(a).SubItems(3).Text = data_local.DataKEEP2.Rows(K).Item("number") Then
                    totalKeepAll = data_local.DataKEEP2.Rows(K).Item("set")
                    Exit For
                End If
            Next
            ' A total equal to the limit is also flagged. With a limit of 500, totals of 500 and
            ' 501 both turn fuchsia.
            If CDec(ListViewEx1.Items(a).SubItems(2).Text) >= totalKeepAll Then ListViewEx1.Items(a).ForeColor = Color.Fuchsia
            ' Labels are rebuilt from the padded key in subitem 3, replacing the labels written
            ' during accumulation. A one-character total gets a leading zero, so a total of 5 on
            ' number 7 reads "007 = 05".
            If ListViewEx1.Items(a).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = 0" & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            End If
        Next

        ' Tper is total × per / 100 rounded to a whole number, and Tnet is total minus Tper. With
        ' a total of 1000 and per 15 this gives 150.00 and 850.00.
        Ttotal.Text = Format(Totalamount, "0.00")
        ' Convert.ToInt32 on a Decimal rounds halves to the even integer. A total of 250 at 5%
        ' gives 12.5, which becomes 12.00.
        Tper.Text = Format(Convert.ToInt32(Totalamount * per / 100), "0.00")
        Tnet.Text = Format(Totalamount - CDec(Tper.Text), "0.00")
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Uses the same accumulation as ยอดรวม, but then keeps only the part of each number's total
    ''' above the single limit keep. No per-number DataKEEP2 limits are loaded here.
    ''' </summary>
    Sub ยอดส่งออก()
        Dim MyNumber As Integer
        Dim NumberPayout1 As Decimal

        PanelEx1.Text = "กำลังประมวลผล"
        PanelEx1.Visible = True
        ' The heading shows the limit being deducted, formatted with two decimals.
        Label1.Text = "ยอดส่งออก" & Format(keep, "0.00") & " บาท"

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        System.Windows.Forms.Application.DoEvents()
        For L = 0 To 999
            With ListViewEx1
                MyNumber = .Items.Count
                .Items.Add(Format(L, "000") & " = ")
                .Items(MyNumber).SubItems.Add("")
                .Items(MyNumber).SubItems.Add("0")
                .Items(MyNumber).SubItems.Add(Format(L, "000"))
            End With
        Next

        ' The row filtering and number expansion below match ยอดรวม step for step. A change to one
        ' of these loops must be copied to the other, or the two modes will count different
        ' totals.
        With data_local
            For i = 0 To .Tables(TBL_CAL_BUY).Rows.Count - 1
                Dim keepNo As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                Dim number3 As String = ""
                Dim keepAmount As Decimal = 0
                Dim keepTod As Decimal = 0
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ราคา2ตัวบน").ToString <> "" Then keepAmount = .Tables(TBL_CAL_BUY).Rows(i).Item("ราคา2ตัวบน")
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ราคาโต๊ด").ToString <> "" Then keepTod = .Tables(TBL_CAL_BUY).Rows(i).Item("ราคาโต๊ด")
                If .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString <> TYPE_BUY And .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString <> TYPE_BUY_RUB Then
                    Continue For
                ElseIf .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString = TYPE_BUY Then
                    If .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง").ToString.Length <> 3 Then Continue For
                    If IsNumeric(.Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")) Then
                        ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text) + keepAmount

                        ListViewEx1.Items(CInt(keepNo)).SubItems(0).Text = keepNo & " = " & ListViewEx1.Items(CInt(keepNo)).SubItems(2).Text
                    End If
                    If .Tables(TBL_CAL_BUY).Rows(i).Item("เลขรูด").ToString = RUBTHING And keepTod <> 0 Then
                        NumberPayout1 = 0
                        Dim once As Boolean = False  'ตัวแรก
                        Dim once1 As String = keepNo(0)
                        Dim once2 As String = keepNo(1)
                        Dim once3 As String = keepNo(2)

                        If once1 = once2 Or once1 = once3 Or once2 = once3 Then
                            once = True
                        End If
                        Dim ArrayRUB2 As New ArrayList
                        If once = True Then
                            Dim twice1 As String = ""
                            If once1 = once2 Then
                                twice1 = once3 & once1 & once1
                            ElseIf once1 = once3 Then
                                twice1 = once2 & once1 & once1
                            ElseIf once2 = once3 Then
                                twice1 = once1 & once2 & once2
                            End If
                            ArrayRUB2.Add(twice1(0) & twice1(1) & twice1(2))
                            ArrayRUB2.Add(twice1(1) & twice1(0) & twice1(2))
                            ArrayRUB2.Add(twice1(2) & twice1(1) & twice1(0))
                        Else
                            ArrayRUB2.Add(once1 + once2 + once3)
                            ArrayRUB2.Add(once1 + once3 + once2)
                            ArrayRUB2.Add(once2 + once1 + once3)
                            ArrayRUB2.Add(once2 + once3 + once1)
                            ArrayRUB2.Add(once3 + once1 + once2)
                            ArrayRUB2.Add(once3 + once2 + once1)
                        End If
                        For ar = 0 To ArrayRUB2.Count - 1
                            If ArrayRUB2.Item(ar) = keepNo Then Continue For
                            ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text) + keepTod
                            ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(0).Text = CInt(ArrayRUB2.Item(ar)) & " = " & ListViewEx1.Items(CInt(ArrayRUB2.Item(ar))).SubItems(2).Text

                        Next

                    End If
                ElseIf .Tables(TBL_CAL_BUY).Rows(i).Item("ประเภท").ToString = TYPE_BUY_RUB Then
                    Dim twice1 As New ArrayList
                    Dim lenNumber As Integer = 0
                    Try
                        lenNumber = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง").ToString.Length
                    Catch ex As Exception

                    End Try
                    If lenNumber = 1 Then
                        ' เลขที่จะใส่ต้องเป็นตัวเลขเดียวกัน
                        Dim ss As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        For y = 0 To 999
                            If Format(y, "000").ToString.IndexOf(ss) <> -1 Then
                                Dim once_add As Boolean = False
                                For twice = 0 To twice1.Count - 1
                                    If twice1.Item(twice) = Format(y, "000").ToString Then
                                        once_add = True
                                        Exit For
                                    End If
                                Next
                                If once_add = False Then
                                    twice1.Add(Format(y, "000").ToString)
                                End If
                            End If
                        Next

                    ElseIf lenNumber = 2 Then
                        Dim numbers As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        If numbers.Chars(0) = numbers.Chars(1) Then
                            For c = 0 To 9
                                twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next
                        Else ' ไม่ซ้ำ ***********************************************
                            For c = 0 To 9
                                twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next
                            numbers = numbers.Chars(1) & numbers.Chars(0) ' เรียงใหม่ กลับด้าน

                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = c & numbers Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(c & numbers)
                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers.Chars(0) & c & numbers.Chars(1) Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers.Chars(0) & c & numbers.Chars(1))

                            Next
                            For c = 0 To 9
                                Dim once As Boolean = False
                                For w = 0 To twice1.Count - 1
                                    If twice1.Item(w) = numbers & c Then
                                        once = True
                                    End If
                                Next
                                If once = False Then twice1.Add(numbers & c)
                            Next

                        End If
                    ElseIf lenNumber = 3 Then
                        Dim datarub As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")
                        For numberset = 1 To 6
                            Dim setnumber As String = ""
                            If numberset = 1 Then
                                setnumber = datarub
                            ElseIf numberset = 2 Then
                                setnumber = datarub.Chars(0) & datarub.Chars(2) & datarub.Chars(1)
                            ElseIf numberset = 3 Then
                                setnumber = datarub.Chars(1) & datarub.Chars(0) & datarub.Chars(2)
                            ElseIf numberset = 4 Then
                                setnumber = datarub.Chars(1) & datarub.Chars(2) & datarub.Chars(0)
                            ElseIf numberset = 5 Then
                                setnumber = datarub.Chars(2) & datarub.Chars(0) & datarub.Chars(1)
                            ElseIf numberset = 6 Then
                                setnumber = datarub.Chars(2) & datarub.Chars(1) & datarub.Chars(0)
                            End If
                            Dim once_add As Boolean = False
                            For twice = 0 To twice1.Count - 1
                                If twice1.Item(twice) = setnumber Then
                                    once_add = True
                                End If
                            Next
                            If once_add = False Then twice1.Add(setnumber)
                        Next

                    ElseIf lenNumber >= 4 Then
                        Dim datarub As String = .Tables(TBL_CAL_BUY).Rows(i).Item("เลขตรง")

                        For n1 = 0 To datarub.Length - 1
                            Dim twice1_set As String = ""
                            For n2 = 0 To datarub.Length - 1
                                twice1_set = n1
                                Dim once_add As Boolean = False
                                For set1 = 0 To twice1_set.Length - 1
                                    If twice1_set(set1) = n2.ToString Then
                                        once_add = True
                                    End If
                                Next
                                If once_add = True Then
                                    Continue For
                                Else
                                    For n3 = 0 To datarub.Length - 1
                                        twice1_set = n1 & n2
                                        Dim once_add2 As Boolean = False
                                        For set2 = 0 To twice1_set.Length - 1
                                            If twice1_set(set2) = n3.ToString Then
                                                once_add2 = True
                                            End If
                                        Next
                                        If once_add2 = True Then
                                            Continue For
                                        Else
                                            twice1_set = twice1_set & n3
                                            twice1_set = datarub(CInt(twice1_set(0).ToString)) & datarub(CInt(twice1_set(1).ToString)) & datarub(CInt(twice1_set(2).ToString))

                                            Dim once_set As Boolean = False
                                            For twice = 0 To twice1.Count - 1
                                                If twice1.Item(twice) = twice1_set Then
                                                    once_set = True
                                                End If
                                            Next
                                            If once_set = False Then twice1.Add(twice1_set)
                                        End If
                                    Next
                                End If
                            Next
                        Next
                    End If
                    'ในที่นี้ twice1 คือเลขกลับที่ได้ แล้วนำไปคำนวณยอด ******************************

                    For ar = 0 To twice1.Count - 1
                        ' As in ยอดรวม, every generated number gets the full keepAmount of the
                        ' row.
                        ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text) + keepAmount
                        ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(0).Text = CInt(twice1.Item(ar)) & " = " & ListViewEx1.Items(CInt(twice1.Item(ar))).SubItems(2).Text
                    Next
                End If

            Next
        End With

        Dim Totalamount As Decimal = 0
        For a = 0 To ListViewEx1.Items.Count - 1
            'ถ้าเกินกำหนด
            If CDec(ListViewEx1.Items(a).SubItems(2).Text) > keep Then
                ListViewEx1.Items(a).SubItems(2).Text = CDec(ListViewEx1.Items(a).SubItems(2).Text) - keep
                ListViewEx1.Items(a).ForeColor = Color.Fuchsia
            Else
                ' Storing 0 makes the text "0", so the label below becomes "NNN = 00".
                ListViewEx1.Items(a).SubItems(2).Text = 0
                ListViewEx1.Items(a).ForeColor = Color.LimeGreen
            End If

            ' The label is built from the amount after deduction, so it shows the exported excess
            ' rather than the original total.
            If ListViewEx1.Items(a).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = 0" & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            ElseIf ListViewEx1.Items(a).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(a).SubItems(0).Text = ListViewEx1.Items(a).SubItems(3).Text & " = " & CDec(ListViewEx1.Items(a).SubItems(2).Text)
            End If
            ' The grand total, and so Tper and Tnet, sums only the exported excess amounts.
            Totalamount = Totalamount + CDec(ListViewEx1.Items(a).SubItems(2).Text)
        Next

        Ttotal.Text = Format(Totalamount, "0.00")
        Tper.Text = Format(Convert.ToInt32(Totalamount * per / 100), "0.00")
        Tnet.Text = Format(Totalamount - CDec(Tper.Text), "0.00")
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub
    ''' <summary>
    ''' Sorts by the padded key in subitem 3. Because every key has three digits, ascending text
    ''' order is numeric order from 000 to 999.
    ''' </summary>
    Public Sub F1()
        'เรียงตาม Colume
        Dim cc = 3
        ListViewEx1.ListViewItemSorter = New ListViewComparer(cc, SortOrder.Ascending)
        ListViewEx1.Sort()

    End Sub
    ''' <summary>
    ''' Sorts by the total in subitem 2, descending, so the most heavily staked numbers come first.
    ''' After any sort, item index no longer equals the number.
    ''' </summary>
    Public Sub F2()
        'เรียงตาม Colume
        Dim cc = 2
        ListViewEx1.ListViewItemSorter = New ListViewComparer(cc, SortOrder.Descending)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Prints the list and the three total boxes. In export mode the printed heading is always the
    ''' per-number three-digit heading, not the on-screen heading that shows the limit.
    ''' </summary>
    Public Sub F3()
        Dim labelText As String = Label1.Text
        If MODE = "ยอดส่งออก" Then
            labelText = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน"
        End If
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(MODE, labelText, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)

    End Sub
    Public Sub Fesc()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Fesc()
    End Sub

    ''' <summary>
    ''' Disabling the timer first makes the computation run only once per load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If MODE = "ยอดส่งออก" Then
            ยอดส่งออก()

        ElseIf MODE = "ยอดรวมทั้ง2ตัวบน" Then
            ยอดรวม("ยอดรวมทั้งหมด เรียงตามเลขล่าสุดก่อน")
            ' In this mode the list is sorted by total unless เรียงเลขล่าสุด is set, in which case
            ' it stays in number order.
            If Not เรียงเลขล่าสุด Then F2()
        ElseIf MODE = "ยอดรวมของแต่ละคน" Then
            ยอดรวม("ยอดรวมของ" & SELECT_CUST & "สำหรับเลข 3 ตัวบน")
        End If
        ' The printed heading is chosen from MODE here instead of being read from Label1. This
        ' path calls PrintSum without the PrintSumStart and PrintSumEnd calls that F3 makes.
        If PrintOnly Then
            Dim labelText As String = Label1.Text
            If MODE = "ยอดส่งออก" Then
                labelText = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน"
            ElseIf MODE = "ยอดรวมทั้ง2ตัวบน" Then
                labelText = "ยอดรวมทั้งหมด เรียงตามเลขล่าสุดก่อน"
            ElseIf MODE = "ยอดรวมของแต่ละคน" Then
                labelText = "ยอดรวมของ" & SELECT_CUST & "สำหรับเลข 3 ตัวบน"
            End If
            If Not GETCOM = "" Then labelText = labelText.Replace("[ยี่ห้อ]", GETCOM)
            PrintReport.PrintSum(MODE, labelText, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If
        If Not GETCOM = "" Then Label1.Text = Label1.Text.Replace("[ยี่ห้อ]", GETCOM)
        ' Screens 768 pixels high or smaller get a maximised window so the list has more room.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()

    End Sub
    ''' <summary>
    ''' Opens the Frm1000X1000 default instance with this form's heading, keep as its limit, and one
    ''' {key, total} pair per list row taken in the current display order. In export mode the totals
    ''' passed on are the excess amounts.
    ''' </summary>
    Public Sub F4()
        Frm1000X1000.Text = Label1.Text
        Frm1000X1000.Label_SET.Text = keep
        ' The shared list is cleared first, so entries from an earlier call are not shown again.
        Frm1000X1000.numberArr.Clear()
        For a = 0 To ListViewEx1.Items.Count - 1

            Dim data_arr As Object() = {ListViewEx1.Items(a).SubItems(3).Text, ListViewEx1.Items(a).SubItems(2).Text}
            Frm1000X1000.numberArr.Add(data_arr)
        Next
        ' ShowDialog blocks until that form closes, so the list cannot be recomputed or closed
        ' while it is open.
        Frm1000X1000.ShowDialog()
    End Sub
End Class
