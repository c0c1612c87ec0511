' Shows, for each digit 0 to 9, the summed single-digit bet amounts taken from the shared
' data_local "data" table, either as plain totals or as the part above a holding limit, and lets
' the user sort and print the list. Load reads pay, per and keep from code_config and starts
' Timer1. The first tick picks a report by MODE, fills ListViewEx1 and the three total boxes, and
' prints and closes at once when PrintOnly is set. Both report builders rebuild the ten rows in
' digit order before adding amounts, because they find a digit's row by its index. F1 to F3 and
' Escape map to sort, print and close through ProcessCmdKey and the buttons.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Public Class FrmRunUP
    ''' <summary>
    ''' When True, the timer tick prints the filled report and closes the form without waiting for
    ''' the user.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' Set before the form loads. The timer tick compares it with three fixed texts to choose the
    ''' report and title, and any other value leaves the list empty. It is untyped, so it holds an
    ''' Object, and F3 and the print call pass it through CStr.
    ''' </summary>
    Public MODE = "runบน"
    ''' <summary>
    ''' When not empty, it replaces the placeholder text "xxxxx" in the printed title and in Label1.
    ''' </summary>
    Public GETCOM As String = ""
    ''' <summary>
    ''' Filled from code_config on load. per is a percentage used for the Tper box, and keep is the
    ''' default per-digit limit used by both reports.
    ''' </summary>
    Dim pay, per, keep As Decimal

    ''' <summary>
    ''' F1, F2, F3 and Escape are reported as handled; other keys go on to the base handling. F4
    ''' does nothing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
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
        ElseIf keyData = Keys.Escape Then
            F5()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Only the list items are cleared here; the shared data_local tables keep their rows.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ListViewEx1.Items.Clear()

    End Sub

    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
        ' The values come from the first code_config row only.
        Dim dt As DataSet = connect("select *from code_config limit 1")
        pay = dt.Tables(0).Rows(0)("pay")
        per = dt.Tables(0).Rows(0)("per")
        keep = dt.Tables(0).Rows(0)("keep")
        ' The report is built on the first timer tick rather than here, so the work runs after
        ' loading has finished.
        Timer1.Enabled = True
    End Sub

   
    ''' <summary>
    ''' Builds the plain total per digit. Each list row holds the label in column 0, an empty column
    ''' 1, the running amount as text in column 2 and the digit in column 3; F1, F2 and the printing
    ''' read this layout. A digit is highlighted when its total reaches its limit, which is the
    ''' keep2 value for that digit if one exists and keep otherwise.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลขวิ่งบน")
        ' The keep2 table is read again on each call, so limits changed elsewhere show up on the
        ' next build.
        load_load_keep2()
        PanelEx1.Text = "รอสักครู่"
        PanelEx1.Visible = True
        Label1.Text = title
        Me.ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' Lets the waiting panel paint before the loops run.
        Application.DoEvents()
        Dim i = 0
        ' Rows are added in order, so row index i is digit i. The lookup by CInt(ids) below
        ' depends on this order and on the list having been cleared first.
        For i = 0 To 9
            With Me.ListViewEx1
                Dim total = .Items.Count
                .Items.Add(Format(i, "0") & " ตัว ")
                .Items(total).SubItems.Add("")
                .Items(total).SubItems.Add("0")
                .Items(total).SubItems.Add(Format(i, "0"))
            End With
        Next
        With data_local
            For i = 0 To .Tables("data").Rows.Count - 1
                Dim ids As String = .Tables("data").Rows(i)("iname").ToString
                Dim iname As String = ""
                Dim QTY As Decimal = 0
                Dim cuspay As Decimal = 0
                ' An empty pay counts as zero instead of being converted.
                If .Tables("data").Rows(i)("pay").ToString = "" Then
                Else
                    QTY = .Tables("data").Rows(i)("pay")
                End If
                ' Only rows with a one-character iname, a typ_ic of exactly "ปิดยอด" and a numeric
                ' iname add to a digit; all other rows are ignored. Example: iname "7" with pay
                ' 120 raises row 7 from 0 to 120, and a second such row with pay 30 brings it to
                ' 150.
                If Not .Tables("data").Rows(i)("iname").ToString.Length = 1 Then
                Else
                    If Not .Tables("data").Rows(i)("typ_ic").ToString = "ปิดยอด" Then


                    Else
                        If IsNumeric(ids) Then
                            Me.ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text = CDec(ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text) + QTY
                            Me.ListViewEx1.Items(CInt(ids)).SubItems(0).Text = ids & " ตัว " & Me.ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text
                        End If
                    End If
                End If
            Next
        End With
        Dim sum As Decimal = 0
        For i = 0 To Me.ListViewEx1.Items.Count - 1
            sum += CDec(ListViewEx1.Items(i).SubItems(2).Text)
            Dim keepnub = keep
            ' The first keep2 row whose keepNumber text equals the digit wins, and its keepValue
            ' is converted to Decimal by the assignment.
            For j = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(j)("keepNumber") Then
                    keepnub = data_local.DataKEEP2.Rows(j)("keepValue")
                    Exit For
                End If
            Next
            ' The test is greater or equal, so a total exactly at the limit is highlighted;
            ' ยอดส่งออก uses a strict greater-than instead.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) >= keepnub Then
                Me.ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            End If
            ' The word is chosen by the character count of the amount text, which includes any
            ' decimal point, so 12.5 counts as four characters. Amounts longer than eight
            ' characters keep the label set in the first loop.
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " ตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สองตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สามตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สี่ตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " ห้าตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " หกตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " เจ็ดตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " แปดตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            End If
        Next
        Ttotal.Text = Format(sum, "###,###,###,###,###,##0.00")
        ' Convert.ToInt32 rounds the percentage to a whole number, with halves going to the even
        ' neighbour: a sum of 1250 and per of 15 give 187.5, shown as 188.00.
        Tper.Text = Format(System.Convert.ToInt32((sum * per) / 100), "###,###,###,###,###,##0.00")
        ' Net is computed from the rounded text in Tper, so with the numbers above it is 1250 -
        ' 188 = 1062.00.
        Tnet.Text = Format(sum - CDec(Tper.Text), "###,###,###,###,###,##0.00")
        PanelEx1.Visible = False
        Me.ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Builds the same per-digit totals, then keeps only the part above keep for each digit. The
    ''' per-digit keep2 limits are not consulted here, and the title shows keep.
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "รอสักครู่"
        PanelEx1.Visible = True
        Label1.Text = "ยอดรับของเลขเกินมาให้โอน(บน) เลขเลขละ " & Format(keep, "###,###,###,###,###,###.00") & " บาท"
        Me.ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        ListViewEx1.Items.Clear()

        Dim i = 0
        For i = 0 To 9
            With Me.ListViewEx1
                Dim total = .Items.Count
                .Items.Add(Format(i, "0") & " ตัว ")
                .Items(total).SubItems.Add("")
                .Items(total).SubItems.Add("0")

                .Items(total).SubItems.Add(Format(i, "0"))
            End With
        Next
        With data_local
            For i = 0 To .Tables("data").Rows.Count - 1
                Dim ids As String = .Tables("data").Rows(i)("iname").ToString
                Dim iname As String = ""
                Dim QTY As Decimal = 0
                Dim cuspay As Decimal = 0
                If .Tables("data").Rows(i)("pay").ToString = "" Then
                Else
                    QTY = .Tables("data").Rows(i)("pay")
                End If
                If Not .Tables("data").Rows(i)("iname").ToString.Length = 1 Then
                Else
                    If Not .Tables("data").Rows(i)("typ_ic").ToString = "ปิดยอด" Then


                    Else
                        If IsNumeric(ids) Then
                            Me.ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text = CDec(ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text) + QTY
                            Me.ListViewEx1.Items(CInt(ids)).SubItems(0).Text = ids & " ตัว " & Me.ListViewEx1.Items(CInt(ids)).SubItems.Item(2).Text
                        End If

                    End If
                End If
            Next
        End With
        Dim sum As Decimal = 0
        For i = 0 To Me.ListViewEx1.Items.Count - 1
            ' Example with keep 500: a total of 750 becomes 250 in fuchsia, while 300, or exactly
            ' 500, becomes 0 in lime green.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                Me.ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                Me.ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " ตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สองตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สามตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " สี่ตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " ห้าตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " หกตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " เจ็ดตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                Me.ListViewEx1.Items(i).SubItems(0).Text = Me.ListViewEx1.Items(i).SubItems.Item(3).Text & " แปดตัว " & CDec(ListViewEx1.Items(i).SubItems.Item(2).Text)
            End If
            ' The sum is taken after the reduction, so the totals describe only the amounts over
            ' the limit.
            sum += CDec(ListViewEx1.Items(i).SubItems(2).Text)
        Next
        Ttotal.Text = Format(sum, "###,###,###,###,###,##0.00")
        Tper.Text = Format(System.Convert.ToInt32((sum * per) / 100), "###,###,###,###,###,##0.00")
        Tnet.Text = Format(sum - CDec(Tper.Text), "###,###,###,###,###,##0.00")
        PanelEx1.Visible = False
        Me.ListViewEx1.EndUpdate()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub
    ''' <summary>
    ''' Sorts the rows ascending by column 3, the digit, through ListViewComparer. The comparer
    ''' stays attached to the list until another sort replaces it.
    ''' </summary>
    Public Sub F1()
        Dim iColumn As Integer = 3
        Dim newColumn As ColumnHeader = Me.ListViewEx1.Columns(iColumn)
        Dim newSortOrder As SortOrder = SortOrder.Ascending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(iColumn, newSortOrder)
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts the rows descending by column 2, the amount.
    ''' </summary>
    Public Sub F2()
        Dim iColumn As Integer = 2
        Dim newColumn As ColumnHeader = Me.ListViewEx1.Columns(iColumn)
        Dim newSortOrder As SortOrder = SortOrder.Descending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(iColumn, newSortOrder)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Prints the list as it is currently sorted, together with the three total texts. In "runบน"
    ''' mode the title is fixed; otherwise Label1 is used, which already has GETCOM substituted by
    ''' the timer tick.
    ''' </summary>
    Public Sub F3()
        Dim title As String = Label1.Text
        If MODE = "runบน" Then
            title = "ยอดส่งออก"
        End If

        PrintReport.PrintSumStart()
        PrintReport.PrintSum(CStr(MODE), title, Me.ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
        PrintReport.PrintSumEnd(False)
    End Sub

    Public Sub F5()
        Me.Close()
    End Sub
   
    ''' <summary>
    ''' Button4 and the Escape key both close the form through F5.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F5()
    End Sub

    ''' <summary>
    ''' Replaces the contents of the shared DataKEEP2 table with every keep2 row, storing id,
    ''' keepNumber and keepValue as strings.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        With connect("select *from keep2")
            For i = 0 To .Tables(0).Rows.Count - 1
                data_local.DataKEEP2.AddDataKEEP2Row(CStr(.Tables(0).Rows(i)("id")), CStr(.Tables(0).Rows(i)("keepNumber")), CStr(.Tables(0).Rows(i)("keepValue")))
            Next
        End With

    End Sub

    ''' <summary>
    ''' Runs once: disabling the timer first keeps later ticks from rebuilding the report.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If MODE = "runบน" Then
            ยอดส่งออก()

        ElseIf MODE = "ยอดแทงตัวเลข" Then
            ยอดรวม("ยอดรวมแต่ละตัวของเลขวิ่งบน")
            ' When this flag is false, the totals are shown with the largest amount first.
            If Not เรียงเลขล่าสุด Then
                F2()
            End If

        ElseIf MODE = "runตามเจ้ามือ" Then
            ยอดรวม("ยอดแทงตัวเลขเจ้ามือ " & SELECT_CUST & "")
        End If
        ' Print-only path. The title is rebuilt from MODE rather than read from Label1, and
        ' PrintSum is called without the PrintSumStart and PrintSumEnd calls that F3 makes.
        If Me.PrintOnly Then
            Dim title As String = Label1.Text
            If MODE = "runบน" Then
                title = "ยอดส่งออก"
            ElseIf MODE = "ยอดแทงตัวเลข" Then
                title = "ยอดรวมแต่ละตัวของเลขวิ่งบน"
            ElseIf MODE = "runตามเจ้ามือ" Then
                title = "ยอดแทงตัวเลขเจ้ามือ " & SELECT_CUST & ""
            End If
            If Not GETCOM = "" Then
                title = title.Replace("xxxxx", GETCOM)
            End If
            PrintReport.PrintSum(CStr(MODE), title, Me.ListViewEx1, Ttotal.Text, Tper.Text, Tnet.Text)
            Me.Close()
        End If
        If Not GETCOM = "" Then
            Label1.Text = Label1.Text.Replace("xxxxx", GETCOM)
        End If
        ' The form is maximized on screens 768 pixels high or less.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

  
End Class
