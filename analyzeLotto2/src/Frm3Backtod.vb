''' <summary>
''' Builds a per-number totals list in ListViewEx1 from the rows of the data_local table named
''' TABLE_MEMBER3, and lets the user sort, print and inspect it. On load, Timer1 fires once and
''' calls ยอดรวม: it seeds one row per key that SortStringLaos gives for 000–999, then adds price1 ×
''' rate from every four-character numeric entry to the row for its last three digits. ยอดส่งออก
''' instead builds 100 rows, 00–99, from two-character entries and expands the wildcard forms, then
''' keeps only the part of each total above keep. Choosing a row fills ListViewEx2 with the entries
''' behind it. The function keys and buttons share the F1–F4 and cc routines, so both paths sort,
''' print, open Frm1000X1000 or close in the same way.
''' </summary>
Public Class Frm3Backtod
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const TABLE_MEMBER3 As String = "TABLE_MEMBER3"

    ''' <summary>
    ''' F3 checks MODE: the default "42" replaces the print title, and MODE is also passed on to
    ''' PrintReport.PrintSumLaos.
    ''' </summary>
    Public MODE = "42"
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' Of these fields, only keep is read here. Load sets it to 100000, and ยอดส่งออก shows it in
    ''' Label1 and subtracts it from every total.
    ''' </summary>
    Dim pay, per, keep As Decimal
    ''' <summary>
    ''' Timer1_Tick appends this to the title it gives ยอดรวม, so the caller should set it before
    ''' the form loads.
    ''' </summary>
    Public MODE_TEXT = ""

    ''' <summary>
    ''' Each handled key is reported as handled after its action runs; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1 sorts by number, F2 sorts by total (descending), F3 prints, F4 opens the number grid,
        ' and Escape closes the form. These are the same routines the buttons call.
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

            cc()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The Frm2UP names are only method names. The Handles clauses attach these handlers to this
    ''' form's own FormClosing and Load events.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' keep must be set before any build runs, because ยอดส่งออก both reads and displays it.
        keep = 100000
        ' The build is deferred to Timer1's tick. The tick comes through the message loop after
        ' Load returns, so the form can appear before the long fill starts.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Clears DataKEEP2 first, so calling this again replaces the rows instead of adding
    ''' duplicates. Each row of the keep2 query is then copied as id, number and price.
    ''' </summary>
    Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("select * from keep2")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i)("keep2_id"), ds.Tables(0).Rows(i)("keep2_number"), ds.Tables(0).Rows(i)("keep2_price"))
        Next
    End Sub
    ''' <summary>
    ''' The title is used for both Label1 and the window caption. F3 later prints Label1's text
    ''' unless MODE is "42".
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "เตรียมข้อมูล"
        PanelEx1.Visible = True
        Label1.Text = title
        Me.Text = title
        ' BeginUpdate here pairs with the EndUpdate at the end, so the list is not redrawn while
        ' thousands of subitems change. PanelEx1 shows progress in the meantime.
        ListViewEx1.BeginUpdate()
        Dim row As Integer

        ListViewEx1.Items.Clear()
        ' DoEvents gives the cleared list and the status panel a chance to paint before the long
        ' loop holds the UI thread.
        Application.DoEvents()

        'เอารายการมาบวกกัน
        For i = 0 To 999
            Dim found As ListViewItem = ListViewEx1.FindItemWithText(SortStringLaos(Format(i, "000")))
            If found Is Nothing Then 'ไม่เจอ
                'เพิ่มรายการ
                Dim no As String = SortStringLaos(Format(i, "000"))
                With ListViewEx1
                    ' Row layout used everywhere below: subitem 0 is the "key - total" label, 1 is
                    ' blank, 2 is the running total as text, and 3 is the key used for matching
                    ' and sorting.
                    row = .Items.Count
                    .Items.Add(no & " - ")
                    .Items(row).SubItems.Add("")
                    .Items(row).SubItems.Add("0")
                    .Items(row).SubItems.Add(no)
                End With
            End If
            ' Progress text only. It counts through the 1000 candidate numbers, not the rows
            ' added.
            PanelEx1.Text = "เตรียมข้อมูล" & Format(i, "000")
        Next

        With data_local
            For i = 0 To .Tables(TABLE_MEMBER3).Rows.Count - 1
                ' Column 3 of an entry holds the number that was entered. Totals are keyed on it.
                Dim id As String = .Tables(TABLE_MEMBER3).Rows(i)(3)
                Dim kong As String = ""
                Dim price1 As Decimal = 0
                Dim price2 As Decimal = 0
                ' An empty price field, including a DBNull that prints as "", leaves the price at
                ' 0 instead of failing the conversion.
                If .Tables(TABLE_MEMBER3).Rows(i)("price1").ToString <> "" Then
                    price1 = .Tables(TABLE_MEMBER3).Rows(i)("price1")
                End If
                If .Tables(TABLE_MEMBER3).Rows(i)("price2").ToString <> "" Then
                    price2 = .Tables(TABLE_MEMBER3).Rows(i)("price2")
                End If

                ' Only four-character entries count here. GoTo MY jumps to the label just before
                ' Next, which skips the entry.
                If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Length <> 4 Then GoTo MY
                If IsNumeric(id) Then
                    'บวกยอดลงไป
                    Dim rate = GET_จำนวนชุดลาว(.Tables(TABLE_MEMBER3).Rows(i)("rate").ToString)
                    ' The three characters after the first are joined and stored in an Integer, so
                    ' leading zeros drop: "1012" gives "012", which becomes 12.
                    Dim num As Integer = id.Chars(1) & id.Chars(2) & id.Chars(3) 'ตัดให้เหลือ 3 หลักท้าย
                    'เรียงตัวเลขให้ถูกต้อง
                    num = SortStringLaos(num)

                    Dim find As Integer = 0
                    For x = 0 To ListViewEx1.Items.Count - 1
                        ' num is an Integer, so comparing it with the key text is numeric. A key
                        ' shown as "012" therefore still matches 12.
                        If ListViewEx1.Items(x).SubItems(3).Text = num Then
                            find = x
                            Exit For
                        End If
                    Next

                    ' The total is text. It is read back with CDec, increased by price1 × rate,
                    ' and written back. For example, price1 50 at rate 6 raises "0" to 300.
                    ListViewEx1.Items(find).SubItems(2).Text = CDec(ListViewEx1.Items(find).SubItems(2).Text) + price1 * rate
                    ' This interim label uses the entry's four-character id. The final pass below
                    ' replaces it with the row's key.
                    ListViewEx1.Items(find).SubItems(0).Text = id & " - " & ListViewEx1.Items(find).SubItems(2).Text

                End If
