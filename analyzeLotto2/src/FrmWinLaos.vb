''' <summary>
''' Edits a single four-digit result and its date, kept as the only row of tbl_win_lao. On load,
''' LoadDA copies that row into ตรง4 and DateTimePicker1 and last4ตรง records the loaded text. Every
''' close runs through FormClosing: chk validates the input, and an invalid entry cancels the close.
''' Otherwise save rewrites the table, and the gen_num_3up procedure runs only when the digits
''' differ from those loaded. Arrow and Enter keys move focus between the picker, the text box and
''' the button, and a one-shot timer puts focus on the text box after loading.
''' </summary>
Public Class FrmWinLaos
    ''' <summary>
    ''' Snapshot of ตรง4 taken right after loading; closing compares against it to decide whether
    ''' gen_num_3up must run.
    ''' </summary>
    Dim last4ตรง As String = ""

    Private Sub DateTimePicker1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateTimePicker1.KeyDown
        If e.KeyData = Keys.Enter Then
            ตรง4.Focus()
        End If
        If e.KeyData = Keys.Down Then
            ตรง4.Focus()
        End If
    End Sub

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ตรง4.KeyDown
        If e.KeyData = Keys.Up Then
            DateTimePicker1.Focus()
        End If
        If e.KeyData = Keys.Return Then
            ButtonX1.Focus()
        End If
    End Sub

    Private Sub FrmWin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The button, Escape and the window's own close all end here, so invalid input always
        ' keeps the form open.
        If chk() = False Then
            e.Cancel = True
            Exit Sub
        End If
        save()
        ' Loading "1234" and closing with "1234" skips the call, while changing it to "1235"
        ' triggers it.
        If ตรง4.Text <> last4ตรง Then
            connect("call gen_num_3up();")
        End If
        My.Application.ChangeCulture("en-US")
    End Sub

    Private Sub FrmWin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDA()
        last4ตรง = ตรง4.Text
        Timer1.Enabled = True
    End Sub
    Sub LoadDA()
        My.Application.ChangeCulture("en-US")
        Try
            Dim ds As DataSet = connect("select * from tbl_win_lao where 1")
            ' An empty table leaves ตรง4 blank and sets the picker to today.
            If ds.Tables(0).Rows.Count = 0 Then
                DateTimePicker1.Value = Date.Now
            Else
                ตรง4.Text = ds.Tables(0).Rows(0).Item("ต4")
                Try
                    ' D holds the date as the OLE Automation number written by save; if the
                    ' conversion fails, the picker falls back to today.
                    DateTimePicker1.Value = Date.FromOADate(ds.Tables(0).Rows(0).Item("D"))
                Catch ex As Exception
                    DateTimePicker1.Value = Date.Now
                End Try
            End If
        Catch ex As Exception

        End Try
        DateTimePicker1.Focus()
    End Sub
    Function chk() As Boolean
        If ตรง4.Text = "" Then
            MessageBox.Show("ระบุผลรางวัลก่อน")
            Return False
        End If
        ' The pattern matches any non-digit anywhere, so "12a4" fails and "0123" passes, keeping
        ' leading zeros.
        If ตรง4.Text Like "*[!0-9]*" Then
            MessageBox.Show("ผลรางวัลจะต้องเป็นตัวเลข หื้อใส่เป็น 0000")
            Return False
        End If
        If ตรง4.TextLength <> 4 Then
            MessageBox.Show("ผลรางวัลจะต้องเป็นตัวเลข 4 ตัว  หื้อใส่เป็น 0000")
            Return False
        End If
        Return True
    End Function
    Sub save()
        My.Application.ChangeCulture("en-US")
        ' The table is dropped and recreated on every save, so it never holds more than the single
        ' inserted row.
        connect("DROP TABLE IF EXISTS tbl_win_lao;")
        Dim sql As String = "create table if not exists tbl_win_lao ("
        sql &= "`N1` varchar(1) default '',"
        sql &= "`N2` varchar(1) default '',"
        sql &= "`ต2` varchar(2) default '',"
        sql &= "`ต2_b` varchar(2) default '',"
        sql &= "`ต3` varchar(3) default '',"
        sql &= "`ต3_` varchar(3) default '',"
        sql &= "`ต3_top` varchar(3) default '',"
        sql &= "`ต3_front` varchar(3) default '',"
        sql &= "`ต3_ID` int(2) default 0,"
        sql &= "`ต4` varchar(4) default '',"
        sql &= "`D` int default 0"
        sql &= ");"
        sql &= "insert into tbl_win_lao "
        sql &= "values ("
        ' Nine nulls fill N1 through ต3_ID in column order, so only ต4 and D receive values.
        sql &= "null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql &= ", null"
        sql = sql & ", '" & ตรง4.Text & "'"
        ' Only the date part is taken, so the OA value is a whole day count with no time fraction.
        sql = sql & ", '" & CType(DateTimePicker1.Value.Date.ToOADate, String) & "'"
        sql &= ");"
        connect(sql)
        LOG("บันทึกรางวัลที่ 1: " + ตรง4.Text, True)
        My.Application.ChangeCulture("en-US")
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled on its first tick, so focus moves to ตรง4 once, replacing LoadDA's
        ' focus on the picker.
        Timer1.Enabled = False
        ตรง4.Focus()
    End Sub
End Class
