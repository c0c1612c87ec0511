' Builds a two-box text summary of the non-zero amounts held in several list views and shows it on
' FormShowLine. The single method uses its category argument to pick which list views to read, and
' "ทั้งหมด" selects every group. Each kept row is written twice, once per box, and the two copies
' differ only in the suffix after the amount. The second box also gets header lines between groups
' and closing totals from T1 and TRUN. The form is closed before its boxes are rewritten and is
' shown again at the end.
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)
        ' Errors from closing are ignored, so the text rebuild goes ahead whatever state the form
        ' was in.
        Try
            FormShowLine.Close()
        Catch ex As Exception


        End Try

        ' Both boxes are reset here, so each call replaces the earlier summary instead of adding
        ' to it.
        FormShowLine.RichTextBox1.Text = "-----------------------------" & vbCrLf
        FormShowLine.RichTextBox2.Text = ""


        ' This header line goes only into the second box and opens the first of three groups.
        FormShowLine.RichTextBox2.Text &= "ค่าC ค่าP " & vbCrLf
        ' "ทั้งหมด" passes every category test, so the blocks run in the order written and that
        ' order fixes the row order of the output.
        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1

                ' The first row with a blank amount ends this loop, so rows below it are never
                ' read. CDec on the next line would throw on blank text, and non-numeric text
                ' there is not caught.
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                Else
                    ' Example: a row labelled "3ตัว123" with amount "50" gives "123 ~ 50 C" here
                    ' and "123 ~ 50 P" in the second box. Zero amounts never reach this branch.
                    FormShowLine.RichTextBox1.Text &= LrunUp.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & LrunUp.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= LrunUp.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & LrunUp.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If


        ' "3ตัว" is still removed from these labels, and labels without it pass through unchanged.
        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2up.Items.Count - 1

                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L2up.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2up.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L2up.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2up.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        ' The three blocks tied to "3ต.โต๊ด" read every row, unlike the blocks that stop at a
        ' blank amount. OrElse keeps CDec from seeing blank text.
        If ประเภทเลข = "3ต.โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3up.Items.Count - 1


                ' Blank rows are skipped without ending the loop.
                If L3up.Items(i).SubItems(1).Text = "" OrElse CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L3up.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3up.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L3up.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3up.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        ' This second header in the second box starts the group read from LrunDown, L2down and
        ' L3down.
        FormShowLine.RichTextBox2.Text &= "ค่าC ค่าP " & vbCrLf

        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunDown.Items.Count - 1

                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= LrunDown.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & LrunDown.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= LrunDown.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & LrunDown.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        ' This block uses the same "2ตัวล่าง" test as the one above, so selecting it prints both
        ' LrunDown and L2down.
        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2down.Items.Count - 1

                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L2down.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2down.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L2down.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2down.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        If ประเภทเลข = "3ต.โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3down.Items.Count - 1


                ' Blank rows are skipped without ending the loop.
                If L3down.Items(i).SubItems(1).Text = "" OrElse CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L3down.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3down.Items(i).SubItems(1).Text & " C" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L3down.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3down.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If


        FormShowLine.RichTextBox2.Text &= "ค่าC ค่าP " & vbCrLf
        ' In this third group, rows end in " CH" in the first box, while the second box keeps "
        ' P".
        If ประเภทเลข = "2ตัวโต3" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2tod.Items.Count - 1

                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L2tod.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2tod.Items(i).SubItems(1).Text & " CH" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L2tod.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L2tod.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        If ประเภทเลข = "3ต.โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3tod.Items.Count - 1


                ' Blank rows are skipped without ending the loop.
                If L3tod.Items(i).SubItems(1).Text = "" OrElse CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L3tod.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3tod.Items(i).SubItems(1).Text & " CH" & vbCrLf
                    FormShowLine.RichTextBox2.Text &= L3tod.Items(i).SubItems(0).Text.Replace("3ตัว", "") & " ~ " & L3tod.Items(i).SubItems(1).Text & " P" & vbCrLf
                End If


            Next
        End If

        ' Ends the first box with a dash line that matches the one it was reset to.
        FormShowLine.RichTextBox1.Text &= "-----------------------------" & vbCrLf
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("ค่าC ค่าP " & vbCrLf, "-----------------------------" & vbCrLf)
        ' The second box ends with a dash line, followed by the T1 and TRUN texts as typed.
        FormShowLine.RichTextBox2.Text &= "-----------------------------" & vbCrLf & "เลข T1:" & T1.Text & " P" & vbCrLf

        FormShowLine.RichTextBox2.Text &= "เลข TRUN:" & TRUN.Text & " P" & vbCrLf


        ' Both texts go through Cdec2 with False, and their sum is turned back into a string for
        ' Cdec3 with True. No line break follows this last line.
        FormShowLine.RichTextBox2.Text &= "ผลTrunQ:" & Cdec3(CStr(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False)), True)


        ' Show runs only after both boxes are filled.
        FormShowLine.Show()
    End Sub

End Class