MY:             'ต่อท้าย
            Next
            ' Final pass: sums every row into net, cleans each total's text, and rebuilds each
            ' label from the key.
            Dim net As Decimal = 0
            For x = 0 To ListViewEx1.Items.Count - 1
                net += CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ' The text is read before cleaning, so net still gets the exact value. Removing
                ' "," and ".00" turns "300.00" into "300", while "12.50" stays as it is.
                ListViewEx1.Items(x).SubItems(2).Text = ListViewEx1.Items(x).SubItems(2).Text.Replace(",", "").Replace(".00", "")
                Dim k = keep
                For kk = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If ListViewEx1.Items(x).SubItems(3).Text = data_local.DataKEEP2.Rows(kk)("keep2_number") Then
                        k = data_local.DataKEEP2.Rows(kk)("keep2_price")
                        Exit For
                    End If
                Next
                ' Rows still at zero are greyed out, so numbers with stakes stand out.
                If CDec(ListViewEx1.Items(x).SubItems(2).Text) = 0 Then ListViewEx1.Items(x).ForeColor = Color.LightGray
                ' Every branch builds the same "key - total" label. A total text longer than eight
                ' characters keeps the label it already had.
                If ListViewEx1.Items(x).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                End If
            Next
            ' Commas and a trailing ".00" are removed: 1234500 formats as "1,234,500.00" and shows
            ' as "1234500".
            Tnet.Text = Format(net, "##,###,##0.00").Replace(",", "").Replace(".00", "")
        End With


        ' Hides the progress panel and resumes drawing now that every row is final.
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Builds 100 rows, keyed 00 to 99. The label reports keep, and the result holds only the part
    ''' of each total above keep.
    ''' </summary>
    Sub ยอดส่งออก()
        PanelEx1.Text = "เตรียมข้อมูล"
        PanelEx1.Visible = True
        Label1.Text = "ตรวจจับชุด " & Format(keep, "#,###.00") & " และส่วนเกิน"
        ListViewEx1.BeginUpdate()
        Dim row As Integer

        ListViewEx1.Items.Clear()
        Application.DoEvents()

        'เอารายการมาบวกกัน
        Dim i As Integer = 0
        ' Rows are added in order, so item index n is number n. The loop below depends on this and
        ' addresses rows with CInt(id) instead of searching. The list is cleared just before, so
        ' no earlier sort can have disturbed the order.
        For i = 0 To 99
            With ListViewEx1
                row = .Items.Count
                .Items.Add(Format(i, "00") & " - ")
                .Items(row).SubItems.Add("")
                .Items(row).SubItems.Add("0")
                .Items(row).SubItems.Add(Format(i, "00"))
            End With

        Next
        With data_local
            For i = 0 To .Tables(TABLE_MEMBER3).Rows.Count - 1
                Dim id As String = .Tables(TABLE_MEMBER3).Rows(i)(3)
                Dim kong As String = ""
                Dim price1 As Decimal = 0
                Dim price2 As Decimal = 0
                If .Tables(TABLE_MEMBER3).Rows(i)("price1").ToString <> "" Then
                    price1 = .Tables(TABLE_MEMBER3).Rows(i)("price1")
                End If
                If .Tables(TABLE_MEMBER3).Rows(i)("price2").ToString <> "" Then
                    price2 = .Tables(TABLE_MEMBER3).Rows(i)("price2")
                End If

                ' Only two-character entries and "ลอย" whose rate text is "โต๊ด" take part. With
                ' rate1 "ชุด", price1 goes to that one number.
                If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Length <> 2 And .Tables(TABLE_MEMBER3).Rows(i)(3).ToString <> "ลอย" Then GoTo MY
                If .Tables(TABLE_MEMBER3).Rows(i)("rate").ToString <> "โต๊ด" Then GoTo MY
                ' With rate1 "ชุด", the entry adds only price1 to its own number. No reversed
                ' number and no price2 are involved.
                If .Tables(TABLE_MEMBER3).Rows(i)("rate1").ToString = "ชุด" Then
                    If IsNumeric(id) Then
                        'บวกยอดลงไป
                        ListViewEx1.Items(CInt(id)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(id)).SubItems(2).Text) + price1
                        ListViewEx1.Items(CInt(id)).SubItems(0).Text = id & " - " & ListViewEx1.Items(CInt(id)).SubItems(2).Text
                    End If

                Else
                    If .Tables(TABLE_MEMBER3).Rows(i)("price2").ToString <> "" And .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.IndexOf("*") = -1 And .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.IndexOf("x") = -1 Then 'กลับเลข
                        kong = .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1) & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0)
                    End If
                    ' "ลอย" adds price1 to each of the ten double numbers, 00, 11, …, 99.
                    If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString = "ลอย" Then 'ลอย
                        'เบอร์ชุด
                        Dim c As ArrayList
                        c = New ArrayList
                        c.Add("00")
                        c.Add("11")
                        c.Add("22")
                        c.Add("33")
                        c.Add("44")
                        c.Add("55")
                        c.Add("66")
                        c.Add("77")
                        c.Add("88")
                        c.Add("99")
                        For ii = 0 To c.Count - 1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text) + price1
                            ' The label uses CInt, so "05" shows as "5 - …" for now. The final
                            ' pass rebuilds it from the key.
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(0).Text = CInt(c.Item(ii)) & " - " & ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text
                        Next
                    ' A leading "*" fixes the second digit: "*5" adds price1 to 05, 15, …, 95.
                    ElseIf .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.IndexOf("*") = 0 Then 'ชุดหน้า
                        Dim c As ArrayList
                        c = New ArrayList
                        c.Add("0" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("1" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("2" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("3" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("4" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("5" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("6" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("7" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("8" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        c.Add("9" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(1))
                        For ii = 0 To c.Count - 1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text) + price1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(0).Text = CInt(c.Item(ii)) & " - " & ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text
                        Next
                    ' A "*" in second place fixes the first digit: "5*" adds price1 to 50 through
                    ' 59.
                    ElseIf .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.IndexOf("*") = 1 Then 'ชุดหลัง
                        Dim c As ArrayList
                        c = New ArrayList
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "0")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "1")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "2")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "3")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "4")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "5")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "6")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "7")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "8")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "9")
                        For ii = 0 To c.Count - 1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text) + price1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(0).Text = CInt(c.Item(ii)) & " - " & ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text
                        Next
                    ' Any "x" uses the first character d. It adds d0–d9, then 0d–9d except dd,
                    ' which is already in the list, for 19 numbers. For example, "3x" gives 30–39
                    ' plus 03, 13, 23, 43, …, 93.
                    ElseIf .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.IndexOf("x") <> -1 Then 'รูด
                        Dim c As ArrayList
                        c = New ArrayList
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "0")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "1")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "2")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "3")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "4")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "5")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "6")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "7")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "8")
                        c.Add(.Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) & "9")
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "0" Then
                            c.Add("0" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "1" Then
                            c.Add("1" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "2" Then
                            c.Add("2" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "3" Then
                            c.Add("3" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "4" Then
                            c.Add("4" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "5" Then
                            c.Add("5" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "6" Then
                            c.Add("6" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "7" Then
                            c.Add("7" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "8" Then
                            c.Add("8" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        If .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0) <> "9" Then
                            c.Add("9" & .Tables(TABLE_MEMBER3).Rows(i)(3).ToString.Chars(0))
                        End If
                        For ii = 0 To c.Count - 1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text) + price1
                            ListViewEx1.Items(CInt(c.Item(ii))).SubItems(0).Text = CInt(c.Item(ii)) & " - " & ListViewEx1.Items(CInt(c.Item(ii))).SubItems(2).Text
                        Next

                    Else 'ปกติ
                        ' A plain entry goes to its own number. An entry that is not numeric is
                        ' dropped without any message.
                        If IsNumeric(id) Then
                            'บวกยอดลงไป
                            ListViewEx1.Items(CInt(id)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(id)).SubItems(2).Text) + price1
                            ListViewEx1.Items(CInt(id)).SubItems(0).Text = id & " - " & ListViewEx1.Items(CInt(id)).SubItems(2).Text
                        End If
                    End If
                    If kong <> "" Then
                        If IsNumeric(kong) Then
                            ListViewEx1.Items(CInt(kong)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(kong)).SubItems(2).Text) + price2
                            ListViewEx1.Items(CInt(kong)).SubItems(0).Text = kong & " - " & ListViewEx1.Items(CInt(kong)).SubItems(2).Text
                        End If
                    End If
                End If
MY:             'ต่อท้าย
            Next
            Dim net As Decimal = 0
            For x = 0 To ListViewEx1.Items.Count - 1
                ' Totals above keep are reduced by keep and shown in fuchsia. All others become 0
                ' and are shown in green. With keep 100000, 130000 becomes 30000 and 90000 becomes
                ' 0.
                If CDec(ListViewEx1.Items(x).SubItems(2).Text) > keep Then
                    ListViewEx1.Items(x).SubItems(2).Text = CDec(ListViewEx1.Items(x).SubItems(2).Text) - keep
                    ListViewEx1.Items(x).ForeColor = Color.Fuchsia
                Else
                    ListViewEx1.Items(x).SubItems(2).Text = 0
                    ListViewEx1.Items(x).ForeColor = Color.LimeGreen
                End If
                If ListViewEx1.Items(x).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                ElseIf ListViewEx1.Items(x).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(x).SubItems(0).Text = ListViewEx1.Items(x).SubItems(3).Text & " - " & CDec(ListViewEx1.Items(x).SubItems(2).Text)
                End If
                ' net is summed after the reduction, so Tnet shows only the total excess above
                ' keep.
                net += CDec(ListViewEx1.Items(x).SubItems(2).Text)
            Next
            ' Unlike ยอดรวม, this keeps the separators and decimals in Tnet.
            Tnet.Text = Format(net, "##,###,##0.00")

        End With


        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'เรียงเลข
        F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'เรียงยอดล่าสุด
        F2()
    End Sub
    Sub F1()
        'เรียงเลข
        Dim index As Integer = 3
        ' Sorts on column 3, the key, in ascending order. Sorting reorders Items, so after this an
        ' item's index no longer equals its number.
        Dim mySortColumn As ColumnHeader = ListViewEx1.Columns(index)
        Dim mySortOrder As SortOrder = SortOrder.Ascending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(index, mySortOrder)
        Me.ListViewEx1.Sort()
    End Sub
    Sub F2()
        'เรียงยอดล่าสุด
        Dim index As Integer = 2
        ' Sorts on column 2, the total, in descending order, so the largest totals come first.
        Dim mySortColumn As ColumnHeader = ListViewEx1.Columns(index)
        Dim mySortOrder As SortOrder = SortOrder.Descending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(index, mySortOrder)
        Me.ListViewEx1.Sort()
    End Sub
    Sub F3()
        'พิมพ์
        Dim t = Label1.Text
        ' When MODE is "42", a fixed heading replaces Label1's text.
        If MODE = "42" Then
            t = "เช็คเลขชุด รายวัน 3 ตัวโต๊ด"
        End If
        ' The three PrintReport calls run in a fixed order: start, then the body built from the
        ' list's current rows and order, then end. Tnet's text is passed twice, with 0 between the
        ' two.
        PrintReport.PrintSumStart()

        PrintReport.PrintSumLaos(MODE, t, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintReport.PrintSumEnd(False)

    End Sub
    ''' <summary>
    ''' Escape and Button4 both go through here, so they close the form the same way.
    ''' </summary>
    Sub cc()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        'พิมพ์
        F3()

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 is disabled first, so the build runs once for each time the form loads.
        Timer1.Enabled = False
        ยอดรวม("ยอดหลังเจอชุด " & MODE_TEXT)
        ' Unless เรียงเลขล่าสุด is True, the fresh list is sorted by total (descending).
        If เรียงเลขล่าสุด = False Then
            F2()
        End If
        Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds

        ' On screens 768 pixels tall or less, the form is maximized so the list fits.
        If bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        'ชุดที่เลือก
        Dim i As Integer = -1
        ' SelectedItems(0) throws when nothing is selected, which happens on the deselect half of
        ' a selection change. The catch leaves i at -1, so ListViewEx2 keeps its rows.
        Try
            i = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception

        End Try
        If i <> -1 Then
            ListViewEx2.Items.Clear()
            ' The sorter is removed before filling, so each added item is not sorted as it
            ' arrives. Sorting happens once at the end.
            ListViewEx2.ListViewItemSorter = Nothing
            With data_local
                For ii = 0 To .Tables(TABLE_MEMBER3).Rows.Count - 1
                    Dim id As String = .Tables(TABLE_MEMBER3).Rows(ii)(3)
                    Dim kong As String = ""
                    Dim price1 As Decimal = 0
                    Dim price2 As Decimal = 0
                    If .Tables(TABLE_MEMBER3).Rows(ii)("price1").ToString <> "" Then
                        price1 = .Tables(TABLE_MEMBER3).Rows(ii)("price1")
                    End If
                    If .Tables(TABLE_MEMBER3).Rows(ii)("price2").ToString <> "" Then
                        price2 = .Tables(TABLE_MEMBER3).Rows(ii)("price2")
                    End If

                    ' Uses the same four-character and numeric filter as ยอดรวม, so the entries
                    ' listed here are exactly those that went into the selected row's total.
                    If .Tables(TABLE_MEMBER3).Rows(ii)(3).ToString.Length <> 4 Then GoTo MY
                    If IsNumeric(id) Then
                        'บวกยอดลงไป
                        Dim rate = GET_จำนวนชุดลาว(.Tables(TABLE_MEMBER3).Rows(ii)("rate").ToString)
                        'เรียงตัวเลขให้ถูกต้อง
                        price1 = price1 * rate
                        Dim num As Integer = id.Chars(1) & id.Chars(2) & id.Chars(3)
                        num = SortStringLaos(num)

                        If num = ListViewEx1.Items(i).SubItems(3).Text Then
                            'เจอ
                            Dim f_row = -1
                            For x = 0 To ListViewEx2.Items.Count - 1
                                ' Matches on the full entry id. Repeated entries of one number are
                                ' merged into a single row with a summed amount.
                                If ListViewEx2.Items(x).SubItems(0).Text = id Then
                                    f_row = x
                                    Exit For
                                End If
                            Next
                            ' For example, two entries "0456", with price1 10 and 20 at rate 2,
                            ' produce one row, "0456", showing 60.
                            If f_row = -1 Then
                                'ไม่เจอ
                                ListViewEx2.Items.Add(id)
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(price1)
                            Else 'เจอ
                                ListViewEx2.Items(f_row).SubItems(1).Text = CDec(ListViewEx2.Items(f_row).SubItems(1).Text) + price1
                            End If
                        End If
                    End If
MY:                 'ต่อท้าย
                Next

                ' Sorts the detail rows by id (column 0) in ascending order.
                Dim c As Integer
                c = 0
                Dim mySortColumn As ColumnHeader = ListViewEx2.Columns(c)
                Dim mySortOrder As SortOrder = SortOrder.Ascending
                Me.ListViewEx2.ListViewItemSorter = New ListViewComparer(c, mySortOrder)
                Me.ListViewEx2.Sort()

            End With
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'เช็คเลข
        F4()
    End Sub
    Sub F4()
        ' Uses the default instance of Frm1000X1000. Its numberArr is cleared before filling, so
        ' earlier runs leave nothing behind.
        Frm1000X1000.Text = Label1.Text
        Frm1000X1000.Label_SET.Text = LAO_PRICE3โต๊ด
        Frm1000X1000.numberArr.Clear()
        ' Passes each row as a {key, total} pair, in the list's current display order.
        For i = 0 To ListViewEx1.Items.Count - 1
            Dim m_numberArr() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm1000X1000.numberArr.Add(m_numberArr)
        Next

        ' ShowDialog blocks until the grid form closes, so no key or button here can change the
        ' list while it is open.
        Frm1000X1000.ShowDialog()
    End Sub
End Class
