' Builds a 100-row table of per-number totals for the two-digit numbers 00 to 99 from the rows of
' LottoModule.data_local, then shows, sorts, prints or charts it. Load reads the rate settings and
' starts Timer1, and the single tick chooses the computation by MODE. ยอดรวม keeps the full totals
' and highlights each number at or above its own threshold. ยอดส่งออก keeps only the part above
' keep. Both share the same row classification and the same text padding and footer totals. The
' F-key handlers (F1, F2, F3 and F4) and the buttons then re-sort the list, print it through
' PrintReport, or pass number/total pairs to Frm100X100.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Public Class Frm2UP
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Chooses the work done in Timer1_Tick and the report title: "พิมพ์" (the default) runs
    ''' ยอดส่งออก, "พิมพ์2SET" and "พิมพ์สายตรง" run ยอดรวม, and any other value leaves the list
    ''' empty. It has no declared type, so under Option Strict Off it is an Object compared as a
    ''' string. Because the tick runs after Load, MODE, GETCOM and PrintOnly must be set before the
    ''' form is shown.
    ''' </summary>
    Public MODE = "พิมพ์"
    ''' <summary>
    ''' When not empty, this replaces the "(ชื่อลูกค้า)" placeholder in the shown title and in the
    ''' title used when PrintOnly prints.
    ''' </summary>
    Public GETCOM As String = ""
    ''' <summary>
    ''' When True, Timer1_Tick prints the finished table at once and closes the form instead of
    ''' leaving it open.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' Filled in Load from the first row of the rate table. per is a percentage used for the Tper
    ''' footer. keep is the threshold: the default colour limit in ยอดรวม, and the amount taken off
    ''' every total in ยอดส่งออก.
    ''' </summary>
    Private pay As Decimal, per As Decimal, keep As Decimal
    ''' <summary>
    ''' F1 to F4 and Escape are reported as handled; other keys go on to the base handling. Escape
    ''' closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1, F2, F3 and F4 run the same methods as Button1, Button2, Button3 and Button5. Escape
        ' runs cc, as Button4 does.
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
        ElseIf keyData = Keys.F4 Then


        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
   
    ''' <summary>
    ''' Empties the rows when the form closes. Each computation also clears the list and builds it
    ''' again, so no rows carry over to the next run.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only Rows(0) of the rate table is read. An empty table makes Rows(0) throw here, before
        ' Timer1 is started.
        Dim data As DataSet = LottoModule.connect("select * from rate")
        pay = data.Tables(0).Rows(0).Item("เงินจ่าย")
        per = data.Tables(0).Rows(0).Item("ฉลากกิน")
        keep = data.Tables(0).Rows(0).Item("เก็บไว้")
        
        ' Starting the timer here, rather than computing in Load, lets the form appear first.
        ' Timer1_Tick switches the timer off at once, so the computation runs once for each load.
        Timer1.Enabled = True

        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
    End Sub
    ''' <summary>
    ''' Copies every row of the keep2 table into data_local.DataKEEP2. ยอดรวม uses these rows as
    ''' per-number overrides of keep.
    ''' </summary>
    Sub load_load_keep2()
        ' The table is cleared first, so calling this again replaces the rows instead of adding
        ' duplicates to them.
        data_local.DataKEEP2.Rows.Clear()
        Dim DtaKEEP2 As DataSet = LottoModule.connect("select * from keep2")
        Dim i As Integer
        For i = 0 To DtaKEEP2.Tables(0).Rows.Count - 1
            ' The columns ตัวเลข2, ชื่อลูกค้า and เก็บ are passed in that order. The second loop
            ' of ยอดรวม later matches on ชื่อลูกค้า and reads เก็บ.
            data_local.DataKEEP2.AddDataKEEP2Row(DtaKEEP2.Tables(0).Rows(i).Item("ตัวเลข2"), DtaKEEP2.Tables(0).Rows(i).Item("ชื่อลูกค้า"), DtaKEEP2.Tables(0).Rows(i).Item("เก็บ"))

        Next

    End Sub
    ''' <summary>
    ''' Adds the บน and โต๊ด amounts of each data_local row to the rows of the numbers that row
    ''' covers. It then colours each number whose total reaches its threshold, pads the display
    ''' text, and fills the total, percentage and net footers. The title parameter only sets Label1.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        ' Reloads keep2 on every run, so the per-number thresholds below follow the current table
        ' contents.
        load_load_keep2()
        PanelEx1.Text = "กรุณารอสักครู่ กำลังประมวลผล"
        PanelEx1.Visible = True
        Label1.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' DoEvents lets the wait panel paint before the long loop. BeginUpdate keeps the list from
        ' redrawing until EndUpdate at the end.
        Application.DoEvents()

        Dim i As Integer, ic As Integer
        Dim pos As String
        Dim sumrow As Decimal = 0
        Dim index As Integer
        ' Builds exactly 100 items, so item index i is the row for number i. The item text is "NN
        ' ". Subitem 1 is blank, subitem 2 is the running total starting at "0", and subitem 3 is
        ' the number "NN". The Items(CInt(...)) lookups below depend on this index order, which
        ' holds because the list is rebuilt here before any sort.
        For i = 0 To 99
            index = ListViewEx1.Items.Count
            ListViewEx1.Items.Add(Format(i, "00") & "  ")
            ListViewEx1.Items(index).SubItems.Add("")
            ListViewEx1.Items(index).SubItems.Add("0")
            ListViewEx1.Items(index).SubItems.Add(Format(i, "00"))
        Next
        With LottoModule.data_local
            ' Each row is classified by its เลข text. Values that are not two characters long,
            ' other than "เหมาบน", are skipped. So are rows whose แทง is not "เหมา".
            For i = 0 To .Tables("data_local").Rows.Count - 1
                pos = CType(.Tables("data_local").Rows(i).Item("เลข"), String)
                Dim reverseNum As String = ""
                ' x1 takes the บน amount and y1 takes the โต๊ด amount. A blank cell leaves the
                ' amount at 0, so that side adds nothing.
                Dim x1 As Decimal = 0, y1 As Decimal = 0
                'ตัดไม่เอาเลข 3 ตัว
                If .Tables("data_local").Rows(i).Item("บน").ToString <> "" Then x1 = CType(.Tables("data_local").Rows(i).Item("บน"), Decimal)
                If .Tables("data_local").Rows(i).Item("โต๊ด").ToString <> "" Then y1 = CType(.Tables("data_local").Rows(i).Item("โต๊ด"), Decimal)
                '=======================

                If .Tables("data_local").Rows(i).Item("เลข").ToString.Length <> 2 AndAlso .Tables("data_local").Rows(i).Item("เลข").ToString <> "เหมาบน" Then
                    '....................................................
                    'ตัดไม่เอาเลข 3 ตัว

                ElseIf .Tables("data_local").Rows(i).Item("แทง").ToString <> "เหมา" Then
                ' Reached only when เลข has two characters or is "เหมาบน", and แทง is "เหมา". Every other row adds
                ' nothing. A "รูด" row adds บน to its own number only and is never reversed.
                ElseIf .Tables("data_local").Rows(i).Item("ประเภท").ToString = "รูด" Then
                    ' IsNumeric keeps a non-numeric two-character value from reaching CInt as a
                    ' row index.
                    If IsNumeric(pos) Then
                        ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text, Decimal) + x1
                        ListViewEx1.Items(CInt(pos)).SubItems.Item(0).Text = pos & "  " & ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text
                    End If


                Else
                    ' A reversed number is built only when โต๊ด is filled and เลข holds no "-" or
                    ' "*". For example, "12" gives "21". A double such as "11" reverses to itself,
                    ' so its row gets both amounts. For "เหมาบน" the swapped characters are not
                    ' numeric, so the check before the โต๊ด addition drops them.
                    If (.Tables("data_local").Rows(i).Item("โต๊ด").ToString <> "" And .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = -1 And .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("*") = -1) Then
                        reverseNum = CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String) & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String)
                    End If
                    If .Tables("data_local").Rows(i).Item("เลข").ToString = "เหมาบน" Then

                        ' The entries "00" and "1" to "9" go through CInt, so บน is added to the
                        ' rows of 0 to 9. The item text set here, such as "5  100", is only
                        ' temporary: the padding pass below rewrites it.
                        Dim Arr As New ArrayList
                        Arr.Add("00")
                        Arr.Add("1")
                        Arr.Add("2")
                        Arr.Add("3")
                        Arr.Add("4")
                        Arr.Add("5")
                        Arr.Add("6")
                        Arr.Add("7")
                        Arr.Add("8")
                        Arr.Add("9")
                        For ic = 0 To Arr.Count - 1
                            ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(0).Text = CInt(Arr(ic)) & "  " & ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text
                        Next

                    ' A leading "-" keeps the second digit and varies the first. For example, "-5"
                    ' adds บน to 05, 15, 25 and so on up to 95.
                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = 0 Then
                        Dim Arr1 As New ArrayList
                        Arr1.Add("0" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("1" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("2" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("3" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("4" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("5" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("6" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("7" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("8" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("9" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        For ic = 0 To Arr1.Count - 1
                            ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(0).Text = CInt(Arr1(ic)) & "  " & ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text
                        Next

                    ' A "-" in second place keeps the first digit and varies the second. For
                    ' example, "5-" adds บน to 50 through 59.
                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = 1 Then
                        Dim Arr2 As New ArrayList
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "0")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "1")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "2")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "3")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "4")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "5")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "6")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "7")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "8")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "9")
                        For ic = 0 To Arr2.Count - 1
                            ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(0).Text = CInt(Arr2(ic)) & "  " & ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text
                        Next

                    ' A "*" value adds both families of its first digit: "5*" gives 50 through 59,
                    ' plus 05, 15 and so on up to 95. The checks below skip 55, which is already
                    ' in the first ten. That makes 19 rows, and 55 is counted once.
                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("*") <> -1 Then
                        Dim Arr3 As New ArrayList
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "0")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "1")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "2")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "3")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "4")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "5")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "6")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "7")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "8")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "9")
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "0" Then
                            Arr3.Add("0" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "1" Then
                            Arr3.Add("1" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "2" Then
                            Arr3.Add("2" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "3" Then
                            Arr3.Add("3" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "4" Then
                            Arr3.Add("4" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "5" Then
                            Arr3.Add("5" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "6" Then
                            Arr3.Add("6" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "7" Then
                            Arr3.Add("7" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "8" Then
                            Arr3.Add("8" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "9" Then
                            Arr3.Add("9" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If

                        For ic = 0 To Arr3.Count - 1
                            ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(0).Text = CInt(Arr3(ic)) & "  " & ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text
                        Next
                    Else
                        ' A plain two-digit number adds บน to its own row only.
                        If IsNumeric(pos) Then
                            ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(pos)).SubItems.Item(0).Text = pos & "  " & ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text
                        End If
                    End If
                End If
                '===================================================================================================================
                If reverseNum <> "" Then
                    ' The โต๊ด amount goes to the reversed row. For example, "12" with บน 100 and
                    ' โต๊ด 50 adds 100 to row 12 and 50 to row 21.
                    If IsNumeric(reverseNum) Then
                        ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text, Decimal) + y1
                        ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(0).Text = reverseNum & "  " & ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text
                    End If
                End If

            Next
        End With


        ' Second pass: it sums all totals for the footer, chooses each number's threshold, colours
        ' the row, and rewrites the item text with zero padding.
        sumrow = 0
        For i = 0 To ListViewEx1.Items.Count - 1
            sumrow += CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)

            ' The threshold starts at keep. It is replaced by เก็บ from the first DataKEEP2 row
            ' whose ชื่อลูกค้า equals this row's number text in subitem 3. Exit For makes later
            ' matching rows have no effect.
            Dim keepp As Decimal = keep
            For k As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(i).SubItems.Item(3).Text = data_local.DataKEEP2.Rows(k).Item("ชื่อลูกค้า") Then
                    keepp = CType(data_local.DataKEEP2.Rows(k).Item("เก็บ"), Decimal)
                    Exit For
                End If
            Next
            ' A total equal to the threshold is highlighted too. For example, with keepp 500, a
            ' total of 500 turns Fuchsia.
            If CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal) >= keepp Then
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            End If
            ' The zero padding depends on the length of the total's text. Row 07 with total 150
            ' (length 3) becomes "07  000150". Lengths 6, 7 and 8 get two spaces, one space or
            ' none in place of zeros. Decimal text counts its point and decimals in the length.
            If ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  00000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  0000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  00" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  0" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + "  " & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + " " & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + "" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            End If
        Next
        ' Tper is per percent of the total, rounded to a whole number by Convert.ToInt32. Tnet
        ' reads Tper back, so it subtracts the rounded value. For example, a total of 1234 with
        ' per 15 gives 185.1, so Tper is "185.00" and Tnet is "1049.00".
        Ttotal.Text = Format(sumrow, "##0.00")
        Tper.Text = Format(System.Convert.ToInt32(((sumrow * per) / 100)), "##0.00")
        Tnet.Text = Format((sumrow - CType(Tper.Text, Decimal)), "##0.00")
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Uses the same row classification and additions as ยอดรวม, but with the single keep value for
    ''' every number and no keep2 overrides. Each total is then reduced to the amount above keep,
    ''' and the footers are computed from those reduced amounts.
    ''' </summary>
    Sub ยอดส่งออก()
        PanelEx1.Text = "กรุณารอสักครู่ กำลังประมวลผล"
        PanelEx1.Visible = True
        ' The title shows the keep value in the "##,###" format.
        Label1.Text = "**ยอดรวมแต่ละตัวของเลข 2 ตัวบน (ยอดแสดงถูกแตกเกิน" & Format(keep, "##,###") & " ส่งออกไปแล้ว)**"
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        Dim i As Integer, ic As Integer
        Dim pos As String
        Dim sumrow As Decimal = 0
        Dim index As Integer
        For i = 0 To 99
            index = ListViewEx1.Items.Count
            ListViewEx1.Items.Add(Format(i, "00") & "  ")
            ListViewEx1.Items(index).SubItems.Add("")
            ListViewEx1.Items(index).SubItems.Add("0")
            ListViewEx1.Items(index).SubItems.Add(Format(i, "00"))
        Next
        With LottoModule.data_local
            For i = 0 To .Tables("data_local").Rows.Count - 1
                pos = CType(.Tables("data_local").Rows(i).Item("เลข"), String)
                Dim reverseNum As String = ""
                Dim x1 As Decimal = 0, y1 As Decimal = 0
                'ตัดไม่เอาเลข 3 ตัว
                If .Tables("data_local").Rows(i).Item("บน").ToString <> "" Then x1 = CType(.Tables("data_local").Rows(i).Item("บน"), Decimal)
                If .Tables("data_local").Rows(i).Item("โต๊ด").ToString <> "" Then y1 = CType(.Tables("data_local").Rows(i).Item("โต๊ด"), Decimal)
                '=======================

                If .Tables("data_local").Rows(i).Item("เลข").ToString.Length <> 2 AndAlso .Tables("data_local").Rows(i).Item("เลข").ToString <> "เหมาบน" Then
                    '....................................................
                    'ตัดไม่เอาเลข 3 ตัว

                ElseIf .Tables("data_local").Rows(i).Item("แทง").ToString <> "เหมา" Then
                ' A "รูด" row adds บน to its own number only and never builds a reversed number,
                ' as in ยอดรวม.
                ElseIf .Tables("data_local").Rows(i).Item("ประเภท").ToString = "รูด" Then
                    If IsNumeric(pos) Then
                        ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text, Decimal) + x1
                        ListViewEx1.Items(CInt(pos)).SubItems.Item(0).Text = pos & "  " & ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text
                    End If

                Else
                    If (.Tables("data_local").Rows(i).Item("โต๊ด").ToString <> "" And .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = -1 And .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("*") = -1) Then
                        reverseNum = CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String) & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String)
                    End If
                    If .Tables("data_local").Rows(i).Item("เลข").ToString = "เหมาบน" Then

                        Dim Arr As New ArrayList
                        Arr.Add("00")
                        Arr.Add("1")
                        Arr.Add("2")
                        Arr.Add("3")
                        Arr.Add("4")
                        Arr.Add("5")
                        Arr.Add("6")
                        Arr.Add("7")
                        Arr.Add("8")
                        Arr.Add("9")
                        For ic = 0 To Arr.Count - 1
                            ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(0).Text = CInt(Arr(ic)) & "  " & ListViewEx1.Items(CInt(Arr(ic))).SubItems.Item(2).Text
                        Next

                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = 0 Then
                        Dim Arr1 As New ArrayList
                        Arr1.Add("0" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("1" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("2" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("3" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("4" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("5" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("6" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("7" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("8" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        Arr1.Add("9" & CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(1), String))
                        For ic = 0 To Arr1.Count - 1
                            ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(0).Text = CInt(Arr1(ic)) & "  " & ListViewEx1.Items(CInt(Arr1(ic))).SubItems.Item(2).Text
                        Next

                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("-") = 1 Then
                        Dim Arr2 As New ArrayList
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "0")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "1")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "2")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "3")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "4")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "5")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "6")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "7")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "8")
                        Arr2.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "9")
                        For ic = 0 To Arr2.Count - 1
                            ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(0).Text = CInt(Arr2(ic)) & "  " & ListViewEx1.Items(CInt(Arr2(ic))).SubItems.Item(2).Text
                        Next

                    ElseIf .Tables("data_local").Rows(i).Item("เลข").ToString.IndexOf("*") <> -1 Then
                        Dim Arr3 As New ArrayList
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "0")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "1")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "2")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "3")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "4")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "5")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "6")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "7")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "8")
                        Arr3.Add(CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) & "9")
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "0" Then
                            Arr3.Add("0" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "1" Then
                            Arr3.Add("1" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "2" Then
                            Arr3.Add("2" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "3" Then
                            Arr3.Add("3" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "4" Then
                            Arr3.Add("4" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "5" Then
                            Arr3.Add("5" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "6" Then
                            Arr3.Add("6" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "7" Then
                            Arr3.Add("7" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "8" Then
                            Arr3.Add("8" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If
                        If CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String) <> "9" Then
                            Arr3.Add("9" + CType(.Tables("data_local").Rows(i).Item("เลข").ToString.Chars(0), String))
                        End If

                        For ic = 0 To Arr3.Count - 1
                            ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(0).Text = CInt(Arr3(ic)) & "  " & ListViewEx1.Items(CInt(Arr3(ic))).SubItems.Item(2).Text
                        Next
                    Else
                        If IsNumeric(pos) Then
                            ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text, Decimal) + x1
                            ListViewEx1.Items(CInt(pos)).SubItems.Item(0).Text = pos & "  " & ListViewEx1.Items(CInt(pos)).SubItems.Item(2).Text
                        End If
                    End If
                End If
                '===================================================================================================================
                If reverseNum <> "" Then
                    If IsNumeric(reverseNum) Then
                        ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text = CType(ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text, Decimal) + y1
                        ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(0).Text = reverseNum & "  " & ListViewEx1.Items(CInt(reverseNum)).SubItems.Item(2).Text
                    End If
                End If

            Next
        End With


        ' Reduction pass: each total is lowered by keep before it is padded and summed.
        sumrow = 0
        For i = 0 To ListViewEx1.Items.Count - 1
            ' Only totals strictly above keep stay in the table. With keep 500, a total of 800
            ' becomes 300 in Fuchsia, while 500 or less becomes 0 in LimeGreen.
            If CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal) > keep Then
                ListViewEx1.Items(i).SubItems.Item(2).Text = CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ' Under Option Strict Off, the integer 0 is converted to the text "0". That has
                ' length 1, so the padding below gives "NN  000000".
                ListViewEx1.Items(i).SubItems.Item(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If
            If ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  00000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  0000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  000" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  00" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text & "  0" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + "  " & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + " " & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            ElseIf ListViewEx1.Items(i).SubItems.Item(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems.Item(0).Text = ListViewEx1.Items(i).SubItems.Item(3).Text + "" & CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            End If
            ' The sum is taken after the reduction. So Ttotal, Tper and Tnet describe only the
            ' amounts above keep, not the full totals.
            sumrow += CType(ListViewEx1.Items(i).SubItems.Item(2).Text, Decimal)
            
        Next
        ' The formula is the same as in ยอดรวม: Tper is the rounded per percent of the reduced
        ' sum, and Tnet is the sum minus that rounded value.
        Ttotal.Text = Format(sumrow, "##0.00")
        Tper.Text = Format(System.Convert.ToInt32(((sumrow * per) / 100)), "##0.00")
        Tnet.Text = Format((sumrow - CType(Tper.Text, Decimal)), "##0.00")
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
    ''' Sorts by subitem 3, the two-digit number, in ascending order. After any sort, the item index
    ''' no longer matches the number, but only the rebuilt list of a new computation relies on that.
    ''' </summary>
    Sub F1()
        Dim Col As Integer = 3
        Dim clickedCol As System.Windows.Forms.ColumnHeader = ListViewEx1.Columns(Col)
        Dim sortOrder As System.Windows.Forms.SortOrder = Windows.Forms.SortOrder.Ascending
        ' ตั้งค่าให้ ListView เรียงลำดับ ด้วย Class ListViewComparer ที่เราสร้างขึ้น
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Col, sortOrder)
        ' สั่งให้ ListView ทำงาน
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts by subitem 2, the total, in descending order. How values are compared is up to
    ''' ListViewComparer.
    ''' </summary>
    Sub F2()
        Dim Col As Integer = 2
        Dim clickedCol As System.Windows.Forms.ColumnHeader = ListViewEx1.Columns(Col)
        Dim sortOrder As System.Windows.Forms.SortOrder = Windows.Forms.SortOrder.Descending
        ' ตั้งค่าให้ ListView เรียงลำดับ ด้วย Class ListViewComparer ที่เราสร้างขึ้น
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Col, sortOrder)
        ' สั่งให้ ListView ทำงาน
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Prints the list as it is currently sorted. In MODE "พิมพ์" the title is replaced by a fixed
    ''' text. Otherwise Label1's current text is used, including any GETCOM replacement already
    ''' made.
    ''' </summary>
    Sub F3()
        Dim Title As String = Label1.Text
        If MODE = "พิมพ์" Then
            Title = "**ยอดรวมแต่ละตัวของเลข 2 ตัวบน (ส่งออก)**"
        End If


        ' Start, PrintSum and End are called in that order, around a single PrintSum call with the
        ' three footer texts.
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(CType(MODE, String), Title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub
    Sub cc()
        Me.Close()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    ''' <summary>
    ''' Runs once after Load: it picks the computation by MODE, optionally prints and closes, then
    ''' finishes the title and the window size.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled before the long computation, so no second tick can start it again.
        Timer1.Enabled = False

        If MODE = "พิมพ์" Then
            ยอดส่งออก()
        ElseIf MODE = "พิมพ์2SET" Then
            ยอดรวม("**ยอดรวมแต่ละตัวของเลข 2 ตัวบน**")
            ' In "พิมพ์2SET" the list is left in number order when เรียงเลขล่าสุด is True.
            ' Otherwise it is re-sorted by total, largest first, as with F2.
            If เรียงเลขล่าสุด = False Then
                F2()
            End If
        ElseIf MODE = "พิมพ์สายตรง" Then
            ยอดรวม("* ยอดแสดง " & SELECT_CUST & " *")
        End If
        'ุถ้ามาจาก สามารถพิมพ์ได้เลย
        If PrintOnly = True Then
            ' Print-only path: the title is rebuilt from MODE, and the placeholder is replaced
            ' before printing, because Label1 has not been updated yet at this point.
            Dim PP As String = Label1.Text
            If MODE = "พิมพ์" Then
                PP = "**ยอดรวมแต่ละตัวของเลข 2 ตัวบน (ส่งออก)**"
            ElseIf MODE = "พิมพ์2SET" Then
                PP = "**ยอดรวมแต่ละตัวของเลข 2 ตัวบน**"
            ElseIf MODE = "พิมพ์สายตรง" Then
                PP = "* ยอดแสดง " & SELECT_CUST & " *"
            End If
            If GETCOM <> "" Then
                PP = PP.Replace("(ชื่อลูกค้า)", GETCOM)
            End If
            ' Only PrintSum is called here, without the PrintSumStart and PrintSumEnd calls that
            ' F3 makes around it.
            PrintReport.PrintSum(CType(MODE, String), PP, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If
        ' Puts the GETCOM text in place of the "(ชื่อลูกค้า)" placeholder in the shown title. A
        ' title without the placeholder is left unchanged.
        If GETCOM <> "" Then
            Label1.Text = Label1.Text.Replace("(ชื่อลูกค้า)", GETCOM)
        End If
        ' Screens 768 pixels high or less get a maximized window. Larger screens keep the designed
        ' size.
        If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If ' if 1024x768 

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub

    ''' <summary>
    ''' Opens Frm100X100 as a modal dialog, passing the current title, the keep value, and one
    ''' {number, total} pair for each row.
    ''' </summary>
    Public Sub F4()
        Frm100X100.Text = Label1.Text
        Frm100X100.Label_SET.Text = CType(keep, String)
        Dim el() As Object 'จะได้ e(x,y)
        ' numberArr is cleared first, so pairs from an earlier call do not mix with this one.
        Frm100X100.numberArr.Clear()

        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Each pair holds the number text from subitem 3 and the total text from subitem 2.
            ' Pairs are added in the list's current order, which may be a sorted order.
            el = New Object() {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm100X100.numberArr.Add(el)
        Next

        ' ShowDialog blocks this form until Frm100X100 is closed.
        Frm100X100.ShowDialog()
    End Sub
End Class
