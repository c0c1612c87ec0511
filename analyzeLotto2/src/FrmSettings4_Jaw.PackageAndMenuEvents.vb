' Handles package-level actions on the settings form: deleting stored numbers for the current
' package, renaming or deleting a package through the context menu, and input helpers for the
' numeric text boxes. The current package name is kept only in LabelX11 after a fixed prefix, and
' the menu items later carry that name in their own text, so ContextMenuStrip1_Opening must run
' before either menu click handler can recover it. After each database change, the view is
' reloaded through List_เลขอั้น or loadcust.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents แกไขToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "ลบเลขอั้น"
    ''' <summary>
    ''' Deletes the temp_num rows whose packid equals the label text with its prefix removed, only
    ''' after the user confirms, then reloads the list.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If MessageBox.Show("ยืนยันการลบ", "ลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            connect("DELETE FROM temp_num where packid='" + MySqlHelper.EscapeString(LabelX11.Text.Replace("แพ็คเกจ : ", "")) + "'")
            List_เลขอั้น()
        End If

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
#End Region

#Region "แก้ไข"
    ''' <summary>
    ''' Both items start disabled with generic text; they are enabled and given the package name
    ''' only while TabControl1 is enabled, which the delete handler turns off.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        แกไขToolStripMenuItem.Enabled = False
        ลบToolStripMenuItem.Enabled = False
        แกไขToolStripMenuItem.Text = "แก้ไขที่เลือก"
        ลบToolStripMenuItem.Text = "ลบ"

        If TabControl1.Enabled = True Then
            แกไขToolStripMenuItem.Text = "แก้ไขผู้ใช้ " + LabelX11.Text.Replace("แพ็คเกจ : ", "")
            ลบToolStripMenuItem.Text = "ลบผู้ใช้ " + LabelX11.Text.Replace("แพ็คเกจ : ", "")
            แกไขToolStripMenuItem.Enabled = True
            ลบToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The old name is read back from the menu text by stripping its prefix. A blank answer, which
    ''' is what InputBox returns on cancel, and an unchanged name both do nothing. Apostrophes are
    ''' removed before the duplicate check and the update, so typing B'C saves BC; if packadmin
    ''' already has that name, the rename stops with an error.
    ''' </summary>
    Private Sub แกไขToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แกไขToolStripMenuItem.Click
        Dim ds As DataSet
        Dim lname = แกไขToolStripMenuItem.Text.Replace("แก้ไขผู้ใช้ ", "")
        Dim newusername As Object = InputBox("แก้ไข", "แก้ไข", lname)
        If newusername = "" Then
        ElseIf newusername = lname Then
            Exit Sub
        Else
            ds = connect("SELECT * FROM packadmin where packname='" + MySqlHelper.EscapeString(newusername.ToString.Replace("'", "")) + "'")
            If ds.Tables(0).Rows.Count = 0 Then
            Else
                MessageBox.Show("มีผู้ใช้ " + newusername.ToString.Replace("'", "") + " อยู่ในระบบแล้ว", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            connect("UPDATE packadmin SET packname='" + MySqlHelper.EscapeString(newusername.ToString.Replace("'", "")) + "' WHERE packname='" + MySqlHelper.EscapeString(lname) + "'")
            LabelX11.Text = "แพ็คเกจ : " + newusername.ToString.Replace("'", "")
            List_เลขอั้น()
        End If

    End Sub

    ''' <summary>
    ''' After deleting, the label, list and tabs are cleared and disabled so no later action targets
    ''' the removed package.
    ''' </summary>
    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        Dim lname = ลบToolStripMenuItem.Text.Replace("ลบผู้ใช้ ", "")
        If MessageBox.Show("ยืนยันการลบผู้ใช้ " + lname + " ใช่หรือไม่", "ลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            connect("DELETE FROM packadmin where packname='" + MySqlHelper.EscapeString(lname) + "'")
            LabelX11.Text = ""
            ListView2.Items.Clear()
            TabControl1.Enabled = False
            loadcust()
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Disabling itself first makes the timer fire only once, then moves focus to Tnum.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Tnum.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Late-bound SelectAll highlights the whole value so typing replaces it, on focus here and on
    ''' mouse click below.
    ''' </summary>
    Private Sub Gfocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBox2up.GotFocus, TextBox2down.GotFocus, _
      TextBox3up.GotFocus, TextBox3down.GotFocus, _
      TextBoxrundown.GotFocus, TextBoxrunup.GotFocus, _
      TextBox3tod.GotFocus, TextBox2tod.GotFocus
        sender.SelectAll()
    End Sub
    Private Sub Gfocus2(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBox2up.MouseClick, TextBox2down.MouseClick, _
      TextBox3up.MouseClick, TextBox3down.MouseClick, _
       TextBoxrundown.MouseClick, TextBoxrunup.MouseClick, _
        TextBox3tod.MouseClick, TextBox2tod.MouseClick
        sender.SelectAll()
    End Sub


    ''' <summary>
    ''' Accepts only backspace (code 8) and digits 0 to 9 (codes 48 to 57); for example, a typed "a"
    ''' is code 97, so it is marked handled and never reaches the box.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2down.KeyPress, TextBox2up.KeyPress, TextBox3down.KeyPress, TextBox3up.KeyPress, TextBoxrundown.KeyPress, TextBoxrunup.KeyPress, TextBox2tod.KeyPress, TextBox3tod.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
