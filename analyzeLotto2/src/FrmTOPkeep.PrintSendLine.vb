' Builds two text summaries of the non-zero amounts in the form's number list views and shows them
' on FormShowLine. A category string picks one list view, or "allnum" picks all eight in a fixed
' order: front lists, back lists, then tod lists. Each chosen list is read from top to bottom into
' both text boxes. RichTextBox1 gets "number = amount" lines, while RichTextBox2 gets "number กลับ
' amount" lines in groups split by a marker line. The values typed into T1 and TRUN, and their
' sum, are then added to RichTextBox2 before the form is shown.
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only the exact category strings tested below, or "allnum", add any rows, so any other value
    ''' gives a report with just the headers, markers and totals.
    ''' </summary>
    Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)
        Try
            ' Closing disposes the default instance, and the next My.Forms access makes a new
            ' form, so both text boxes start empty. An error from the close is ignored.
            My.Forms.FormShowLine.Close()
        Catch ex As Exception

        End Try

        '*1* สำหรับประเภท 40 4 
        My.Forms.FormShowLine.RichTextBox1.Text = "วิเคราะห์Lotto" & vbLf & vbLf
        ' RichTextBox2 starts with the marker line. The same marker is also placed between the
        ' front, back and tod groups, whatever category is chosen.
        My.Forms.FormShowLine.RichTextBox2.Text = ""
        My.Forms.FormShowLine.RichTextBox2.Text &= "#ล๊อคเลข ๕๒๑ ให้แม่นๆ" & vbLf & vbLf
        If ประเภทเลข = "40ตัวหน้า" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To LrunUp.Items.Count - 1
                ' The first row with an empty amount ends this list, so rows below it are never
                ' read, even if they hold amounts.
                If LrunUp.Items(index).SubItems(1).Text = "" Then Exit For
                ' Rows whose amount converts to zero are left out, for example "0" or "0.00".
                If CDec(LrunUp.Items(index).SubItems(1).Text) = 0 Then Continue For
                ' The "เลข " prefix is removed from the number column. For example, a row of "เลข
                ' 12" with amount "50" adds "12 = 50" here and "12 กลับ 50" to RichTextBox2.
                My.Forms.FormShowLine.RichTextBox1.Text &= LrunUp.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & LrunUp.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= LrunUp.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & LrunUp.Items(index).SubItems(1).Text & vbLf
            Next
        End If
        '*1* สำหรับประเภท 20 4 
        If ประเภทเลข = "20ตัวหน้า" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items(index).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L2up.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L2up.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L2up.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L2up.Items(index).SubItems(1).Text & vbLf
            Next
        End If
        '*1* สำหรับประเภท 3 2 1 ตัวหน้า
        If ประเภทเลข = "3ตัวหน้า" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L3up.Items.Count - 1
                ' This loop has no empty-amount check, so every row is read, and each amount must
                ' be text that CDec can convert.
                If CDec(L3up.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L3up.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L3up.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L3up.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L3up.Items(index).SubItems(1).Text & vbLf
            Next
        End If

        ' The marker closes the front group in RichTextBox2. RichTextBox1 gets no separator, so
        ' its lines run on from group to group.
        My.Forms.FormShowLine.RichTextBox2.Text &= vbLf & "#ล๊อคเลข ๕๒๑ ให้แม่นๆ" & vbLf & vbLf
        If ประเภทเลข = "40ตัวห้อย" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(index).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= LrunDown.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & LrunDown.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= LrunDown.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & LrunDown.Items(index).SubItems(1).Text & vbLf
            Next
        End If

        '*1* สำหรับประเภท 20 4 ท้าย
        If ประเภทเลข = "20ตัวท้าย" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(index).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L2down.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L2down.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L2down.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L2down.Items(index).SubItems(1).Text & vbLf
            Next
        End If

        '*1* สำหรับประเภท 3 2 1 ตัวท้าย
        If ประเภทเลข = "3ตัวท้าย" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L3down.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L3down.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L3down.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L3down.Items(index).SubItems(1).Text & vbLf
            Next
        End If
        My.Forms.FormShowLine.RichTextBox2.Text &= vbLf & "#ล๊อคเลข ๕๒๑ ให้แม่นๆ" & vbLf & vbLf
        ' The tod lists come last. Of these, only the 2-digit list stops at an empty amount.
        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(index).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L2tod.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L2tod.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L2tod.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L2tod.Items(index).SubItems(1).Text & vbLf
            Next
        End If

        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "allnum" Then
            For index As Integer = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(index).SubItems(1).Text) = 0 Then Continue For
                My.Forms.FormShowLine.RichTextBox1.Text &= L3tod.Items(index).SubItems(0).Text.Replace("เลข ", "") & " = " & L3tod.Items(index).SubItems(1).Text & vbLf
                My.Forms.FormShowLine.RichTextBox2.Text &= L3tod.Items(index).SubItems(0).Text.Replace("เลข ", "") & " กลับ " & L3tod.Items(index).SubItems(1).Text & vbLf
            Next
        End If

        My.Forms.FormShowLine.RichTextBox1.Text &= vbLf
        ' Any marker text in RichTextBox1 would become a blank line here. Only RichTextBox2's
        ' lines keep their markers.
        My.Forms.FormShowLine.RichTextBox1.Text = My.Forms.FormShowLine.RichTextBox1.Text.Replace("#ล๊อคเลข ๕๒๑ ให้แม่นๆ", vbLf)
        ' T1 and TRUN are added as typed, even when their lists were not picked by the category.
        My.Forms.FormShowLine.RichTextBox2.Text &= vbLf & "เลขใส่ล่าง = " & T1.Text & vbLf
        My.Forms.FormShowLine.RichTextBox2.Text &= vbLf & "เลขใส่วิ่ง = " & TRUN.Text & vbLf
        ' Both entries go through Cdec2 with False and are added as numbers. The sum is passed
        ' through Cdec3 with True to make the displayed total.
        My.Forms.FormShowLine.RichTextBox2.Text &= vbLf & "รวมเลข = " & Cdec3(CStr(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False)), True)
        ' Show is called on the new instance only after both text boxes are complete.
        My.Forms.FormShowLine.Show()
    End Sub

End Class
