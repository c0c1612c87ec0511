''' <summary>
''' Lets an admin pick one machine name from a list. The list starts with the value of
''' ชื่อเครื่องหลัก, followed by each COM_SYSNAME from coms whose R_CUST_ID matches it. Selecting an
''' item copies its second column into LabelX2; confirming copies that into CUST_ID, sets IS_OK True
''' and closes. Escape or ButtonX2 clears both and closes, so callers read IS_OK and CUST_ID once
''' the form has closed.
''' </summary>
Public Class FrmSelectCOM
    Public IS_OK As Boolean = False
    Public CUST_ID = ""
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Escape runs the cancel path and returns True so the key goes no further.
        If keyData = Keys.Escape Then Me.ButtonX2_Click(Nothing, Nothing) : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FrmSelectCustCut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
        CUST_ID = ""
        ' Non-admin sessions get an error box and the form closes before any list is built.
        If program_login_mode <> "admin" Then MessageBox.Show("คุณไม่สามารถเข้าถึงส่วนนี้ได้", "", MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close() : Exit Sub
        LOAD_C()
    End Sub

    Sub LOAD_C()

        LabelX2.Text = ""
        ListView1.Items.Clear()
        Dim ds As DataSet

        Dim CustName As String = ชื่อเครื่องหลัก
        ' Doubling single quotes keeps the name inside the SQL literal, e.g. O'Neil becomes
        ' O''Neil.
        ds = connect("SELECT * FROM coms WHERE R_CUST_ID = '" & CustName.Replace("'", "''") & "' ORDER BY ID ASC")
        ListView1.Items.Add(CustName & " เครื่องหลัก")
        ' Subitem 1 holds the bare name without the display suffix; the selection handlers read
        ' this column.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(CustName)
        ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ListView1.Items.Add(ds.Tables(0).Rows(i)("COM_SYSNAME"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(i)("COM_SYSNAME"))
            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
        Next
        If ListView1.Items.Count = 0 Then Exit Sub
        ' Timer1_Tick then runs after the form is shown.
        Timer1.Enabled = True

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        CUST_ID = ""
        IS_OK = False
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' An empty label means nothing was selected, so the dialog stays open.
        If LabelX2.Text = "" Then MessageBox.Show("กรุณาเลือก") : Exit Sub

        CUST_ID = LabelX2.Text

        IS_OK = True
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick acts only once.
        Timer1.Enabled = False
        ListView1.Focus()
        ' The Up and Down keystrokes go to the focused list, where a change of selection raises
        ' SelectedIndexChanged and so fills LabelX2.
        SendKeys.Send("{UP}")
        SendKeys.Send("{DOWN}")
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        LabelX2.Text = ListView1.SelectedItems(0).SubItems(1).Text

        ' A double-click confirms at once, the same as pressing ButtonX1.
        ButtonX1_Click(Nothing, Nothing)


    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then

            If ListView1.SelectedItems.Count = 0 Then MessageBox.Show("กรุณาเลือกก่อน") : Exit Sub

            ButtonX1.Focus()
            ButtonX1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' When the selection clears, SelectedItems(0) throws and the empty Catch leaves
            ' LabelX2 holding the last pick.
            LabelX2.Text = ListView1.SelectedItems(0).SubItems(1).Text
        Catch ex As Exception

        End Try
    End Sub
End Class
