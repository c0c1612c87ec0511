' Shows the rows of the log_file table in ListView1 with the latest rows at the top, and polls for
' new rows with Timer1. loaddd1 does a full reload and sets lastid to the highest id seen. Each
' timer tick then calls loaddd, which fetches only rows with a larger id and inserts them at the
' top. The timer is switched off during each poll, while the log is being cleared, and when the
' form closes.
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class FrmLog
    ''' <summary>
    ''' Highest id shown so far. loaddd asks only for rows above it, and loaddd1 resets it to 0 for
    ''' a full reload.
    ''' </summary>
    Private lastid As Integer = 0
    Private Sub FrmLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
    End Sub
    Private Sub RibbonForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Guest logins cannot clear the log, so the clear button is hidden.
        If program_login_mode.ToString.ToUpper = "GUEST" Then
            Button1.Visible = False
        Else
            Button1.Visible = True
        End If
        loaddd1()
        Timer1.Enabled = True
    End Sub
    Sub loaddd1()
        ' Resetting to 0 makes the query return every row; for ids 1 to 5, lastid ends at 5.
        lastid = 0
        ListView1.Items.Clear()
        Dim sqry1 As String = "select *,@currentid:=id as newid from log_file where id >" & lastid
        Dim dtset1 As DataSet = connect(sqry1)
        Dim i2 As Integer
        Dim listi As New List(Of ListViewItem)()
        For i2 = 0 To dtset1.Tables(0).Rows.Count - 1
            Dim item1 As ListViewItem
            ' Rows are read from last to first, so the last row returned becomes the first list
            ' item.
            item1 = New ListViewItem(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("id").ToString)
            lastid = Math.Max(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("id"), lastid)
            item1.SubItems.Add(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("id"))
            item1.SubItems.Add(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("dddd"))
            item1.SubItems.Add(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("spc"))
            item1.SubItems.Add(dtset1.Tables(0).Rows(dtset1.Tables(0).Rows.Count - 1 - i2)("log"))

            listi.Add(item1)

        Next
        ' Items are collected first and added with one AddRange, so the list redraws once.
        ListView1.SuspendLayout()
        ListView1.Items.AddRange(listi.ToArray())
        ListView1.ResumeLayout()
        Try
            ' The newest row is the first; with no rows the exception is ignored.
            ListView1.EnsureVisible(0)
        Catch ex As Exception
        End Try
    End Sub
    Sub loaddd()
        Dim sqry1 As String = "select *,@currentid:=id as newid from log_file where id >" & lastid
        Dim dtset1 As DataSet = connect(sqry1)
        Dim i2 As Integer
        For i2 = 0 To dtset1.Tables(0).Rows.Count - 1
            lastid = Math.Max(dtset1.Tables(0).Rows(i2)("id"), lastid)

            ' Each row goes in at index 0, so a row returned later ends up above one returned
            ' earlier.
            ListView1.Items.Insert(0, CStr(lastid))
            Dim i = 0
            ListView1.Items(i).SubItems.Add(dtset1.Tables(0).Rows(i2)("id"))
            ListView1.Items(i).SubItems.Add(dtset1.Tables(0).Rows(i2)("dddd"))
            ListView1.Items(i).SubItems.Add(dtset1.Tables(0).Rows(i2)("spc"))
            ListView1.Items(i).SubItems.Add(dtset1.Tables(0).Rows(i2)("log"))

        Next

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is off while loaddd runs, so a slow query cannot let another tick start a
        ' second load.
        Timer1.Enabled = False
        loaddd()
        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = False
        If MessageBox.Show("ต้องการล้าง log file ใช่ หรือ ไม่?", "คำถาม", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            ' Deletes every row. loaddd1 then resets lastid, so later polls start from the emptied
            ' table.
            connect("delete from log_file")
            ListView1.Items.Clear()
            MessageBox.Show("ล้าง Log file เรียบร้อย")
            loaddd1()

        End If
        Timer1.Enabled = True

    End Sub
End Class
