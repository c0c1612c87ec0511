' Shows the 100 two-digit tod numbers (00 to 99) with the amount staked on each, either as raw
' totals or as the part above a retained limit that is sent out, and lets the user sort, print or
' open a grid view of them. Load reads the percent and the default retained limit from the
' customer row, then starts Timer1, whose single tick builds the list according to MODE. Each
' build fills ListViewEx1 from data_local's LottoRow table, and later actions read that list
' rather than the data. Column 3 of each item holds the number label, column 2 the amount, and
' column 0 a padded display text.
Imports System.Globalization.CultureInfo


Public Class Frm2tod
    ''' <summary>
    ''' Chooses the build that Timer1_Tick runs: "ยอดส่งออก", "ยอดรวม" or "ยอดยกมา"; any other value
    ''' leaves the list empty. It is also passed to PrintReport.PrintSum as the report mode.
    ''' </summary>
    Public MODE = "ยอดส่งออก"
    ''' <summary>
    ''' When not empty, replaces each "???" in the title label and in the printed title.
    ''' </summary>
    Public GETCOM As String = ""
    ''' <summary>
    ''' When True, Timer1_Tick prints the built list and closes the form without waiting for user
    ''' input.
    ''' </summary>
    Public PrintOnly As Boolean = False

    ''' <summary>
    ''' Each handled key is reported as handled after its action runs; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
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
            F5()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Empties the list before closing.
        ListViewEx1.Items.Clear()
    End Sub
    Dim pay As Decimal = 0
    ''' <summary>
    ''' Percentage applied to the total to give the Tper figure in both builds.
    ''' </summary>
    Dim per As Decimal = 0
    ''' <summary>
    ''' Default retained limit per number. ยอดส่งออก subtracts it, and ยอดรวม uses it as the
    ''' highlight threshold unless keep2 has a row for that number.
    ''' </summary>
    Dim keep As Decimal = 0

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LottoModule.Return3ตรง.Clear()
        LottoModule.ReturnNUMBER.Clear()

        Dim ds As DataSet
        ' Takes its settings from the first row of this customer; Rows(0) throws if the query
        ' returns no row.
        ds = LottoModule.connect("SELECT * FROM customer WHERE CUSTOMER='" & "ค่าดำเนิน" & "'")
        pay = ds.Tables(0).Rows(0).Item("Pay")
        per = ds.Tables(0).Rows(0).Item("Percent")
        keep = ds.Tables(0).Rows(0).Item("Discount")
        ' Defers building the list to the timer tick, so it runs after the form has loaded.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Lists the full amount per number, without subtracting anything. Both the "ยอดรวม" and
    ''' "ยอดยกมา" modes use it; they differ only in the title.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวโต๊ด")
        ' Refreshes the per-number limits in DataKEEP2, which the highlight loop below reads.
        load_load_keep2()
        PanelEx1.Text = "กรุณารอสักครู่ "
        PanelEx1.Visible = True
        Label1.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        System.Windows.Forms.Application.DoEvents()

        Dim i As Integer = 0
        Dim index As Integer
        Dim s As String
        Dim w As String
        Dim m As Decimal
        Dim m1 As Decimal
        ' Creates items in order 00 to 99, so an item's index equals its number and CInt of a
        ' two-digit key finds its item directly.
        For i = 0 To 99
            With ListViewEx1
                index = .Items.Count
                .Items.Add(Format(i, "0#") & "-")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0.00")
                .Items(index).SubItems.Add(Format(i, "0#"))
            End With
        Next

        With data_local
            For index = 0 To .Tables(LottoModule.LottoRow).Rows.Count - 1
                s = .Tables(LottoModule.LottoRow).Rows(index).Item("LOTTO")
                w = ""
                m = 0
                m1 = 0
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3UP").ToString = "" Then
                Else
                    m = .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3UP")
                End If
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3TOD").ToString = "" Then
                Else
                    m1 = .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3TOD")
                End If
                ' Only two-character numeric LOTTO values whose NUMBER is "โต๊ด" are counted.
                ' Their LOT3UP amount is added to the item at the index given by the key that
                ' SortString returns.
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOTTO").ToString.Length <> 2 Then
                ElseIf .Tables(LottoModule.LottoRow).Rows(index).Item("NUMBER").ToString <> "โต๊ด" Then
                ElseIf IsNumeric(s) Then
                    s = SortString(s)
                    ListViewEx1.Items(CInt(s)).SubItems(2).Text = Decimal.Add(ListViewEx1.Items(CInt(s)).SubItems(2).Text, m)
                    ListViewEx1.Items(CInt(s)).SubItems(0).Text = s & "-" & ListViewEx1.Items(CInt(s)).SubItems(2).Text
                End If
            Next
        End With

        Dim totalsend As Decimal = 0
        For index = 0 To ListViewEx1.Items.Count - 1
            totalsend += CDec(ListViewEx1.Items(index).SubItems(2).Text)
            Dim keepX As Decimal = keep
            Dim i_ As Integer
            ' The first keep2 row whose LOT equals this number's label overrides the default
            ' limit. An amount equal to the limit is already highlighted.
            For i_ = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(index).SubItems(3).Text = data_local.DataKEEP2.Rows(i_).Item("LOT") Then
                    keepX = data_local.DataKEEP2.Rows(i_).Item("KEEP")
                    Exit For
                End If
            Next

            If (CDec(ListViewEx1.Items(index).SubItems(2).Text) >= keepX) Then ListViewEx1.Items(index).ForeColor = Color.Fuchsia

            ' Inserts a separator or zeros between the label and the amount according to the text
            ' length of the amount. For example, a 4-character amount such as 0.00 gets "00".
            ' Amount texts longer than 8 characters keep the column 0 text set during
            ' accumulation.
            If ListViewEx1.Items(index).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "--" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "-" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "0" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "00" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "0000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "00000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "000000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            End If
        Next

        Ttotal.Text = Format(totalsend, "0.00")
        ' Convert.ToInt32 rounds the commission to a whole number, with halves going to the even
        ' number. For example, a total of 1250 at 15 percent gives 187.5, which becomes 188, so
        ' Tnet shows 1062.00.
        Tper.Text = Format(Convert.ToInt32((totalsend * per) / 100), "0.00")
        Tnet.Text = Format(totalsend - CDec(Tper.Text), "0.00")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Lists, for each number, only the part of its amount above the default limit keep; keep2
    ''' limits play no part here.
    ''' </summary>
    Public Sub ยอดส่งออก()
        PanelEx1.Text = "กรุณารอสักครู่ "
        PanelEx1.Visible = True
        Label1.Text = "เก็บไว้ เกิน " & Format(keep, "#,##0.00") & " บาท"

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        System.Windows.Forms.Application.DoEvents()

        ListViewEx1.Items.Clear()
        Dim i As Integer = 0
        Dim index As Integer
        Dim s As String
        Dim w As String
        Dim m As Decimal
        Dim m1 As Decimal
        For i = 0 To 99
            With ListViewEx1
                index = .Items.Count
                .Items.Add(Format(i, "0#") & "-")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0.00")
                .Items(index).SubItems.Add(Format(i, "0#"))
            End With
        Next

        With data_local
            For index = 0 To .Tables(LottoModule.LottoRow).Rows.Count - 1
                s = .Tables(LottoModule.LottoRow).Rows(index).Item("LOTTO")
                w = ""
                m = 0
                m1 = 0
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3UP").ToString = "" Then
                Else
                    m = .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3UP")
                End If
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3TOD").ToString = "" Then
                Else
                    m1 = .Tables(LottoModule.LottoRow).Rows(index).Item("LOT3TOD")
                End If
                If .Tables(LottoModule.LottoRow).Rows(index).Item("LOTTO").ToString.Length <> 2 Then
                ElseIf .Tables(LottoModule.LottoRow).Rows(index).Item("NUMBER").ToString <> "โต๊ด" Then
                ElseIf IsNumeric(s) Then
                    s = SortString(s)
                    ListViewEx1.Items(CInt(s)).SubItems(2).Text = Decimal.Add(ListViewEx1.Items(CInt(s)).SubItems(2).Text, m)
                    ListViewEx1.Items(CInt(s)).SubItems(0).Text = s & "-" & ListViewEx1.Items(CInt(s)).SubItems(2).Text
                End If
            Next
        End With

        Dim totalsend As Decimal = 0
        For index = 0 To ListViewEx1.Items.Count - 1
            ' Example with keep 500: an amount of 1200 becomes 700 and turns Fuchsia, while 300,
            ' or exactly 500, becomes 0 and turns LimeGreen.
            If CDec(ListViewEx1.Items(index).SubItems(2).Text) > keep Then
                ListViewEx1.Items(index).SubItems(2).Text = Decimal.Subtract(ListViewEx1.Items(index).SubItems(2).Text, keep)
                ListViewEx1.Items(index).ForeColor = Color.Fuchsia
            Else
                ' The text becomes "0", one character long, so the padding below uses "--".
                ListViewEx1.Items(index).SubItems(2).Text = 0
                ListViewEx1.Items(index).ForeColor = Color.LimeGreen
            End If

            If ListViewEx1.Items(index).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "--" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "-" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "0" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "00" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "0000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "00000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            ElseIf ListViewEx1.Items(index).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(index).SubItems(0).Text = ListViewEx1.Items(index).SubItems(3).Text & "000000" & CDec(ListViewEx1.Items(index).SubItems(2).Text)
            End If
            ' The total is taken after the reduction, so it covers only the amounts sent out.
            totalsend += CDec(ListViewEx1.Items(index).SubItems(2).Text)
        Next

        Ttotal.Text = Format(totalsend, "0.00")
        Tper.Text = Format(Convert.ToInt32((totalsend * per) / 100), "0.00")
        Tnet.Text = Format(totalsend - CDec(Tper.Text), "0.00")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub
    Public Sub F1()
        ' Sorts by the number label in column 3, so it puts 00 to 99 back in order after F2.
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(3, SortOrder.Ascending)
        Me.ListViewEx1.Sort()
    End Sub
    Public Sub F2()
        ' Sorts by amount in column 2, with the largest first.
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(2, SortOrder.Descending)
        Me.ListViewEx1.Sort()
    End Sub
    Public Sub F3()
        Dim TITLE As String = Label1.Text
        ' In this mode the printed title is a fixed text, not the label, which shows the limit.
        If MODE = "ยอดส่งออก" Then TITLE = "เก็บไว้ บาท"
        ' Wraps the single summary in a start call and an end call. The timer's print-only path
        ' calls PrintSum on its own.
        PrintReport.PrintSumStart()
        PrintReport.PrintSum(MODE, TITLE, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub

    Public Sub F5()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F5()
    End Sub

    Public Sub load_load_keep2()
        ' Clears the table first, so rows from an earlier load do not stay and match before the
        ' current ones.
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = LottoModule.connect("SELECT * FROM keep2 ")

        Dim index As Integer
        For index = 0 To ds.Tables(0).Rows.Count - 1
            ' Copies each row's LASTCOM, LOT and KEEP values into the local typed table.
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(index).Item("LASTCOM"), ds.Tables(0).Rows(index).Item("LOT"), ds.Tables(0).Rows(index).Item("KEEP"))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turns the timer off first, so the build runs only once per load.
        Timer1.Enabled = False
        If MODE = "ยอดส่งออก" Then
            ยอดส่งออก()
        ElseIf MODE = "ยอดรวม" Then
            ยอดรวม()
            ' Sorts by amount unless LottoModule.เรียงเลขล่าสุด is set, in which case the items
            ' stay in number order.
            If LottoModule.เรียงเลขล่าสุด = False Then
                F2()
            End If
        ElseIf MODE = "ยอดยกมา" Then
            ยอดรวม("ยอดยกมาลูกค้า " & LottoModule.SELECT_CUST & " ทั้งสิ้น")
        End If
        ' Rebuilds the title from MODE rather than taking the label, because the "???"
        ' substitution on the label happens further down.
        If PrintOnly = True Then
            Dim TITLE As String = Label1.Text
            If MODE = "ยอดส่งออก" Then
                TITLE = "เก็บไว้ บาท"
            ElseIf MODE = "ยอดรวม" Then
                TITLE = "ยอดรวมแต่ละตัวของเลข 2 ตัวโต๊ด"
            ElseIf MODE = "ยอดยกมา" Then
                TITLE = "ยอดยกมาลูกค้า " & LottoModule.SELECT_CUST & " ทั้งสิ้น"
            End If
            If GETCOM <> "" Then TITLE = TITLE.Replace("???", GETCOM)

            PrintReport.PrintSum(MODE, TITLE, ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            ' Closes right after printing. The label and window-size steps below still run on the
            ' closing form.
            Me.Close()
        End If

        If GETCOM <> "" Then
            Label1.Text = Label1.Text.Replace("???", GETCOM)
        End If

        ' On screens 768 pixels high or less, the form is maximized so that the list fits.
        If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub
    Public Sub F4()
        ' Hands the current list to Frm100X100 as pairs of label and amount, read from columns 3
        ' and 2. The list must be built before this runs.
        Frm100X100.Text = Label1.Text
        Frm100X100.Label_SET.Text = keep
        ' Clears earlier entries so that only the current list is shown.
        Frm100X100.numberArr.Clear()
        Dim index As Integer
        For index = 0 To ListViewEx1.Items.Count - 1
            Dim regis() As Object = {ListViewEx1.Items(index).SubItems.Item(3).Text, ListViewEx1.Items(index).SubItems.Item(2).Text}
            Frm100X100.numberArr.Add(regis)
        Next
        ' Shown modally, so F4 returns only after that form closes.
        Frm100X100.ShowDialog()
    End Sub
End Class
