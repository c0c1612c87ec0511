''' <summary>
''' Shows and toggles the state of the period kept in the open_round table, whose status and dates
''' are stored as OLE Automation values. Load and every Timer1 tick stamp the clock and run
''' CHK_ROUND. CHK_ROUND may reopen a closed period by itself and always ends in loadRound, which
''' repaints the labels. ButtonX1 either reopens at once or, through FormSetRound, closes the period
''' with a chosen reopening date, then repaints. Every read uses only the first row, and no UPDATE
''' has a WHERE clause.
''' </summary>
Public Class FormRound
    Private Sub FormRound_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label8.Text = Format(Date.Now, "dd/MM/yyyy  HH:mm")
        Call CHK_ROUND()
        Timer1.Enabled = True

    End Sub

    Sub CHK_ROUND()
        Dim ds As DataSet = connect("select * from open_round")
        ' Needs at least one row, since Rows(0) of an empty table throws.
        If ds.Tables(0).Rows(0).Item("STATUS") = "ปิดงวด" Then
            ' Reopens once now reaches OPEN_ROUND, the next period's date that closing the period
            ' stores as an OLE Automation date (36526.5 is 1 Jan 2000 12:00). This check runs on
            ' every one-second tick.
            If Date.Compare(Date.Now, Date.FromOADate(ds.Tables(0).Rows(0).Item("OPEN_ROUND"))) >= 0 Then
                connect("UPDATE open_round SET STATUS='เปิดงวด' ,CLOSE_DATE='" & Date.Now.ToOADate & "' ")
            End If
        End If
        Call loadRound()
    End Sub

    Sub loadRound()
        Dim ds As DataSet = connect("select * from open_round")
        If ds.Tables(0).Rows(0).Item("STATUS") = "เปิดงวด" Then
            Label5.Text = "เปิดงวด"
            ' An empty OPEN_ROUND means no date is stored, so the label is left blank rather than
            ' converted.
            If ds.Tables(0).Rows(0).Item("OPEN_ROUND") <> "" Then
                Label3.Text = Format(Date.FromOADate(ds.Tables(0).Rows(0).Item("OPEN_ROUND")), "dd-MM-yyyy")
            Else
                Label3.Text = ""
            End If
            If ds.Tables(0).Rows(0).Item("CLOSE_ROUND") <> "" Then
                Label6.Text = Format(Date.FromOADate(ds.Tables(0).Rows(0).Item("CLOSE_ROUND")), "dd-MM-yyyy")
            Else
                Label6.Text = "-"
            End If
        Else
            Label5.Text = "ปิดงวด"
            ' There is no empty check here because closing always writes OPEN_ROUND.
            Label3.Text = Format(Date.FromOADate(ds.Tables(0).Rows(0).Item("OPEN_ROUND")), "dd-MM-yyyy")
            If ds.Tables(0).Rows(0).Item("CLOSE_ROUND") <> "" Then
                Label6.Text = Format(Date.FromOADate(ds.Tables(0).Rows(0).Item("CLOSE_ROUND")), "dd-MM-yyyy")
            Else
                Label6.Text = "-"
            End If
        End If
        ' The button shows the opposite of the status, so its text names the action a click
        ' performs, and ButtonX1_Click branches on that text.
        If Label5.Text = "ปิดงวด" Then
            Label5.ForeColor = Color.Green
            ButtonX1.Text = "เปิดงวด"
        Else
            Label5.ForeColor = Color.Red
            ButtonX1.Text = "ปิดงวด"
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim ans As Boolean
        If ButtonX1.Text = "เปิดงวด" Then
            ans = MessageBox.Show("การเปิดงวดใหม่ จะทำให้ตัวเลือก เลขทั้งหมดถูกล้าง คืนสถานะเป็นการเลือกทั่วไป คุณต้องการเปิดงวดหรือไม่", "เปิดงวด", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes
            If ans = True Then
                ' This matches the automatic reopen in CHK_ROUND; it stamps CLOSE_DATE, while
                ' loadRound displays CLOSE_ROUND.
                connect("UPDATE open_round SET STATUS='เปิดงวด' ,CLOSE_DATE='" & Date.Now.ToOADate & "' ")
                Call loadRound()
            End If
        Else
            FormSetRound.ShowDialog()
            ' Cancelling the dialog leaves the row unchanged.
            If FormSetRound.IS_OK = True Then
                ' The picked date becomes OPEN_ROUND, which each tick compares with now.
                connect("UPDATE open_round SET STATUS='ปิดงวด' ,OPEN_DATE='" & Date.Now.ToOADate & "',OPEN_ROUND='" & FormSetRound.DateTimePicker1.Value.ToOADate & "' ")
                Call loadRound()
            End If

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label8.Text = Format(Date.Now, "dd/MM/yyyy  HH:mm")
        Call CHK_ROUND()
    End Sub
End Class
