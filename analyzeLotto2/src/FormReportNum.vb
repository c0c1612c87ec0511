' Tallies lottery bet rows from the lottery_detail table into a grid keyed by name or by ticket
' number. The grid has one count column per bet category plus a running total in the last column.
' Loading the form clears the grid, clears ISBUSY and starts Timer1. Each tick switches the timer
' off and calls sum, which queries the database, classifies every row and feeds counts into
' InsertDataListview; that method either adds to an existing grid row or appends a new one.
' Toggling RadioButton1 restarts the timer only while ISBUSY is False, and Button1 previews the
' grid for printing.
Imports System.Data
Imports MySql.Data.MySqlClient

Public Class FormReportNum
    ''' <summary>
    ''' The four category labels. sum compares header rows' numberlot and typebet matches against
    ''' them to set NameShow. The same texts are written out literally in the first query's huaylot
    ''' filter, so a change here must be made there as well.
    ''' </summary>
    Dim UP As String = "หวยบน"
    Dim DOWN As String = "หวยล่าง"
    Dim TOD As String = "หวยโต๊ด"
    Dim GROUP As String = "หวยลอยชุด"

    ''' <summary>
    ''' Starts True so a RadioButton1 change raised before Load cannot start the timer. Load clears
    ''' it, and FormClosing sets it again so a change arriving while the form closes does not
    ''' trigger a rebuild.
    ''' </summary>
    Dim ISBUSY As Boolean = True

    Private Sub FormReportNum_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ISBUSY = True
    End Sub
    Private Sub FormWinALl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        ISBUSY = False
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Adds num_count to the grid row whose first cell equals comnameee, both in column คอลั่ม and
    ''' in total column 11. Rows are matched by exact text, and only the first match is updated.
    ''' Each row it creates carries twelve cells: the key, ten count columns and the total.
    ''' </summary>
    Public Sub InsertDataListview(ByVal comnameee As String, ByVal num_count As Integer, ByVal คอลั่ม As Integer)
        Dim ChecKFond As Boolean = False

        Dim a1 As String = ""
        Dim CheckString As String = ""
        Dim a2 As String = ""
        Dim a3 As String = ""
        Dim a4 As String = ""
        Dim a5 As String = ""
        Dim a6 As String = ""
        Dim a7 As String = ""
        Dim a8 As String = ""
        Dim a9 As String = ""

        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            If ListView1.Items(i).SubItems(0).Text = comnameee Then
                ChecKFond = True
                ' Cdec0 is applied to the current cell text before adding. For example, a first
                ' call with ("A", 10, 1) creates row A with 10 in columns 1 and 11; a second
                ' identical call adds 10 to Cdec0's value of each of those cells.
                ListView1.Items(i).SubItems(11).Text = Cdec0(ListView1.Items(i).SubItems(11).Text) + num_count
                ListView1.Items(i).SubItems(คอลั่ม).Text = Cdec0(ListView1.Items(i).SubItems(คอลั่ม).Text) + num_count
                Exit For
            End If
        Next

        ' No row yet, so one is built with num_count only in the chosen column. A คอลั่ม outside 1
        ' to 10 leaves all ten count cells empty and records the value only in the total.
        If Not ChecKFond Then

            a1 = ""
            CheckString = ""
            a2 = ""
            a3 = ""
            a4 = ""
            a5 = ""
            a6 = ""
            a7 = ""
            a8 = ""
            a9 = ""

            ' CheckString holds column 2 and a2 to a9 hold columns 3 to 10, so after a1 the
            ' variable names are offset from the column numbers.
            If คอลั่ม = 1 Then
                a1 = num_count
            ElseIf คอลั่ม = 2 Then
                CheckString = num_count
            ElseIf คอลั่ม = 3 Then
                a2 = num_count
            ElseIf คอลั่ม = 4 Then
                a3 = num_count
            ElseIf คอลั่ม = 5 Then
                a4 = num_count
            ElseIf คอลั่ม = 6 Then
                a5 = num_count
            ElseIf คอลั่ม = 7 Then
                a6 = num_count
            ElseIf คอลั่ม = 8 Then
                a7 = num_count
            ElseIf คอลั่ม = 9 Then
                a8 = num_count
            ElseIf คอลั่ม = 10 Then
                a9 = num_count

            End If

            ' Sub-items are added in this order so that each cell index equals its column number;
            ' the lookup above reads index 11 and relies on every row having it.
            ListView1.Items.Add(comnameee)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a1)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(CheckString)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a2)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a3)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a4)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a5)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a6)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a7)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a8)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(a9)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(num_count)

        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the timer one-shot: each enable, whether from Load or from a
        ' RadioButton1 change, produces a single rebuild.
        Timer1.Enabled = False
        sum()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from scratch: existing rows are cleared first, so repeated calls do
    ''' not add onto earlier totals.
    ''' </summary>
    Sub sum()
        ListView1.Items.Clear()
        PanelEx3.Visible = True
        ProgressBarX1.Value = 0
        PanelEx3.Text = "กำลัง ประมวลผล ข้อมูล"
        ' Lets the form paint the panel and the reset progress bar before the long synchronous
        ' loop occupies the UI thread.
        Application.DoEvents()


        If RadioButton1.Checked = True Then
            ListView1.Columns(0).Text = "ชื่อ"
        Else
            ListView1.Columns(0).Text = "เลขตั๋ว"
        End If

        ' The default query keeps undeleted rows (del='0') in the four categories. In ticket mode
        ' (RadioButton2) it takes every undeleted row with a non-empty numberlot, sorted by name,
        ' numberlot and huaylot. Row order matters because NameShow carries over from row to row.
        Dim Sql As String = "select * from lottery_detail where  del='0' and (huaylot='หวยบน' or huaylot='หวยล่าง'  or huaylot='หวยโต๊ด' or huaylot='หวยลอยชุด')"
        If RadioButton2.Checked = True Then Sql = "select * from lottery_detail where del='0' and numberlot<>'' order by name asc, numberlot,huaylot asc"

        Dim Data As DataSet = connect(Sql)


        Dim ID As Object = ""

        Dim Total As Decimal = 0

        Dim oldName As String = ""
        Dim DownAll As Decimal = 0


        Dim NameShow As String = ""
        Dim numberlot As Object = ""
        Dim Huaylot As Object = ""
        Dim Txtname As Object = ""
        Dim TicketNo As Object = ""
        Dim LotName As Object = ""
        Dim numberlotAll As Object = ""

        Try
            ' Progress advances once per row at the top of the loop, so rows that are skipped or
            ' fail still count toward the maximum.
            ProgressBarX1.Maximum = Data.Tables(0).Rows.Count
            For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                ProgressBarX1.Value += 1

                ' Each row has its own handler, so a row that throws is dropped and processing
                ' moves on to the next one.
                Try
                    ' A row whose numberlot is itself one of the four labels acts as a section
                    ' header: it sets NameShow and is not counted. NameShow is not reset per row,
                    ' so later rows inherit it until another header or a typebet match changes it.
                    If Data.Tables(0).Rows(i).Item("numberlot").ToString = UP Or Data.Tables(0).Rows(i).Item("numberlot").ToString = DOWN Or Data.Tables(0).Rows(i).Item("numberlot").ToString = TOD Or Data.Tables(0).Rows(i).Item("numberlot").ToString = GROUP Then
                        NameShow = Data.Tables(0).Rows(i).Item("numberlot").ToString
                        Continue For
                    End If

                    ' typebet is compared with fixed literals. A match overrides the inherited
                    ' NameShow; a row matching none of them keeps the previous category.
                    If Data.Tables(0).Rows(i).Item("typebet").ToString = "เลขùµç" Then
                        NameShow = UP
                    ElseIf Data.Tables(0).Rows(i).Item("typebet").ToString = "üµç" Then
                        NameShow = DOWN
                    ElseIf Data.Tables(0).Rows(i).Item("typebet").ToString = "à·Õ´ë" Then
                        NameShow = TOD
                    ElseIf Data.Tables(0).Rows(i).Item("typebet").ToString = "®çÍ´ªØ´" Then
                        NameShow = GROUP
                    End If

                    numberlot = Data.Tables(0).Rows(i).Item("numberlot").ToString
                    Huaylot = Data.Tables(0).Rows(i).Item("huaylot").ToString
                    Txtname = Data.Tables(0).Rows(i).Item("Txtname").ToString
                    TicketNo = Data.Tables(0).Rows(i).Item("lotdetali_id").ToString
                    LotName = Data.Tables(0).Rows(i).Item("lottery_name").ToString
                    numberlotAll = Data.Tables(0).Rows(i).Item("numberlotall").ToString
                    ID = Data.Tables(0).Rows(i).Item("name").ToString

                    ' In ticket mode rows are grouped by lotdetali_id instead of name, which is
                    ' why the first column header is switched above.
                    If RadioButton2.Checked = True Then ID = TicketNo

                    PanelEx3.Text = numberlot & " " & Huaylot & numberlotAll & Txtname

                    ' Rows with an empty numberlot are not counted, though they have already
                    ' advanced the progress bar and updated the panel text.
                    If numberlot = "" Then Continue For

                    If Huaylot = "" Then Huaylot = 0
                    If Txtname = "" Then Txtname = 0

                    ' UP rows: one character counts 1 in column 9. Two characters count in column
                    ' 1: 10 when an x appears in either place, 19 when a * appears, 1 otherwise.
                    ' Three characters count 1 in column 2.
                    If NameShow = UP Then
                        If numberlot.Length = 1 Then
                            InsertDataListview(ID, 1, 9)
                        ElseIf numberlot.Length = 2 Then
                            If numberlot = "xx" Then
                                InsertDataListview(ID, 10, 1)
                            ElseIf numberlot.IndexOf("x") = 0 Then
                                InsertDataListview(ID, 10, 1)
                            ElseIf numberlot.IndexOf("x") = 1 Then
                                InsertDataListview(ID, 10, 1)
                            ElseIf numberlot.IndexOf("*") <> -1 Then
                                InsertDataListview(ID, 19, 1)
                            Else
                                InsertDataListview(ID, 1, 1)
                            End If

                            ' numberlotAll, compared with fixed literals, can add an extra entry
                            ' on top of the base count just added.
                            If numberlotAll = "á·ëà" Then
                                InsertDataListview(ID, 1, 3)
                            ElseIf numberlotAll = "à·Õ¹Â" Then
                                InsertDataListview(ID, 1, 1)
                            End If

                        ElseIf numberlot.Length = 3 Then
                            InsertDataListview(ID, 1, 2)

                            ' For this numberlotAll value a three-digit bet is expanded by its
                            ' other orderings. All digits equal adds nothing, two equal adds 2 and
                            ' all distinct adds 5. With the base 1 that gives 1 for 111, 3 for 112
                            ' and 6 for 123, which is the number of distinct orderings of the
                            ' digits.
                            If numberlotAll = "à·Õ¹Â" Then
                                Dim b1 As Boolean = False
                                Dim n0 As String = numberlot.Chars(0)
                                Dim n1 As String = numberlot.Chars(1)
                                Dim n2 As String = numberlot.Chars(2)

                                If n0 = n1 Or n0 = n2 Or n1 = n2 Then
                                    b1 = True
                                End If

                                If n0 = n1 And n1 = n2 Then
                                ElseIf b1 Then
                                    InsertDataListview(ID, 2, 2)
                                Else
                                    InsertDataListview(ID, 5, 2)
                                End If

                            ElseIf numberlotAll = "á·ëà" Then
                                InsertDataListview(ID, 1, 6)
                            ElseIf numberlotAll = "³Í´" Then
                                InsertDataListview(ID, 1, 4)
                            End If

                        End If

                    ElseIf NameShow = DOWN Then
                        ' DOWN rows follow the UP rules with their own columns. One character goes
                        ' to column 10; two characters go to column 3 with the same 10 and 19
                        ' counts; three characters go to column 4.
                        If numberlot.Length = 1 Then
                            InsertDataListview(ID, 1, 10)
                        ElseIf numberlot.Length = 2 Then
                            If numberlot = "xx" Then
                                InsertDataListview(ID, 10, 3)
                            ElseIf numberlot.IndexOf("x") = 0 Then
                                InsertDataListview(ID, 10, 3)
                            ElseIf numberlot.IndexOf("x") = 1 Then
                                InsertDataListview(ID, 10, 3)
                            ElseIf numberlot.IndexOf("*") <> -1 Then
                                InsertDataListview(ID, 19, 3)
                            Else
                                InsertDataListview(ID, 1, 3)
                            End If

                            If numberlotAll = "à·Õ¹Â" Or numberlotAll = "á·ëà" Then
                                InsertDataListview(ID, 1, 3)
                            End If

                        ElseIf numberlot.Length = 3 Then
                            InsertDataListview(ID, 1, 4)


                            ' Two equal digits add 2 to column 4 as in UP, but all-distinct digits
                            ' add 1 to column 6 instead of 5 to column 4. So 112 gives 3 in column
                            ' 4, while 123 gives 1 in column 4 and 1 in column 6.
                            If numberlotAll = "à·Õ¹Â" Then
                                Dim b1 As Boolean = False
                                Dim n0 As String = numberlot.Chars(0)
                                Dim n1 As String = numberlot.Chars(1)
                                Dim n2 As String = numberlot.Chars(2)

                                If n0 = n1 Or n0 = n2 Or n1 = n2 Then
                                    b1 = True
                                End If

                                If n0 = n1 And n1 = n2 Then
                                Else
                                    If b1 Then
                                        InsertDataListview(ID, 2, 4)
                                    Else
                                        InsertDataListview(ID, 1, 6)
                                    End If
                                End If

                            End If
                        End If

                    ElseIf NameShow = TOD Then
                        ' TOD rows of length 2 to 5 map to columns 5 to 8 with one count each; any
                        ' other length adds nothing.
                        If numberlot.Length = 2 Then
                            InsertDataListview(ID, 1, 5)
                        ElseIf numberlot.Length = 3 Then

                            InsertDataListview(ID, 1, 6)
                        ElseIf numberlot.Length = 4 Then

                            InsertDataListview(ID, 1, 7)
                        ElseIf numberlot.Length = 5 Then
                            InsertDataListview(ID, 1, 8)
                        End If


                    ElseIf NameShow = GROUP Then
                        ' GROUP rows build ArrayNum, a list of distinct three-character strings
                        ' covered by the bet, and its size is added to column 2 at the end. Each
                        ' add is preceded by a linear scan, so no string appears twice.
                        Dim ArrayNum As New ArrayList

                        If numberlot.Length = 1 Then
                            Dim find As String = numberlot
                            ' With one character, every string from 000 to 999 containing it is
                            ' collected. For a digit that is 1000 minus the 729 strings without
                            ' it, which gives 271.
                            For b As Integer = 0 To 999
                                If Format(b, "000").ToString.IndexOf(find) <> -1 Then
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = Format(b, "000").ToString Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(Format(b, "000").ToString)
                                    End If
                                End If
                            Next

                        ElseIf numberlot.Length = 2 Then
                            Dim nn As String = numberlot
                            ' Repeated digit, for example 55: the patterns n55, 5n5 and 55n
                            ' overlap only at 555. The first pattern contributes 10 and each later
                            ' one 9 new strings, giving 28.
                            If nn(0) = nn(1) Then
                                For n0 As Integer = 0 To 9
                                    ArrayNum.Add(n0 & nn)
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn(0) & n0 & nn(1) Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn(0) & n0 & nn(1))
                                    End If
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn & n0 Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn & n0)
                                    End If
                                Next

                            Else
                                ' Distinct digits, for example 12: the three patterns are built
                                ' for 12 and then, after nn is reversed, for 21. Together they
                                ' cover every three-digit string containing both a 1 and a 2,
                                ' which is 1000 minus 729 minus 729 plus 512, giving 54.
                                For n0 As Integer = 0 To 9
                                    ArrayNum.Add(n0 & nn)
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn(0) & n0 & nn(1) Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn(0) & n0 & nn(1))
                                    End If
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn & n0 Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn & n0)
                                    End If
                                Next

                                ' Reversing the pair lets the same three patterns run again for
                                ' the opposite order of the two digits.
                                nn = nn(1) & nn(0)

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = n0 & nn Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(n0 & nn)
                                    End If
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn(0) & n0 & nn(1) Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn(0) & n0 & nn(1))
                                    End If
                                Next

                                For n0 As Integer = 0 To 9
                                    Dim c1 As Boolean = False
                                    For cc As Integer = 0 To ArrayNum.Count - 1
                                        If ArrayNum(cc) = nn & n0 Then
                                            c1 = True
                                            Exit For
                                        End If
                                    Next
                                    If Not c1 Then
                                        ArrayNum.Add(nn & n0)
                                    End If
                                Next


                            End If

                        ElseIf numberlot.Length = 3 Then
                            Dim nn As String = numberlot

                            ' With three characters, the six orderings of the positions are
                            ' collected and duplicates skipped, so 123 yields 6 strings and 112
                            ' yields 3.
                            For n1 As Integer = 1 To 6


                                Dim Newnumberlot1 As String = ""

                                If n1 = 1 Then
                                    Newnumberlot1 = nn
                                ElseIf n1 = 2 Then
                                    Newnumberlot1 = nn(0) & nn(2) & nn(1)
                                ElseIf n1 = 3 Then
                                    Newnumberlot1 = nn(1) & nn(0) & nn(2)
                                ElseIf n1 = 4 Then
                                    Newnumberlot1 = nn(1) & nn(2) & nn(0)
                                ElseIf n1 = 5 Then
                                    Newnumberlot1 = nn(2) & nn(0) & nn(1)
                                ElseIf n1 = 6 Then
                                    Newnumberlot1 = nn(2) & nn(1) & nn(0)
                                End If

                                Dim c1 As Boolean = False

                                For cc As Integer = 0 To ArrayNum.Count - 1
                                    If ArrayNum(cc) = Newnumberlot1 Then
                                        c1 = True
                                    End If
                                Next
                                If Not c1 Then
                                    ArrayNum.Add(Newnumberlot1)
                                End If

                            Next

                        ElseIf numberlot.Length >= 4 Then
                            ' With four or more characters, every ordered choice of three
                            ' different positions is read back as characters of numberlot. So 1234
                            ' yields 4 × 3 × 2 = 24 strings, and fewer when characters repeat.
                            Dim nn As String = numberlot

                            For n1 As Integer = 0 To nn.Length - 1

                                Dim number1 As String = ""
                                For n2 As Integer = 0 To nn.Length - 1

                                    ' number1 holds the chosen positions as digit text so the
                                    ' scans can reject a position already used. n2 is skipped when
                                    ' it equals n1, and n3 is skipped when it equals either.
                                    number1 = n1

                                    Dim b1 As Boolean = False
                                    For nn1 As Integer = 0 To number1.Length - 1
                                        If number1.Substring(nn1, 1) = n2.ToString Then
                                            b1 = True

                                        End If
                                    Next

                                    If b1 Then Continue For

                                    For n3 As Integer = 0 To nn.Length - 1

                                        number1 = n1 & n2

                                        Dim b2 As Boolean = False
                                        For nn2 As Integer = 0 To number1.Length - 1
                                            If number1.Substring(nn2, 1) = n3.ToString Then
                                                b2 = True

                                            End If
                                        Next

                                        If b2 Then Continue For

                                        number1 = number1 & n3
                                        ' Each digit of number1 is turned back into an index into
                                        ' nn, producing the three-character string for those
                                        ' positions.
                                        number1 = nn(number1(0).ToString) & nn(number1(1).ToString) & nn(number1(2).ToString)


                                        Dim b3 As Boolean = False
                                        For cc As Integer = 0 To ArrayNum.Count - 1
                                            If ArrayNum(cc) = number1 Then
                                                b3 = True

                                            End If
                                        Next
                                        If Not b3 Then
                                            ArrayNum.Add(number1)
                                        End If

                                    Next
                                Next
                            Next
                        End If

                        ' One call per GROUP row puts the whole expansion size into column 2 and
                        ' the total.
                        InsertDataListview(ID, ArrayNum.Count, 2)
                    End If



                Catch
                End Try
                Continue For


            Next

        Catch
        End Try

        ' Reached when the loop finishes or when the outer handler ends it, for example after a
        ' failure reading Tables(0), so the processing panel is hidden in both cases.
        PanelEx3.Visible = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when RadioButton1 becomes checked and when it becomes unchecked,
    ''' so either transition re-enables the one-shot timer. sum then reads the radio buttons again.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If ISBUSY = False Then
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CopyListViewToClipboardAll_PrintableListView(ListView1, 0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The title is set just before the preview so that it matches the mode currently selected
        ' by RadioButton2.
        ListView1.Title = "สรุป ยอดขาย"
        If RadioButton2.Checked = True Then ListView1.Title = "ตรวจสอบ เลขเหมือน"

        ListView1.PrintPreview()
    End Sub
End Class
