' Expands one entered number pattern into the list of concrete numbers it covers, looks each one
' up in the first table of Dataปิด under the mode passed in, and reports every hit both on screen
' and in the returned text. The expansion takes one branch by the pattern's shape: a plain number,
' a leading "#" or "##" before digits, a two-character form with "-" or "x", a four-character TOD
' form, or a four-character C form. Hits are shown in PanelSHowError with a system sound and a
' restart of TimerError. When notify_un is set, the same candidates are also looked up in Dataอั้น
' and shown in PanelSHowError2. The lookups expect each dataset's first table to have a num
' column, and the function returns an empty string at once when neither L1 nor L2 holds any items.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports system.Data.OleDb
Imports system.Data.SqlClient

Imports System.Windows.Forms.Keys
Imports System.Windows.Forms
Imports ADODB

Imports System.Runtime.InteropServices
Imports System.IO.Ports
Partial Public Class FrmLottoSP4

    ''' <summary>
    ''' Returns an empty string when nothing matched; otherwise it returns the Dataปิด hits, each
    ''' followed by its mode suffix, joined by commas and placed after a fixed prefix. mmode is
    ''' ByVal, so when the TOD branch reassigns it, only this call is affected.
    ''' </summary>
    Function checkเลขปิด_NEW(ByVal num As String, ByVal mmode As String) As String
        debugSMS("checkเลขปิด")
        ' With both lists empty there is nothing to check, so the panels, the sound and the timer
        ' are left untouched. And evaluates both counts rather than stopping at the first.
        If L1.Items.Count = 0 And L2.Items.Count = 0 Then
            Return ""
        End If
        Dim sText As String = ""
        'ย่อยเลข
        Dim arrList As New ArrayList
        ' A plain number of any length without "-", other than "00", is checked as entered, with no expansion.
        If IsNumeric(num) And num.IndexOf("-") = -1 And num <> "00" Then 'ถ้าเป็นเลขตัว เดียว
            arrList.Add(num)
        ElseIf num.IndexOf("#") = 0 And num.IndexOf("##") <> 0 Then 'ย่อยเลขกลัม เลขเบิ้ล
            num = num.Replace("#", "")
            ' If the text is not numeric once the "#" marks are removed, no candidates are
            ' produced at all.
            If IsNumeric(num) Then 'เช็คว่าเป็น ตัวเลขหรือไม่
                Dim B_str3 As New ArrayList
                Dim s_if_อั้น As String = num
                ' The i, k and j loops visit every ordered triple of distinct positions: k or j is
                ' skipped when its number appears among the characters of the positions already
                ' chosen. Fewer than three digits give no triple, so "#12" expands to nothing.
                For i As Integer = 0 To s_if_อั้น.Length - 1 'เอาเลขตัว ที่ 1 ไปวนตัวอื่น
                    Dim comm As String = ""

                    For k As Integer = 0 To s_if_อั้น.Length - 1
                        comm = i
                        Dim aaa As Boolean = False

                        For m As Integer = 0 To comm.Length - 1
                            If comm(m) = k.ToString Then
                                aaa = True
                            End If
                        Next

                        If aaa = True Then

                        Else
                            For j As Integer = 0 To s_if_อั้น.Length - 1
                                comm = i & k
                                Dim bbb As Boolean = False

                                For n As Integer = 0 To comm.Length - 1
                                    If comm(n) = j.ToString Then
                                        bbb = True
                                    End If
                                Next

                                If bbb = True Then

                                Else
                                    comm &= j 'เช็คว่ามี ตัวเลขซ้ำกันให้เอาออกหรืไม่  เช่นเลขแบบนี้ 00 11 222 ให้เอาออก
                                    ' comm holds three position numbers as characters. Each one is
                                    ' implicitly converted back to an index, so the positions are
                                    ' replaced by the digits stored there.
                                    comm = s_if_อั้น(comm(0).ToString) & s_if_อั้น(comm(1).ToString) & s_if_อั้น(comm(2).ToString)
                                    ' Sorting the three single characters collapses every ordering
                                    ' of the same digits into one key, so "#1234" yields 123, 124,
                                    ' 134 and 234. Repeated digits at different positions are
                                    ' kept, so "#112" yields "112".
                                    Dim z() As String = {comm(0), comm(1), comm(2)} 'เรียงเลขจากน้อยไปมาก
                                    Array.Sort(z)
                                    comm = ""
                                    For Each c As String In z
                                        comm &= c
                                    Next
                                    Dim add_comm As Boolean = False
                                    ' This linear scan keeps B_str3 free of duplicates, so the
                                    ' list follows the order in which each sorted triple first
                                    ' appears.
                                    For p As Integer = 0 To B_str3.Count - 1 '  จะเพิ่มเลข เอาเลขซ้ำออก 123 321 132 12311
                                        If B_str3(p) = comm Then
                                            add_comm = True
                                        End If
                                    Next
                                    If add_comm = False Then
                                        B_str3.Add(comm)

                                    End If
                                End If
                            Next
                        End If
                    Next
                Next
                For t As Integer = 0 To B_str3.Count - 1
                    arrList.Add(B_str3(t))
                Next
            End If
        ElseIf num.IndexOf("##") = 0 Then 'ย่อยเลขกลัม เบิ้ล
            Dim B_str2 As New ArrayList
            Dim B As Integer = 0
            num = num.Replace("##", "")
            B = num.ToString.Length
            If B = 1 Then '1 หลัก
                Dim s_if_อั้น As String = num

                ' With one digit, every value from 000 to 999 whose three-digit form contains that
                ' digit is added in ascending order: 1000 minus the 729 values built only from the
                ' other nine digits, which is 271 entries. Each i is unique, so the duplicate scan
                ' never finds a match.
                For i As Integer = 0 To 999
                    If Microsoft.VisualBasic.Strings.Format(i, "000").ToString.IndexOf(s_if_อั้น) <> -1 Then
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = Microsoft.VisualBasic.Strings.Format(i, "000").ToString Then
                                x = True
                                Exit For
                            End If
                        Next

                        If x = False Then
                            B_str2.Add(Microsoft.VisualBasic.Strings.Format(i, "000").ToString)
                        End If
                    End If
                Next

            ElseIf B = 2 Then 'เลข 2 คู่

                ''''''''''''''''''''''''''''''''''''2 คู่
                Dim s_if_อั้น As String = num

                ' A doubled pair such as "11" gives i&"11", "1"&i&"1" and "11"&i for i from 0 to
                ' 9, with "111" kept once: 10 + 9 + 9 = 28 entries.
                If s_if_อั้น(0) = s_if_อั้น(1) Then
                    ' The first loop skips the duplicate check because B_str2 is still empty and
                    ' its ten values all differ.
                    For i As Integer = 0 To 9
                        B_str2.Add(i & s_if_อั้น)

                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = (s_if_อั้น(0) & i & s_if_อั้น(1)) Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น(0) & i & s_if_อั้น(1))
                        End If
                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = s_if_อั้น & i Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น & i)
                        End If
                    Next

                Else


                    ' Two different digits use the same three placements, then the placements are
                    ' repeated for the reversed pair. Every loop after the first skips values
                    ' already present.
                    For i As Integer = 0 To 9
                        B_str2.Add(i & s_if_อั้น)

                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = (s_if_อั้น(0) & i & s_if_อั้น(1)) Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น(0) & i & s_if_อั้น(1))
                        End If
                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = s_if_อั้น & i Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น & i)
                        End If
                    Next



                    ' Swapping the pair lets "12" also cover forms such as "021", "201" and "210".
                    s_if_อั้น = s_if_อั้น(1) & s_if_อั้น(0)


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = i & s_if_อั้น Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(i & s_if_อั้น)
                        End If
                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = s_if_อั้น(0) & i & s_if_อั้น(1) Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น(0) & i & s_if_อั้น(1))
                        End If
                    Next


                    For i As Integer = 0 To 9
                        Dim x As Boolean = False
                        For k As Integer = 0 To B_str2.Count - 1
                            If B_str2(k) = s_if_อั้น & i Then
                                x = True

                            End If
                        Next
                        If x = False Then
                            B_str2.Add(s_if_อั้น & i)
                        End If
                    Next

                End If
            ElseIf B = 3 Then
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                '                                                   เลข 3 หลัก
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Dim s_if_อั้น As String = num
                ' With three characters, the six orderings are added with duplicates removed.
                ' "112" gives 112, 121 and 211, and three equal digits give a single entry.
                For i As Integer = 1 To 6
                    Dim comm As String = ""
                    If i = 1 Then
                        comm = s_if_อั้น
                    ElseIf i = 2 Then
                        comm = s_if_อั้น(0) & s_if_อั้น(2) & s_if_อั้น(1)
                    ElseIf i = 3 Then
                        comm = s_if_อั้น(1) & s_if_อั้น(0) & s_if_อั้น(2)
                    ElseIf i = 4 Then
                        comm = s_if_อั้น(1) & s_if_อั้น(2) & s_if_อั้น(0)
                    ElseIf i = 5 Then
                        comm = s_if_อั้น(2) & s_if_อั้น(0) & s_if_อั้น(1)
                    ElseIf i = 6 Then
                        comm = s_if_อั้น(2) & s_if_อั้น(1) & s_if_อั้น(0)
                    End If

                    Dim x As Boolean = False
                    For k As Integer = 0 To B_str2.Count - 1
                        If B_str2(k) = comm Then
                            x = True

                        End If
                    Next
                    If x = False Then
                        B_str2.Add(comm)
                    End If
                Next
            ElseIf B >= 4 Then
                Dim s_if_อั้น As String = num
                ' With four or more characters, the same distinct-position triples as in the
                ' single "#" branch are built, but without sorting, so each ordering is its own
                ' entry: "1234" gives 4 x 3 x 2 = 24 entries.
                For i As Integer = 0 To s_if_อั้น.Length - 1
                    Dim comm As String = ""
                    For k As Integer = 0 To s_if_อั้น.Length - 1
                        comm = i
                        Dim aaa As Boolean = False

                        For m As Integer = 0 To comm.Length - 1
                            If comm(m) = k.ToString Then
                                aaa = True
                            End If
                        Next

                        If aaa = True Then

                        Else
                            For n As Integer = 0 To s_if_อั้น.Length - 1
                                comm = i & k
                                Dim bbb As Boolean = False

                                For q As Integer = 0 To comm.Length - 1
                                    If comm(q) = n.ToString Then
                                        bbb = True
                                    End If
                                Next

                                If bbb = True Then

                                Else
                                    comm &= n
                                    ' As above, the three position characters are converted to
                                    ' indexes and replaced by the digits at those positions.
                                    comm = s_if_อั้น(comm(0).ToString) & s_if_อั้น(comm(1).ToString) & s_if_อั้น(comm(2).ToString)
                                    Dim x As Boolean = False
                                    For j As Integer = 0 To B_str2.Count - 1
                                        If B_str2(j) = comm Then
                                            x = True
                                        End If
                                    Next
                                    If x = False Then

                                        B_str2.Add(comm)
                                    End If
                                End If
                            Next
                        End If
                    Next
                Next
            End If

            For i As Integer = 0 To B_str2.Count - 1
                arrList.Add(B_str2(i))
            Next
        ElseIf num.Length = 2 Then
            ' The "00" entry maps to a fixed list of ten two-character values, "00" itself
            ' included.
            If num = "00" Then
                arrList.Add("00")
                arrList.Add("55")
                arrList.Add("05")
                arrList.Add("50")
                arrList.Add("15")
                arrList.Add("51")
                arrList.Add("25")
                arrList.Add("52")
                arrList.Add("45")
                arrList.Add("54")
            ElseIf num.IndexOf("-") = 0 Then
                arrList.Add("-" & num(1))
                arrList.Add("1" & num(1))
                arrList.Add("2" & num(1))
                arrList.Add("3" & num(1))
                arrList.Add("4" & num(1))
                arrList.Add("5" & num(1))
                arrList.Add("6" & num(1))
                arrList.Add("7" & num(1))
                arrList.Add("8" & num(1))
                arrList.Add("9" & num(1))
            ElseIf num.IndexOf("-") = 1 Then
                ' A trailing "-" mirrors the case above: "7-" gives "7-", then "71" through "79".
                arrList.Add(num(0) & "-")
                arrList.Add(num(0) & "1")
                arrList.Add(num(0) & "2")
                arrList.Add(num(0) & "3")
                arrList.Add(num(0) & "4")
                arrList.Add(num(0) & "5")
                arrList.Add(num(0) & "6")
                arrList.Add(num(0) & "7")
                arrList.Add(num(0) & "8")
                arrList.Add(num(0) & "9")
            ElseIf num.IndexOf("x") <> -1 Then
                arrList.Add("-" & num(1))
                arrList.Add("1" & num(1))
                arrList.Add("2" & num(1))
                arrList.Add("3" & num(1))
                arrList.Add("4" & num(1))
                arrList.Add("5" & num(1))
                arrList.Add("6" & num(1))
                arrList.Add("7" & num(1))
                arrList.Add("8" & num(1))
                arrList.Add("9" & num(1))


                If num(0) <> "-" Then
                    arrList.Add(num(0) & "-")
                End If
                If num(0) <> "1" Then
                    arrList.Add(num(0) & "1")
                End If
                If num(0) <> "2" Then
                    arrList.Add(num(0) & "2")
                End If
                If num(0) <> "3" Then
                    arrList.Add(num(0) & "3")
                End If
                If num(0) <> "4" Then
                    arrList.Add(num(0) & "4")
                End If
                If num(0) <> "5" Then
                    arrList.Add(num(0) & "5")
                End If
                If num(0) <> "6" Then
                    arrList.Add(num(0) & "6")
                End If
                If num(0) <> "7" Then
                    arrList.Add(num(0) & "7")
                End If
                If num(0) <> "8" Then
                    arrList.Add(num(0) & "8")
                End If
                If num(0) <> "9" Then
                    arrList.Add(num(0) & "9")
                End If
            End If

        ElseIf num.Length = 4 And num.ToUpper.IndexOf("TOD") = 0 Then
            ' The last three characters become the only candidate, and mmode is forced to TOD for
            ' the rest of this call, so both lookups below use the TOD filter whatever mode the
            ' caller passed.
            arrList.Add(num(1) & num(2) & num(3))
            mmode = TOD
        ElseIf num.Length = 4 And num.IndexOf("C") = 0 Then
            ' a, b and c are the three characters after "C". Only their other orderings are
            ' checked; the entry's own order is dropped below.
            Dim aa As Boolean = False
            Dim a As String = num(1)
            Dim b As String = num(2)
            Dim c As String = num(3)


            ' When two characters match, C_HEAD puts the single one first and the pair after it,
            ' leaving only three distinct orderings. "C112" gives C_HEAD "211" and the orderings
            ' 211, 121 and 112; dropping the entry's own 112 leaves 211 and 121. Three equal
            ' characters produce only the entry's own order, so nothing is added.
            If a = b Or a = c Or b = c Then
                aa = True

            End If
            Dim alist As New ArrayList
            If aa = True Then
                Dim C_HEAD As String = ""
                If a = b Then
                    C_HEAD = c & a & a
                ElseIf a = c Then
                    C_HEAD = b & a & a
                ElseIf b = c Then
                    C_HEAD = a & b & b
                End If
                alist.Add(C_HEAD(0) & C_HEAD(1) & C_HEAD(2))
                alist.Add(C_HEAD(1) & C_HEAD(0) & C_HEAD(2))
                alist.Add(C_HEAD(2) & C_HEAD(1) & C_HEAD(0))
            Else
                ' Three different characters give all six orderings, so "C123" leaves 132, 213,
                ' 231, 312 and 321 after the filter below.
                alist.Add(a & b & c)
                alist.Add(a & c & b)

                alist.Add(b & a & c)
                alist.Add(b & c & a)

                alist.Add(c & a & b)
                alist.Add(c & b & a)
            End If
            For i As Integer = 0 To alist.Count - 1
                ' Only orderings that differ from the entry's own order of a, b and c go into
                ' arrList.
                If alist(i) = (a & b & c) Then
                Else
                    arrList.Add(alist(i))
                End If
            Next
        End If
        ' Each candidate is looked up by exact match on the num column. Doubling single quotes
        ' stops a quote inside the candidate from ending the filter's string literal. Candidates
        ' are not deduplicated, so a repeated one would be reported twice. GROUP, or any other
        ' mode, reports nothing.
        For t As Integer = 0 To arrList.Count - 1
            If mmode = UP Then
                Dim drToUpdate() As DataRow
                drToUpdate = Dataปิด.Tables(0).Select("num = '" & CStr(arrList(t)).Replace("'", "''") & "'")
                If drToUpdate.Length <> 0 Then
                    If sText = "" Then
                        sText = arrList(t) & "ก่อน"
                    Else
                        sText &= "," & arrList(t) & "ก่อน"
                    End If
                End If
            ElseIf mmode = DOWN Then
                Dim drToUpdate() As DataRow
                drToUpdate = Dataปิด.Tables(0).Select("num = '" & CStr(arrList(t)).Replace("'", "''") & "'")
                If drToUpdate.Length <> 0 Then
                    If sText = "" Then
                        sText = arrList(t) & "ต่ำ"
                    Else
                        sText &= "," & arrList(t) & "ต่ำ"
                    End If
                End If
            ElseIf mmode = TOD Then
                Dim drToUpdate() As DataRow
                ' In TOD mode the filter matches num values made of "TOD" followed by the
                ' candidate, while the reported text keeps the bare candidate.
                drToUpdate = Dataปิด.Tables(0).Select("num = 'TOD" & CStr(arrList(t)).Replace("'", "''") & "'")
                If drToUpdate.Length <> 0 Then
                    If sText = "" Then
                        sText = arrList(t) & "ท้ายโต๊ด"
                    Else
                        sText &= "," & arrList(t) & "ท้ายโต๊ด"
                    End If
                End If
            ElseIf mmode = GROUP Then

            End If
        Next


        If sText <> "" Then
            ' If PanelSHowError is already showing, the trailing marker line is removed and then
            ' added back after the new hits. Repeated calls therefore build one comma-separated
            ' list with the marker last. Otherwise the panel starts fresh, with the marker in
            ' front as well.
            If PanelSHowError.Visible Then
                PanelSHowError.Text = PanelSHowError.Text.Replace(vbCrLf & "#บิลนี้ติดเลขปิดรอ OK", "")
                PanelSHowError.Text &= "," & sText & vbCrLf & "#บิลนี้ติดเลขปิดรอ OK"
            Else
                PanelSHowError.Text = "#บิลนี้ติดเลขปิดรอ OK" & sText & vbCrLf & "#บิลนี้ติดเลขปิดรอ OK"
                PanelSHowError.Visible = True
            End If

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            ' Turning Enabled off and then on restarts TimerError's countdown from its full
            ' interval on every call that finds a hit.
            TimerError.Enabled = False
            TimerError.Enabled = True
            ' The returned text gets its own prefix, separate from the panel text, so callers can
            ' tell a hit from the empty result.
            sText = "#บิลนี้ติดเลขปิด" & sText & ""
        End If
        ' With notify_un set, the same candidates and modes are checked against Dataอั้น. These
        ' hits go only to PanelSHowError2 and do not change the returned value.
        If notify_un Then  '''''''''''''''/////แจ้งเอง///////
            Dim sText_un As String = ""
            For i As Integer = 0 To arrList.Count - 1
                If mmode = UP Then
                    Dim drToUpdate() As DataRow
                    drToUpdate = Dataอั้น.Tables(0).Select("num = '" & CStr(arrList(i)).Replace("'", "''") & "'")
                    If drToUpdate.Length <> 0 Then
                        If sText_un = "" Then
                            sText_un = arrList(i) & "ก่อน"
                        Else
                            sText_un &= "," & arrList(i) & "ก่อน"
                        End If
                    End If
                ElseIf mmode = DOWN Then
                    Dim drToUpdate() As DataRow
                    drToUpdate = Dataอั้น.Tables(0).Select("num = '" & CStr(arrList(i)).Replace("'", "''") & "'")
                    If drToUpdate.Length <> 0 Then
                        If sText_un = "" Then
                            sText_un = arrList(i) & "ต่ำ"
                        Else
                            sText_un &= "," & arrList(i) & "ต่ำ"
                        End If
                    End If
                ElseIf mmode = TOD Then
                    Dim drToUpdate() As DataRow
                    drToUpdate = Dataอั้น.Tables(0).Select("num = 'TOD" & CStr(arrList(i)).Replace("'", "''") & "'")
                    If drToUpdate.Length <> 0 Then
                        If sText_un = "" Then
                            sText_un = arrList(i) & "ท้ายโต๊ด"
                        Else
                            sText_un &= "," & arrList(i) & "ท้ายโต๊ด"
                        End If
                    End If
                ElseIf mmode = GROUP Then

                End If
            Next
            If sText_un <> "" Then
                ' Unlike the first panel, this one keeps no marker line: while it stays visible,
                ' new hits are simply appended after a comma.
                If PanelSHowError2.Visible Then
                    PanelSHowError2.Text &= "," & sText_un
                Else
                    PanelSHowError2.Text = "เลขนี้ติดอั้น" & sText_un
                    PanelSHowError2.Visible = True
                End If
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                TimerError.Enabled = False
                TimerError.Enabled = True
                sText_un = "เลขนี้ติดอั้น" & sText_un
            End If
        End If
        ' The result is empty when no Dataปิด row matched, including when the entry fit no pattern
        ' and produced no candidates.
        Return sText
    End Function

End Class
