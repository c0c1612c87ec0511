' Builds a ten-row list, one row per digit 0–9, adds up amounts from the rows of data_local into
' each digit's row, then fills in a total, a percentage cut and a net figure. Load reads the rate
' fields from tb_game_real and starts Timer1. Timer1's single tick picks a build routine by MODE,
' may print and close, and maximizes the form on short screens. Keys and buttons share F1, F2, F3
' and F5. Each row holds its label in sub-item 0, the amount text in sub-item 2 and the digit in
' sub-item 3.
Imports DevComponents.DotNetBar
Public Class FrmRunDown
    ''' <summary>
    ''' When True, the timer tick prints the built list at once and closes the form, without waiting
    ''' for the user.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' Untyped, so it is an Object compared against strings; "sumNUM" selects ยอดส่งออก in
    ''' Timer1_Tick and a fixed title in F3.
    ''' </summary>
    Public MODE = "sumNUM"
    ''' <summary>
    ''' Only consulted when non-empty, to rewrite the printed title and Label1 after the list is
    ''' built.
    ''' </summary>
    Public GETCOM As String = ""


    ''' <summary>
    ''' F1 sorts by digit, F2 sorts by amount, F3 prints and Escape closes; these keys are reported
    ''' as handled, and other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            Call F1()
            Return True

        ElseIf keyData = Keys.F2 Then
            Call F2()
            Return True
        ElseIf keyData = Keys.F3 Then
            Call F3()
            Return True
        ElseIf keyData = Keys.F4 Then

        ElseIf keyData = Keys.Escape Then
            Call F5()
            Return True
        End If
        ' F4 matches an empty branch, so F4 and every key not listed above reach the base handling
        ' here.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The ten rows are rebuilt on every open, so clearing them on close leaves nothing behind.
        ListViewEx1.Items.Clear()
    End Sub

    Dim pay As Decimal = 0
    ''' <summary>
    ''' Percentage applied to the total to get the Tper figure in both build routines.
    ''' </summary>
    Dim per As Decimal = 0
    ''' <summary>
    ''' Default per-digit limit in ยอดรวม and the amount subtracted from each digit in ยอดส่งออก.
    ''' </summary>
    Dim keep As Decimal = 0
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Return3ตรง.Clear()
        ReturnNUMBER.Clear()

        ' Only row 0 is read, so an empty tb_game_real throws here.
        Dim ds As DataSet = connect("select * from tb_game_real")
        pay = CType(ds.Tables(0).Rows(0)("pay"), Decimal)
        per = CType(ds.Tables(0).Rows(0)("percent"), Decimal)
        keep = CType(ds.Tables(0).Rows(0)("keep"), Decimal)

        ' The list is built on the first tick, after Load returns; the tick turns the timer off so
        ' it runs once.
        Timer1.Enabled = True

    End Sub

    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลขวิ่งล่าง")
        ' DataKEEP2 is refilled before the limit lookup below so that it holds current limits.
        load_load_keep2()
        PanelEx1.Text = ""
        PanelEx1.Visible = True
        Label1.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' Lets the panel shown above paint before the long update starts.
        Application.DoEvents()

        ' Row index equals digit, which lets the loop below address a row directly with
        ' Items(CInt(s)).
        For i As Integer = 0 To 9
            With ListViewEx1
                Dim n As Integer = .Items.Count
                .Items.Add(Format(i, "") & "")
                .Items(n).SubItems.Add("")
                .Items(n).SubItems.Add("")
                .Items(n).SubItems.Add(Format(i, ""))
            End With
        Next

        Dim ds As DataSet = data_local
        ' CInt(s) indexes the ten rows directly, so a numeric s outside 0–9 throws; non-numeric
        ' rows are skipped.
        For r As Integer = 0 To ds.Tables("").Rows.Count - 1
            Dim s As String = CStr(ds.Tables("").Rows(r)(""))
            ' A blank amount leaves x at 0, so the row adds nothing.
            Dim x As Decimal = 0
            If ds.Tables("").Rows(r)("").ToString <> "" Then x = CDec(ds.Tables("").Rows(r)(""))
            If ds.Tables("").Rows(r)("").ToString.Length = 1 Then
                If ds.Tables("").Rows(r)("").ToString = "" Then
                    If IsNumeric(s) Then
                        ListViewEx1.Items(CInt(s)).SubItems(2).Text = CStr(CDec(ListViewEx1.Items(CInt(s)).SubItems(2).Text) + x)
                        ListViewEx1.Items(CInt(s)).SubItems(0).Text = s & "" & ListViewEx1.Items(CInt(s)).SubItems(2).Text
                    End If
                End If
            End If
        Next

        Dim total As Decimal = 0
        For idx As Integer = 0 To ListViewEx1.Items.Count - 1
            total = total + CDec(ListViewEx1.Items(idx).SubItems(2).Text)
            ' Starts from keep and is replaced by the first DataKEEP2 row whose key equals the
            ' digit text; e.g. keep 500 but a row for "3" with 200 highlights digit 3 once it
            ' reaches 200.
            Dim limit As Decimal = keep
            For k As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(idx).SubItems(3).Text = data_local.DataKEEP2.Rows(k)("") Then
                    limit = CDec(data_local.DataKEEP2.Rows(k)(""))
                    Exit For
                End If
            Next
            ' The test is >=, so an amount exactly at its limit is highlighted too.
            If CDec(ListViewEx1.Items(idx).SubItems(2).Text) >= limit Then ListViewEx1.Items(idx).ForeColor = Color.Fuchsia

            ' Every branch for lengths 1–8 builds the same label from digit and amount; amount
            ' text longer than eight characters keeps the label from the first pass.
            If ListViewEx1.Items(idx).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            End If
        Next

        Ttotal.Text = Format(total, "")
        ' CInt rounds half to even: total 1250 at 15 percent gives 187.5, shown as 188.
        Tper.Text = Format(CInt(total * per / 100), "")
        ' The net figure parses Tper.Text back, so the formatted percentage must read as a number;
        ' in the example, 1250 − 188 = 1062.
        Tnet.Text = Format(total - CDec(Tper.Text), "")
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Fills the rows exactly as ยอดรวม does, then turns each digit's amount into its excess over
    ''' keep and totals only those excesses.
    ''' </summary>
    Public Sub ยอดส่งออก()
        PanelEx1.Text = ""
        PanelEx1.Visible = True
        Label1.Text = "" & Format(keep, "") & ""
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        ListViewEx1.Items.Clear()

        For i As Integer = 0 To 9
            With ListViewEx1
                Dim n As Integer = .Items.Count
                .Items.Add(Format(i, "") & "")
                .Items(n).SubItems.Add("")
                .Items(n).SubItems.Add("")
                .Items(n).SubItems.Add(Format(i, ""))
            End With
        Next

        Dim ds As DataSet = data_local
        For r As Integer = 0 To ds.Tables("").Rows.Count - 1
            Dim s As String = CStr(ds.Tables("").Rows(r)(""))
            Dim x As Decimal = 0
            If ds.Tables("").Rows(r)("").ToString <> "" Then x = CDec(ds.Tables("").Rows(r)(""))
            If ds.Tables("").Rows(r)("").ToString.Length = 1 Then
                If ds.Tables("").Rows(r)("").ToString = "" Then
                    If IsNumeric(s) Then
                        ListViewEx1.Items(CInt(s)).SubItems(2).Text = CStr(CDec(ListViewEx1.Items(CInt(s)).SubItems(2).Text) + x)
                        ListViewEx1.Items(CInt(s)).SubItems(0).Text = s & "" & ListViewEx1.Items(CInt(s)).SubItems(2).Text
                    End If
                End If
            End If
        Next

        Dim total As Decimal = 0
        For idx As Integer = 0 To ListViewEx1.Items.Count - 1
            ' The test is strict, so an amount equal to keep becomes 0; with keep 1000, 1300
            ' becomes 300 and 800 becomes 0.
            If CDec(ListViewEx1.Items(idx).SubItems(2).Text) > keep Then
                ListViewEx1.Items(idx).SubItems(2).Text = CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text) - keep)
                ListViewEx1.Items(idx).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(idx).SubItems(2).Text = CStr(0)
                ListViewEx1.Items(idx).ForeColor = Color.LimeGreen
            End If

            If ListViewEx1.Items(idx).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            ElseIf ListViewEx1.Items(idx).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(idx).SubItems(0).Text = ListViewEx1.Items(idx).SubItems(3).Text & "" & CStr(CDec(ListViewEx1.Items(idx).SubItems(2).Text))
            End If
            ' Summed after the replacement, so the total counts only the excess amounts.
            total = total + CDec(ListViewEx1.Items(idx).SubItems(2).Text)
        Next

        Ttotal.Text = Format(total, "")
        Tper.Text = Format(CInt(total * per / 100), "")
        Tnet.Text = Format(total - CDec(Tper.Text), "")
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
    ''' Sort on the digit column, ascending; the sorter stays assigned to the list view.
    ''' </summary>
    Public Sub F1()
        Dim col As Integer = 3
        Dim order As SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(col, order)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Sort on the amount column, descending.
    ''' </summary>
    Public Sub F2()
        Dim col As Integer = 2
        Dim order As SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(col, order)
        ListViewEx1.Sort()
    End Sub

    Public Sub F3()
        ' The on-screen label is printed unless MODE is "sumNUM", which gets a fixed title.
        Dim title As String = Label1.Text
        If MODE = "sumNUM" Then title = ""
        ' Start, sum and end are called in this order; the PrintOnly path in Timer1_Tick calls
        ' only PrintSum.
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(CStr(MODE), title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub

    Public Sub F5()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F5()
    End Sub

    Public Sub load_load_keep2()
        ' Cleared first so repeated calls replace the limits rather than append duplicates.
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Each field goes through CStr, so a null database value throws here.
            data_local.DataKEEP2.AddDataKEEP2Row(CStr(ds.Tables(0).Rows(i)("")), CStr(ds.Tables(0).Rows(i)("")), CStr(ds.Tables(0).Rows(i)("")))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so that a slow build cannot let a second tick run the routine again.
        Timer1.Enabled = False
        Dim title As String
        Dim screenBounds As Rectangle
        If MODE = "sumNUM" Then
            ยอดส่งออก()
        ElseIf MODE = "" Then
            ยอดรวม("")
            ' Unless เรียงเลขล่าสุด is set, this mode re-sorts the list by amount, highest first,
            ' right after building.
            If Not เรียงเลขล่าสุด Then F2()
        ElseIf MODE = "" Then
            ยอดรวม("" & SELECT_CUST & "")
        End If

        ' In print-only mode the list is printed and the form closed; the code below still runs
        ' after Me.Close.
        If PrintOnly Then
            title = Label1.Text
            If MODE = "sumNUM" Then
                title = ""
            ElseIf MODE = "" Then
                title = ""
            ElseIf MODE = "" Then
                title = "" & SELECT_CUST & ""
            End If
            If GETCOM <> "" Then title = title.Replace("", GETCOM)
            PrintReport.PrintSum(CStr(MODE), title, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If

        If GETCOM <> "" Then Label1.Text = Label1.Text.Replace("", GETCOM)
        screenBounds = Screen.PrimaryScreen.Bounds
        ' Screens 768 pixels tall or less get a maximized window.
        If screenBounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

End Class
