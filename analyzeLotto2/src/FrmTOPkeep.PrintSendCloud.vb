' Handles two things for the form. The mouse wheel on the Lno list moves its selection by
' keystrokes. The other routine gathers the non-zero amounts from eight number lists into one
' text, with a parameter choosing which lists. It saves that text to Listthai.txt under
' LottoModule.Path and opens FormUploadFiles modally, so the file exists before the dialog
' appears.
Imports System.IO
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The assignment only works if the event args are a HandledMouseEventArgs at run time.
        ' Setting Handled stops Lno's own wheel scrolling, so only the sent keys move the
        ' selection.
        Dim ee As HandledMouseEventArgs = e
        ee.Handled = True
        Lno.Focus()

        ' A zero Delta falls to the Else branch and moves down. SendKeys goes to Lno, which now
        ' has focus, and ten presses move the selection ten rows.
        If e.Delta > 0 Then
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
        Else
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
        End If


    End Sub
    ''' <summary>
    ''' A ประเภทเลข value of "บน" matches every If below, so all eight lists are emitted in a fixed
    ''' order: 2up, 3up, 2down, 3down, 2tod, 3tod, runUp, runDown. A value like "3tod" emits only
    ''' that one list.
    ''' </summary>
    Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)
        Try
            ' Any exception from closing is swallowed so building the text still goes ahead.
            FormShowCloud.Close()

        Catch ex As Exception

        End Try

        Dim sw As IO.StreamWriter

        ' RichTextBox1 serves as the text buffer. Each kept row is appended to it and the final
        ' text is what gets written to the file.
        FormShowCloud.RichTextBox1.Text = "ID:" & vbCrLf
        If ประเภทเลข = "2up" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L2up.Items.Count - 1



                ' In this list, the first row with an empty amount ends the loop, so later rows
                ' are never read. The L3up, L3down and L3tod loops have no such check and visit
                ' every row.
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                ' Text = 0 is a late-bound numeric comparison, so an amount reading "0" leaves the
                ' row out.
                If L2up.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        ' Each line is the number with any "=" removed, then "=", the amount and
                        ' "-". For example, number "12=" with amount "50" gives "12=50-".
                        .Text = .Text & L2up.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L2up.Items(i).SubItems(1).Text & "-" & vbCrLf
                    End With

                End If

            Next
        End If


        If ประเภทเลข = "3up" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L3up.Items.Count - 1


                If L3up.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3up.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L3up.Items(i).SubItems(1).Text & "-" & vbCrLf
                    End With

                End If

            Next
        End If
        If ประเภทเลข = "2down" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L2down.Items.Count - 1


                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If L2down.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        ' Down lists (L2down, L3down, LrunDown) end their lines with "~" where the
                        ' others use "-".
                        .Text = .Text & L2down.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L2down.Items(i).SubItems(1).Text & "~" & vbCrLf
                    End With

                End If

            Next
        End If


        If ประเภทเลข = "3down" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L3down.Items.Count - 1


                If L3down.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3down.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L3down.Items(i).SubItems(1).Text & "~" & vbCrLf
                    End With

                End If

            Next
        End If
        If ประเภทเลข = "2tod" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L2tod.Items.Count - 1


                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If L2tod.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L2tod.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L2tod.Items(i).SubItems(1).Text & "-" & vbCrLf
                    End With

                End If

            Next
        End If


        If ประเภทเลข = "3tod" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To L3tod.Items.Count - 1


                If L3tod.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3tod.Items(i).SubItems(0).Text.Replace("=", "") & "=" & L3tod.Items(i).SubItems(1).Text & "-" & vbCrLf
                    End With

                End If

            Next
        End If
        If ประเภทเลข = "runUp" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1


                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                If LrunUp.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & LrunUp.Items(i).SubItems(0).Text.Replace("=", "") & "=" & LrunUp.Items(i).SubItems(1).Text & "-" & vbCrLf
                    End With

                End If

            Next
        End If
        If ประเภทเลข = "runDown" Or ประเภทเลข = "บน" Then
            For i As Integer = 0 To LrunDown.Items.Count - 1


                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If LrunDown.Items(i).SubItems(1).Text = 0 Then
                Else

                    With FormShowCloud.RichTextBox1
                        .Text = .Text & LrunDown.Items(i).SubItems(0).Text.Replace("=", "") & "=" & LrunDown.Items(i).SubItems(1).Text & "~" & vbCrLf
                    End With

                End If

            Next
        End If

        With FormShowCloud.RichTextBox1
            ' This adds a blank line after the last entry.
            .Text = .Text & vbCrLf
        End With

        ' Every "ID" gets a line break in front of it. For example, "ID:" + vbCrLf + "12=50-" +
        ' vbCrLf + vbCrLf becomes vbCrLf + "ID:" + vbCrLf + "12=50-" + vbCrLf + vbCrLf, so the
        ' saved text starts with an empty line.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("ID", vbCrLf & "ID")


        ' Any existing Listthai.txt is replaced with the new text rather than added to.
        sw = New StreamWriter(LottoModule.Path & "\Listthai.txt")
        sw.Write(FormShowCloud.RichTextBox1.Text)
        sw.Close()
        ' The text box is set before ShowDialog, so the upload form opens with "FTP" already
        ' filled in. This method does not return until that dialog is closed.
        FormUploadFiles.TextBoxX2.Text = "FTP"

        FormUploadFiles.ShowDialog()

    End Sub


End Class
