''' <summary>
''' Shows which machines hold logins and lets an operator clear, rename or delete those machine
''' records. LOAD_C rebuilds both list views from scratch, using USERONLINE_INFO and then
''' USERONLINE_CLIENT. ListView1 gets login rows plus gray rows for client machines with no matching
''' COM_ID. ListView2 gets client rows whose COM_NAME equals a fixed marker text. Load fills the
''' lists, calls frmMain1.query_useronline and starts Timer1, whose ticks reload until the form
''' closes. Every action writes SQL through connect, then stops the timer, reloads and restarts it.
''' </summary>
Public Class FrmShowUserOnline

    ''' <summary>
    ''' ProcessCmdKey runs before the focused control handles the key, so Escape closes the form
    ''' even while a list view has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            ' Escape runs the Close button's handler; it ignores sender and e, so Nothing is fine.
            ' The key is then reported as handled; other keys continue through normal processing.
            ButtonX2_Click(Nothing, Nothing)
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Stopping the timer here keeps Tick from calling LOAD_C while the form is closing.
    ''' </summary>
    Private Sub FrmShowUserOnline_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' LOAD_C runs before the timer is enabled, so the lists are filled at once rather than after
    ''' the first interval.
    ''' </summary>
    Private Sub FrmSelectCustCut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LOAD_C()

        frmMain1.query_useronline()

        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Both lists are cleared and rebuilt on each call, so any selection the user made is dropped
    ''' at every timer tick.
    ''' </summary>
    Public Sub LOAD_C()

        ListView1.Items.Clear()

        ListView2.Items.Clear()


        Dim con As DataSet = Nothing
        If Database_Mode = "sqlserver" Then
            con = connect("SELECT * FROM USERONLINE_INFO order by INFOID")
        ElseIf Database_Mode = "mysql" Then
            con = connect("SELECT * FROM USERONLINE_INFO order by INFOID")
        Else
            con = connect("SELECT * FROM USERONLINE_INFO order by INFOID")
        End If
        Dim con_client As DataSet = connect("SELECT * FROM USERONLINE_CLIENT order by CLIENT_ID")


        ' A login row is added unless an existing ListView1 row's column at index 2 holds the same
        ' text as the row's FULL_NAME.
        For index1 = 0 To con.Tables(0).Rows.Count - 1
            Dim index As Integer = -1
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems(2).Text = con.Tables(0).Rows(index1)("FULL_NAME") Then
                    index = i
                    Exit For
                End If
            Next

            If index = -1 Then
                ' The label is the row's position in the result set plus one, joined by a dash, so
                ' skipped rows leave gaps; the third row becomes "3-" followed by FULL_NAME. The
                ' buttons strip everything up to the first dash to recover the name.
                ListView1.Items.Add((index1 + 1).ToString & "-" & con.Tables(0).Rows(index1)("FULL_NAME"))
                ' Column layout is 0 label, 1 login date, 2 COM_NAME, 3 COM_ID, 4 CARD, 5 an empty
                ' slot that the client loop may fill; the buttons read columns 3 and 5 by index.
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(con.Tables(0).Rows(index1)("LOGIN_DATE"), "yyyy-MM-dd HH:mm:ss"))
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(con.Tables(0).Rows(index1)("COM_NAME").ToString)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(con.Tables(0).Rows(index1)("COM_ID").ToString)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(con.Tables(0).Rows(index1)("CARD").ToString)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
                ' Blue marks the row of this machine's COM_NOW_ID, which ButtonX1 refuses to
                ' clear.
                If COM_NOW_ID = con.Tables(0).Rows(index1)("COM_ID").ToString Then
                    ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Blue
                End If
            End If
        Next

        ' Client rows carrying the marker COM_NAME go to ListView2, numbered by its current count,
        ' so its labels run 1, 2, 3 without gaps; column 1 holds COM_ID, which ButtonX3 reads.
        For index1 = 0 To con_client.Tables(0).Rows.Count - 1
            If con_client.Tables(0).Rows(index1)("COM_NAME") = "...... login ......" Then
                ListView2.Items.Add((ListView2.Items.Count + 1).ToString & "-" & con_client.Tables(0).Rows(index1)("ComputerName").ToString)
                ListView2.Items(ListView2.Items.Count - 1).SubItems.Add(con_client.Tables(0).Rows(index1)("COM_ID").ToString)
                ListView2.Items(ListView2.Items.Count - 1).SubItems.Add(con_client.Tables(0).Rows(index1)("LOGIN_TIME").ToString)
                ListView2.Items(ListView2.Items.Count - 1).ImageIndex = 2
            Else

                ' The search has no early exit, so the last matching row wins. Gray rows added
                ' earlier in this loop are searched too, so a repeated COM_ID updates that row
                ' instead of adding another.
                Dim index2 As Integer = -1
                For i = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(i).SubItems(3).Text = con_client.Tables(0).Rows(index1)("COM_ID").ToString Then
                        index2 = i
                    End If
                Next

                If index2 = -1 Then
                    ' Gray rows carry no numbered prefix, hold "offline" in column 1, and put
                    ' COM_ID and LOGIN_TIME in columns 3 and 5. The context menu enables deletion
                    ' only for rows with this gray colour.
                    ListView1.Items.Add(con_client.Tables(0).Rows(index1)("ComputerName").ToString)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("offline")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(con_client.Tables(0).Rows(index1)("COM_ID").ToString)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(con_client.Tables(0).Rows(index1)("LOGIN_TIME").ToString)
                    ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 1
                    ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Gray
                Else
                    ' A matching login row receives the client's LOGIN_TIME in column 5, which
                    ' ButtonX4 offers as the prompt's default text.
                    ListView1.Items(index2).SubItems(5).Text = con_client.Tables(0).Rows(index1)("LOGIN_TIME").ToString
                End If


            End If

        Next


    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears a selected login: after the checks and a confirmation, the machine's client record
    ''' gets LOGIN_TIME '-' and IS_ERROR '1', and its USERONLINE_INFO rows are deleted.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกข้อมูลให้ถูกต้อง", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim name As String = ListView1.SelectedItems(0).SubItems(0).Text
        If name.IndexOf("-") <> -1 Then
            name = name.Substring(name.IndexOf("-") + 1)
        End If
        Dim com As String = ListView1.SelectedItems(0).SubItems(3).Text
        Dim id As String = ListView1.SelectedItems(0).SubItems(5).Text

        ' An empty COM_ID column means there is no machine key to act on, so nothing is written.
        If com = "" Then
            MessageBox.Show("ไม่สามารถลบรายการ '" & name & "' ได้ เนื่องจากเป็นการ login ในหน้าเครื่องใหม่ ", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If com = COM_NOW_ID Then
            MessageBox.Show("ไม่สามารถลบรายการนี้ได้ เนื่องจากเป็นการ login ด้วยเครื่องนี้อยู่", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("ยืนยันการลบรายการ '" & com & "' ใช่หรือไม่است?", "ลบรายการ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' The lookup chooses between INSERT and UPDATE, so the machine ends with a marked
            ' client record either way. Single quotes are doubled to keep them inside the SQL
            ' string literals.
            Dim con As DataSet = connect("SELECT * FROM USERONLINE_CLIENT where COM_ID='" & ListView1.SelectedItems(0).SubItems(3).Text.Replace("'", "''") & "'")
            If con.Tables(0).Rows.Count = 0 Then
                ' The INSERT lists six values by position, so it depends on the table's column
                ' order.
                connect("INSERT INTO USERONLINE_CLIENT VALUES('" & com.Replace("'", "''") & "','-','" & name.Replace("'", "''") & "','','1','')")
            Else
                connect("UPDATE USERONLINE_CLIENT SET LOGIN_TIME='-',ComputerName='" & name.Replace("'", "''") & "',IS_ERROR='1' where COM_ID='" & com.Replace("'", "''") & "'")
            End If
            ' The login rows are deleted only after the client record is marked; the reload then
            ' shows the machine as a gray row.
            connect("DELETE FROM USERONLINE_INFO where COM_ID='" & com.Replace("'", "''") & "'")

            Timer1.Enabled = False
            LOAD_C()
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LOAD_C()
    End Sub

    ''' <summary>
    ''' Column 1 of ListView2 holds COM_ID, so the value kept in name is the machine key used in the
    ''' DELETE.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If ListView2.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกข้อมูลให้ถูกต้อง", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim name As String = ListView2.SelectedItems(0).SubItems(1).Text

        If MessageBox.Show("ยืนยันการลบรายการ '" & name & "' ใช่หรือไม่است?", "ลบรายการ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' This deletes every USERONLINE_CLIENT row of the machine id shown, not just one.
            connect("DELETE FROM USERONLINE_CLIENT where COM_ID='" & name.Replace("'", "''") & "'")
            Timer1.Enabled = False
            LOAD_C()
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Renames the selected machine by writing a new ComputerName to its client record, inserting
    ''' the record when none exists.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกข้อมูลให้ถูกต้อง", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim name As String = ListView1.SelectedItems(0).SubItems(0).Text
        If name.IndexOf("-") <> -1 Then
            name = name.Substring(name.IndexOf("-") + 1)
        End If
        Dim com As String = ListView1.SelectedItems(0).SubItems(3).Text
        Dim id As String = ListView1.SelectedItems(0).SubItems(5).Text

        ' An empty name arises from a label ending in a dash or from a gray row whose ComputerName
        ' is empty.
        If name = "" Then
            MessageBox.Show("ไม่สามารถแก้ไขรายการ '" & name & "' ได้ เนื่องจากเป็นการ login ในหน้าเครื่องใหม่ ", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The prompt starts from column 5 of the selected row, which holds LOGIN_TIME text filled
        ' in by LOAD_C.
        Dim vv As Object = InputBox("แก้ไขชื่อเครื่องใหม่", "แก้ไขชื่อเครื่องใหม่", id)
        ' Cancel gives "", which leaves the stored name as it is.
        If vv = "" Then Exit Sub
        ' Apostrophes in the new name are removed rather than doubled, so "Bob's PC" is stored as
        ' "Bobs PC".
        Dim con As DataSet = connect("SELECT * FROM USERONLINE_CLIENT where COM_ID='" & com.Replace("'", "''") & "'")
        If con.Tables(0).Rows.Count = 0 Then
            connect("INSERT INTO USERONLINE_CLIENT VALUES('" & com.Replace("'", "''") & "','-','" & name.Replace("'", "''") & "','','1','" & vv.ToString.Replace("'", "") & "')")
        Else
            connect("UPDATE USERONLINE_CLIENT SET ComputerName='" & vv.ToString.Replace("'", "") & "' where COM_ID='" & com.Replace("'", "''") & "'")
        End If




        Timer1.Enabled = False
        LOAD_C()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each opening first disables both items, then enables deletion only for a gray row and
    ''' copying for any selection. The COM_ID is stored in the copy item's Name property for its
    ''' click handler.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ลบToolStripMenuItem.Text = "ลบ"
        ลบToolStripMenuItem.Enabled = False
        คดลอกรหสเครองToolStripMenuItem.Text = "คัดลอก รหัสเครื่อง"
        คดลอกรหสเครองToolStripMenuItem.Enabled = False
        If ListView1.SelectedItems.Count <> 0 Then
            If ListView1.SelectedItems(0).ForeColor = Color.Gray Then
                ลบToolStripMenuItem.Text = "ลบ " & ListView1.SelectedItems(0).SubItems(3).Text
                ลบToolStripMenuItem.Enabled = True
            End If
            คดลอกรหสเครองToolStripMenuItem.Enabled = True
            คดลอกรหสเครองToolStripMenuItem.Text = "คัดลอก รหัสเครื่อง " & ListView1.SelectedItems(0).SubItems(3).Text
            คดลอกรหสเครองToolStripMenuItem.Name = ListView1.SelectedItems(0).SubItems(3).Text
        End If
    End Sub

    ''' <summary>
    ''' The COM_ID is recovered by removing the prefix set when the menu opened from the item's
    ''' text, then doubling its quotes for the DELETE.
    ''' </summary>
    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click

        If MessageBox.Show("ต้องการลบรายการ ''" & ลบToolStripMenuItem.Text.Replace("ลบ ", "") & "' ใช่หรือไม่است?", "ลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            connect("DELETE FROM USERONLINE_CLIENT where COM_ID='" & ลบToolStripMenuItem.Text.Replace("ลบ ", "").Replace("'", "''") & "'")

            Timer1.Enabled = False
            LOAD_C()
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The copied text is the COM_ID that the Opening handler stored in the item's Name.
    ''' </summary>
    Private Sub คดลอกรหสเครองToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles คดลอกรหสเครองToolStripMenuItem.Click
        Clipboard.SetText(คดลอกรหสเครองToolStripMenuItem.Name)
        MessageBox.Show("คดลอก รหัสเครื่อง สำเร็จ แล้วนะครับ", "คัดลอก", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
