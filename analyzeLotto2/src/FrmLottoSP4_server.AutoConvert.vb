' Takes the bets in data_local, turns selected kinds into per-number tallies and hands the tallies
' to the matching converters; a separate menu action wipes all bets. TimerAutoconvert_Tick calls
' CheckAutoConvert, which resets and sizes arr2tod, arr3tod, arrRUNup and arrRUNdown and then
' calls LoadAutoConvert. LoadAutoConvert fills those lists, counts their non-zero entries, picks
' the next sheet number and runs only the converters whose counts are non-zero. The flags
' แปลงเลข_2โต๊ด, แปลงเลข_3โต๊ด, แปลงเลข_วิ่งบน and แปลงเลข_วิ่งล่าง choose which kinds are
' tallied, and ไม่ให้แปลงเลข, set by the wipe, stops later ticks from converting.
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ' What ButtonItem36 asks, runs and says when it wipes the bets.
    Private Const MSG0105 As String = "ต้องการลบข้อมูลการแทงทั้งหมดใช่หรือไม่"
    Private Const MSG0239 As String = "DELETE FROM datainDB"
    Private Const MSG0433 As String = "DELETE FROM data_2tod"
    Private Const MSG0313 As String = "DELETE FROM data_3tod"
    Private Const MSG0252 As String = "ลบข้อมูลเรียบร้อยแล้ว"
    ' The bet types that CheckAutoConvert converts, and what it shows while converting.
    Private Const PLAY_2up As String = "2up"
    Private Const PLAY_2down As String = "2down"
    Private Const PLAY_3up As String = "3up"
    Private Const PLAY_3todup As String = "3todup"
    Private Const MSG0618 As String = "กำลังแปลงเลข"
    Private Const MSG0659 As String = "กำลังแปลงวิ่งบน"
    Private Const MSG0667 As String = "กำลังแปลงวิ่งล่าง"
    Private Const MSG0675 As String = "กำลังแปลง 2 ตัวโต๊ด"
    Private Const MSG0684 As String = "กำลังแปลง 3 ตัวโต๊ด"
    ' The 3-digit rate, its first row when there is none, and the sheets (com) the converted
    ' bets were saved under, so the next conversion takes the next sheet.
    Private Const MsgHttp1pwZESLYfq As String = "SELECT * FROM rate_3tod"
    Private Const MsgHttp1p As String = "INSERT INTO rate_3tod (rate) VALUES (1)"
    Private Const MsgHttp15E3F6 As String = "SELECT page AS com FROM data_2tod UNION ALL SELECT page AS com FROM data_3tod"


    'ตัดต้น
    Private Sub ButtonItem36_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem36.Click
        ' Button2 is the default, so pressing Enter on the prompt answers No and deletes nothing.
        If MessageBox.Show(MSG0105, "ยืนยัน", _
             System.Windows.Forms.MessageBoxButtons.YesNo, _
             System.Windows.Forms.MessageBoxIcon.Asterisk, _
             System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then


            ไม่ให้แปลงเลข = True

            ' The flag set just above blocks TimerAutoconvert_Tick from converting. The three
            ' tables are then emptied one after another through connect.
            connect(MSG0239)
            connect(MSG0433)
            connect(MSG0313)
            MessageBox.Show(MSG0252)
            ' The lists on the form are refreshed from the now empty tables.
            loadcust()
            Loaddata()
            ListView2.Items.Clear()
            DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")

        End If

    End Sub


    Private Sub TimerAutoconvert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAutoconvert.Tick
        ' The timer is stopped before converting because LoadAutoConvert calls
        ' Application.DoEvents, and a tick handled during that call could otherwise start a second
        ' conversion over the same lists.
        TimerAutoconvert.Enabled = False
        If ไม่ให้แปลงเลข = False Then
            CheckAutoConvert()
        End If
    End Sub

    Sub CheckAutoConvert()
        ' With no kind selected, the routine returns and the four lists keep whatever they held
        ' before.
        If แปลงเลข_2โต๊ด = False And แปลงเลข_3โต๊ด = False And แปลงเลข_วิ่งบน = False And แปลงเลข_วิ่งล่าง = False Then
            Exit Sub

        End If
        ' The lists are cleared and refilled with zeros on every run, so tallies never carry over
        ' from an earlier conversion. LoadAutoConvert indexes into them without checking, so it
        ' must run after this step.
        arr2tod.Clear()
        arr3tod.Clear()
        arrRUNup.Clear()
        arrRUNdown.Clear()

        ' A slot's index is the numeric value of the number string: the late-bound index "07"
        ' lands on slot 7. That gives 100 two-digit slots, 1000 three-digit slots and 10 one-digit
        ' slots for each run list.
        For i As Integer = 0 To 99
            arr2tod.Add(0)
        Next

        For i As Integer = 0 To 999
            arr3tod.Add(0)
        Next

        For i As Integer = 0 To 9
            arrRUNup.Add(0)
            arrRUNdown.Add(0)

        Next

        LoadAutoConvert()
    End Sub
    Sub LoadAutoConvert()


        ' The form stays on top while converting. It is released at the end, and the release is
        ' reached only if nothing throws.
        Me.TopMost = True

        Dim data As DataSet
        data = data_local


        For intI As Integer = 0 To data.Tables(0).Rows.Count - 1
            Dim NUM_2 As Decimal = 0
            Dim STR_2 As String '2โต๊ด
            ' All four working strings come from the same str_2 column. Each kind's own filter
            ' decides which rows it uses.
            STR_2 = data.Tables(0).Rows(intI).Item("str_2")
            Dim REMARK_2 As String = ""
            Dim AMT_2 As Decimal = 0
            Dim AMT2_2 As Decimal = 0

            Dim NUM_3 As Decimal = 0
            Dim STR_3 As String '3 ตัวบน
            STR_3 = data.Tables(0).Rows(intI).Item("str_2")
            Dim REMARK_3 As String = ""
            Dim AMT_3 As Decimal = 0
            Dim AMT2_3 As Decimal = 0

            Dim NUM_DOWN As Decimal = 0
            Dim STR_DOWN As String '&วิ่งล่าง
            STR_DOWN = data.Tables(0).Rows(intI).Item("str_2")
            Dim REMARK_DOWN As String = ""
            Dim AMT_DOWN As Decimal = 0
            Dim AMT2_DOWN As Decimal = 0

            Dim NUM_UP As Decimal = 0
            Dim STR_UP As String '&วิ่งบน
            STR_UP = data.Tables(0).Rows(intI).Item("str_2")
            Dim REMARK_UP As String = ""
            Dim AMT_UP As Decimal = 0
            Dim AMT2_UP As Decimal = 0

            ' A null cell's ToString is empty, so a missing num_2 leaves every amount at zero
            ' rather than failing the conversion.
            If data.Tables(0).Rows(intI).Item("num_2").ToString <> "" Then
                AMT_2 = data.Tables(0).Rows(intI).Item("num_2")
                AMT_3 = data.Tables(0).Rows(intI).Item("num_2")
                AMT_DOWN = data.Tables(0).Rows(intI).Item("num_2")
                AMT_UP = data.Tables(0).Rows(intI).Item("num_2")
            End If

            If data.Tables(0).Rows(intI).Item("num_3").ToString <> "" Then
                AMT2_2 = data.Tables(0).Rows(intI).Item("num_3")
                AMT2_3 = data.Tables(0).Rows(intI).Item("num_3")
            End If

            If แปลงเลข_2โต๊ด = True Then
                ' A row is tallied for 2 โต๊ด only when str_2 has exactly two characters and
                ' TYPE_BET is exactly "3up" (case-sensitive). NUM_2 is used only as a -1 marker to
                ' skip the row.
                If data.Tables(0).Rows(intI).Item("str_2").ToString.Length <> 2 Then
                    NUM_2 = -1
                End If
                If data.Tables(0).Rows(intI).Item("TYPE_BET").ToString <> PLAY_3up Then
                    NUM_2 = -1
                End If

                If NUM_2 = 0 Then
                    If IsNumeric(STR_2) = True Then
                        STR_2 = SortString(STR_2)
                        ' The string returned by SortString is used as the list index, so "12"
                        ' adds AMT_2 to slot 12.
                        arr2tod(STR_2) = CDec(arr2tod(STR_2)) + AMT_2

                    End If


                End If
            End If

            If แปลงเลข_3โต๊ด = True Then
                ' First case: a 3-character "3up" bet adds its num_2 amount.
                If data.Tables(0).Rows(intI).Item("str_2").ToString.Length = 3 And data.Tables(0).Rows(intI).Item("TYPE_BET").ToString = PLAY_3up Then 'แปลง3โต๊ด
                    Dim STRbuffer As String

                    STRbuffer = SortString(STR_3)

                    Dim add As Boolean = True
                    Dim b As String
                    Dim c As String
                    Dim d As String
                    b = STRbuffer.ToString.Chars(0)
                    c = STRbuffer.ToString.Chars(1)
                    d = STRbuffer.ToString.Chars(2)
                    ' Only keys with a repeated digit are tallied. For example, 112 qualifies and
                    ' 123 does not.
                    If b = c Or b = d Or c = d Then add = True Else add = False

                    If add = True Then
                        ' Convert.ToInt32 rounds the Decimal half to even, so an amount of 12.5
                        ' adds 12 and 13.5 adds 14.
                        arr3tod(STRbuffer) = CDec(arr3tod(STRbuffer)) + Convert.ToInt32(AMT_3)
                    End If

                ElseIf (data.Tables(0).Rows(intI).Item("str_2").ToString.Length = 3 And AMT2_3 <> 0) And data.Tables(0).Rows(intI).Item("TYPE_BET").ToString.ToLower = PLAY_3todup Then 'แปลง3โต๊ด

                    ' Second case: a 3-character bet whose lower-cased TYPE_BET is "3todup" and
                    ' whose num_3 is non-zero. It adds the num_3 amount under the same
                    ' repeated-digit rule.
                    Dim STRbuffer As String
                    STRbuffer = SortString(STR_3)

                    Dim add As Boolean = True
                    Dim b As String
                    Dim c As String
                    Dim d As String
                    b = STRbuffer.ToString.Chars(0)
                    c = STRbuffer.ToString.Chars(1)
                    d = STRbuffer.ToString.Chars(2)
                    If b = c Or b = d Or c = d Then add = True Else add = False

                    If add = True Then
                        arr3tod(STRbuffer) = CDec(arr3tod(STRbuffer)) + Convert.ToInt32(AMT2_3)

                    End If

                ElseIf data.Tables(0).Rows(intI).Item("str_2").ToString.Length > 3 And data.Tables(0).Rows(intI).Item("TYPE_BET").ToString = PLAY_3up Then

                    ' Third case: a "3up" bet longer than three digits is split into every
                    ' distinct 3-digit group taken from three different positions. Positions are
                    ' handled as one-digit indexes, which holds for up to ten characters.
                    If IsNumeric(STR_3) Then

                        Dim arr As New ArrayList

                        Dim SWAPtxt As String = SortString(STR_3)

                        ' The loops over a, j2 and k2 pick three different positions; fine and
                        ' fine2 skip any position already chosen.
                        For a As Integer = 0 To SWAPtxt.Length - 1
                            Dim newtxt As String = ""

                            For j2 As Integer = 0 To SWAPtxt.Length - 1
                                newtxt = CStr(a)
                                Dim fine As Boolean = False

                                For i2 As Integer = 0 To newtxt.Length - 1

                                    If newtxt.Chars(i2) = j2.ToString Then
                                        fine = True
                                    End If
                                Next

                                If fine = True Then
                                Else
                                    For k2 As Integer = 0 To SWAPtxt.Length - 1
                                        newtxt = CStr(a) & CStr(j2)
                                        Dim fine2 As Boolean = False

                                        For i3 As Integer = 0 To newtxt.Length - 1
                                            If newtxt.Chars(i3) = k2.ToString Then
                                                fine2 = True
                                            End If
                                        Next

                                        If fine2 = True Then
                                        Else
                                            newtxt = newtxt & CStr(k2)

                                            ' The three position digits are replaced by the
                                            ' characters at those positions, because a late-bound
                                            ' string index like "2" reads character 2.
                                            newtxt = SWAPtxt(newtxt.Chars(0).ToString) & SWAPtxt(newtxt.Chars(1).ToString) & SWAPtxt(newtxt.Chars(2).ToString)
                                            Dim a3(2) As String
                                            a3(0) = newtxt.Chars(0)
                                            a3(1) = newtxt.Chars(1)
                                            a3(2) = newtxt.Chars(2)
                                            ' Sorting the three characters lets different orders
                                            ' of the same digits compare equal, so arr holds each
                                            ' group once.
                                            Array.Sort(a3)

                                            newtxt = ""
                                            For Each str As String In a3
                                                newtxt = newtxt & str
                                            Next

                                            Dim foundCC As Boolean = False
                                            For i4 As Integer = 0 To arr.Count - 1
                                                If arr.Item(i4) = newtxt Then
                                                    foundCC = True
                                                End If
                                            Next

                                            If foundCC = False Then
                                                arr.Add(newtxt)
                                            End If

                                        End If
                                    Next
                                End If


                            Next

                        Next

                        ' The amount is split evenly over every group, including groups later
                        ' skipped. For example, with SWAPtxt "1123" the groups are 112, 113 and
                        ' 123; with AMT_3 100, 112 and 113 each get Convert.ToInt32(33.33) = 33,
                        ' and 123 gets nothing.
                        For a As Integer = 0 To arr.Count - 1

                            Dim STRbuffer As String = SortString(arr.Item(a))

                            Dim add As Boolean = True
                            Dim b As String
                            Dim c As String
                            Dim d As String
                            b = STRbuffer.ToString.Chars(0)
                            c = STRbuffer.ToString.Chars(1)
                            d = STRbuffer.ToString.Chars(2)
                            If b = c Or b = d Or c = d Then add = True Else add = False

                            If add = True Then


                                arr3tod(STRbuffer) = CDec(arr3tod(STRbuffer)) + Convert.ToInt32(AMT_3 / arr.Count)
                            End If
                        Next

                    End If

                End If


            End If

            If แปลงเลข_วิ่งล่าง = True Then
                ' วิ่งล่าง takes only one-character bets whose TYPE_BET is exactly "2down". The
                ' digit itself is the slot, so "4" adds AMT_DOWN to slot 4.
                If data.Tables(0).Rows(intI).Item("str_2").ToString.Length <> 1 Then
                    NUM_DOWN = -1
                End If
                If data.Tables(0).Rows(intI).Item("TYPE_BET").ToString <> PLAY_2down Then
                    NUM_DOWN = -1
                End If

                If NUM_DOWN = 0 Then
                    If IsNumeric(STR_DOWN) = True Then
                        arrRUNdown(STR_DOWN) = CDec(arrRUNdown(STR_DOWN)) + AMT_DOWN
                    End If
                End If
            End If

            If แปลงเลข_วิ่งบน = True Then
                ' วิ่งบน works the same way, but for TYPE_BET "2up".
                If data.Tables(0).Rows(intI).Item("str_2").ToString.Length <> 1 Then
                    NUM_UP = -1
                End If
                If data.Tables(0).Rows(intI).Item("TYPE_BET").ToString <> PLAY_2up Then
                    NUM_UP = -1
                End If

                If NUM_UP = 0 Then
                    If IsNumeric(STR_UP) = True Then
                        arrRUNup(STR_UP) = CDec(arrRUNup(STR_UP)) + AMT_UP
                    End If
                End If
            End If

        Next

        Dim num2to As Integer = 0
        Dim rup As Integer = 0
        Dim rdown As Integer = 0
        Dim tod3 As Integer = 0

        ' Each list's entries are counted when CInt gives a non-zero value. An entry that rounds
        ' to zero, such as 0.4, is reset to an exact 0 and not counted.
        For i As Integer = 0 To arr2tod.Count - 1
            If CInt(arr2tod(i)) <> 0 Then
                num2to = num2to + 1
            Else
                arr2tod(i) = 0
            End If

        Next

        For i As Integer = 0 To arrRUNup.Count - 1
            If CInt(arrRUNup(i)) <> 0 Then
                rup = rup + 1
            Else
                arrRUNup(i) = 0
            End If

        Next
        For i As Integer = 0 To arrRUNdown.Count - 1
            If CInt(arrRUNdown(i)) <> 0 Then
                rdown = rdown + 1
            Else
                arrRUNdown(i) = 0
            End If

        Next
        For i As Integer = 0 To arr3tod.Count - 1
            If CInt(arr3tod(i)) <> 0 Then
                tod3 = tod3 + 1
            Else
                arr3tod(i) = 0
            End If

        Next

        ' Nothing is written when every count is zero.
        If num2to <> 0 Or rup <> 0 Or rdown <> 0 Or tod3 <> 0 Then

            PanelEx3.Text = MSG0618
            PanelEx3.Visible = True
            ' DoEvents lets the panel paint its text before the long database work begins.
            Application.DoEvents()

            ' If rate_3tod is empty, a row with rate 1 is inserted first.
            Dim data3 As DataSet = connect(MsgHttp1pwZESLYfq) 'โหลดอัตรา3ตัว
            If data3.Tables(0).Rows.Count = 0 Then
                connect(MsgHttp1p)
            End If
            Dim COMM As Integer = 0
            Dim data_set1 As DataSet = connect(MsgHttp15E3F6)
            '3 ตัว
            For h As Integer = 0 To data_set1.Tables(0).Rows.Count - 1
                ' COMM becomes one more than the highest page stored in data_2tod and data_3tod.
                ' Pages 3 and 5 give 6, and empty tables give 1. Every converter in this run
                ' receives that same sheet number.
                COMM = Convert.ToInt32(Math.Max(COMM, CDec(data_set1.Tables(0).Rows(h).Item("com"))))
            Next
            COMM = COMM + 1


            ' Each converter runs only when its list has a non-zero entry, in a fixed order:
            ' วิ่งบน, วิ่งล่าง, 2 โต๊ด, 3 โต๊ด.
            If rup <> 0 Then
                PanelEx3.Text = MSG0659
                Application.DoEvents()
                แปลงวิ่งบน(COMM)
            End If
            If rdown <> 0 Then
                PanelEx3.Text = MSG0667
                Application.DoEvents()
                แปลงวิ่งล่าง(COMM)
            End If
            If num2to <> 0 Then
                PanelEx3.Text = MSG0675

                Application.DoEvents()
                แปลง2โต๊ด(COMM)

            End If
            If tod3 <> 0 Then
                PanelEx3.Text = MSG0684

                Application.DoEvents()
                แปลง3โต๊ด(COMM)

            End If

            ' After converting, the panel is hidden and the sheets, customers and totals are
            ' reloaded so the form reflects the new rows.
            PanelEx3.Visible = False
            loadแผ่นกระจาย()
            loadcust()
            SUM()
        End If
        Me.TopMost = False

    End Sub

End Class
