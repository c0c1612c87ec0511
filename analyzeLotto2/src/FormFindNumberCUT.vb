''' <summary>
''' Searches the cut_tmp table for rows whose number matches the one typed in TextBox1 and lists
''' them with a highlighted total row. Load fills the order dropdown, limited to GET_CUST_ID when it
''' is set, then enables Timer1, whose single tick runs the first search after loading finishes.
''' Find_no_ID builds the query from GET_CUST_ID and the selected order, filters rows in code by the
''' number and the type chosen in ComboBox1, and adds each hit through addlist while summing its
''' price. Keyboard shortcuts, Enter-key chaining from TextBox1 to ComboBox1, and the print and copy
''' buttons all act on the same ListView1 contents.
''' </summary>
Public Class FormFindNumberCUT

    ''' <summary>
    ''' Set by the caller before Load; empty means all customers, otherwise both the order list and
    ''' the search are limited to this CUST_ID, with single quotes doubled before it is placed in
    ''' SQL.
    ''' </summary>
    Public GET_CUST_ID As String = ""

    ''' <summary>
    ''' Handles form-wide shortcuts before controls see them: Escape closes, F1 opens print preview,
    ''' and F3 searches only while ButtonX1 is enabled; returning True marks the key as consumed so
    ''' it is not passed on.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then ' ESC
            Me.Close()
            Return True
        End If

        If keyData = Keys.F1 Then ' F1
            Call ButtonX2_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = Keys.F3 Then ' F3
            If ButtonX1.Enabled = True Then
                Call ButtonX1_Click(Nothing, Nothing)
            End If
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FormFindNumber_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FormFindNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults the type filter to the fourth entry when nothing is chosen yet.
        If ComboBox1.Text = "" Then ComboBox1.SelectedIndex = 3


        Dim R As DataSet = Nothing
        If GET_CUST_ID = "" Then
            R = connect("SELECT DISTINCT ORDER_ID,date,CUST_ID from cut_tmp ORDER by ID DESC")
        Else
            R = connect("SELECT DISTINCT ORDER_ID,date,CUST_ID from cut_tmp where CUST_ID = '" & GET_CUST_ID.Replace("'", "''") & "' ORDER by ID DESC")
        End If

        ' ComboBox2 holds one placeholder plus one entry per order, so Items.Count - 1 is the
        ' number of orders already listed. When that differs from the row count the list is
        ' rebuilt; otherwise it is reset to the placeholder alone. Example: 5 rows against 1 item
        ' leads to a rebuild with 6 items.
        If R.Tables(0).Rows.Count <> ComboBox2.Items.Count - 1 Then
            ComboBox2.Items.Clear()
            ComboBox2.Items.Add("ทั้งหมด")
            For i As Integer = 0 To R.Tables(0).Rows.Count - 1
                ' Each entry is the ORDER_ID followed by " :" and the date; Find_no_ID later takes
                ' the text before the first colon as the order id and the first 7 characters for
                ' the caption.
                ComboBox2.Items.Add(R.Tables(0).Rows(i)("ORDER_ID") _
                                    & " :วันที่ " & R.Tables(0).Rows(i)("date").ToString)
            Next
            ListView1.Items.Clear()
            ComboBox2.SelectedIndex = 0
        Else
            ComboBox2.Items.Clear()
            ComboBox2.Items.Add("ทั้งหมด")
            ComboBox2.SelectedIndex = 0
        End If
        ' Timer1 fires once and runs the initial search, so the form can finish loading first.
        Timer1.Enabled = True


    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Call Find_no_ID()
    End Sub

    Sub Find_no_ID()
        ListView1.Items.Clear()
        ListView1.Enabled = False
        ' The caption records the search criteria and is reused as the print title by
        ' ButtonX2_Click.
        Text = "เลขที่ " & TextBox1.Text & " ประเภท " & ComboBox1.Text & " งวด " & ComboBox2.Text.Substring(0, 7)
        If GET_CUST_ID <> "" Then
            Me.Text &= " ลูกค้า CUST-ID : " & GET_CUST_ID
        End If

        ' "where 1=1" lets the order filter be appended with " and" whether or not the customer
        ' clause replaced this base query.
        Dim SQL_F As String = "SELECT * from cut_tmp where 1=1 "
        If GET_CUST_ID <> "" Then
            SQL_F = "SELECT * from cut_tmp  where CUST_ID = '" & GET_CUST_ID.Replace("'", "''") & "' "
        End If
        If ComboBox2.Text <> "ทั้งหมด" Then
            ' Example: an entry "A12 :วันที่ ..." yields order id "A12".
            SQL_F &= " and order_id = '" + Me.ComboBox2.Text.Substring(0, Me.ComboBox2.Text.IndexOf(":")).Trim() + "'"
        End If
        ' Sorting by date then times keeps the listed rows in chronological order.
        SQL_F &= " order by date,times"

        Dim ผลรวม As Decimal = 0
        Dim ds = connect(SQL_F)

        ' Matching is done in code rather than in SQL; every branch that accepts a row adds it
        ' through addlist and adds its price to ผลรวม.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1


            ' For "ตรง" and "กลับ", a row needs that word somewhere in number_type and a number
            ' exactly equal to the trimmed input.
            If ComboBox1.Text = "ตรง" Then
                If ds.Tables(0).Rows(i).Item("number_type").ToString.IndexOf("ตรง") <> -1 Then
                    If ds.Tables(0).Rows(i).Item("number").ToString = Trim(TextBox1.Text) Then
                        Call addlist(ds.Tables(0).Rows(i).Item("times").ToString, _
                                ds.Tables(0).Rows(i).Item("number").ToString, _
                                ds.Tables(0).Rows(i).Item("price").ToString, _
                                ds.Tables(0).Rows(i).Item("number_type").ToString, _
                                ds.Tables(0).Rows(i).Item("date").ToString)
                        ผลรวม += CDec(ds.Tables(0).Rows(i).Item("price"))
                    End If
                End If
            ElseIf ComboBox1.Text = "กลับ" Then
                If ds.Tables(0).Rows(i).Item("number_type").ToString.IndexOf("กลับ") <> -1 Then
                    If ds.Tables(0).Rows(i).Item("number").ToString = Trim(TextBox1.Text) Then
                        Call addlist(ds.Tables(0).Rows(i).Item("times").ToString, _
                                ds.Tables(0).Rows(i).Item("number").ToString, _
                                ds.Tables(0).Rows(i).Item("price").ToString, _
                                ds.Tables(0).Rows(i).Item("number_type").ToString, _
                                ds.Tables(0).Rows(i).Item("date").ToString)
                        ผลรวม += CDec(ds.Tables(0).Rows(i).Item("price"))
                    End If
                End If
            ElseIf ComboBox1.Text = "ภาษาไทย" Then
                ' For "ภาษาไทย", both numbers pass through SortString before comparing, so a row
                ' can match even when its number text differs from the input.
                If ds.Tables(0).Rows(i).Item("number_type").ToString.IndexOf("ภาษาไทย") <> -1 Then
                    If SortString(ds.Tables(0).Rows(i).Item("number").ToString) = SortString(Trim(TextBox1.Text)) Then
                        Call addlist(ds.Tables(0).Rows(i).Item("times").ToString, _
                                ds.Tables(0).Rows(i).Item("number").ToString, _
                                ds.Tables(0).Rows(i).Item("price").ToString, _
                                ds.Tables(0).Rows(i).Item("number_type").ToString, _
                                ds.Tables(0).Rows(i).Item("date").ToString)
                        ผลรวม += CDec(ds.Tables(0).Rows(i).Item("price"))
                    End If
                End If
            Else
                ' Any other type selection accepts every exact number match regardless of type,
                ' plus "ภาษาไทย" rows whose SortString form matches.
                If ds.Tables(0).Rows(i).Item("number").ToString = Trim(TextBox1.Text) Then
                    Call addlist(ds.Tables(0).Rows(i).Item("times").ToString, _
                            ds.Tables(0).Rows(i).Item("number").ToString, _
                            ds.Tables(0).Rows(i).Item("price").ToString, _
                            ds.Tables(0).Rows(i).Item("number_type").ToString, _
                            ds.Tables(0).Rows(i).Item("date").ToString)
                    ผลรวม += CDec(ds.Tables(0).Rows(i).Item("price"))
                Else
                    If ds.Tables(0).Rows(i).Item("number_type").ToString.IndexOf("ภาษาไทย") <> -1 Then
                        If SortString(ds.Tables(0).Rows(i).Item("number").ToString) = SortString(Trim(TextBox1.Text)) Then
                            Call addlist(ds.Tables(0).Rows(i).Item("times").ToString, _
                                    ds.Tables(0).Rows(i).Item("number").ToString, _
                                    ds.Tables(0).Rows(i).Item("price").ToString, _
                                    ds.Tables(0).Rows(i).Item("number_type").ToString, _
                                    ds.Tables(0).Rows(i).Item("date").ToString)
                            ผลรวม += CDec(ds.Tables(0).Rows(i).Item("price"))
                        End If
                    End If
                End If

            End If

        Next
        ' Appends a light green total row with ผลรวม in the fourth column, the same column addlist
        ' fills with the price; it is added even when nothing matched, showing 0.
        ListView1.Items.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ผลรวม)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen
        ListView1.Enabled = True
    End Sub
   
    ''' <summary>
    ''' Columns are filled as times, number, type, price, date, while the parameters take price
    ''' before type, so callers pass price third and type fourth.
    ''' </summary>
    Sub addlist(ByVal ครั้ง As String, ByVal เลข As String, ByVal เงิน As String, ByVal ประเภท As String, ByVal เวลา As String)
        ListView1.Items.Add(ครั้ง)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(เลข)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ประเภท)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(เงิน)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(เวลา)
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ListView1.Title = Me.Text
        ' Previews with the orientation flag set to False, using the current caption as the title.
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable produce exactly one search.
        Timer1.Enabled = False
        Call ButtonX1_Click(Nothing, Nothing)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling first makes each enable move focus only once.
        Timer2.Enabled = False
        Me.TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' Selecting everything on focus lets a newly typed number replace the previous one.
        Me.TextBox1.SelectAll()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter moves to the type box, where pressing Enter again runs the search.
        If e.KeyData = Keys.Enter Then
            ComboBox1.Focus()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            ButtonX1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Copies the current ListView1 contents, including the total row, then confirms with a
        ' message.
        CopyListViewToClipboardAll_PrintableListView(Me.ListView1, 0)
        MessageBox.Show("คัดลอกเรียบร้อยแล้ว", "Copy", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
End Class
