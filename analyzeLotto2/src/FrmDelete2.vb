' Checks a user code against tb_action, then optionally writes the lottery-number table to a
' timestamped text file of SQL insert statements, and clears whichever of the lottery, alert and
' PC tables the user ticked. ButtonX1 runs the steps in a fixed order with the backup first, so
' the file is written before the rows it copies can be deleted. Each finished step turns its
' checkbox red and shows its picture, and the load handler resets those marks. All database work
' goes through connect, and SqlText quotes every value written to the backup file.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO


Public Class FrmDelete2
#Region "ล้าง"

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Continues only when tb_action has at least one row whose User equals TextBox1. Single
        ' quotes are doubled so the typed code stays inside the literal. With no match, nothing is
        ' backed up or deleted.
        Dim conn1 As DataSet = connect("select * from tb_action where User='" + TextBox1.Text.Replace("'", "''") + "'")
        If conn1.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("รหัสผู้ใช้ผิด", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If CheckBox5.Checked = True Then
            ' The file name carries the current time to the second, so each run makes a new file.
            ' The False argument truncates a file of the same name if one exists.
            Dim logFile1 As String = Path + "\BackupLog-" + Format(Date.Now, "yyyyMMdd_HHmmss") + ".txt"
            Dim objWriter1 As New System.IO.StreamWriter(logFile1, False, System.Text.Encoding.UTF8)
            objWriter1.AutoFlush = True
            Dim sText As String = ""
            ' On any failure the cursor is restored and the exception is rethrown, so all of the
            ' deletion steps are skipped. Finally closes the writer in either case.
            Try

            Dim ds As DataSet = connect("select * from tb_Lottonumbers order by DateTime ASC")
            Dim UserDeleted As DataSet = connect("select * from tb_useredited")
            ' For each lottery row, scans tb_useredited for the first row whose Name equals this
            ' row's Number. With no match, the three extra fields stay empty and are written as
            ' ''.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim Name As String = ""
                Dim Number As String = ""
                Dim Money = ""
                For j = 0 To UserDeleted.Tables(0).Rows.Count - 1
                    If UserDeleted.Tables(0).Rows(j)("Name") = ds.Tables(0).Rows(i)("Number") Then
                        Name = UserDeleted.Tables(0).Rows(j)("Name")
                        Number = UserDeleted.Tables(0).Rows(j)("Number")
                        Money = UserDeleted.Tables(0).Rows(j)("Money")
                        Exit For
                    End If
                Next
                ' Each line is one insert: null, then twelve values quoted by SqlText, then '' and
                ' 0. Rows go out in ascending DateTime order.
                objWriter1.WriteLine("insert into tb_Lottonumbers values(null," & SqlText(ds.Tables(0).Rows(i)("Day")) & "," & _
                                SqlText(ds.Tables(0).Rows(i)("Month")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("Years")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("Time")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("Weeks")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("numbers")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("Money")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("Number")) & "," & _
                                                      SqlText(ds.Tables(0).Rows(i)("DateTime")) & "," & _
                                                                           SqlText(Name) & "," & _
                                                      SqlText(Number) & "," & _
                                                      SqlText(Money) & ",'',0)")

            Next
            Catch
                Me.Cursor = Cursors.Default
                Throw
            Finally
                objWriter1.Close()
            End Try
            CheckBox5.ForeColor = Color.Red
            PictureBox5.Visible = True
            ' Sleep holds the UI thread, and DoEvents then lets the red text and the picture
            ' repaint before the next step begins.
            Threading.Thread.Sleep(800)
            Application.DoEvents()
        End If

        Me.Cursor = Cursors.WaitCursor

        If CheckBox2.Checked = True Then
            LOG("ฐานข้อมูลโปรแกรม LottoAnalyze", True)
            ' This runs after the backup block, so when both boxes are ticked the file already
            ' holds these rows.
            connect("Delete FROM tb_Lottonumbers")
            CheckBox2.ForeColor = Color.Red
            Dim รหัสเครื่องหลัก As String = ชื่อเครื่องหลัก
            If รหัสเครื่องหลัก.Length > 20 Then
                รหัสเครื่องหลัก = รหัสเครื่องหลัก.Substring(0, 20)
            End If
            PictureBox2.Visible = True
            Threading.Thread.Sleep(800)
            Application.DoEvents()
        End If
        Me.Cursor = Cursors.WaitCursor
        If CheckBox3.Checked = True Then
            LOG("ความเป็นส่วนตัว", True)

            connect("Delete from Tb_alert")
            CheckBox3.ForeColor = Color.Red
            PictureBox3.Visible = True
            Threading.Thread.Sleep(800)
            Application.DoEvents()
        End If

        Me.Cursor = Cursors.WaitCursor
        If CheckBox1.Checked = True Then
            LOG("อุปกรณ์ต่าง ๆ", True)
            connect("delete from Tb_pc")
            CheckBox1.ForeColor = Color.Red
            PictureBox1.Visible = True
            Threading.Thread.Sleep(800)
            Application.DoEvents()
        End If

        Me.Cursor = Cursors.Default


        ' This is reached only if every chosen step finished without an exception. The form then
        ' closes.
        MessageBox.Show("กู้ข้อมูลเรียบร้อยครับ", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub
#End Region

#Region "FrmDelete_Load"
    ''' <summary>
    ''' Clears the marks that ButtonX1 sets, so each opening of the form starts with black
    ''' checkboxes and hidden pictures.
    ''' </summary>
    Private Sub FrmDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckBox1.ForeColor = Color.Black
        CheckBox2.ForeColor = Color.Black
        CheckBox3.ForeColor = Color.Black

        CheckBox5.ForeColor = Color.Black
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox5.Visible = False
        CheckBox2.ForeColor = Color.Black
        CheckBox5.ForeColor = Color.Black
    End Sub
#End Region

#Region "ยกเลิก"
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Turns a value into a single-quoted SQL literal for the backup file. Dates are written in the
    ''' invariant yyyy-MM-dd HH:mm:ss form, so the text does not depend on the machine's culture.
    ''' Other values go through Convert.ToString, so Nothing and DBNull both become ''. Embedded
    ''' quotes are doubled: it's becomes 'it''s'.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If TypeOf value Is Date Then
            value = CDate(value).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End If
        Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
    End Function


End Class
