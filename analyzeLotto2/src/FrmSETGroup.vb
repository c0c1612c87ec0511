''' <summary>
''' Maintains the names in the type_group table from one form. load_type fills ListView1 with each
''' row's id and name and puts the form back into add mode. Button1 either inserts a new name or
''' renames the row held in editId, depending on its caption. The context-menu handlers delete the
''' selected row or load it into TextBox1 for editing. Button1.Text doubles as the mode flag, so the
''' edit handler sets both the caption and editId before a save, and both insert and update refuse a
''' name another row already has.
''' </summary>
Public Class FrmSETGroup


    ''' <summary>
    ''' These captions are compared against Button1.Text to choose between the insert and update
    ''' branches, so changing either text changes which branch runs.
    ''' </summary>
    Dim Badd = "เพิ่ม"
    Dim Bupdate = "บันทึก"
    ''' <summary>
    ''' Holds the id of the row being edited. It is set only by the edit menu handler, read only in
    ''' update mode, and not cleared by load_type.
    ''' </summary>
    Dim editId As String = ""

    'FUNCTION ของแป้นพิมพ์ +esc ปิดหน้า
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                    ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            Me.Close()
            ' Returning True marks Escape as handled, so the base class does not process it
            ' further.
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub add_seeds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        load_type()
    End Sub
    Sub load_type()


        ' Resetting the caption here ends edit mode after every save or delete, because each of
        ' those calls load_type.
        Button1.Text = Badd
        TextBox1.Text = ""
        Dim sqlStr As String
        '==============load ListView1================

        ListView1.Items.Clear()

        sqlStr = "SELECT * FROM type_group"  'กำหนดคำสั่ง SQL 

        Dim ds = connect(sqlStr)

        If ds.Tables(0).Rows.Count <> 0 Then

            ListView1.Items.Clear()

            For I = 0 To ds.Tables(0).Rows.Count - 1
                With ListView1
                    Dim newI = .Items.Count
                    .Items.Add(ds.Tables(0).Rows(I).Item("id"))
                    ' The id goes into column 0 and the name into SubItems(1); DEL_item and the
                    ' edit handler read these positions.
                    .Items(newI).SubItems.Add(ds.Tables(0).Rows(I).Item("name"))
                End With
            Next
        End If
        '===============================================





    End Sub

    Private Function EscapeSql(ByVal value As String) As String
        ' Doubles backslashes and single quotes, for example O'Neil becomes O''Neil, so the value
        ' stays inside one quoted SQL literal.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim sqlStr

        If TextBox1.Text = "" Then

            MessageBox.Show("ชื่อกลุ่มชั้นห้ามว่าง")

        Else
            If Button1.Text = Badd Then


                Dim ds1 As DataSet

                ds1 = connect("SELECT * FROM type_group WHERE `name` = '" & EscapeSql(TextBox1.Text) & "'")

                If ds1.Tables(0).Rows.Count <> 0 Then

                    MessageBox.Show("มี ชื่อกลุ่มชั้นนี้แล้วในระบบ")
                Else


                    sqlStr = ""
                    sqlStr = "INSERT INTO `type_group` "
                    sqlStr = sqlStr & "( "
                    sqlStr = sqlStr & " `id` , "
                    sqlStr = sqlStr & " `name` ) VALUES ( '"

                    sqlStr = sqlStr & "" & get_id("type_group", "id")

                    sqlStr = sqlStr & "' , '" & EscapeSql(TextBox1.Text) & "'"

                    sqlStr = sqlStr & ")"
                    connect(sqlStr)
                    MessageBox.Show("บันทึกข้อมูลเรียบร้อย")
                End If


            Else

                ' The check skips the row's own id, so saving an unchanged name does not count as
                ' a duplicate.
                Dim cmd As New Global.MySql.Data.MySqlClient.MySqlCommand("SELECT COUNT(*) FROM type_group WHERE `name` = @name AND `id` <> @id", conn_MYSQL)
                cmd.Parameters.AddWithValue("@name", TextBox1.Text)
                cmd.Parameters.AddWithValue("@id", editId)
                ' The command runs on conn_MYSQL directly rather than through connect, so the
                ' connection is opened here if it is closed.
                If conn_MYSQL.State = ConnectionState.Closed Then conn_MYSQL.Open()

                If CInt(cmd.ExecuteScalar()) <> 0 Then
                    MessageBox.Show("มี ชื่อกลุ่มชั้นนี้แล้วในระบบ")
                Else
                    connect((String.Format("UPDATE `TYPE_group` SET `name` = '{0}' WHERE `type_group`.`id` ='{1}' LIMIT 1", EscapeSql(TextBox1.Text), EscapeSql(editId))))
                    MessageBox.Show("แก้ไข ข้อมูลเรียบร้อย")
                End If

            End If
            ' Runs after both successful and rejected saves, so a rejected edit still returns the
            ' form to add mode.
            load_type()
        End If
    End Sub

    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        DEL_item()
    End Sub
    Sub DEL_item()

        If ListView1.SelectedItems.Count <> 0 Then
            If MessageBox.Show("ลบข้อมูล " & ListView1.SelectedItems(0).SubItems(1).Text & "  ออกจากระบบ หรือไม่?", "ลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                ' Only the first selected item is deleted, using the id from its first column.
                connect("DELETE FROM `type_group` WHERE `type_group`.`id` =" & ListView1.SelectedItems(0).SubItems(0).Text)

                MessageBox.Show("ลบ ข้อมูลเรียบร้อย", "ลบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)

                load_type()
            End If
        Else
            MessageBox.Show("กรุณาเลือกรายชื่อ หรือ ข้อมูลที่ต้องการ ลบ ออกจากระบบครับ", "ลบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub แกไขToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แกไขToolStripMenuItem.Click


        If ListView1.SelectedItems.Count <> 0 Then
            Button1.Text = Bupdate
            editId = ListView1.SelectedItems(0).SubItems(0).Text
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        Else
            MessageBox.Show("กรุณาเลือกรายชื่อ หรือ ข้อมูลที่ต้องการ ลบ ออกจากระบบครับ", "แก้ไขข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
