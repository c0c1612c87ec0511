' Builds a plain-text summary of the amounts entered in this form's number list views and shows it
' in FormShowLine. พิมพ์ส่งไลน์ fills two text boxes from the same rows in one pass. RichTextBox1
' gets "number = amount" lines. RichTextBox2 gets "number รวม amount" lines with fixed section
' labels and closing totals taken from T1 and TRUN. The argument picks which list views are read,
' and "ทั้งหมด" reads all of them.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Text box whose Text is copied verbatim into one "ยอดรวม" line and also fed through Cdec2 for
    ''' the final "รวมทั้งสิ้น" figure.
    ''' </summary>
    Friend WithEvents T1 As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Section order in the output follows the order of the If blocks below, not the argument.
    ''' "3โต๊ด" selects both the L3up and L2tod blocks, and each other category string selects one
    ''' list view. An unmatched string still produces the headers and totals, but no rows.
    ''' </summary>
    Public Sub พิมพ์ส่งไลน์(ประเภทเลข As String)
        Try
            ' Any exception from closing an already open FormShowLine is swallowed, so the rebuild
            ' goes ahead either way; the form is displayed again only by the Show call at the end.
            FormShowLine.Close()
        Catch ex As Exception
        End Try
        ' Both boxes are reset here, so text from an earlier call never carries over; RichTextBox2
        ' is cleared and then given the same header line.
        FormShowLine.RichTextBox1.Text = "ตอง" + vbCrLf
        FormShowLine.RichTextBox2.Text = ""
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + "ตอง" + vbCrLf
        If ประเภทเลข = "3บน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1
                ' Exit For ends this whole section at the first row with a blank amount, so rows
                ' after a gap are not printed.
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                ' The amount is compared as a Decimal, so "0" and "0.00" are both left out.
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
                ' Spaces are stripped from the number column only, so a row of "1 2 3" with amount
                ' "50" becomes "123 = 50" here and "123 รวม 50" in RichTextBox2.
                FormShowLine.RichTextBox1.Text += LrunUp.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " + LrunUp.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    LrunUp.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + LrunUp.Items(i).SubItems(1).Text + vbCrLf
            Next i
        End If

        If ประเภทเลข = "2บน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text += L2up.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " + L2up.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L2up.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " +
                                                 L2up.Items(i).SubItems(1).Text + vbCrLf
            Next i
        End If

        If ประเภทเลข = "3โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3up.Items.Count - 1

                ' This loop skips blank rows without ending the section; a non-numeric amount
                ' makes CDec throw, and only the Close call is inside a Try.
                If L3up.Items(i).SubItems(1).Text = "" OrElse CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text += L3up.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                    " = " + L3up.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L3up.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + L3up.Items(i).SubItems(1).Text + vbCrLf
            Next i
        End If
        ' This label is appended to RichTextBox2 whatever category was requested, even when no
        ' rows follow it.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + "วิ่ง" + vbCrLf
        If ประเภทเลข = "3ล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunDown.Items.Count - 1
                ' Same rule as the other Exit For sections: the first blank amount stops the
                ' section.
                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text += LrunDown.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " +
                                                  LrunDown.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    LrunDown.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + LrunDown.Items(i).SubItems(1).Text + vbCrLf
            Next i

        End If
        If ประเภทเลข = "2ล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text += L2down.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " +
                                                  L2down.Items(i).SubItems(1).Text + vbCrLf
                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L2down.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " +
                                                 L2down.Items(i).SubItems(1).Text + vbCrLf
            Next i

        End If

        ' L3down rows are read only for "3ด้าบ" or "ทั้งหมด"; blank amounts are skipped rather
        ' than ending the loop.
        If ประเภทเลข = "3ด้าบ" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3down.Items.Count - 1

                If L3down.Items(i).SubItems(1).Text = "" OrElse CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
                FormShowLine.RichTextBox1.Text += L3down.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " + L3down.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L3down.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + L3down.Items(i).SubItems(1).Text + vbCrLf
            Next i
        End If
        ' Like the earlier label, this is written to RichTextBox2 unconditionally and sits before
        ' the L2tod and L3tod rows.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + "3โต๊ด" + vbCrLf

        If ประเภทเลข = "3โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2tod.Items.Count - 1
                ' L2tod stops at its first blank amount, while the L3tod loop below skips blanks
                ' and keeps going.
                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For

                FormShowLine.RichTextBox1.Text += L2tod.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " + L2tod.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L2tod.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + L2tod.Items(i).SubItems(1).Text + vbCrLf

            Next i
        End If
        ' The "2โต๊ด" argument reads L3tod, while "3โต๊ด" reads L2tod together with L3up above.
        If ประเภทเลข = "2โต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" OrElse CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For

                FormShowLine.RichTextBox1.Text += L3tod.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                  " = " + L3tod.Items(i).SubItems(1).Text + vbCrLf

                FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text +
                    L3tod.Items(i).SubItems(0).Text.Replace(" ", "") +
                                                 " รวม " + L3tod.Items(i).SubItems(1).Text + vbCrLf

            Next i
        End If
        ' RichTextBox1 ends with an extra blank line; it gets no totals, unlike RichTextBox2.
        FormShowLine.RichTextBox1.Text += vbCrLf

        ' Any "วิ่ง" that ends a line in RichTextBox1 is replaced by a bare line break, leaving an
        ' empty line in its place.
        FormShowLine.RichTextBox1.Text = FormShowLine.RichTextBox1.Text.Replace("วิ่ง" + vbCrLf, vbCrLf)
        ' Both "ยอดรวม" lines copy the raw text of T1 and TRUN, so they appear for every category,
        ' even when only one section was printed.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + vbCrLf + "ยอดรวม " +
                                         T1.Text + vbCrLf
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + "ยอดรวม " +
                                         TRUN.Text + vbCrLf

        ' The grand total is not built from the printed rows. Cdec2 is applied to TRUN and T1, the
        ' two results are added, and the result is converted to a string and passed to Cdec3. No
        ' line break follows this last line.
        FormShowLine.RichTextBox2.Text = FormShowLine.RichTextBox2.Text + "รวมทั้งสิ้น " +
                                         Cdec3(CStr(Cdec2(TRUN.Text, False) +
                                               Cdec2(T1.Text, False)), True)
        ' The form is shown only after both boxes are fully built, so it opens with the finished
        ' text.
        FormShowLine.Show()

    End Sub

End Class
