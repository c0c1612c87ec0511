' Handles keys, buttons and text edits on the number boxes of FrmWin. Escape closes the form. The
' สามบน box drives the read-only สองบน box. Key releases in the entry boxes and changes to
' CheckBox1 call loadun. Other buttons close the form after setting Pro_busy, open FrmSettings2
' and then reload through loadundata and loadun, or copy one group of checkboxes onto another.
Imports System.Data.OleDb

Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Escape is caught here before any focused control sees it, so it closes the form from any
    ''' field. Returning True marks the key as consumed, and all other keys go on to the base
    ''' handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Substring(1, 2) takes the characters at index 1 and 2, so "123" gives "23". Text shorter
        ' than three characters throws, which gives "XX".
        Try
            Me.สองบน.Text = Me.สามบน.Text.Substring(1, 2)

        Catch ex As Exception
            Me.สองบน.Text = "XX"

        End Try
        ' Pro_busy is set only after สองบน has been refreshed, just before the form closes.
        Pro_busy = True
        Me.Close()
    End Sub

    Private Sub สองบน_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles สองบน.KeyPress
        ' Marking every key press as handled blocks typing, so สองบน changes only through the code
        ' that derives it from สามบน.
        e.Handled = True

    End Sub

    Private Sub สามบน_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามบน.KeyUp
        loadun()

    End Sub

    Private Sub สามบน_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สามบน.TextChanged
        Try
            Me.สองบน.Text = Me.สามบน.Text.Substring(1, 2)

        Catch ex As Exception
            Me.สองบน.Text = "XX"

        End Try

    End Sub
    Private Sub เปลี่ยนสีเช็ค(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender is typed as Object, so Checked and ForeColor are resolved by late binding at run
        ' time. A sender without those members fails when the event fires.
        If sender.Checked Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If


    End Sub
    Private Sub เปลี่ยนสีเช็ค2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Checked Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If


    End Sub

    Private Sub สองล่าง_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สองล่าง.KeyUp
        loadun()

    End Sub

    Private Sub สองล่าง_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สองล่าง.TextChanged


    End Sub

    Private Sub สามล่าง1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามล่าง1.KeyUp
        loadun()


    End Sub

    Private Sub สามล่าง1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สามล่าง1.TextChanged

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        loadun()

    End Sub

    Private Sub สองบน_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สองบน.KeyUp

    End Sub

    Private Sub สองบน_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สองบน.TextChanged

    End Sub

    Private Sub สามล่าง2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามล่าง2.KeyUp
        loadun()

    End Sub

    Private Sub สามล่าง2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สามล่าง2.TextChanged

    End Sub

    Private Sub สามหน้า1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามหน้า1.KeyUp
        loadun()

    End Sub

    Private Sub สามหน้า1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สามหน้า1.TextChanged

    End Sub

    Private Sub สามหน้า2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามหน้า2.KeyUp
        loadun()

    End Sub

    Private Sub สามหน้า2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles สามหน้า2.TextChanged

    End Sub



    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub



    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        ' On screens narrower than 1050 pixels the settings dialog is shrunk to leave a 40-pixel
        ' margin, so a width of 1024 gives 984.
        Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
        If w < 1050 Then
            FrmSettings2.Width = w - 40
        End If
        ' ShowDialog blocks until the settings form closes, so loadundata runs on the settings as
        ' left and loadun runs after it.
        FrmSettings2.ShowDialog()
        loadundata()
        loadun()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' Copies each of the eight _UN checkbox states onto its _UN2 counterpart. The copy goes
        ' one way only and nothing flows back.
        Checktod2_UN2.Checked = Checktod2_UN.Checked
        CheckrunUP_UN2.Checked = CheckrunUP_UN.Checked
        CheckrunDown_UN2.Checked = CheckrunDown_UN.Checked
        CheckBoxtod_UN2.Checked = CheckBoxtod_UN.Checked
        CheckBox3UP_UN2.Checked = CheckBox3UP_UN.Checked
        CheckBox3Down_UN2.Checked = CheckBox3Down_UN.Checked
        CheckBox2UP_UN2.Checked = CheckBox2UP_UN.Checked
        CheckBox2DOwn_UN2.Checked = CheckBox2DOwn_UN.Checked

    End Sub
End Class
