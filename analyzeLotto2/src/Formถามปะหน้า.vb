' Asks which of two pull modes to run (แบบใหม่ or แบบเก่า) and tells the caller through IS_ok
' whether to proceed. On load it reads the branch's pending counts and may lock both choices.
' ButtonX1 rechecks the chosen mode's pending rows, clears that mode's table, and closes with
' IS_ok True. ButtonX2 closes with IS_ok False.
Imports MySql.Data.MySqlClient
Public Class Formถามปะหน้า
    ''' <summary>
    ''' The caller should read this after the form closes. It becomes True only in ButtonX1 after
    ''' the pending check passes and the table is cleared. Every other way of closing leaves it
    ''' False.
    ''' </summary>
    Public IS_ok As Boolean = False
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If แบบใหม่.Checked = True Then
            ' The check is repeated here because rows may change after load. Any row in the
            ' Branch_ID table with Succ=false blocks the pull.
            Dim ds_sender As DataSet = connect("select count(*) from ดึงยอดแบบส่งพร้อมกัน_" & Branch_ID & " where Succ=false")
            If ds_sender.Tables(0).Rows(0)(0) <> 0 Then
                MessageBox.Show("ประตูเงื่อน ไม่สามารถดึงได้เพราะยังดึงไม่เสร็จ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' The table named here has no Branch_ID suffix, so it differs from the table just
            ' counted.
            connect("delete from ดึงยอดแบบส่งพร้อมกัน")
        Else
            Dim ds_sender As DataSet = connect("select count(*) from ดึงยอดแบบดึงแบบมัดรวม_" & Branch_ID & " where เสร็จเรียบร้อย=false")
            If ds_sender.Tables(0).Rows(0)(0) <> 0 Then
                MessageBox.Show("ประตูเงื่อน ไม่สามารถดึงได้เพราะยังดึงไม่เสร็จ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' Truncate empties the whole table before the caller goes on.
            connect("truncate table ดึงยอดแบบดึงแบบมัดรวม")
        End If
        IS_ok = True
        Close()
    End Sub

    Private Sub Formถามดึงยอด_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is reset here so a reused instance does not report a previous True.
        IS_ok = False
        Label1.Visible = False
        แบบใหม่.Enabled = True
        แบบเก่า.Enabled = True
        ' If the query returns no row, ss stays "", and Label2 is then left blank.
        Dim ss As Object = ""

        Dim ds As DataSet = connect("select ขื่อ from ชื่อเครื่องลูก_" & Branch_ID)
        If ds.Tables(0).Rows.Count <> 0 Then
            ss = ds.Tables(0).Rows(0)(0).ToString
        End If

        แบบใหม่.Checked = True
        แบบเก่า.Checked = False
        แบบใหม่.BackColor = Color.Yellow
        แบบเก่า.BackColor = Color.Transparent

        If ss <> "" Then
            Label2.Text = "กำลังดึงยอดของ ชื่อเครื่องลูก = " & ss
        Else
            Label2.Text = ""
        End If


        ' This first check switches to แบบเก่า and disables both choices.
        Dim ds_sender As DataSet = connect("select count(*) from ดึงยอดแบบส่งพร้อมกัน_" & Branch_ID & " where Succ=false")
        If ds_sender.Tables(0).Rows(0)(0) <> 0 Then
            แบบใหม่.Checked = False
            แบบเก่า.Checked = True
            แบบใหม่.BackColor = Color.Transparent
            แบบเก่า.BackColor = Color.Yellow

            Label1.Visible = True
            Label1.Text = ss & " ดึงยอดแบบดึงแบบส่งพร้อมกัน ไม่ได้เพราะยังดึงไม่เสร็จ"
            แบบใหม่.Enabled = False
            แบบเก่า.Enabled = False
        End If
        ' This check runs after the first one and wins when both are pending. For example, with
        ' counts 2 and 3, แบบใหม่ ends up checked with this message, and ButtonX1 is then blocked
        ' by the first count.
        Dim ds2_sender As DataSet = connect("select count(*) from ดึงยอดแบบดึงแบบมัดรวม_" & Branch_ID & " where เสร็จเรียบร้อย=false")
        If ds2_sender.Tables(0).Rows(0)(0) <> 0 Then
            Label1.Visible = True
            Label1.Text = ss & " ดึงยอดแบบมัดรวม ไม่ได้เพราะยังดึงไม่เสร็จ"
            แบบใหม่.Checked = True
            แบบเก่า.Checked = False
            แบบใหม่.BackColor = Color.Yellow
            แบบเก่า.BackColor = Color.Transparent
            แบบใหม่.Enabled = False
            แบบเก่า.Enabled = False
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        IS_ok = False
        Close()
    End Sub

    Private Sub แบบใหม่_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แบบใหม่.CheckedChanged
        ' The colors follow แบบเก่า's state, so the checked option is highlighted yellow.
        If แบบเก่า.Checked = True Then
            แบบเก่า.BackColor = Color.Yellow
            แบบใหม่.BackColor = Color.Transparent
        Else
            แบบเก่า.BackColor = Color.Transparent
            แบบใหม่.BackColor = Color.Yellow
        End If
    End Sub
End Class
