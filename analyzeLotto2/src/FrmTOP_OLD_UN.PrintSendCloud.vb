' Builds a plain-text report of counted numbers from the result list views, saves it to a file and
' opens the upload dialog. It also makes the mouse wheel move through Lno ten rows at a time.
' พิมพ์ส่งCloud picks one or more of seven list views by a type code. It appends each row with a
' nonzero count to FormShowCloud.RichTextBox1, then rewrites one suffix into a total marker. It
' writes the text to PathColor.Data and only then sets and shows FormUploadFiles.
Imports System.IO
Partial Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Int32)
        Try
            ' Any error from closing the form is swallowed, so the report is rebuilt whether or
            ' not the form was open.
            FormShowCloud.Close()
        Catch ex As Exception
        End Try
        ' Assigning rather than appending drops the previous report. The Foreground tags are
        ' stored as plain text in the box.
        FormShowCloud.RichTextBox1.Text = "<Foreground = Blue>พิมพ์เลขที่มี%>100</Foreground>" & vbCrLf & vbCrLf
        ' "5OF5" turns on every section. A code that matches no section leaves only the header and
        ' the final total line.
        If ประเภทเลข = "2up" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L2up.Items.Count - 1
                ' The two-digit and run loops stop at the first blank count, so rows after a blank
                ' are never read.
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                ' CDec throws on non-numeric text, and nothing in this method catches it.
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
                ' For a row "12<Foreground =Red>" with count "3", this adds "12)  3 รอบ". Only
                ' that exact tag spelling is removed.
                FormShowCloud.RichTextBox1.Text &= L2up.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L2up.Items(i).SubItems(1).Text & " รอบ" & vbCrLf
            Next
        End If
        If ประเภทเลข = "3up" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L3up.Items.Count - 1
                ' The three-digit loops skip blank rows without ending.
                If L3up.Items(i).SubItems(1).Text = "" OrElse CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= L3up.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L3up.Items(i).SubItems(1).Text & " รอบ" & vbCrLf
            Next
        End If
        If ประเภทเลข = "2down" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
                ' The down sections use the suffix "รอบตลอดว่าง" so that the replace below can
                ' find these rows.
                FormShowCloud.RichTextBox1.Text &= L2down.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L2down.Items(i).SubItems(1).Text & " รอบตลอดว่าง" & vbCrLf
            Next
        End If
        If ประเภทเลข = "3down" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" OrElse CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= L3down.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L3down.Items(i).SubItems(1).Text & " รอบตลอดว่าง" & vbCrLf
            Next
        End If
        If ประเภทเลข = "2tod" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= L2tod.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L2tod.Items(i).SubItems(1).Text & " รอบเลขโต๊ด" & vbCrLf
            Next
        End If
        If ประเภทเลข = "3tod" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" OrElse CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= L3tod.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & L3tod.Items(i).SubItems(1).Text & " รอบเลขโต๊ด" & vbCrLf
            Next
        End If

        If ประเภทเลข = "1up" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= LrunUp.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & LrunUp.Items(i).SubItems(1).Text & " รอบ" & vbCrLf
            Next
        End If
        If ประเภทเลข = "1down" Or ประเภทเลข = "5OF5" Then
            For i As Int32 = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowCloud.RichTextBox1.Text &= LrunDown.Items(i).SubItems(0).Text.Replace("<Foreground =Red>", "") & ")  " & LrunDown.Items(i).SubItems(1).Text & " รอบตลอดว่าง" & vbCrLf
            Next
        End If

        FormShowCloud.RichTextBox1.Text &= "<Foreground = Blue>Total %= " & vbCrLf

        ' Every down row's suffix becomes a total marker plus a line break. For example, "45)  2
        ' รอบตลอดว่าง" turns into "45)  2 <Foreground = Blue>Total %= " followed by a new line.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("รอบตลอดว่าง", "<Foreground = Blue>Total %= " & vbCrLf)

        ' The file sits in the folder held by Path and is replaced on each call.
        Dim sw As New System.IO.StreamWriter(Path & "\" & "PathColor.Data")
        sw.Write(FormShowCloud.RichTextBox1.Text)
        sw.Close()

        ' The text box is set before ShowDialog, which blocks until the upload dialog closes.
        FormUploadFiles.TextBoxX2.Text = "Lrunc"

        FormUploadFiles.ShowDialog()
    End Sub

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' This assignment succeeds only when the event arguments really are HandledMouseEventArgs.
        ' Marking them handled stops the control's own wheel scrolling, so only the sent keys move
        ' the selection.
        Dim h As HandledMouseEventArgs = e
        h.Handled = True
        ' Focus must move first so that the queued keys reach Lno.
        Lno.Focus()

        ' Each wheel event sends ten arrow keys whatever the Delta size. A Delta of zero falls to
        ' Down. SendKeys targets Lno, which now has focus.
        If e.Delta > 0 Then
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
        Else
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
        End If
    End Sub

End Class
