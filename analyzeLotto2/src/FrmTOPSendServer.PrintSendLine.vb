' Builds two text listings of the rows in this form's list controls and shows them in FormShowLine
' as a modal dialog. The type string names one list, or "ทั้งหมด" for every list, and the selected
' lists are walked in a fixed order. Each row with a nonzero amount is appended to both
' RichTextBox controls. RichTextBox2 also gets "**" group separators and a closing trailer taken
' from the matching summary control.
Imports MySql.Data.MySqlClient
Imports System.Data.Common
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each row supplies its column 0 text and its column 1 amount. The amount must be blank or
    ''' valid CDec input, because nothing here catches a conversion error.
    ''' </summary>
    Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)

        Try
            ' Closing first stops the ShowDialog at the end from failing on a form that is still
            ' visible. The Try ignores any error from the close, so the rebuild always goes ahead.
            FormShowLine.Close()
        Catch ex As Exception

        End Try

        ' Both boxes are reset to start with "**", so no text from an earlier call remains.
        FormShowLine.RichTextBox1.Text = "**"
        FormShowLine.RichTextBox2.Text = ""
        FormShowLine.RichTextBox2.Text &= "**"

        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To LrunUp.Items.Count - 1
                ' Rows are expected to be filled from the top. The first blank amount ends the
                ' list, and rows below it are never read.
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                ' Rows with an amount of 0 are skipped. For example, "123" with amount "50" gives
                ' "123-เลข =x50@" in RichTextBox1 and "123-เลข =x,50@" in RichTextBox2, after line
                ' breaks in the column 0 text are removed.
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= LrunUp.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & LrunUp.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= LrunUp.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & LrunUp.Items(i).SubItems(1).Text & "@"
            Next

        End If

        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L2up.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L2up.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L2up.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L2up.Items(i).SubItems(1).Text & "@"
            Next
        End If

        If ประเภทเลข = "3ตัวหน้า" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L3up.Items.Count - 1
                ' This loop does not stop at a blank row, so every row must hold a numeric amount.
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L3up.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L3up.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L3up.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L3up.Items(i).SubItems(1).Text & "@"
            Next
        End If
        ' This separator is written whatever the type, so a call for a single type still carries
        ' every group mark.
        FormShowLine.RichTextBox2.Text &= "**"

        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= LrunDown.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & LrunDown.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= LrunDown.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & LrunDown.Items(i).SubItems(1).Text & "@"
            Next
        End If

        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L2down.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L2down.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L2down.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L2down.Items(i).SubItems(1).Text & "@"
            Next
        End If

        If ประเภทเลข = "3ตัวหลัง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L3down.Items.Count - 1
                ' As with L3up, every row is converted, with no stop at a blank amount.
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L3down.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L3down.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L3down.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L3down.Items(i).SubItems(1).Text & "@"
            Next
        End If

        ' This is the last group separator in RichTextBox2. RichTextBox1 gets no marks between
        ' groups.
        FormShowLine.RichTextBox2.Text &= "**"
        If ประเภทเลข = "3ตัวเต็ง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L2tod.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L2tod.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L2tod.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L2tod.Items(i).SubItems(1).Text & "@"
            Next
        End If

        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text &= L3tod.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x" & L3tod.Items(i).SubItems(1).Text & "@"
                FormShowLine.RichTextBox2.Text &= L3tod.Items(i).SubItems(0).Text.Replace(vbCrLf, "") & "-เลข =x," & L3tod.Items(i).SubItems(1).Text & "@"
            Next

        End If
        ' Only RichTextBox1 is closed here. RichTextBox2 is closed by the trailer below.
        FormShowLine.RichTextBox1.Text &= "**"

        ' Only RichTextBox1 is rewritten, with every "*@no" turned into "**".
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("*@no", "**")

        ' Exactly one trailer branch runs. Each named type appends its name and the text of the
        ' control paired with its list.
        If ประเภทเลข = "3ตัวบน" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & TrunUp.Text
        ElseIf ประเภทเลข = "2ตัวบน" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T2Up.Text
        ElseIf ประเภทเลข = "3ตัวหน้า" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T3Up.Text
        ElseIf ประเภทเลข = "3ตัวล่าง" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & TrunDown.Text
        ElseIf ประเภทเลข = "2ตัวล่าง" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T2Down.Text
        ElseIf ประเภทเลข = "3ตัวหลัง" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T3Down.Text
        ElseIf ประเภทเลข = "3ตัวเต็ง" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T2tod.Text
        ElseIf ประเภทเลข = "3ตัวโต๊ด" Then
            FormShowLine.RichTextBox2.Text &= "**#ระบบ" & ประเภทเลข & " =" & T3tod.Text
        Else
            ' This branch runs for "ทั้งหมด" and also for any unrecognised type string. In that
            ' second case no entries were added above, but this trailer is still written.
            FormShowLine.RichTextBox2.Text &= "**#ระบบ3ตัวหน้า =" & T1.Text & "**"
            FormShowLine.RichTextBox2.Text &= "**#ระบบ3ตัวหลัง =" & TRUN.Text & "**"
            ' Both texts go through Cdec2 with False and are added together. The sum is turned
            ' back into a string and passed to Cdec3 with True.
            FormShowLine.RichTextBox2.Text &= "**#ระบบ2ตัว =" & Cdec3(CStr(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False)), True)
        End If
        ' ShowDialog blocks, so this method returns only after the user closes FormShowLine.
        FormShowLine.ShowDialog()

    End Sub

End Class
