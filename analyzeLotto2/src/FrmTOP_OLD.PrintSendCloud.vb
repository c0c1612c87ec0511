' Builds an HTML fragment from the nonzero payout rows of up to eight list views, chosen by a type
' code. It saves the fragment to data\gamesat.html under the folder in Path and then opens the
' upload dialog with that file name. The text is built up in RichTextBox1 on FormShowCloud, which
' acts as the buffer that is later written to disk. A separate mouse wheel handler for Lno turns
' each wheel event into ten arrow key presses.
Imports System
Imports System.IO
Imports System.Data.DataTable
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ประเภทเลข selects one section by its code, or every section when it is "ALL". Sections are
    ''' appended in a fixed order, TOP first and RUNDOWN last, and each line has the form number, "
    ''' จ่าย ", amount.
    ''' </summary>
    Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)
        Try
            ' Any error from closing the window is ignored, so the build continues either way.
            FormShowCloud.Close()
        Catch ex As Exception
        End Try

        ' Assigning rather than appending clears any earlier content. The body tag opened here is
        ' closed after the last section.
        FormShowCloud.RichTextBox1.Text = "<body>" + vbCrLf + "<p align=" + Chr(34) + "center" + Chr(34) + "><font size=" + Chr(34) + "6" + Chr(34) + "><B><U>เลขเด็ด 3 ตัวตรง</u></B></font></p>" + vbCrLf

        Dim i, n, o, s, t, x, y, aa As Integer
        If ประเภทเลข = "TOP" Or ประเภทเลข = "ALL" Then 'เริ่มทำ 2ตัวบน
            For i = 0 To L2up.Items.Count - 1
                ' A blank amount ends the scan of this list, so rows after the first blank one are
                ' never output. The TOP, R2, LIKE, RUN and RUNDOWN lists all stop this way.
                If L2up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If

                ' Rows with a zero amount are left out. CDec raises an error on text that is not a
                ' number, and nothing in this method catches it. For example, a row "12" paying
                ' "70" adds the line "12 จ่าย 70".
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Else

                    ' The centering attribute fragment is removed from the number text before the
                    ' text is appended.
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L2up.Items(i).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L2up.Items(i).SubItems(1).Text + vbCrLf
                End If
            Next
        End If

        If ประเภทเลข = "TOD" Or ประเภทเลข = "ALL" Then
            ' This list skips blank rows without ending.
            For n = 0 To L3up.Items.Count - 1

                ' OrElse stops evaluation at a blank amount, so CDec is never called on empty
                ' text, which would raise an error.
                If L3up.Items(n).SubItems(1).Text = "" OrElse CDec(L3up.Items(n).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L3up.Items(n).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L3up.Items(n).SubItems(1).Text + vbCrLf
                End If
            Next
        End If

        If ประเภทเลข = "R2" Or ประเภทเลข = "ALL" Then
            For o = 0 To L2down.Items.Count - 1
                If L2down.Items(o).SubItems(1).Text = "" Then
                    Exit For
                End If


                If CDec(L2down.Items(o).SubItems(1).Text) = 0 Then
                Else

                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L2down.Items(o).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L2down.Items(o).SubItems(1).Text + vbCrLf
                End If
            Next
        End If


        If ประเภทเลข = "R3" Or ประเภทเลข = "ALL" Then 'เริ่ม3ตัวล่าง'
            ' Blank rows are skipped here too.
            For s = 0 To L3down.Items.Count - 1

                If L3down.Items(s).SubItems(1).Text = "" OrElse CDec(L3down.Items(s).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L3down.Items(s).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L3down.Items(s).SubItems(1).Text + vbCrLf
                End If
            Next

        End If

        If ประเภทเลข = "LIKE" Or ประเภทเลข = "ALL" Then '2 ตัวโต๊ด
            For t = 0 To L2tod.Items.Count - 1
                If L2tod.Items(t).SubItems(1).Text = "" Then
                    Exit For
                End If

                If CDec(L2tod.Items(t).SubItems(1).Text) = 0 Then
                Else

                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L2tod.Items(t).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L2tod.Items(t).SubItems(1).Text + vbCrLf
                End If
            Next
        End If

        If ประเภทเลข = "ITEM" Or ประเภทเลข = "ALL" Then '3 ตัวโต๊ด
            ' Blank rows are skipped here too.
            For x = 0 To L3tod.Items.Count - 1

                If L3tod.Items(x).SubItems(1).Text = "" OrElse CDec(L3tod.Items(x).SubItems(1).Text) = 0 Then
                Else

                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + L3tod.Items(x).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + L3tod.Items(x).SubItems(1).Text + vbCrLf
                End If
            Next

        End If

        If ประเภทเลข = "RUN" Or ประเภทเลข = "ALL" Then 'วิ่ง บน
            For y = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(y).SubItems(1).Text = "" Then
                    Exit For
                End If

                If CDec(LrunUp.Items(y).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + LrunUp.Items(y).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + LrunUp.Items(y).SubItems(1).Text + vbCrLf
                End If
            Next
        End If

        If ประเภทเลข = "RUNDOWN" Or ประเภทเลข = "ALL" Then 'วิ่ง ล่าง
            ' This is the last section appended before the closing tag.
            For aa = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(aa).SubItems(1).Text = "" Then
                    Exit For
                End If

                If CDec(LrunDown.Items(aa).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + LrunDown.Items(aa).SubItems(0).Text.Replace("=""center"">", "") + " จ่าย " + LrunDown.Items(aa).SubItems(1).Text + vbCrLf
                End If
            Next
        End If

        ' Closes the body tag that was opened when the buffer was reset.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text + "</body>"


        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("data/", "</body>")

        ' The StreamWriter constructor that takes a path overwrites any existing file and writes
        ' UTF-8, which keeps the Thai text intact.
        Dim writer As New IO.StreamWriter(Path + "\data\gamesat.html")
        writer.Write(FormShowCloud.RichTextBox1.Text)
        writer.Close()

        ' The file name is set before ShowDialog, and ShowDialog blocks until the upload dialog is
        ' closed.
        FormUploadFiles.TextBoxX2.Text = "gamesat.html"
        FormUploadFiles.ShowDialog()
    End Sub

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        Dim mouse As HandledMouseEventArgs
        mouse = DirectCast(e, HandledMouseEventArgs)
        ' Marking the event handled stops the list's own wheel scrolling, so only the sent keys
        ' move it.
        mouse.Handled = True
        ' SendKeys delivers keys to the focused control, so focus is moved to Lno first.
        Lno.Focus()
        ' Ten key presses move the selection ten rows per wheel notch. A negative delta sends DOWN
        ' and any other delta sends UP.
        If e.Delta < 0 Then
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
        Else
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
        End If

    End Sub



End Class
