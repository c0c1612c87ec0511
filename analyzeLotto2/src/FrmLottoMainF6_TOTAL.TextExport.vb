' Exports the rows of DataGridView1 to a text file the user picks, then offers to open it. The
' click handler writes a header line, one line for each grid row whose column 8 holds text, and a
' final totals line. Each field is wrapped in kQuote, and fields are joined by one fixed separator
' string. Five decimal totals are built up from the exported rows as they are written, so the
' totals line can only be written after the loop ends.
Imports System.IO

Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click

        SaveFileDialog1.FileName = "STR_170098"

        ' Cancelling leaves the disk untouched, because the writer is created only after OK.
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' False overwrites an existing file rather than appending to it.
        Dim kWriteLine As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        Try

        ' Each line reaches the file as soon as it is written, so lines written before an
        ' exception stay in the file.
        kWriteLine.AutoFlush = True
        Dim kDataArea As String = ""
        Dim kQuote As Object = "STR_166664"

        kWriteLine.WriteLine(kQuote & "STR_106406" & kQuote & "STR_124532" & kQuote & "STR_170070" & kQuote & "STR_124532" & kQuote & "STR_3748" _
                                & kQuote & "STR_124532" & kQuote & "STR_170078" & kQuote & "STR_124532" & kQuote & "STR_7176" & kQuote & "STR_124532" _
                                & kQuote & "STR_5332" & kQuote & "STR_124532" & kQuote & "STR_170088" & kQuote & "STR_124532" & kQuote & "STR_3832" _
                                & kQuote)

        Dim I As Integer = 0

        Dim kSum_yang As Decimal = 0
        Dim kSum_tang As Decimal = 0

        Dim kSum_toan As Decimal = 0
        Dim kSum_tang_mueang As Decimal = 0
        Dim kSum_kp As Decimal = 0
        For n As Integer = 0 To DataGridView1.Rows.Count - 1

            ' Rows with an empty column 8 are skipped entirely and add nothing to any total.
            If CStr(DataGridView1.Rows(n).Cells(8).Value) <> "" Then
                I = I + 1
                Dim s_below_landa As String = CStr(DataGridView1.Rows(n).Cells(4).Value)
                Dim s_emiter_buy As String = CStr(DataGridView1.Rows(n).Cells(2).Value)
                Dim s_under_pattern_sentang As String = CStr(DataGridView1.Rows(n).Cells(11).Value)

                Dim s_opp_count As String = CStr(DataGridView1.Rows(n).Cells(10).Value)
                Dim s_fail_landa As String = CStr(DataGridView1.Rows(n).Cells(5).Value)
                Dim s_step_opp As String = CStr(DataGridView1.Rows(n).Cells(6).Value)
                Dim s_arr_toan As String = CStr(DataGridView1.Rows(n).Cells(8).Value)


                If CStr(DataGridView1.Rows(n).Cells(10).Value) <> "" Then
                    ' CDec throws on text that is not a number. The exception leaves the handler
                    ' after Finally closes the file, and the open prompt is not shown.
                    kSum_yang = kSum_yang + CDec(CStr(DataGridView1.Rows(n).Cells(10).Value))
                End If

                If CStr(DataGridView1.Rows(n).Cells(11).Value) <> "" Then
                    kSum_tang = kSum_tang + CDec(CStr(DataGridView1.Rows(n).Cells(11).Value))
                End If

                If CStr(DataGridView1.Rows(n).Cells(5).Value) <> "" Then
                    kSum_toan = kSum_toan + CDec(CStr(DataGridView1.Rows(n).Cells(5).Value))
                End If

                If CStr(DataGridView1.Rows(n).Cells(6).Value) <> "" Then
                    kSum_tang_mueang = kSum_tang_mueang + CDec(CStr(DataGridView1.Rows(n).Cells(6).Value))
                End If

                If CStr(DataGridView1.Rows(n).Cells(8).Value) <> "" Then
                    kSum_kp = kSum_kp + CDec(CStr(DataGridView1.Rows(n).Cells(8).Value))
                End If

                ' Field order is the row number, then columns 4, 2, 11, 10, 5, 6 and 8, in the
                ' same order as the header line.
                kWriteLine.WriteLine(kQuote & I & kQuote & "STR_124532" & kQuote & s_below_landa & kQuote & "STR_124532" & kQuote & s_emiter_buy & kQuote & "STR_124532" & kQuote & s_under_pattern_sentang _
                                     & kQuote & "STR_124532" & kQuote & s_opp_count & kQuote & "STR_124532" & kQuote & s_fail_landa & kQuote & "STR_124532" & kQuote & s_step_opp _
                                     & kQuote & "STR_124532" & kQuote & s_arr_toan & kQuote)

            End If

        Next

        ' The two text fields are left empty. The sums of columns 11, 10, 5, 6 and 8 line up under
        ' their columns, each formatted with the same format string.
        kWriteLine.WriteLine(kQuote & "STR_5332" & kQuote & "STR_124532" & kQuote & "" & kQuote & "STR_124532" & kQuote & "" & kQuote & "STR_124532" & kQuote & Format(kSum_tang, "STR_158630") & kQuote & "STR_124532" & kQuote & Format(kSum_yang, "STR_158630") _
                             & kQuote & "STR_124532" & kQuote & Format(kSum_toan, "STR_158630") & kQuote & "STR_124532" & kQuote & Format(kSum_tang_mueang, "STR_158630") & kQuote & "STR_124532" & kQuote & Format(kSum_kp, "STR_158630") & kQuote
                             )

        Finally
            ' The file is closed whether or not an exception occurred.
            kWriteLine.Close()
        End Try

        If MessageBox.Show("STR_166812", "STR_128514", MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' This is reached only when the export finished without an exception.
            Process.Start(SaveFileDialog1.FileName)
        End If

    End Sub

End Class
