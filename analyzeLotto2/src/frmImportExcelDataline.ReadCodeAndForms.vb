' Lets a user paste betting numbers into RichTextBox1 and checks them in one of three formats,
' showing results in ListView1 or as coloured lines in RichTextBox2. ReadCode takes one
' upper-cased code string of the form "prefix|number/amount/type,...=". It validates the whole
' string first, then splits the section between "|" and "=" into entries and fills ListView1 with
' per-entry errors, counts and a total. ReadForm2 and ReadFormcust instead go line by line,
' normalise separators, delegate each line's check to a helper, and pass the pass and fail counts
' to SumAll. Each of the three clears the previous ListView1 contents and resizes RichTextBox1 for
' its own format.
Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub ReadCode()
        ' The wide 660 width is used only in this code mode; both line-based readers narrow the
        ' box to 200.
        RichTextBox1.Size = New System.Drawing.Size(660, RichTextBox1.Height)
        ' Upper-casing lets a lower-case "t" or "b" pass the character filter below and match the
        ' "2T", "2B" and "3T" type codes.
        RichTextBox1.Text = Trim(RichTextBox1.Text).ToUpper
        ' CRLF pairs become tabs here, and the next line removes all tabs, so the pasted lines end
        ' up joined into a single string.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCrLf, Chr(9))
        RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(9), "")
        If RichTextBox1.Text = "" Then
            MessageBox.Show("ยังไม่ใส่เลขอั้น", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' On empty input, setpanelcheckbox runs before returning; none of the other rejections
            ' below call it.
            Call setpanelcheckbox()
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' IndexOf and LastIndexOf agree only when "|" appears at most once (both give -1 if it is
        ' absent), so a second "|" is rejected.
        i = RichTextBox1.Text.IndexOf("|")
        j = RichTextBox1.Text.LastIndexOf("|")
        If i <> j Then
            MessageBox.Show("มีการตั้ง '|' ไม่ถูกต้อง", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        i = RichTextBox1.Text.IndexOf("=")
        j = RichTextBox1.Text.LastIndexOf("=")
        If i <> j Then
            MessageBox.Show("มีการตั้ง '=' ไม่ถูกต้อง", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        ' Any character outside this set, including spaces and letters other than T and B, rejects
        ' the whole input before any entry is parsed.
        Dim arr_c As String = "0123456789*-,;/.|=TB"
        Dim findc As Boolean = False
        Dim ss As String = RichTextBox1.Text
        For g As Integer = 0 To ss.Length - 1
            If arr_c.IndexOf(ss(g)) = -1 Then
                findc = True
                Exit For
            End If
        Next

        If findc = True Then
            MessageBox.Show("มีการระบุเลขมั่ว", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Dim pp As Integer = 0
        Dim ii As Integer = 0
        pp = RichTextBox1.Text.LastIndexOf("|")
        ii = RichTextBox1.Text.IndexOf("=")
        ' The last "|" must come before the "="; when both are missing each index is -1, so this
        ' check also rejects the input.
        If pp >= ii Then
            MessageBox.Show("มีการจัดตั้งค่าถูกต้อง", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        ListView1.Items.Clear()
        Dim r As String = RichTextBox1.Text
        ' Takes the text strictly between the "|" and the following "=". For example,
        ' "5|12/100/2T,345/50/3T=" has "|" at 1 and "=" at 21, so Substring(2, 19) gives
        ' "12/100/2T,345/50/3T".
        Dim getst As String = r.Substring(r.LastIndexOf("|") + 1, r.IndexOf("=", r.LastIndexOf("|")) - r.LastIndexOf("|") - 1)
        Dim cutst As String = getst
        Dim ct() As String = cutst.Split(",")
        Dim cnterr As Integer = 0
        Dim cntsuc As Integer = 0
        Dim tamt As Decimal = 0

        For Each su As String In ct
            Dim errst As String = ""
            ' "12/100/2T" splits into top "12", bot "100" and typ "2T". Any part past the third is
            ' ignored.
            Dim arrin() As String = su.Split("/")
            Dim top As String = ""
            Dim bot As String = ""
            Dim typ As String = ""
            ' A missing part makes the index throw, and the empty Catch leaves that field as "",
            ' which the check below counts as an error.
            Try
                top = arrin(0)
            Catch ex As Exception
            End Try
            Try
                bot = arrin(1)
            Catch ex As Exception
            End Try
            Try
                typ = arrin(2)
            Catch ex As Exception
            End Try

            ' An entry with a missing part gets a blank red row whose only text is in the error
            ' column, and it adds nothing to the total.
            If top = "" Or bot = "" Or typ = "" Then
                cnterr = cnterr + 1
                ListView1.Items.Add("")
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("เกิดจากตัดยอด")
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
            Else


                ' Each later failing check overwrites errst, so only the last failure is shown.
                ' For "AB/x/9T", the type message replaces both numeric messages.
                If IsNumeric(top) = False Then
                    errst = "เลขอั้นไม่ใช่ตัวเลข"
                End If
                If IsNumeric(bot) = False Then
                    errst = "บนโต๊ดไม่ใช่ตัวเลข"
                End If
                If typ <> "2T" And typ <> "2B" And typ <> "3T" Then
                    errst = "ผิดประเภท 2ท,2ล,3น"
                End If


                If typ = "2T" Then
                    If top.Length > 3 Then
                        errst = "เลขเกิน3หลัก"
                    End If
                End If
                If typ = "2B" Then
                    If top.Length > 3 Then
                        errst = "เลขเกิน3หลัก"
                    End If
                End If
                If typ = "3T" Then
                    ' Types 2T and 2B allow one to three characters, while 3T needs two or three,
                    ' so "5/10/3T" is flagged.
                    If top.Length = 1 Or top.Length > 3 Then
                        errst = "เลขเกิน3หลักหรือเลขน้อย"
                    End If
                End If


                ListView1.Items.Add(top)
                ' The type decides which column gets the amount: column 1 for 2T, column 2 for 2B,
                ' column 3 for 3T. The error text always goes in column 4.
                If typ = "2T" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(bot)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(errst)
                    If errst <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If
                ElseIf typ = "2B" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(bot)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(errst)
                    If errst <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If
                ElseIf typ = "3T" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(bot)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(errst)
                    If errst <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If
                Else
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(errst)
                    If errst <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If
                End If

                ' Only rows without an error add their amount to tamt, which matches the
                ' "excluding bad entries" note on Label6.
                If errst = "" Then
                    cntsuc = cntsuc + 1
                    tamt = tamt + Cdec2(bot, False)
                Else
                    cnterr = cnterr + 1
                End If
            End If
        Next

        Label3.Text = "จำนวนได้:" & cntsuc & " ตัว"
        Label7.Text = "จำนวนเสีย:" & cnterr & " ตัว"
        Label6.Text = "ยอดทั้งหมด:" & tamt & "(ไม่รวมตัวเสีย)"
    End Sub

    Private Sub RichTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.LostFocus
        ' Removes CRLF pairs whenever the box loses focus, so ReadForm2 and ReadFormcust, which
        ' read Lines, can see a different line split than was typed.
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCrLf, "")
    End Sub

    Public Sub ReadForm2()
        ListView1.Items.Clear()

        RichTextBox1.Size = New System.Drawing.Size(200, RichTextBox1.Height)
        RichTextBox2.Text = ""

        Dim i As Integer = 0
        Dim cc As Integer = 0
        Dim fon As String = ""
        For f As Integer = 0 To RichTextBox1.Lines.Length - 1
            Dim st As String = RichTextBox1.Lines(f)

            If st <> "" Then
                ' Tabs and "=" become "/", so entries pasted from spreadsheet cells or written
                ' with "=" reach chk_บนโต๊ดล่าง in one separator form.
                st = st.Replace(vbTab, "/")
                st = st.Replace("	", "/")
                st = st.Replace("/", "/")
                st = st.Replace("=", "/")
                st = st.Replace("/", "/")
                st = st.Replace(vbCrLf, "")
                st = st.Replace(vbCr, "")
            End If

            Dim vst As String
            If st <> "" Then
                ' An empty return from chk_บนโต๊ดล่าง means the line passed. Any other return is
                ' the error text shown before the failure suffix.
                vst = chk_บนโต๊ดล่าง(st)
                If vst = "" Then
                    RichTextBox2.SelectionColor = Color.Green
                    ' InsertTab pads the echoed line to a width of 30 so the pass or fail suffix
                    ' lines up. SelectionColor is set before AppendText so the appended text takes
                    ' the colour.
                    RichTextBox2.AppendText(InsertTab(st, 30) & "-->ผ่าน" & vbCrLf)
                    i = i + 1
                Else
                    RichTextBox2.SelectionColor = Color.Red
                    RichTextBox2.AppendText(InsertTab(st, 30) & vst & " : ผิดรูปแบบ" & vbCrLf)
                    cc = cc + 1
                End If
            End If


        Next

        ' Empty lines are skipped and counted in neither i nor cc.
        SumAll(i, cc)
    End Sub

    Public Sub ReadFormcust()
        ListView1.Items.Clear()

        RichTextBox1.Size = New System.Drawing.Size(200, RichTextBox1.Height)
        RichTextBox2.Text = ""

        Dim i As Integer = 0
        Dim cc As Integer = 0
        Dim fon As String = ""
        For f As Integer = 0 To RichTextBox1.Lines.Length - 1
            Dim st As String = RichTextBox1.Lines(f)

            If st <> "" Then
                st = st.Replace(vbTab, "/")
                ' Here the separators end up as "=" rather than "/", since tabs become "/" and
                ' then every "/" becomes "=". This is the form Add_Arr receives.
                st = st.Replace("/", "=")
                st = st.Replace("=", "=")
                st = st.Replace("/", "=")
                st = st.Replace(Chr(9), "")

            End If

            ' The lines "**", "##" and "อก" are group markers. Each sets fon for all following
            ' lines until another marker appears, and is echoed in black without being counted.
            If st = "**" Then
                fon = "**"
                RichTextBox2.SelectionColor = Color.Black
                RichTextBox2.AppendText(st & "-->จำกัดวง" & vbCrLf)
            ElseIf st = "##" Then
                fon = "##"
                RichTextBox2.SelectionColor = Color.Black
                RichTextBox2.AppendText(st & "-->จำกัดวง" & vbCrLf)
            ElseIf st = "อก" Then
                fon = "อก"
                RichTextBox2.SelectionColor = Color.Black
                RichTextBox2.AppendText(st & "-->จำกัดวง" & vbCrLf)
            ElseIf st.IndexOf("==") <> -1 Then
                RichTextBox2.SelectionColor = Color.Blue
                RichTextBox2.AppendText(st & "-->จำกัดวง" & vbCrLf)
            ElseIf st <> "" Then
                ' Entry lines that come before any group marker are flagged red and skipped via
                ' next_chk, so they are left out of both counts.
                If fon = "" Then
                    RichTextBox2.SelectionColor = Color.Red
                    RichTextBox2.AppendText(st & "-->ยังไม่ระบุค่าย" & vbCrLf)
                    GoTo next_chk
                End If

                If fon = "**" Then
                    ' Add_Arr gets the current group. As with ReadForm2, an empty result means the
                    ' line passed. The three group branches below differ only in the fon value
                    ' they pass on.
                    Dim num As String = Add_Arr(st, fon)

                    If num = "" Then
                        RichTextBox2.SelectionColor = Color.Green
                        RichTextBox2.AppendText(InsertTab(st, 30) & "-->ผ่าน" & vbCrLf)
                        i = i + 1
                    Else
                        RichTextBox2.SelectionColor = Color.Red
                        RichTextBox2.AppendText(InsertTab(st, 30) & num & " : ผิดรูปแบบ" & vbCrLf)
                        cc = cc + 1
                    End If
                End If

                If fon = "##" Then
                    Dim num As String = Add_Arr(st, fon)

                    If num = "" Then
                        RichTextBox2.SelectionColor = Color.Green
                        RichTextBox2.AppendText(InsertTab(st, 30) & "-->ผ่าน" & vbCrLf)
                        i = i + 1
                    Else
                        RichTextBox2.SelectionColor = Color.Red
                        RichTextBox2.AppendText(InsertTab(st, 30) & num & " : ผิดรูปแบบ" & vbCrLf)
                        cc = cc + 1
                    End If
                End If

                If fon = "อก" Then
                    Dim num As String = Add_Arr(st, fon)

                    If num = "" Then
                        RichTextBox2.SelectionColor = Color.Green
                        RichTextBox2.AppendText(InsertTab(st, 30) & "-->ผ่าน" & vbCrLf)
                        i = i + 1
                    Else
                        RichTextBox2.SelectionColor = Color.Red
                        RichTextBox2.AppendText(InsertTab(st, 30) & num & " : ผิดรูปแบบ" & vbCrLf)
                        cc = cc + 1
                    End If
                End If
            Else
                ' Only an empty line reaches this branch. It is echoed with whatever
                ' SelectionColor was last set and is not counted.
                RichTextBox2.AppendText(st & "-->ผิดรูปแบบ" & vbCrLf)
            End If
next_chk:
        Next

        ' SumAll receives only the lines counted under a group marker.
        SumAll(i, cc)
    End Sub
End Class
