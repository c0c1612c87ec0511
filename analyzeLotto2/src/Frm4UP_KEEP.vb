''' <summary>
''' Builds a table of 10,000 four-digit numbers, each paired with a running amount, and lets the
''' user sort it, print it or close the form. On load it reads the KEEP setting and starts a
''' one-shot timer. The timer tick runs ยอดรวม, then sorts by amount. ยอดรวม adds each numeric
''' four-character หมวด from the shared data_local DataNumberLaos table, scaled by GET_จำนวนชุดลาว.
''' It then subtracts every KEEP value in bookLottHistory and totals what remains into Tnet.
''' F1/F2/F3/Esc and the four buttons route to the same sort, print and close routines.
''' </summary>
Public Class Frm4UP_KEEP
    Dim pay As Decimal = 0.0
    Dim per As Decimal = 0.0
    Dim keep As Decimal = 0.0
    ''' <summary>
    ''' Returning True marks the key as handled so the form's controls never see it; any other key
    ''' falls through to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F1 Then
            เรียงเลข()
            Return True
        ElseIf keyData = Keys.F2 Then
            เรียงเงิน()
            Return True
        ElseIf keyData = Keys.F3 Then
            พิมพ์()
            Return True
        ElseIf keyData = Keys.Escape Then
            cc()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    ''' <summary>
    ''' Empties the 10,000-row list before the form goes away.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds_data As DataSet
        ds_data = connect("select * from SETTING")
        ' Takes KEEP from the first SETTING row only, so an empty SETTING table throws here.
        keep = ds_data.Tables(0).Rows(0)("KEEP")
        ' The heavy calculation is deferred to the timer's first tick instead of running inside
        ' Load.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Replaces the contents of data_local.DataKEEP2 with a fresh copy of every KEEP2 row, keeping
    ''' only number, first and last.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()

        Dim ds_data As DataSet
        ds_data = connect("select * from KEEP2")

        Dim i As Integer
        For i = 0 To ds_data.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds_data.Tables(0).Rows(i)("kp2_number"), ds_data.Tables(0).Rows(i)("kp2_first"), ds_data.Tables(0).Rows(i)("kp2_last"))

        Next
    End Sub
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "คำนาณ.กรุณารอสักครู่."
        PanelEx1.Visible = True

        Label1.Text = title

        Me.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        PanelEx1.Text = "คำนาณ..กรุณารอสักครู่.."


        ' Item index i holds number i, so the later Items(CInt(num)) lookups find the right row
        ' only while the list is in this build order. Format "00" pads to at least two digits: 5
        ' becomes "05", 1234 stays "1234".
        Dim pl As New List(Of ListViewItem)
        For i As Integer = 0 To 9999
            Dim ll As New ListViewItem(Format(i, "00") & "=")
            ' Column layout: 0 is the visible "number=amount" label, 1 is blank, 2 is the numeric
            ' amount, 3 is the number used as the sort key.
            ll.SubItems.Add("")
            ll.SubItems.Add("0")
            ll.SubItems.Add(Format(i, "00"))
            pl.Add(ll)
        Next
        ListViewEx1.SuspendLayout()
        ListViewEx1.Items.AddRange(pl.ToArray())
        ListViewEx1.ResumeLayout()
        ListViewEx1.EndUpdate()

        Dim ds_data As DataSet = data_local
        PanelEx1.Text = "คำนาณ...กรุณารอสักครู่..."
        Application.DoEvents()
        Dim no2_laos As Object = ds_data.Tables("DataNumberLaos").Rows.Count
        For i As Integer = 0 To ds_data.Tables("DataNumberLaos").Rows.Count - 1
            Dim num As String = ds_data.Tables("DataNumberLaos").Rows(i)("หมวด").ToString
            Dim PP As String = ""

            Dim เงินวงเดิม As Decimal = 0
            Dim เงินลาว As Decimal = 0

            ' A blank cell leaves the amount at 0 rather than failing the conversion.
            If ds_data.Tables("DataNumberLaos").Rows(i)("เงินวงเดิม").ToString <> "" Then เงินวงเดิม = ds_data.Tables("DataNumberLaos").Rows(i)("เงินวงเดิม")


            If ds_data.Tables("DataNumberLaos").Rows(i)("เงินลาว").ToString <> "" Then เงินลาว = ds_data.Tables("DataNumberLaos").Rows(i)("เงินลาว")

            ' Only หมวด values exactly four characters long and numeric are added; anything else
            ' is skipped.
            If ds_data.Tables("DataNumberLaos").Rows(i)("หมวด").ToString.Length <> 4 Then
            Else

                If IsNumeric(num) = True Then

                    ' The amount is scaled by the set count, e.g. เงินวงเดิม 10 with a count of 3
                    ' adds 30 to that number's total.
                    Dim จำนวนชุด As Decimal = GET_จำนวนชุดลาว(ds_data.Tables("DataNumberLaos").Rows(i)("หมวดเลข").ToString)

                    เงินวงเดิม = เงินวงเดิม * จำนวนชุด

                    ListViewEx1.Items.Item(CInt(num)).SubItems(2).Text = CStr(CDec(ListViewEx1.Items.Item(CInt(num)).SubItems(2).Text) + เงินวงเดิม)
                    ListViewEx1.Items.Item(CInt(num)).SubItems(0).Text = num & "=" & ListViewEx1.Items.Item(CInt(num)).SubItems(2).Text
                End If
            End If


        Next
        ' Every bookLottHistory row subtracts its KEEP from the total of its หมวด; a หมวด outside
        ' 0–9999 or not numeric throws at CInt.
        Dim ds_data_lo As DataSet = connect("select * from bookLottHistory")
        no2_laos = ds_data_lo.Tables(0).Rows.Count
        PanelEx1.Text = "คำนาณ.... " & "กรุณารอสักครู่...."
        Application.DoEvents()
        For i As Integer = 0 To ds_data_lo.Tables(0).Rows.Count - 1
            Dim xx As Object = ds_data_lo.Tables(0).Rows(i)("หมวด")

            Dim y As Decimal = ds_data_lo.Tables(0).Rows(i)("KEEP")


            ListViewEx1.Items.Item(CInt(xx)).SubItems(2).Text = CStr(CDec(ListViewEx1.Items.Item(CInt(xx)).SubItems(2).Text) - y)
            ListViewEx1.Items.Item(CInt(xx)).SubItems(0).Text = xx & "=" & ListViewEx1.Items.Item(CInt(xx)).SubItems(2).Text

        Next
        Application.DoEvents()
        Dim sum As Decimal = 0
        PanelEx1.Text = "ค้นหาเลขเหลือ...." & "กรุณารอสักครู่...."
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' Spaces and slashes are stripped before CDec so the running sum and the zero check
            ' can parse the text.
            ListViewEx1.Items.Item(i).SubItems(2).Text = ListViewEx1.Items.Item(i).SubItems(2).Text.Replace(" ", "").Replace("/", "")
            sum = sum + CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)
            ' Numbers left at exactly zero are greyed out.
            If CDec(ListViewEx1.Items.Item(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items.Item(i).ForeColor = Color.DarkGray
            End If
            ' The label is rebuilt from column 3 with padding by amount length: length 1 gives
            ' "05=  5" and length 2 gives "05= 30". Lengths 3 to 8 get no space, and longer
            ' amounts keep the label set earlier.
            If ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=  " & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 2 Then

                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "= " & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 3 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 4 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 5 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 6 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 7 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            ElseIf ListViewEx1.Items.Item(i).SubItems(2).Text.Length = 8 Then


                ListViewEx1.Items.Item(i).SubItems(0).Text = ListViewEx1.Items.Item(i).SubItems(3).Text & "=" & CDec(ListViewEx1.Items.Item(i).SubItems(2).Text)

            Else

            End If
        Next
        ' Format gives grouped thousands and two decimals, e.g. 12345.5 becomes "12,345.50".
        Tnet.Text = Format(sum, "#,###,##0.00").Replace(" ", "").Replace("/", "")
        PanelEx1.Visible = False

        ListViewEx1.EndUpdate()

    End Sub

    Public Sub เรียงเลข()

        Dim column As Integer = 3
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        ' Perform the sort with these new sort options.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, Windows.Forms.SortOrder.Ascending)
        ListViewEx1.Sort()


    End Sub
    Public Sub เรียงเงิน()

        Dim column As Integer = 2
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        ' Perform the sort with these new sort options.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, Windows.Forms.SortOrder.Descending)
        ListViewEx1.Sort()
    End Sub
    Public Sub พิมพ์()
        Dim title As String = Label1.Text
        ' The three print calls must run in this order. The current title, the list and Tnet's
        ' total (passed twice, with 0 between) go to PrintSumLaos.
        PrintSumStart()
        PrintSumLaos("ยอดแยกแต่ละตัวบน", title, ListViewEx1, Tnet.Text, 0, Tnet.Text)

        PrintSumEnd(False)

    End Sub
    Public Sub cc()

        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the tick fire only once per load.
        Timer1.Enabled = False

        ยอดรวม(Label1.Text)
        เรียงเงิน()

        ' The window is maximized only on primary screens 768 pixels tall or less.
        If Screen.PrimaryScreen.Bounds.Height > 768 Then
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เรียงเลข()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        เรียงเงิน()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        พิมพ์()
    End Sub
End Class
