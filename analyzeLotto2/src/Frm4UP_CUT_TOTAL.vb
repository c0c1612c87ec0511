''' <summary>
''' Totals amounts per number and shows them in ListViewEx1 so they can be sorted, printed or passed
''' to FormLaosLine. Load sets keep and starts Timer1, and the timer's single tick calls ยอดรวม to
''' fill rows 0000–9999 from THAIGVT or from CUT_BILL1, then sorts by amount. ยอดส่งออก instead
''' fills rows 00–99 from the local ListToPrint table, expands patterns such as "x5" or "3*", and
''' shows only the part of each amount above keep. Both fills use the same subitem layout: 0 is the
''' display label, 1 is blank, 2 is the amount as text and 3 is the zero-padded number. F1, F2, F3
''' and F4 all read that layout, and F3 also prints Tnet, which holds the total. Callers set MODE,
''' MODE_TEXT and CUT_NO before the form loads, because the timer tick reads them.
''' </summary>
Public Class Frm4UP_CUT_TOTAL
    ''' <summary>
    ''' F3 compares this with "LOTTO" to choose the print header and passes it on to
    ''' PrintReport.PrintSumLaos.
    ''' </summary>
    Public MODE = "LOTTO"
    ''' <summary>
    ''' Zero makes ยอดรวม total the whole THAIGVT table under a title built from MODE_TEXT; any
    ''' other value selects the CUT_BILL1 rows with that CUT_NO and puts the number in the title.
    ''' </summary>
    Public CUT_NO = 0
    Public PrintOnly As Boolean = False
    Private pay As Decimal = 0
    Private per As Decimal = 0
    ''' <summary>
    ''' Per-number threshold for ยอดส่งออก: only the amount above it is kept and summed. Load
    ''' overwrites it with 100000, so a value set before showing the form does not survive.
    ''' </summary>
    Private keep As Decimal = 0
    ''' <summary>
    ''' Appended to the title only when CUT_NO is zero.
    ''' </summary>
    Public MODE_TEXT = ""
    ''' <summary>
    ''' F1–F4 and Escape run their actions and are marked handled; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey( _
    ByRef msg As Message, _
    ByVal keyData As Keys) _
    As Boolean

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
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Drops the rows filled by ยอดรวม or ยอดส่งออก as the form closes.
        ListViewEx1.Items.Clear()

    End Sub
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every load resets the threshold used by ยอดส่งออก to 100000.
        keep = 100000
        ' The long fill is left to the timer's first tick so Load can return and the form can
        ' paint first; the tick disables the timer, so the fill runs once.
        Timer1.Enabled = True

    End Sub

    Public Sub load_load_keep2()
        ' Cleared first so repeated calls replace rows instead of appending duplicates; only
        ' NAME1, CUT_3 and CUT_2 are copied from each keep2 row.
        data_local.DataKEEP2.Rows.Clear()
        Dim ds4D3 As DataSet = connect("Select * From keep2")
        For i As Integer = 0 To ds4D3.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds4D3.Tables(0).Rows(i).Item("NAME1"), ds4D3.Tables(0).Rows(i).Item("CUT_3"), ds4D3.Tables(0).Rows(i).Item("CUT_2"))
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the list with one row per four-digit number, adds every CUT_PAY to its row, then
    ''' normalises the amount text, greys zero rows, rebuilds labels and writes the grand total to
    ''' Tnet. PanelEx1 shows progress text, and DoEvents lets it repaint during the work.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "ยอดรวมทั้งหมด"
        PanelEx1.Visible = True
        Label1.Text = title
        Me.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        PanelEx1.Text = "สรุปยอดลง Listview"

        ' Items are collected first and added with a single AddRange while updates are suspended,
        ' instead of 10,000 separate inserts.
        Dim listViewItems As New List(Of ListViewItem)

        For i As Integer = 0 To 9999
            Dim itm As ListViewItem

            ' Amount subitem starts as "0" so the additions below have a number to add to; subitem
            ' 3 holds the padded number that F1 sorts on and that the labels are rebuilt from.
            itm = New ListViewItem(Format(i, "0000") & "   ")
            itm.SubItems.Add("")
            itm.SubItems.Add("0")
            itm.SubItems.Add(Format(i, "0000"))
            listViewItems.Add(itm)
        Next

        ListViewEx1.SuspendLayout()
        ListViewEx1.Items.AddRange(listViewItems.ToArray)
        ListViewEx1.ResumeLayout()
        ListViewEx1.EndUpdate()
        Dim sqlR As String = "Select * From THAIGVT"
        If CUT_NO <> 0 Then
            ' CLng is applied before CUT_NO goes into the SQL text, so a non-numeric value throws
            ' here instead of reaching the query.
            sqlR = "Select * FROM CUT_BILL1 WHERE CUT_NO = " & CLng(CUT_NO)
        End If
        Dim ds17 As DataSet = connect(sqlR)
        PanelEx1.Text = "คำนวณยอดเงินที่ตัดกลับ"
        Application.DoEvents()
        For i As Integer = 0 To ds17.Tables(0).Rows.Count - 1

            ' CUT_NO2 is used directly as the item index, so it must convert to 0–9999. Item N
            ' holds number N because the list was just built in order and has not been sorted yet.
            Dim ans As Object = ds17.Tables(0).Rows(i).Item("CUT_NO2")
            Dim num_List As Decimal = ds17.Tables(0).Rows(i).Item("CUT_PAY")
            ' The amount text is added to a Decimal with "+", which VB resolves as numeric
            ' addition: "0" + 150 gives 150, and a later row with 25 for the same number gives
            ' 175.
            ListViewEx1.Items.Item(CInt(ans)).SubItems(2).Text = ListViewEx1.Items.Item(CInt(ans)).SubItems(2).Text + num_List
            ' This label uses CUT_NO2 as it comes from the query, possibly without padding; the
            ' second pass below replaces it with the padded number.
            ListViewEx1.Items.Item(CInt(ans)).SubItems(0).Text = ans & "   " & ListViewEx1.Items.Item(CInt(ans)).SubItems(2).Text
        Next
        Application.DoEvents()
        Dim sumNet As Decimal = 0
        PanelEx1.Text = "เตรียมข้อมูลพิมพ์"

        For i = 0 To ListViewEx1.Items.Count - 1
            ' The total is taken before the text is stripped, so it sees every row's amount,
            ' including zeros.
            sumNet = sumNet + ListViewEx1.Items(i).SubItems(2).Text

            ' Removes thousands separators and a ".00" suffix so the length test and CDec below
            ' see plain digits.
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace(",", "").Replace(".00", "")
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then ListViewEx1.Items(i).ForeColor = Color.DarkGray
            ' The spacing between number and amount depends on the amount's text length: "0042"
            ' with "5" gives "0042   5" and with "150" gives "0042 150". Texts longer than eight
            ' characters keep the label from the first pass.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If
        Next
        ' Format inserts separators and Replace removes them again, so 1234567 shows as "1234567".
        Tnet.Text = Format(sumNet, "#,##0").Replace(",", "").Replace(".00", "")
        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()

    End Sub
    ''' <summary>
    ''' Builds rows 00–99, spreads each red two-character ListToPrint entry over the numbers it
    ''' covers, adding Top (and Down to the reversed pair), then replaces each amount with its
    ''' excess over keep and totals those excesses into Tnet.
    ''' </summary>
    Public Sub ยอดส่งออก()
        PanelEx1.Text = "ยอดรวมทั้งหมด"
        PanelEx1.Visible = True

        Label1.Text = "ยอดเงินแบ่งออกทุกเลข " & Format(keep, "#,##0") & ""

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        Dim ds2 As DataSet
        Dim Tnet2 As Decimal
        ' As in ยอดรวม, item N holds number N because rows are added in order, and every lookup
        ' below relies on that.
        For i = 0 To 99
            With ListViewEx1
                Dim count2 As Integer = .Items.Count
                .Items.Add(Format(i, "00") & "   ")
                .Items(count2).SubItems.Add("")
                .Items(count2).SubItems.Add("0")
                .Items(count2).SubItems.Add(Format(i, "00"))
            End With
        Next
        ' Reads the ListToPrint table of the shared data_local set, using its List, Top, Down,
        ' color and selectBox columns.
        ds2 = data_local
        For i As Integer = 0 To ds2.Tables("ListToPrint").Rows.Count - 1
            Dim num_List As String = ds2.Tables("ListToPrint").Rows(i).Item("List")
            Dim sNum2 As String = ""
            Dim top As Decimal = 0
            Dim down As Decimal = 0

            ' An empty Top or Down stays 0, so a row with only one of them still adds nothing for
            ' the other.
            If ds2.Tables("ListToPrint").Rows(i).Item("Top").ToString <> "" Then
                top = ds2.Tables("ListToPrint").Rows(i).Item("Top")
            End If
            If ds2.Tables("ListToPrint").Rows(i).Item("Down").ToString <> "" Then
                down = ds2.Tables("ListToPrint").Rows(i).Item("Down")
            End If

            ' The two empty branches skip a row when List is not exactly two characters, or when
            ' color is not the ARGB of Color.Red stored as text.
            If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Length = 2 Then

            ElseIf Not ds2.Tables("ListToPrint").Rows(i).Item("color").ToString = CStr(Color.Red.ToArgb) Then

            ElseIf ds2.Tables("ListToPrint").Rows(i).Item("selectBox").ToString = "ตรง-โต๊ด" Then
                ' "ตรง-โต๊ด" rows add only Top to the number itself; Down, reversal and patterns
                ' are not applied to them.
                If IsNumeric(num_List) Then
                    ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text = ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text + top
                    ListViewEx1.Items.Item(CInt(num_List)).SubItems(0).Text = num_List & "   " & ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text
                End If
            Else
                ' A plain pair with a Down value also credits its reversed digits: "12" gives
                ' "21". Pairs with x or * never get a reversed number.
                If Not ds2.Tables("ListToPrint").Rows(i).Item("Down").ToString = "" And ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.IndexOf("x") = -1 And ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.IndexOf("*") = -1 Then
                    sNum2 = ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1) & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1)
                End If
                ' "xx" covers the ten doubles 00, 11 … 99, each getting Top. This is tested before
                ' the x-first case because "xx" also has x at position 0.
                If ds2.Tables("ListToPrint").Rows(i).Item("List").ToString = "xx" Then
                    Dim ages As ArrayList = New ArrayList
                    ages.Add("00")
                    ages.Add("11")
                    ages.Add("22")
                    ages.Add("33")
                    ages.Add("44")
                    ages.Add("55")
                    ages.Add("66")
                    ages.Add("77")
                    ages.Add("88")
                    ages.Add("99")
                    For c = 0 To ages.Count - 1

                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text = ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text + top
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(0).Text = CInt(ages.Item(c)) & "   " & ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text
                    Next
                ElseIf ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.IndexOf("x") = 0 Then
                    ' x in first position fixes the second digit: "x7" covers 07, 17 … 97.
                    Dim ages As ArrayList = New ArrayList
                    ages.Add("0" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("1" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("2" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("3" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("4" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("5" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("6" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("7" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("8" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    ages.Add("9" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(1, 1))
                    For c = 0 To ages.Count - 1

                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text = ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text + top
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(0).Text = CInt(ages.Item(c)) & "   " & ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text
                    Next
                ElseIf ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.IndexOf("x") = 1 Then
                    ' x in second position fixes the first digit: "3x" covers 30 … 39.
                    Dim ages As ArrayList = New ArrayList
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "0")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "1")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "2")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "3")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "4")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "5")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "6")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "7")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "8")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "9")
                    For c = 0 To ages.Count - 1
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text = ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text + top
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(0).Text = CInt(ages.Item(c)) & "   " & ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text
                    Next
                ElseIf Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.IndexOf("*") = -1 Then
                    ' A star covers every number with the first character as either digit. "3*"
                    ' gives 30–39 and then 03–93, skipping 33 because it is already listed, so 19
                    ' numbers each get Top once.
                    Dim ages As ArrayList = New ArrayList
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "0")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "1")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "2")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "3")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "4")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "5")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "6")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "7")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "8")
                    ages.Add("" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) & "9")
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "0" Then
                        ages.Add("0" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "1" Then
                        ages.Add("1" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "2" Then
                        ages.Add("2" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "3" Then
                        ages.Add("3" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "4" Then
                        ages.Add("4" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "5" Then
                        ages.Add("5" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "6" Then
                        ages.Add("6" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "7" Then
                        ages.Add("7" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "8" Then
                        ages.Add("8" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    If Not ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1) = "9" Then
                        ages.Add("9" & ds2.Tables("ListToPrint").Rows(i).Item("List").ToString.Substring(0, 1))
                    End If
                    For c = 0 To ages.Count - 1
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text = ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text + top
                        ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(0).Text = CInt(ages.Item(c)) & "   " & ListViewEx1.Items.Item(CInt(ages.Item(c))).SubItems(2).Text
                    Next

                Else
                    ' A plain pair goes to its own row; the IsNumeric check skips anything else.
                    If IsNumeric(num_List) Then
                        ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text = ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text + top
                        ListViewEx1.Items.Item(CInt(num_List)).SubItems(0).Text = num_List & "   " & ListViewEx1.Items.Item(CInt(num_List)).SubItems(2).Text
                    End If
                End If
                ' For a double such as "11" the reversed pair is the same number, so that row gets
                ' both Top and Down.
                If Not sNum2 = "" Then
                    If IsNumeric(sNum2) Then
                        ListViewEx1.Items.Item(CInt(sNum2)).SubItems(2).Text = ListViewEx1.Items.Item(CInt(sNum2)).SubItems(2).Text + down
                        ListViewEx1.Items.Item(CInt(sNum2)).SubItems(0).Text = sNum2 & "   " & ListViewEx1.Items.Item(CInt(sNum2)).SubItems(2).Text
                    End If
                End If
            End If
        Next
        Tnet2 = 0
        For i = 0 To ListViewEx1.Items.Count - 1


            ' With keep at 100000, an amount of 130000 becomes 30000 in fuchsia and an amount of
            ' 80000 becomes 0 in lime green.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If
            ' Same label spacing rule as in ยอดรวม, applied to the remaining excess.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

            ' Tnet2 sums only the excesses over keep, not the raw totals.
            Tnet2 = Tnet2 + ListViewEx1.Items(i).SubItems(2).Text
        Next
        ' Unlike ยอดรวม, the separators are kept here.
        Tnet.Text = Format(Tnet2, "#,##0")

        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub
    Public Sub F1()
        ' Sorts ascending on column 3, the padded number, to restore numeric order. After any
        ' sort, item index no longer matches number; the fill methods rebuild the list before they
        ' index into it.
        Dim column As Integer = 3
        Dim lvwColumn As ColumnHeader = ListViewEx1.Columns(column)
        Dim pAscending As SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, pAscending)
        ListViewEx1.Sort()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub
    Public Sub F2()
        ' Sorts on the amount column, largest first; how cells compare is left to
        ' ListViewComparer.
        Dim column As Integer = 2
        Dim lvwColumn As ColumnHeader = ListViewEx1.Columns(column)
        Dim pAscending As SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, pAscending)
        ListViewEx1.Sort()
    End Sub
    Public Sub F3()
        ' The label text is the print header except in "LOTTO" mode, where a fixed header replaces
        ' it. The start, sum and end calls run in that order.
        Dim header As String = Label1.Text
        If MODE = "LOTTO" Then header = "สรุปยอดที่ตัดกลับ"
        PrintReport.PrintSumStart()
        PrintReport.PrintSumLaos(MODE, header, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub
    Public Sub F4()
        ' Hands the current rows to FormLaosLine before showing it modally, so this returns only
        ' after that dialog closes.
        FormLaosLine.loadtolist(ListViewEx1)
        FormLaosLine.ShowDialog()
    End Sub
    Public Sub cc()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the fill runs only once, even though the fill calls DoEvents while it
        ' works.
        Timer1.Enabled = False
        If CUT_NO = 0 Then
            ยอดรวม("ยอดรวมทั้งหมด " & MODE_TEXT)
        Else
            ยอดรวม("ยอดตัดกลับสัญญาบิล " & CUT_NO)
        End If
        ' The freshly built list is then shown largest amount first.
        F2()

        Dim Bounds As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds

        ' The form is maximised only on primary screens 768 pixels high or less.
        If Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub
End Class
