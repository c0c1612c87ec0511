' Builds a list view of per-number amounts from the TABLE table of data_local, then lets the user
' sort, print or pass the rows on. ยอดรวม makes one row for each four-digit number from 0000 to
' 9999 and adds each matching record's TOP multiplied by a count from GET_จำนวนชุดลาว. ยอดส่งออก
' makes rows 00 to 99, spreads two-character and pattern records over them, and keeps only the
' part above keep. Both use one row layout that F1 to F4 read: the row index equals the number,
' subitem 0 is the display text, subitem 2 is the amount as text and subitem 3 is the number text.
' Load sets keep and starts Timer1, and the first tick runs ยอดรวม after the form is up.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.Application

Public Class Frm4UP
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const TABLE As String = "TABLE"


    ''' <summary>
    ''' F3 compares this with "345592" to choose the printed title. With no As clause, a class field
    ''' is typed Object.
    ''' </summary>
    Public MODE = "345592"
    Public PrintOnly As Boolean = False
    
    Private pay As Decimal = 0
    Private per As Decimal = 0
    ''' <summary>
    ''' Threshold for ยอดส่งออก and the starting value of the per-row lookup in ยอดรวม. Load sets it
    ''' to 100000, so the declared 0 holds only before the form loads.
    ''' </summary>
    Private keep As Decimal = 0

    ''' <summary>
    ''' Appended to "ยอดรวม" to form the title on the first timer tick, and compared there by exact
    ''' text to decide whether to sort by amount.
    ''' </summary>
    Public MODE_TEXT = ""

    ''' <summary>
    ''' Each handled key is reported as handled after its action runs; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' ProcessCmdKey runs before the focused control gets the key, so F1 to F4 and Escape work
        ' whichever control has focus.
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

    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Drops every row when the form closes.
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set before the timer starts so both list builders see 100000.
        keep = 100000
        ' The heavy list building waits for the first tick, which the message loop delivers after
        ' Load returns, so the form appears before the work starts.
        Timer1.Enabled = True
    End Sub
  
    ''' <summary>
    ''' Refills DataKEEP2 from LIMIT_2UP_VO_SPEED, copying column C (as R), keep1 and keep2 for each
    ''' row. Clearing first means repeated calls replace rows instead of appending them. ยอดรวม
    ''' looks up keep1 in this table, so this has to run before it for any match to be found.
    ''' </summary>
    Public Sub load_load_keep2()

        data_local.DataKEEP2.Rows.Clear()

        Dim ds As DataSet = connect("SELECT C AS R, keep1 ,keep2 FROM LIMIT_2UP_VO_SPEED")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i)("R"), ds.Tables(0).Rows(i)("keep1"), ds.Tables(0).Rows(i)("keep2"))

        Next

    End Sub


    ''' <summary>
    ''' Rebuilds the list as 10000 rows and fills each row with the summed amount for its four-digit
    ''' number. The title goes to both Label1 and the form caption. PanelEx1 shows progress text,
    ''' and DoEvents lets it repaint while the work runs on the UI thread.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")

        PanelEx1.Text = "เครื่องหมาย * บอกตัดเลข"
        PanelEx1.Visible = True

        Label1.Text = title
        Me.Text = title

        ListViewEx1.BeginUpdate()

        ListViewEx1.Items.Clear()
        Application.DoEvents()

        PanelEx1.Text = "กล่องใส่เลขสูง"
        Dim ds As DataSet
        Dim Rows As New List(Of ListViewItem)
        Dim sitem As ListViewItem

        ' Items are built into a list and added with one AddRange, so item i is number i. The
        ' accumulation below relies on this to find a row by CInt(NUMBER).
        For i As Integer = 0 To 9999
            ' Subitem 3 keeps the four-digit number text, for example 42 becomes "0042". Sorting,
            ' the limit lookup and F4 all read this subitem. Subitem 2 holds the running amount as
            ' text.
            sitem = New ListViewItem(Format(i, "0000") + " ")
            sitem.SubItems.Add("")
            sitem.SubItems.Add("0")
            sitem.SubItems.Add(Format(i, "0000"))
            Rows.Add(sitem)
        Next

        ListViewEx1.SuspendLayout()
        ListViewEx1.Items.AddRange(Rows.ToArray)
        ListViewEx1.ResumeLayout()
        ListViewEx1.EndUpdate()

        ds = data_local

        PanelEx1.Text = "วนส่วนลด"

        Application.DoEvents()


        ' TOP and BOTTOM stay 0 when their cell text is empty, so a blank cell adds nothing.
        For i As Integer = 0 To ds.Tables(TABLE).Rows.Count - 1

            Dim NUMBER As String = ds.Tables(TABLE).Rows(i)("NUMBER")
            Dim TOP_NUMBER As String = ""
            Dim down_number As Decimal = 0
            Dim down_TOTAL As Decimal = 0

            If ds.Tables(TABLE).Rows(i)("TOP").ToString <> "" Then
                down_number = ds.Tables(TABLE).Rows(i)("TOP")
            End If

            If ds.Tables(TABLE).Rows(i)("BOTTOM").ToString <> "" Then
                down_TOTAL = ds.Tables(TABLE).Rows(i)("BOTTOM")
            End If

            ' Only records whose NUMBER text is exactly four characters and numeric are counted.
            ' Every other record falls into the empty branch.
            If ds.Tables(TABLE).Rows(i)("NUMBER").ToString.Length <> 4 Then


            ElseIf IsNumeric(NUMBER) Then

                ' Each record adds TOP multiplied by the count returned for its NOTE. Example:
                ' NUMBER "0042" with TOP 10 and a count of 3 raises row 42 from 0 to 30. The
                ' amount passes through text: CDec reads it and the sum is written back as a
                ' string.
                Dim chud As Decimal = GET_จำนวนชุดลาว(ds.Tables(TABLE).Rows(i)("NOTE").ToString)
                ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text) + down_number * chud

                ' This caption lasts only until the second pass, which rewrites subitem 0 for any
                ' amount up to eight characters long.
                ListViewEx1.Items(CInt(NUMBER)).SubItems(0).Text = NUMBER + " " + ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text

            End If

        Next


        ' In the second pass, total adds up every row's amount, and each caption is rebuilt as
        ' number, padding and amount.
        Dim total As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1

            total += CDec(ListViewEx1.Items(i).SubItems(2).Text)

            ' Asterisks are stripped from the amount text before its length is measured for
            ' padding.
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace("*", "").Replace("*", "")

  
            ' Starts from keep and takes keep2 from the first DataKEEP2 row whose keep1 equals
            ' this row's number text.
            Dim ks As Decimal = keep

            For s As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(s)("keep1") Then
                    ks = data_local.DataKEEP2.Rows(s)("keep2")
                    Exit For
                End If
            Next

            ' Rows with no amount are greyed out.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i).ForeColor = Color.LightGray
            End If

            ' Padding after "(" shrinks as the amount text grows: one character gets three spaces,
            ' two characters get two, three to seven get one, and eight get none. Example: amount
            ' "30" on row 42 gives "0042  (  30". Amounts longer than eight characters keep the
            ' caption from the first pass.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

        Next

        ' The trailing 0 in the pattern makes a zero total show as "0". For example, 1234567 shows
        ' as "1,234,567".
        Tnet.Text = Format(total, "#,###,###,##0").Replace("*", "").Replace("*", "")

        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()

    End Sub

    ''' <summary>
    ''' Builds rows 00 to 99 from two-character and "กลับ" records whose NOTE is "บน". Each row
    ''' then keeps only the part above keep, which is the amount to pass on.
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "เครื่องหมาย * บอกตัดเลข"
        PanelEx1.Visible = True

        ' keep appears in the label with group separators, for example 100000 as "100,000".
        Label1.Text = "ยอดส่งออก(ส่งเฉพาะตัวที่เกิน " + Format(keep, "#,###,###,###") + ")"

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        Dim ds As DataSet

        ' As in ยอดรวม, item i is the two-digit number i, so CInt of a two-digit text selects its
        ' row.
        For i As Integer = 0 To 99
            With ListViewEx1
                Dim count As Integer = .Items.Count
                .Items.Add(Format(i, "00") + " ")
                .Items(count).SubItems.Add("")
                .Items(count).SubItems.Add("0")
                .Items(count).SubItems.Add(Format(i, "00"))
            End With
        Next


        ds = data_local
        For i As Integer = 0 To ds.Tables(TABLE).Rows.Count - 1

            Dim NUMBER As String = ds.Tables(TABLE).Rows(i)("NUMBER")
            Dim TOP_NUMBER As String = ""
            Dim TOP_TOTAL As Decimal = 0
            Dim BOTTOM_TOTAL As Decimal = 0

            If ds.Tables(TABLE).Rows(i)("TOP").ToString <> "" Then
                TOP_TOTAL = ds.Tables(TABLE).Rows(i)("TOP")
            End If

            If ds.Tables(TABLE).Rows(i)("BOTTOM").ToString <> "" Then
                BOTTOM_TOTAL = ds.Tables(TABLE).Rows(i)("BOTTOM")
            End If


            If ds.Tables(TABLE).Rows(i)("NUMBER").ToString.Length <> 2 AndAlso ds.Tables(TABLE).Rows(i)("NUMBER").ToString <> "กลับ" Then


            Else

                If ds.Tables(TABLE).Rows(i)("NOTE").ToString <> "บน" Then Continue For

                ' When the "345980" column equals "345992", the record adds TOP straight to its
                ' own number, with no BOTTOM swap or pattern expansion. A non-numeric NUMBER is
                ' skipped.
                If ds.Tables(TABLE).Rows(i)("345980").ToString = "345992" Then

                    If IsNumeric(NUMBER) Then
                        ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text) + TOP_TOTAL
                        ListViewEx1.Items(CInt(NUMBER)).SubItems(0).Text = NUMBER + " " + ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text
                    End If

                Else

                    ' For a plain pair that has BOTTOM text, TOP_NUMBER is the pair with its two
                    ' characters swapped, and BOTTOM is added to that row further down. Example:
                    ' "37" with BOTTOM 20 adds 20 to row 73. For "กลับ" the swapped text is not
                    ' numeric, so the IsNumeric check below drops it.
                    If ds.Tables(TABLE).Rows(i)("BOTTOM").ToString <> "" And ds.Tables(TABLE).Rows(i)("NUMBER").ToString.IndexOf("X") = -1 And ds.Tables(TABLE).Rows(i)("NUMBER").ToString.IndexOf("*") = -1 Then TOP_NUMBER = ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1) & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0)

                    ' "กลับ" adds TOP to each of the ten doubles 00, 11 and so on up to 99. The
                    ' caption uses CInt, so "00" shows as "0" until the final pass rewrites it.
                    If ds.Tables(TABLE).Rows(i)("NUMBER").ToString = "กลับ" Then

                        Dim ss As New ArrayList
                        ss.Add("00")
                        ss.Add("11")
                        ss.Add("22")
                        ss.Add("33")
                        ss.Add("44")
                        ss.Add("55")
                        ss.Add("66")
                        ss.Add("77")
                        ss.Add("88")
                        ss.Add("99")

                        For p0 As Integer = 0 To ss.Count - 1
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text) + TOP_TOTAL
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(0).Text = CInt(ss(p0)) & " " & ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text
                        Next


                    ElseIf ds.Tables(TABLE).Rows(i)("NUMBER").ToString.IndexOf("X") = 0 Then

                        Dim ss As New ArrayList
                        ss.Add("0" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("1" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("2" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("3" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("4" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("5" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("6" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("7" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("8" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))
                        ss.Add("9" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(1))

                        For p0 As Integer = 0 To ss.Count - 1
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text) + TOP_TOTAL
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(0).Text = CInt(ss(p0)) & " " & ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text
                        Next

                    ElseIf ds.Tables(TABLE).Rows(i)("NUMBER").ToString.IndexOf("X") = 1 Then

                        Dim ss As New ArrayList
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "0")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "1")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "2")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "3")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "4")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "5")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "6")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "7")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "8")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "9")

                        For p0 As Integer = 0 To ss.Count - 1
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text) + TOP_TOTAL
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(0).Text = CInt(ss(p0)) & " " & ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text
                        Next

                    ElseIf ds.Tables(TABLE).Rows(i)("NUMBER").ToString.IndexOf("*") <> -1 Then

                        Dim ss As New ArrayList
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "0")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "1")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "2")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "3")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "4")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "5")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "6")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "7")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "8")
                        ss.Add(ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) & "9")

                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "0" Then ss.Add("0" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "1" Then ss.Add("1" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "2" Then ss.Add("2" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "3" Then ss.Add("3" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "4" Then ss.Add("4" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "5" Then ss.Add("5" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "6" Then ss.Add("6" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "7" Then ss.Add("7" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "8" Then ss.Add("8" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))
                        If ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0) <> "9" Then ss.Add("9" & ds.Tables(TABLE).Rows(i)("NUMBER").ToString(0))

                        For p0 As Integer = 0 To ss.Count - 1
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text) + TOP_TOTAL
                            ListViewEx1.Items(CInt(ss(p0))).SubItems(0).Text = CInt(ss(p0)) & " " & ListViewEx1.Items(CInt(ss(p0))).SubItems(2).Text
                        Next

                    Else
                        ' Any other two-character numeric pair adds TOP to its own row.
                        If IsNumeric(NUMBER) Then
                            ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text) + TOP_TOTAL
                            ListViewEx1.Items(CInt(NUMBER)).SubItems(0).Text = NUMBER + " " + ListViewEx1.Items(CInt(NUMBER)).SubItems(2).Text
                        End If
                    End If

                    If TOP_NUMBER <> "" Then
                        If IsNumeric(TOP_NUMBER) Then
                            ListViewEx1.Items(CInt(TOP_NUMBER)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(TOP_NUMBER)).SubItems(2).Text) + BOTTOM_TOTAL
                            ListViewEx1.Items(CInt(TOP_NUMBER)).SubItems(0).Text = TOP_NUMBER + " " + ListViewEx1.Items(CInt(TOP_NUMBER)).SubItems(2).Text
                        End If
                    End If

                End If

            End If

        Next

        ' Each row keeps only its amount above keep. Example with keep 100000: 130000 becomes
        ' 30000 in fuchsia, while 90000 or exactly 100000 becomes 0 in lime green. total then adds
        ' up these remainders.
        Dim total As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If

            ' Same caption padding as in ยอดรวม, applied here to the remainder.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  ( " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  (" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

            total += CDec(ListViewEx1.Items(i).SubItems(2).Text)

        Next

        ' This pattern has no 0 placeholder, so a zero total shows as empty text.
        Tnet.Text = Format(total, "#,###,###,###")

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
    ''' Sorts rows ascending by subitem 3, the number text, through ListViewComparer. Sorting moves
    ''' items, so the rule that the row index equals the number no longer holds until a builder runs
    ''' again.
    ''' </summary>
    Public Sub F1()

        Dim ColumnClickedHandle As Integer = 3
        Dim ColumnClicked As ColumnHeader = ListViewEx1.Columns.Item(ColumnClickedHandle)
        Dim sortOrder As SortOrder = Windows.Forms.SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(ColumnClickedHandle, sortOrder)
        ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' Sorts rows descending by subitem 2, the amount, so the largest amounts come first. It moves
    ''' rows the same way F1 does.
    ''' </summary>
    Public Sub F2()

        Dim ColumnClickedHandle As Integer = 2
        Dim ColumnClicked As ColumnHeader = ListViewEx1.Columns.Item(ColumnClickedHandle)
        Dim sortOrder As SortOrder = Windows.Forms.SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(ColumnClickedHandle, sortOrder)
        ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' Opens Formถามส่งออกลาว modally and reads REPORT1 after it closes. If REPORT1 is checked, the
    ''' list is printed through PrintReport with the start, sum and end calls in that order.
    ''' Otherwise the rows go to FormLaosLine, which is then shown modally.
    ''' </summary>
    Public Sub F3()

        Formถามส่งออกลาว.ShowDialog()

        If Formถามส่งออกลาว.REPORT1.Checked = True Then

            Dim TITLE As String = Label1.Text
            ' The printed title is Label1's text unless MODE is "345592", in which case the fixed
            ' title "ยอดส่งออก" is used.
            If MODE = "345592" Then
                TITLE = "ยอดส่งออก"
            End If

            PrintReport.PrintSumStart()
            PrintReport.PrintSumLaos(MODE, TITLE, ListViewEx1, Tnet.Text, 0, Tnet.Text)
            PrintReport.PrintSumEnd(False)

        Else

            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()

        End If

    End Sub

    Public Sub cc()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Button4 and the Escape key both close the form through cc.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabling the timer first makes the tick run once. Without this, the list would be
        ' rebuilt on every interval.
        Timer1.Enabled = False

        ยอดรวม("ยอดรวม" & MODE_TEXT)

        ' Only this exact text triggers the sort by amount. Any other MODE_TEXT leaves the rows in
        ' number order.
        If MODE_TEXT = "ยอดส่งออก(ส่งเฉพาะตัวที่เกิน 5,000)" Then
            F2()
        End If


        Dim CurrentRes As Rectangle = Screen.PrimaryScreen.Bounds
        ' The form is maximized only on a primary screen that is 768 pixels high or less.
        If CurrentRes.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub

    ''' <summary>
    ''' Passes the current rows to Frm10000X10000 as pairs of number text and amount text, in the
    ''' list's present order, so a sort made earlier with F1 or F2 carries over. numberArr is
    ''' cleared first so each call sends only this list. The caption is copied from Label1, and
    ''' Label_SET takes LAO_PRICE4ตรง.
    ''' </summary>
    Public Sub F4()

        Frm10000X10000.Text = Label1.Text

        Frm10000X10000.Label_SET.Text = LAO_PRICE4ตรง

        Frm10000X10000.numberArr.Clear()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim object1() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm10000X10000.numberArr.Add(object1)
        Next

        Frm10000X10000.ShowDialog()

    End Sub

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

    End Sub
End Class
