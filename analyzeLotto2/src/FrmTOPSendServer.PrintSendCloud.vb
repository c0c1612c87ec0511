' Builds a text payload from the rows of up to seven list views, writes it to a file under
' LottoModule.Path, and opens an upload dialog aimed at that file. The category string picks one
' list, or "ชุด" picks every list in a fixed order. Each kept row becomes its label, a tab, its
' value and a marker ending in 01, 02 or 03 depending on the list. Text is staged in
' FormShowCloud's RichTextBox, so the box is cleared before appending, and the upload form
' receives a query-style string carrying IDD.
Imports System.IO
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)
        Dim objWriter As StreamWriter

        Try
            ' Any exception from closing the form is swallowed so building the payload still goes
            ' ahead.
            FormShowCloud.Close()
        Catch ex As Exception

        End Try

        ' Every section below appends to this box, so stale text from an earlier call would
        ' otherwise be written and uploaded.
        FormShowCloud.RichTextBox1.Text = ""

        If ประเภทเลข = "2upDown" Or ประเภทเลข = "ชุด" Then
            For I As Integer = 0 To L2up.Items.Count - 1
                ' In the two-digit and run lists, a blank value stops the loop, so rows after the
                ' first blank are never read; zero values are only skipped.
                If L2up.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(I).SubItems(1).Text) = 0 Then Continue For
                ' Rows are joined with no line break; the marker separates them. Example: label
                ' "&nbsp; 45" with value "100" gives "45", a tab, "100=:=01:=:=".
                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2up.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L2up.Items(I).SubItems(1).Text & "=:=01:=:="
            Next
        End If

        If ประเภทเลข = "3upDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To L3up.Items.Count - 1
                ' The three-digit lists have no blank-value stop, so CDec parses the value of
                ' every row.
                If CDec(L3up.Items(I).SubItems(1).Text) = 0 Then Continue For

                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3up.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L3up.Items(I).SubItems(1).Text & "=:=01:=:="
            Next
        End If

        If ประเภทเลข = "2downDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(I).SubItems(1).Text) = 0 Then Continue For

                ' Up lists use 01, down lists 02 and tod lists 03; the run lists reuse 01 and 02.
                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2down.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L2down.Items(I).SubItems(1).Text & "=:=02:=:="
            Next
        End If

        If ประเภทเลข = "3downDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(I).SubItems(1).Text) = 0 Then Continue For

                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3down.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L3down.Items(I).SubItems(1).Text & "=:=02:=:="
            Next
        End If

        If ประเภทเลข = "2todDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(I).SubItems(1).Text) = 0 Then Continue For


                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2tod.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L2tod.Items(I).SubItems(1).Text & "=:=03:=:="
            Next
        End If

        If ประเภทเลข = "3todDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(I).SubItems(1).Text) = 0 Then Continue For

                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3tod.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & L3tod.Items(I).SubItems(1).Text & "=:=03:=:="
            Next
        End If

        If ประเภทเลข = "RunupDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(I).SubItems(1).Text) = 0 Then Continue For

                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & LrunUp.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & LrunUp.Items(I).SubItems(1).Text & "=:=01:=:="
            Next
        End If

        If ประเภทเลข = "RundownDown" Or ประเภทเลข = "ชุด" Then

            For I As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(I).SubItems(1).Text) = 0 Then Continue For

                FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & LrunDown.Items(I).SubItems(0).Text.Replace("&nbsp; ", "") & vbTab & LrunDown.Items(I).SubItems(1).Text & "=:=02:=:="
            Next
        End If

        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & ""
        ' Every "#" is removed from the whole assembled text, labels and values alike.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("#", "")

        ' Opening the path this way overwrites any earlier file; Close flushes it before the
        ' upload dialog needs it.
        objWriter = New System.IO.StreamWriter(LottoModule.Path & "appDownload.txt")
        objWriter.Write(FormShowCloud.RichTextBox1.Text)
        objWriter.Close()



        ' With IDD 7 this yields "text=appDownload&select=7".
        FormUploadFiles.TextBoxX2.Text = "text=appDownload&select=" & IDD

        ' ShowDialog blocks until the upload form is closed.
        FormUploadFiles.ShowDialog()

    End Sub

End Class
