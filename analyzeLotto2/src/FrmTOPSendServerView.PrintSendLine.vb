' Builds a plain-text report of remaining amounts per number from the form's result lists and
' shows it in FormShowLine's two rich text boxes. The category argument picks which lists are
' read, and "ทั้งหมด" reads all of them. For each picked list, every row with a non-zero amount
' goes into both boxes in two formats. RichTextBox2 keeps the upper, lower and tod groups apart
' with star lines, and ends with the counts from T1 and TRUN and their sum.
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)
        Try
            ' Closes any open display before it is refilled. A failure to close is swallowed, so
            ' refilling still goes ahead.
            FormShowLine.Close()
        Catch ex As Exception
        End Try

        ' Assigning rather than appending clears both boxes, so repeated calls never add to an old
        ' report.
        FormShowLine.RichTextBox1.Text = ".....ยอดคงเหลือแยกเลข....." & vbLf
        FormShowLine.RichTextBox2.Text = ""

        Dim r As Integer

        Dim i, n, o, s, t, x, y As Integer
        FormShowLine.RichTextBox2.Text &= "ยอดคงเหลือรายเลข" & vbLf
        ' Each block runs when the argument names its category or is "ทั้งหมด". With any other
        ' string, only the headers, separators and totals are written.
        If ประเภทเลข = "วิ่ง" Or ประเภทเลข = "ทั้งหมด" Then
            For r = 0 To LrunUp.Items.Count - 1
                ' The run and 2-digit lists stop at the first row whose amount cell is empty, so
                ' rows after it are never read even if filled.
                If LrunUp.Items(r).SubItems(1).Text = "" Then Exit For

                ' Zero-amount rows are skipped. CDec parses the amount text and throws if it is
                ' not numeric.
                If CDec(LrunUp.Items(r).SubItems(1).Text) = 0 Then
                Else
                    ' Dots are stripped from the number cell before output. For example, a cell
                    ' "1.23" with amount "50" gives "123   ยอด 50" here and "123 =50" in
                    ' RichTextBox2, each followed by nine tabs and a line feed.
                    FormShowLine.RichTextBox1.Text &= LrunUp.Items(r).SubItems(0).Text.Replace(".", "") & "   ยอด " & LrunUp.Items(r).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                    FormShowLine.RichTextBox2.Text &= LrunUp.Items(r).SubItems(0).Text.Replace(".", "") & " =" & LrunUp.Items(r).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf


                End If
            Next
        End If

        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For

                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Else

                    FormShowLine.RichTextBox1.Text &= L2up.Items(i).SubItems(0).Text.Replace(".", "") & "   ยอด " & L2up.Items(i).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                    FormShowLine.RichTextBox2.Text &= L2up.Items(i).SubItems(0).Text.Replace(".", "") & " =" & L2up.Items(i).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                End If

            Next
        End If

        ' Unlike the run and 2-digit loops, this loop has no stop on an empty amount, so every row
        ' of L3up goes through CDec.
        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For n = 0 To L3up.Items.Count - 1
                If CDec(L3up.Items(n).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L3up.Items(n).SubItems(0).Text.Replace(".", "") & "   ยอด " & L3up.Items(n).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                    FormShowLine.RichTextBox2.Text &= L3up.Items(n).SubItems(0).Text.Replace(".", "") & " =" & L3up.Items(n).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                End If
            Next
        End If

        ' This separator is written only to RichTextBox2 and closes the upper group (run, 2-digit,
        ' 3-digit upper).
        FormShowLine.RichTextBox2.Text &= "***********" & vbLf

        ' The lower group follows in the same order as the upper one: run, then 2-digit, then
        ' 3-digit.
        If ประเภทเลข = "วิ่ง" Or ประเภทเลข = "ทั้งหมด" Then
            For o = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(o).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(o).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= LrunDown.Items(o).SubItems(0).Text.Replace(".", "") & "   ยอด " & LrunDown.Items(o).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                    FormShowLine.RichTextBox2.Text &= LrunDown.Items(o).SubItems(0).Text.Replace(".", "") & " =" & LrunDown.Items(o).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                End If
            Next
        End If

        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For s = 0 To L2down.Items.Count - 1
                If L2down.Items(s).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(s).SubItems(1).Text) = 0 Then
                Else

                    FormShowLine.RichTextBox1.Text &= L2down.Items(s).SubItems(0).Text.Replace(".", "") & "   ยอด " & L2down.Items(s).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                    FormShowLine.RichTextBox2.Text &= L2down.Items(s).SubItems(0).Text.Replace(".", "") & " =" & L2down.Items(s).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                End If
            Next
        End If

        ' As with L3up, every row of L3down is converted, with no early stop.
        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For t = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(t).SubItems(1).Text) = 0 Then
                Else
                    FormShowLine.RichTextBox1.Text &= L3down.Items(t).SubItems(0).Text.Replace(".", "") & "   ยอด " & L3down.Items(t).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                    FormShowLine.RichTextBox2.Text &= L3down.Items(t).SubItems(0).Text.Replace(".", "") & " =" & L3down.Items(t).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                End If

            Next
        End If


        ' The second separator closes the lower group, so the tod lists always come last in
        ' RichTextBox2.
        FormShowLine.RichTextBox2.Text &= "***********" & vbLf

        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For x = 0 To L2tod.Items.Count - 1
                If L2tod.Items(x).SubItems(1).Text = "" Then Exit For

                If CDec(L2tod.Items(x).SubItems(1).Text) = 0 Then
                Else

                    FormShowLine.RichTextBox1.Text &= L2tod.Items(x).SubItems(0).Text.Replace(".", "") & "   ยอด " & L2tod.Items(x).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf

                    FormShowLine.RichTextBox2.Text &= L2tod.Items(x).SubItems(0).Text.Replace(".", "") & " =" & L2tod.Items(x).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                End If

            Next
        End If

        ' Every row of L3tod is converted, with no early stop on an empty amount.
        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For y = 0 To L3tod.Items.Count - 1

                If CDec(L3tod.Items(y).SubItems(1).Text) = 0 Then
                Else

                    FormShowLine.RichTextBox1.Text &= L3tod.Items(y).SubItems(0).Text.Replace(".", "") & "   ยอด " & L3tod.Items(y).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                    FormShowLine.RichTextBox2.Text &= L3tod.Items(y).SubItems(0).Text.Replace(".", "") & " =" & L3tod.Items(y).SubItems(1).Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
                End If

            Next
        End If


        ' A dotted line ends RichTextBox1, matching the dotted header written at the start.
        FormShowLine.RichTextBox1.Text &= "...................." & vbLf
        ' Any "***********" line that reached RichTextBox1 is turned into the dotted line, so that
        ' box shows only dotted separators.
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("***********" & vbLf, "...................." & vbLf)

        ' The counts are copied as text from T1 and TRUN without parsing. They are followed by the
        ' same nine tabs as the data rows.
        FormShowLine.RichTextBox2.Text &= "เลขเดี่ยวมี " & T1.Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
        FormShowLine.RichTextBox2.Text &= "เลขวิ่งมี " & TRUN.Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbLf
        ' The total is TRUN and T1, each passed through Cdec2 with False and added. The sum is
        ' then formatted by Cdec3 with True. Unlike the other lines, no line feed follows it.
        FormShowLine.RichTextBox2.Text &= "รวม " & Cdec3(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False), True)

        ' The form is shown only after both boxes are fully built.
        FormShowLine.Show()

    End Sub
End Class
