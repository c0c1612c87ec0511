' Builds two text summaries of the non-zero amounts held in this form's list views and shows them
' in FormShowLine, in the Thai wording of the strings below. RichTextBox1 gets a compact list and
' RichTextBox2 a member-style list with separators and totals. The routine walks the upper, lower
' and tod lists in a fixed order, filtered by the type string passed in, and adds one line per
' kept row to each box. Both boxes are reset at the start, so each call replaces the earlier text,
' and the form is shown only after all text is built.
Imports DevComponents.DotNetBar


Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' "ทั้งหมด" selects every list. "3ตัวบน" selects LrunUp and L3up, "2ตัวบน" L2up, "3ตัวล่าง"
    ''' LrunDown and L3down, "2ตัวล่าง" L2down, "2ตัวโต๊ด" L2tod and "3ตัวโต๊ด" L3tod. Any other
    ''' value leaves only the headers, separators and totals.
    ''' </summary>
    Public Sub พิมพ์ส่งไลน์(ByVal ประเภทเลข As String)
        Try
            ' Any exception from closing is swallowed, so a failed close never stops the text from
            ' being rebuilt.
            FormShowLine.Close()
        Catch ex As Exception

        End Try

        ' Both boxes are assigned here rather than appended to, which clears text left by an
        ' earlier call.
        FormShowLine.RichTextBox1.Text = "รวมยอดส่ง ไลน์ กลาง(เน้นอันดับ" & vbCrLf
        FormShowLine.RichTextBox2.Text = ""

        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & "รายชื่อสมาชิก ........................." & vbCrLf

        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            ' The first row with an empty amount ends the loop, so rows below it are never read.
            ' Rows with an amount of zero are skipped but do not end the loop.
            For i = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                        Continue For
                    Else
                        ' For example, a row whose text is "3ตัวบน.123" with amount "20" becomes
                        ' "123=20,. " here and "123=20,)  " in RichTextBox2.
                        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & LrunUp.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & LrunUp.Items(i).SubItems(1).Text & ",. " & vbCrLf
                        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & LrunUp.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & LrunUp.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                    End If
                End If
            Next
        End If

        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                        Continue For
                    Else
                        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L2up.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2up.Items(i).SubItems(1).Text & ",. " & vbCrLf
                        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L2up.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2up.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                    End If
                End If
            Next
        End If

        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            ' There is no empty-amount check on L3up, so every row is read. Each amount must
            ' convert with CDec, or the exception leaves this method before the form is shown.
            For i = 0 To L3up.Items.Count - 1
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                Else
                    FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L3up.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3up.Items(i).SubItems(1).Text & ",. " & vbCrLf
                    FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L3up.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3up.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                End If
            Next
        End If

        ' This separator is appended whatever type was chosen, so RichTextBox2 always has it even
        ' when both upper sections are empty.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & ".................." & vbCrLf

        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                        Continue For
                    Else

                        ' Lower rows end with ",x " in RichTextBox1, where upper rows use ",. ".
                        ' RichTextBox2 keeps ",)  " for every section.
                        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & LrunDown.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & LrunDown.Items(i).SubItems(1).Text & ",x " & vbCrLf
                        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & LrunDown.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & LrunDown.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                    End If
                End If
            Next
        End If


        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                        Continue For
                    Else

                        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L2down.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2down.Items(i).SubItems(1).Text & ",x " & vbCrLf
                        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L2down.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2down.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                    End If
                End If
            Next
        End If

        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            ' As with L3up, every row of L3down is read, and each amount must convert with CDec.
            For i = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                Else

                    FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L3down.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3down.Items(i).SubItems(1).Text & ",x " & vbCrLf
                    FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L3down.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3down.Items(i).SubItems(1).Text & ",)  " & vbCrLf
                End If
            Next
        End If


        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & "...................." & vbCrLf

        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                        Continue For
                    Else

                        ' Tod rows end with ",*" plus four spaces in RichTextBox1.
                        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L2tod.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2tod.Items(i).SubItems(1).Text & ",*    " & vbCrLf
                        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L2tod.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L2tod.Items(i).SubItems(1).Text & ",)  " & vbCrLf

                    End If
                End If
            Next
        End If

        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i = 0 To L3tod.Items.Count - 1
                ' L3tod has no empty-amount check either, so a blank amount in any row throws from
                ' CDec.
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                    Continue For
                Else

                    FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & L3tod.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3tod.Items(i).SubItems(1).Text & ",*    " & vbCrLf
                    FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & L3tod.Items(i).SubItems(0).Text.Replace("3ตัวบน.", "") & "=" & L3tod.Items(i).SubItems(1).Text & ",)  " & vbCrLf

                End If
            Next
        End If

        ' This closing line goes only into RichTextBox1. RichTextBox2 ends with the totals
        ' instead.
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text & "ยอดที่ส่งไลน์กลาง)" & vbCrLf

        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("ยอดที่ส่งไลน์กลาง." & vbCrLf, "ยอดที่ส่งไลน์กลาง)" & vbCrLf)

        ' T1 and TRUN are copied as typed. They are not converted or checked here.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & "ยอด2ตัว=" & T1.Text & ")" & vbCrLf
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & "ครั้งละ=" & TRUN.Text & ")" & vbCrLf
        ' The net line passes TRUN and T1 through Cdec2, adds the two results, and formats the sum
        ' with Cdec3. No line break follows it, so it is the last line of RichTextBox2.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text & "ยอดรวมสุทธิ=" & Cdec3(CStr(Cdec2(TRUN.Text, False) + Cdec2(T1.Text, False)), True)

        FormShowLine.Show()
    End Sub

End Class
