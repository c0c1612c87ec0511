' Lets the user look up sold lottery entries for a typed number, with shortcut keys calling the
' same handlers as the buttons. A search clears the ID, SL_lotto and No columns from ListView1,
' and re-creates them when CheckBoxแถว is ticked. It then refills data_local.DataFindReport from
' the database through loaddata and hands off to Find_with_ID or Find_no_ID. Find_no_ID checks the
' input, locks the UI, calls one loader chosen by ComboBox1's text and the number's digit count,
' sorts, and then unlocks. Closing the form clears the shared values เลขจาก and ประเภทจาก.
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Each handled key returns True so it is not passed on, and any other key falls through to
        ' the base handler.
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        If keyData = Keys.F1 Then
            ButtonX2_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = Keys.F3 Then
            ' Find_no_ID disables ButtonX1 while it runs, so F3 is consumed but ignored during a
            ' search.
            If ButtonX1.Enabled = True Then

                ButtonX1_Click(Nothing, Nothing)
            End If
            Return True
        End If
        If keyData = Keys.F2 Then

            SortNum(ListView1)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub FormFindNumber_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        เลขจาก = ""
        ประเภทจาก = ""
    End Sub


    Private Sub FormFindNumber_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Index 0 sets the default order, which loaddata reads from ComboBox_order.Text.
        ComboBox_order.SelectedIndex = 0

        ListView1.Items.Clear()

        ButtonX1.Enabled = True
        Timer2.Enabled = True
        Label3.Text = Me.Text

        ' ComboBox1 is reset only when TextBox1 is empty, so a number already filled in keeps the
        ' current search type.
        If TextBox1.Text = "" Then

            ListView1.Items.Clear()

            ComboBox1.SelectedIndex = 0
        End If


        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Builds an optional filter from comno and cust_no, doubling single quotes. It picks a sort
    ''' column by Database_Mode, but the "ล่าสุด" or "Lasted" choice overrides it with SL_date
    ''' descending in every mode.
    ''' </summary>
    Sub loaddata()
        Dim ds As DataSet
        Dim wherecom As String = ""
        Dim ordersql As String
        Dim i As Integer
        If comno <> "" Then
            wherecom = "AND tbl_sell_lotto.SL_com_no= '" & comno.Replace("'", "''") & "'"
        End If
        If cust_no <> "" Then
            If wherecom = "" Then
                wherecom = "AND tbl_sell_lotto.cust_no= '" & cust_no.Replace("'", "''") & "'"
            Else
                wherecom = wherecom & "AND tbl_sell_lotto.cust_no= '" & cust_no.Replace("'", "''") & "'"
            End If
        End If
        ordersql = "order by tbl_sell_lotto.SL_date"
        If Database_Mode = "mysql" Then
            ordersql = "order by tbl_sell_lotto.id"
        ElseIf Database_Mode = "xls" Then
            ordersql = "order by tbl_sell_lotto.SL_time"
        Else
            ordersql = "order by tbl_sell_lotto.SL_date"
        End If
        If ComboBox_order.Text = "ล่าสุด" Then
            ordersql = "order by tbl_sell_lotto.SL_date desc"
        End If
        If ComboBox_order.Text = "Lasted" Then
            ordersql = "order by tbl_sell_lotto.SL_date desc"
        End If
        ' The rows are cleared first so that repeated searches do not pile up rows in the report
        ' table.
        data_local.DataFindReport.Rows.Clear()
        ds = connect("select SL_no,SL_lotto,SL_kai,SL_up,SL_down,SL_9up,SL_6up, SL_pre,SL_date,tbl_customer.cust_name from tbl_sell_lotto,tbl_customer where tbl_sell_lotto.cust_no=tbl_customer.cust_no " & wherecom & " " & ordersql)
        For i = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataFindReport.AddDataFindReportRow(ds.Tables(0).Rows(i).Item("SL_no"), ds.Tables(0).Rows(i).Item("SL_lotto").ToString.Replace("1", "I"), ds.Tables(0).Rows(i).Item("SL_kai"), ds.Tables(0).Rows(i).Item("SL_up").ToString.Replace("1", "I"), ds.Tables(0).Rows(i).Item("SL_down"), ds.Tables(0).Rows(i).Item("SL_9up"), ds.Tables(0).Rows(i).Item("SL_6up"), ds.Tables(0).Rows(i).Item("SL_pre"), ds.Tables(0).Rows(i).Item("SL_date"), ds.Tables(0).Rows(i).Item("cust_name").ToString)
        Next
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The input is normalised so that "I2-3 4" becomes "1234" before it is checked.
        TextBox1.Text = TextBox1.Text.Replace(" ", "")
        TextBox1.Text = TextBox1.Text.Replace("-", "")
        TextBox1.Text = TextBox1.Text.Replace("I", "1")
        Dim i As Integer
        ' Each loop removes only the first column with that header; Exit For also stops indexing
        ' into the collection after it has shrunk.
        For i = 0 To ListView1.Columns.Count - 1

            If ListView1.Columns(i).Text = "ID" Then
                ListView1.Columns.RemoveAt(i)
                Exit For
            End If
        Next
        Dim i2 As Integer
        For i2 = 0 To ListView1.Columns.Count - 1

            If ListView1.Columns(i2).Text = "SL_lotto" Then
                ListView1.Columns.RemoveAt(i2)
                Exit For
            End If
        Next
        Dim i3 As Integer
        For i3 = 0 To ListView1.Columns.Count - 1

            If ListView1.Columns(i3).Text = "No" Then
                ListView1.Columns.RemoveAt(i3)
                Exit For
            End If
        Next
        If CheckBoxแถว.Checked = True Then
            ' ID goes in at position 2 and the other two columns are appended, so ListView1 must
            ' already have at least two columns.
            ListView1.Columns.Insert(2, "ID", 80, HorizontalAlignment.Center)
            ListView1.Columns.Add("SL_lotto", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("No", 150, HorizontalAlignment.Left)
        End If

        ' The report table is reloaded before either search runs, so both searches see current
        ' sales.
        loaddata()
        If CheckBoxแถว.Checked = True Then
            Find_with_ID()
        Else
            Find_no_ID()
        End If


    End Sub


    Sub Find_no_ID()
        Dim wherestr As String



        If TextBox1.Text = "" Then
            TextBox1.Focus()
            MessageBox.Show("กรุณาใส่เลขที่ต้องการค้นหา")
            Return
        End If
        If IsNumeric(TextBox1.Text) = False Then
            TextBox1.Focus()
            MessageBox.Show("กรุณาใส่เลขเท่านั้น")
            Return
        End If
        ' For search type index 2, a single digit is refused before any UI change.
        If ComboBox1.SelectedIndex = 2 Then
            If TextBox1.Text.Length = 1 Then
                TextBox1.Focus()
                MessageBox.Show("ค้นหาท้ายเบอร์ 3 หลัก ให้ใส่เลขอย่างน้อย 2 หลัก")
                Return
            End If
        End If
        ' The UI is locked and DoEvents lets the "searching" panel paint before the blocking load
        ' starts.
        ButtonX1.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        ListView1.Items.Clear()
        ListView1.Enabled = False
        ' With no custom sorter, items stay in insertion order until SortID runs.
        ListView1.ListViewItemSorter = Nothing
        PanelEx1.Text = "กำลังค้นหา..."
        System.Windows.Forms.Application.DoEvents()
        wherestr = ""
        If comno <> "" Then
            wherestr = "AND tbl_sell_lotto.SL_com_no= '" & comno & "'"
        End If
        ' The loader depends on text and length: "บน" with "12" calls LOAD2UP. Other combinations,
        ' such as "โต๊ด" with one digit, call no loader and leave the list empty.
        If ComboBox1.Text = "บน" Then

            If TextBox1.Text.Length = 1 Then
                LoadRunUp()
            End If
            If TextBox1.Text.Length = 2 Then
                LOAD2UP()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3UP()
            End If
        ElseIf ComboBox1.Text = "ล่าง" Then

            If TextBox1.Text.Length = 1 Then
                LoadRunDown()
            End If
            If TextBox1.Text.Length = 2 Then
                Load2Down()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3Down()
            End If
        ElseIf ComboBox1.Text = "โต๊ด" Then
            If TextBox1.Text.Length = 2 Then
                Load2Tod()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3Tod()
            End If
        End If


        ' After sorting, the same steps as the lock are undone in reverse, so the button and the
        ' list become usable again.
        SortID(ListView1)

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ListView1.Enabled = True
        Me.Cursor = Cursors.Default
        PanelEx1.Visible = False
        TextBox1.Focus()
        ButtonX1.Enabled = True
    End Sub

End Class
