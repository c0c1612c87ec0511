''' <summary>
''' Builds a 1000-row list of the three-digit numbers 000 to 999 and totals the amounts recorded
''' against each one in the local ตอบ3ตัวล่าง table. It then shows either each number's full total
''' or only the part above the keep threshold, along with a grand total, a percentage and a net
''' figure. Load reads per and keep from the keep table and enables Timer1. The first tick turns the
''' timer off and, depending on MODE, runs ยอดส่งออก or ยอดรวม, so the work happens after the form
''' has loaded. Both calculations rely on each row's index equalling its number, which they set up
''' by clearing and refilling the list before any lookup. F3 prints the list and totals, F4 hands
''' the number/amount pairs to Frm1000X1000, and when PrintOnly is set the tick prints and closes
''' the form itself.
''' </summary>
Public Class Frm3Down

    ''' <summary>
    ''' Read once by the first Timer1 tick to choose the calculation: "สรุปยอด" runs ยอดส่งออก,
    ''' while "ลบยอด" and "สรุปยอดเฉพาะของลูกค้า" run ยอดรวม with different headings. F3 and the
    ''' print-only path also read it to pick the printed title, so callers set it before the form
    ''' loads.
    ''' </summary>
    Public MODE = "สรุปยอด"
    ''' <summary>
    ''' Filled from the first row of the keep table on load. per is the percentage taken off the
    ''' total for the Tper box, and keep, read from the down column, is the default per-number
    ''' threshold used for colouring and for the export cut.
    ''' </summary>
    Dim pay, per, keep As Decimal
    ''' <summary>
    ''' When non-empty, this replaces the "____" placeholder in the heading and in the printed
    ''' title.
    ''' </summary>
    Public GETCOM As String = ""

    ''' <summary>
    ''' When True, the first timer tick prints the result and closes the form instead of leaving it
    ''' open.
    ''' </summary>
    Public PrintOnly As Boolean = False

    ''' <summary>
    ''' Each handled key is reported as handled after its handler runs; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1 sorts by number, F2 sorts by amount, F3 prints, F4 opens the grid view, and Escape
        ' closes the form.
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
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub Frm3UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the first row of keep is read, so the table needs at least one row or Rows(0)
        ' throws before the timer is started.
        Dim ds As DataSet = connect("SELECT * FROM keep")
        pay = ds.Tables(0).Rows(0)("pay")
        per = ds.Tables(0).Rows(0)("per")
        keep = ds.Tables(0).Rows(0)("down")
        ' Enabling the timer here moves the heavy calculation to the first tick, after Load has
        ' returned.
        Timer1.Enabled = True

        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
    End Sub


    Sub load_load_keep2()

        ' The table is cleared and refilled on each call, so per-number thresholds reflect the
        ' keep2 table at the moment ยอดรวม runs. Each row copies Field1, num and keep.
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("SELECT * FROM keep2")
        For Idx As Integer = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(Idx)("Field1"), ds.Tables(0).Rows(Idx)("num"), ds.Tables(0).Rows(Idx)("keep"))
        Next

    End Sub

    ''' <summary>
    ''' Adds every counted row of ตอบ3ตัวล่าง into its number's row, then colours rows whose total
    ''' reaches their threshold and fills the totals boxes. The threshold is the keep value of the
    ''' first matching DataKEEP2 row, or the form's keep when no row matches.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวล่าง")



        load_load_keep2()

        ' The progress panel is shown here and hidden again after the totals are written.
        PanelEx1.Text = "กำลังคำนวณ..."
        PanelEx1.Visible = True
        Label1.Text = title

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        ' Processes pending messages so the progress panel paints before the long loop, because
        ' the list itself will not redraw until EndUpdate.
        Application.DoEvents()

        Dim idx As Integer
        Dim max As Integer

        ' Rows are added in order to the emptied list, so item index i holds number i, and the
        ' later Items(CInt(str)) lookups depend on this. Column 0 is the label, column 1 is blank,
        ' column 2 is the running amount starting at "0", and column 3 is the zero-padded number
        ' used for matching and sorting.
        For i = 0 To 999

            With ListViewEx1
                max = .Items.Count
                .Items.Add(Format(i, "000") & "")
                .Items(max).SubItems.Add("")
                .Items(max).SubItems.Add("0")
                .Items(max).SubItems.Add(Format(i, "000"))
            End With

        Next

        Dim T As DataSet = data_local

        With T

            For Idx = 0 To .Tables("ตอบ3ตัวล่าง").Rows.Count - 1
                Dim str As String = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("num")
                Dim str2 As String = ""
                Dim brarovan As Decimal = 0
                Dim brarovan2 As Decimal = 0

                ' An empty value, including DBNull, whose ToString is empty, leaves the amount at
                ' 0 instead of failing the conversion.
                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_bak").ToString <> "" Then brarovan = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_bak")
                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_lao").ToString <> "" Then brarovan2 = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_lao")


                ' Only three-character numbers are counted, and any type other than เลขตรง or คละ
                ' skips the row.
                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("num").ToString.Length = 3 Then
                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString <> "เลขตรง" Then
                        If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString <> "คละ" Then Continue For
                    End If

                    ' ss_bak is added for เลขตรง and คละ rows. คละ rows also add ss_lao to the same
                    ' number further down.
                    If IsNumeric(.Tables("ตอบ3ตัวล่าง").Rows(Idx)("num")) Then

                        ' The amount lives as text in column 2 and is reparsed on each addition.
                        ' CInt("012") gives 12, which is that number's row. For example, two
                        ' เลขตรง rows for "012" with ss_bak 50 and 30 leave "80".
                        ListViewEx1.Items(CInt(str)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(str)).SubItems(2).Text) + brarovan
                        ListViewEx1.Items(CInt(str)).SubItems(0).Text = str & "" & ListViewEx1.Items(CInt(str)).SubItems(2).Text

                    End If

                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString = "เลขชุด" And brarovan2 <> 0 Then
                        Dim temp As Decimal = 0
                        Dim enable As Boolean = False
                        Dim a, b, c As String

                        With ListViewEx1
                            a = str(0)
                            b = str(1)
                            c = str(2)

                            enable = a = b Or a = c Or b = c
                            Dim arr As New ArrayList
                            If enable = True Then

                                Dim g As String = ""

                                If a = b Then
                                    g = c & a & a
                                ElseIf a = c Then
                                    g = b & a & a
                                ElseIf b = c Then
                                    g = a & b & b
                                End If

                                arr.Add(g(0) & g(1) & g(2))
                                arr.Add(g(1) & g(0) & g(2))
                                arr.Add(g(2) & g(1) & g(0))


                            Else
                                arr.Add(a & b & c)
                                arr.Add(a & c & b)
                                arr.Add(b & a & c)
                                arr.Add(b & c & a)
                                arr.Add(c & a & b)
                                arr.Add(c & b & a)
                            End If

                            For j = 0 To arr.Count - 1
                                If arr(j) = str Then Continue For
                                .Items(CInt(arr(j))).SubItems(2).Text = CDec(.Items(CInt(arr(j))).SubItems(2).Text) + brarovan2
                                .Items(CInt(arr(j))).SubItems(0).Text = CInt(arr(j)) & "" & .Items(CInt(arr(j))).SubItems(2).Text

                            Next
                        End With
                    End If

                    ' A คละ row with ss_bak 20 and ss_lao 10 therefore adds 30 to its own number.
                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString = "คละ" And brarovan2 <> 0 Then
                        With ListViewEx1
                            .Items(CInt(str)).SubItems(2).Text = CDec(.Items(CInt(str)).SubItems(2).Text) + brarovan2
                            .Items(CInt(str)).SubItems(0).Text = str & "" & .Items(CInt(str)).SubItems(2).Text

                        End With

                    End If
                End If

            Next

        End With

        '*********************************************************
        Dim sum As Decimal = 0

        ' The final pass adds each row's amount to the grand total before the threshold test, so
        ' colouring has no effect on the sum.
        For I = 0 To ListViewEx1.Items.Count - 1
            sum = sum + CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ' Starts from the default keep and takes the first DataKEEP2 row whose num equals this
            ' row's padded number text. For example, with keep 500 and a keep2 row num "123" with
            ' keep 200, number 123 turns fuchsia from 200 upward while the others need 500. The
            ' match compares text, so num has to be stored as three digits.
            Dim keep_num As Decimal = keep
            For Idx = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(I).SubItems(3).Text = data_local.DataKEEP2.Rows(Idx)("num") Then
                    keep_num = data_local.DataKEEP2.Rows(Idx)("keep")
                    Exit For
                End If
            Next

            If CDec(ListViewEx1.Items(I).SubItems(2).Text) >= keep_num Then
                ListViewEx1.Items(I).ForeColor = Color.Fuchsia
            End If

            ' Uses fewer spaces as the amount text grows so the amounts line up, as in "007  จำนวน
            ' 5" against "123  จำนวน   1500". An amount longer than eight characters keeps the
            ' label built during accumulation.
            If ListViewEx1.Items(I).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน      " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน     " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน    " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน   " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน  " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            End If

        Next
        Ttotal.Text = Format(sum, "#,##0")
        ' With sum 12,345 and per 10 the product is 1,234.5, which Convert.ToInt32 rounds to the
        ' even 1,234. Tnet is then parsed back from that formatted text, giving 11,111.
        Tper.Text = Format(System.Convert.ToInt32(((sum * per) / 100)), "#,##0")
        Tnet.Text = Format(sum - CDec(Tper.Text), "#,##0")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub
    ''' <summary>
    ''' Builds the same per-number totals as ยอดรวม but compares them only with the single keep
    ''' value, since DataKEEP2 is not consulted. It then replaces each total with the part above
    ''' keep and sums those parts.
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "กำลังคำนวณ..."
        PanelEx1.Visible = True
        Label1.Text = "ยอดส่งออก.. เพราะยอดเล่น > ยอดเก็บ " & Format(keep, "#,##0") & "    บาท"

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()

        Application.DoEvents()

        Dim idx As Integer
        Dim max As Integer

        For i = 0 To 999

            With ListViewEx1
                max = .Items.Count
                .Items.Add(Format(i, "000") & "")
                .Items(max).SubItems.Add("")
                .Items(max).SubItems.Add("0")
                .Items(max).SubItems.Add(Format(i, "000"))
            End With

        Next

        Dim T As DataSet = data_local

        With T

            ' The accumulation rules here match ยอดรวม, so a change to which types or columns
            ' count has to be made in both methods.
            For Idx = 0 To .Tables("ตอบ3ตัวล่าง").Rows.Count - 1
                Dim str As String = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("num")
                Dim str2 As String = ""
                Dim brarovan As Decimal = 0
                Dim brarovan2 As Decimal = 0

                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_bak").ToString <> "" Then brarovan = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_bak")
                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_lao").ToString <> "" Then brarovan2 = .Tables("ตอบ3ตัวล่าง").Rows(Idx)("ss_lao")


                If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("num").ToString.Length = 3 Then
                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString <> "เลขตรง" Then
                        If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString <> "คละ" Then Continue For
                    End If

                    ' As in ยอดรวม, ss_bak is added here for คละ rows as well as เลขตรง rows.
                    If IsNumeric(.Tables("ตอบ3ตัวล่าง").Rows(Idx)("num")) Then
                        ListViewEx1.Items(CInt(str)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(str)).SubItems(2).Text) + brarovan
                        ListViewEx1.Items(CInt(str)).SubItems(0).Text = str & "" & ListViewEx1.Items(CInt(str)).SubItems(2).Text
                    End If

                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString = "เลขชุด" And brarovan2 <> 0 Then
                        Dim temp As Decimal = 0
                        Dim enable As Boolean = False
                        Dim a, b, c As String

                        With ListViewEx1
                            a = str(0)
                            b = str(1)
                            c = str(2)

                            enable = a = b Or a = c Or b = c

                            Dim arr As New ArrayList
                            If enable = True Then

                                Dim g As String = ""

                                If a = b Then
                                    g = c & a & a
                                ElseIf a = c Then
                                    g = b & a & a
                                ElseIf b = c Then
                                    g = a & b & b
                                End If

                                arr.Add(g(0) & g(1) & g(2))
                                arr.Add(g(1) & g(0) & g(2))
                                arr.Add(g(2) & g(1) & g(0))


                            Else
                                arr.Add(a & b & c)
                                arr.Add(a & c & b)
                                arr.Add(b & a & c)
                                arr.Add(b & c & a)
                                arr.Add(c & a & b)
                                arr.Add(c & b & a)
                            End If

                            For j = 0 To arr.Count - 1
                                If arr(j) = str Then Continue For
                                .Items(CInt(arr(j))).SubItems(2).Text = CDec(.Items(CInt(arr(j))).SubItems(2).Text) + brarovan2
                                .Items(CInt(arr(j))).SubItems(0).Text = CInt(arr(j)) & "" & .Items(CInt(arr(j))).SubItems(2).Text

                            Next
                        End With
                    End If

                    If .Tables("ตอบ3ตัวล่าง").Rows(Idx)("type").ToString = "คละ" And brarovan2 <> 0 Then
                        With ListViewEx1
                            .Items(CInt(str)).SubItems(2).Text = CDec(.Items(CInt(str)).SubItems(2).Text) + brarovan2
                            .Items(CInt(str)).SubItems(0).Text = str & "" & .Items(CInt(str)).SubItems(2).Text

                        End With

                    End If
                End If

            Next

        End With

        Dim sum As Decimal = 0
        For I = 0 To ListViewEx1.Items.Count - 1

            ' Each row keeps only its amount above keep. With keep 500, a total of 800 becomes 300
            ' in fuchsia and 400 becomes 0 in lime green. The test is strictly greater, so a total
            ' of exactly 500 also becomes 0, unlike the reaching test in ยอดรวม.
            If CDec(ListViewEx1.Items(I).SubItems(2).Text) > keep Then
                ListViewEx1.Items(I).SubItems(2).Text = CDec(ListViewEx1.Items(I).SubItems(2).Text) - keep
                ListViewEx1.Items(I).ForeColor = Color.Fuchsia
            Else
                ' Assigning 0 to Text stores "0", one character long, so the first padding branch
                ' formats it.
                ListViewEx1.Items(I).SubItems(2).Text = 0
                ListViewEx1.Items(I).ForeColor = Color.LimeGreen
            End If

            If ListViewEx1.Items(I).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน      " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน     " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน    " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน   " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน  " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน " & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            ElseIf ListViewEx1.Items(I).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(I).SubItems(0).Text = ListViewEx1.Items(I).SubItems(3).Text & "  จำนวน" & CDec(ListViewEx1.Items(I).SubItems(2).Text)
            End If
            ' The sum is taken after the cut, so Ttotal, Tper and Tnet describe only the excess
            ' amounts.
            sum = sum + CDec(ListViewEx1.Items(I).SubItems(2).Text)
        Next
        Ttotal.Text = Format(sum, "#,##0")
        Tper.Text = Format(System.Convert.ToInt32(((sum * per) / 100)), "#,##0")
        Tnet.Text = Format(sum - CDec(Tper.Text), "#,##0")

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
    ''' Sorts on column 3, the zero-padded number text, in ascending order through ListViewComparer.
    ''' </summary>
    Public Sub F1()
        Dim column As Integer = 3
        Dim srt As SortOrder = SortOrder.Ascending
        Dim newColumn As ColumnHeader = ListViewEx1.Columns(column)
        ' Set the ListViewItemSorter property to a new ListViewComparer
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewComparer object.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, srt)
        ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' Sorts on column 2, the amount, in descending order so the largest totals come first.
    ''' </summary>
    Public Sub F2()
        Dim column As Integer = 2
        Dim srt As SortOrder = SortOrder.Descending
        Dim newColumn As ColumnHeader = ListViewEx1.Columns(column)
        ' Set the ListViewItemSorter property to a new ListViewComparer
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewComparer object.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, srt)
        ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' In สรุปยอด mode the printed title is "ตัดเลขออก" instead of the heading. The print is
    ''' wrapped in PrintSumStart and PrintSumEnd(False).
    ''' </summary>
    Public Sub F3()
        Dim title As String = Label1.Text
        If MODE = "สรุปยอด" Then
            title = "ตัดเลขออก"
        End If
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(MODE, title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Turned off first so the calculation runs once per load, however long it takes.
        Timer1.Enabled = False

        If MODE = "สรุปยอด" Then
            ยอดส่งออก()
        ElseIf MODE = "ลบยอด" Then
            ยอดรวม("หน้าสูงสุดของแต่ละเลข 3 ตัวล่าง")

            ' When เรียงเลขล่าสุด is False, the ลบยอด result is re-sorted by amount with the
            ' largest first; otherwise it stays in number order.
            If เรียงเลขล่าสุด = False Then
                F2()
            End If

        ElseIf MODE = "สรุปยอดเฉพาะของลูกค้า" Then
            ยอดรวม("ยอดลูกค้า ชื่อ" & SELECT_CUST & "   ที่เลือก")
        End If

        ' The print-only path rebuilds the title from MODE rather than reading Label1, substitutes
        ' GETCOM into it, prints, and closes the form.
        If PrintOnly = True Then
            Dim title As String = Label1.Text

            If MODE = "สรุปยอด" Then
                title = "ตัดเลขออก"
            ElseIf MODE = "ลบยอด" Then
                title = "หน้าสูงสุดของแต่ละเลข 3 ตัวล่าง"
            ElseIf MODE = "สรุปยอดเฉพาะของลูกค้า" Then
                title = "ยอดลูกค้า ชื่อ" & SELECT_CUST & "   ที่เลือก"
            End If

            If GETCOM <> "" Then
                title = title.Replace("____", GETCOM)
            End If

            PrintReport.PrintSum(MODE, title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)

            Me.Close()
        End If
        If GETCOM <> "" Then
            Label1.Text = Label1.Text.Replace("____", GETCOM)
        End If

        ' On screens 768 pixels tall or less the form is maximized.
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
    ''' Passes the heading, keep and one {number, amount} pair per row, in the list's current order,
    ''' to Frm1000X1000 and shows it modally. numberArr is cleared first so pairs from an earlier
    ''' call do not remain. The amount is the column 2 text, so after ยอดส่งออก it is the excess
    ''' above keep rather than the full total.
    ''' </summary>
    Public Sub F4()

        Frm1000X1000.Text = Label1.Text

        Frm1000X1000.Label_SET.Text = keep
        Frm1000X1000.numberArr.Clear()
        For Idx = 0 To ListViewEx1.Items.Count - 1
            Dim obj(1) As Object

            obj(0) = ListViewEx1.Items(Idx).SubItems(3).Text
            obj(1) = ListViewEx1.Items(Idx).SubItems(2).Text
            Frm1000X1000.numberArr.Add(obj)
        Next

        Frm1000X1000.ShowDialog()

    End Sub

End Class
