' Builds the text of a shareable summary from the number lists on this form and shows it in
' FormShowLine. The argument chooses one list, or all of them when it is "ร". Each chosen list is
' read top to bottom, and every row with a nonzero amount becomes a "number amount," line. Each
' line is written to both RichTextBox1 and RichTextBox2. RichTextBox2 also gets banner lines
' between the groups and a footer built from T1 and TRUN.
Imports analyze_Lotto2.LottoModule
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each list is tied to one code: "ว", "2บ", "3บ", "ล", "2ล", "3ล", "2ต" or "3ต", and "ร"
    ''' matches every block. Any other value adds no rows, so only the headers, banners and footer
    ''' are written.
    ''' </summary>
    Public Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)
        Try
            ' Any window already shown is closed before its text is rebuilt. An exception from
            ' Close is swallowed so that the rebuild still goes ahead.
            FormShowLine.Close()
        Catch ex As Exception
        End Try

        ' Assigning with = rather than &= drops whatever text the box held from an earlier call.
        FormShowLine.RichTextBox1.Text = "กรุ๊ป | ชุดTOP2-3"
        FormShowLine.RichTextBox2.Text = ""
        ' The banner goes only to RichTextBox2, so RichTextBox1 gets the rows without group
        ' dividers.
        FormShowLine.RichTextBox2.Text &= "============|| ชุด TOP 2-3 ||============" & vbCrLf
        '======================วิ่ง
        '/////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "ว" Or ประเภทเลข = "ร" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1
                ' An empty amount cell ends the scan of this list, so rows below the first blank
                ' one are never read, even if they hold amounts.
                If LrunUp.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                ' Rows whose amount parses to zero, such as "0" or "0.00", are left out, but the
                ' scan goes on to the next row.
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ' The "|.." marker is removed from the label, so a row "12|.." with amount "50"
                ' yields "12 50," followed by a line break.
                FormShowLine.RichTextBox1.Text &= LrunUp.Items(i).SubItems(0).Text.Replace("|..", "") & " " & LrunUp.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= LrunUp.Items(i).SubItems(0).Text.Replace("|..", "") & " " & LrunUp.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '////////////////////////////////////////////////////////////////////////////////////
        '2ตัวบน
        If ประเภทเลข = "2บ" Or ประเภทเลข = "ร" Then
            ' The two-digit upper list follows the same rules as the block above: stop at the
            ' first blank amount and skip zeros.
            For i As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= L2up.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2up.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L2up.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2up.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '/////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "3บ" Or ประเภทเลข = "ร" Then
            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= L3up.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3up.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L3up.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3up.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        ' This banner closes the upper group in RichTextBox2 before the lower lists are added.
        FormShowLine.RichTextBox2.Text &= "============|| ชุด TOP 2-3 ||============" & vbCrLf
        '///////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "ล" Or ประเภทเลข = "ร" Then
            ' The lower lists add their rows in the same format and order rules as the upper ones.
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= LrunDown.Items(i).SubItems(0).Text.Replace("|..", "") & " " & LrunDown.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= LrunDown.Items(i).SubItems(0).Text.Replace("|..", "") & " " & LrunDown.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '//////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "2ล" Or ประเภทเลข = "ร" Then
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= L2down.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2down.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L2down.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2down.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '///////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "3ล" Or ประเภทเลข = "ร" Then
            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If

                FormShowLine.RichTextBox1.Text &= L3down.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3down.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L3down.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3down.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        ' This third banner splits the lower group from the โต๊ด lists that follow.
        FormShowLine.RichTextBox2.Text &= "============|| ชุด TOP 2-3 ||============" & vbCrLf
        '=================โต๊ด==================================
        If ประเภทเลข = "2ต" Or ประเภทเลข = "ร" Then
            ' The โต๊ด lists are handled last, so with "ร" their rows come after every upper and
            ' lower row.
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= L2tod.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2tod.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L2tod.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L2tod.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '/////////////////////////////////////////////////////////////////////////////////////////
        If ประเภทเลข = "3ต" Or ประเภทเลข = "ร" Then
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                FormShowLine.RichTextBox1.Text &= L3tod.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3tod.Items(i).SubItems(1).Text & "," & vbCrLf
                FormShowLine.RichTextBox2.Text &= L3tod.Items(i).SubItems(0).Text.Replace("|..", "") & " " & L3tod.Items(i).SubItems(1).Text & "," & vbCrLf
            Next
        End If
        '/////////////////////////////////////////////////////////
        FormShowLine.RichTextBox1.Text &= "|" & vbCrLf
        ' Any run of thirteen equals signs that came in through a row label becomes a pipe. The
        ' group banners are written only to RichTextBox2, so this does not touch them.
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("=============", "|")
        ' The footer puts the raw text of T1 and TRUN after their labels, without converting it.
        FormShowLine.RichTextBox2.Text &= "|" & vbCrLf & "แบ่งx1" & T1.Text & vbCrLf
        FormShowLine.RichTextBox2.Text &= "ใต้x1" & TRUN.Text & vbCrLf
        ' The last line holds the sum of TRUN and T1 after each passes through Cdec2. The total is
        ' turned back into a string and handed to Cdec3 for display, and no line break follows it.
        FormShowLine.RichTextBox2.Text &= "ล่าง=" & Cdec3(CStr(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False)), True)

        ' The window is shown only once both text boxes are complete.
        FormShowLine.Show()
    End Sub
End Class
