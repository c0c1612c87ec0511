' Turns the three-digit rows listed in L3up into spread records. For every two-digit ending that
' appears with all ten leading digits, it takes the smallest amount among those ten rows. Each
' three-digit number is then saved with that amount negated, and the ending itself is saved with
' ten times that amount. Candidates are first gathered into ReturnNUMBER and Return3ตรง, then
' written both to table t_date and to data_local.DataInDB under one new DateKey, which is handed
' back through IS_กระจาย before the form closes.
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Passed as the last value of every DataInDB row this form adds.
    ''' </summary>
    Dim JB As String

    Private Sub B22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' A zero or empty threshold is refused before anything is cleared or written.
        If T3Up.Text.Trim() = "" OrElse CDec(T3Up.Text) = 0 Then
            MessageBox.Show("เงื่อนไขการวิเคราะห์ยอดการซื้อไม่ได้", "ไม่สามารถรันผลการวิเคราะห์ยอดการซื้อได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If MessageBox.Show("ยืนยันการวิเคราะห์ยอดการซื้อ 3 ตัวบน", "ยืนยันการรันการวิเคราะห์ยอดการซื้อ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Return
        ' Both lists are refilled on each run, so a second run starts without the previous run's
        ' candidates.
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()

        Dim L_CNT3_STOT As New ArrayList
        For i As Integer = 0 To 99
            Dim K3door_MIN As Decimal = 999999999
            ' Pads to two digits, so 7 becomes "07" and matches a row such as "507".
            Dim NUMBERS As String = Format(i, "00")
            L_CNT3_STOT.Clear()
            For r As Integer = 0 To L3up.Items.Count - 1
                ' Strips the label text so that only the number itself is left.
                Dim GetRunNo As String = L3up.Items(r).SubItems(0).Text.Replace("3 ตัวบน ชุดที่ ", "").Replace("ชุดที่ ", "")
                ' Positions 1 and 2 of the stripped text are the last two digits of a three-digit
                ' number, so the text must have at least three characters.
                If GetRunNo(1) & GetRunNo(2) = NUMBERS Then
                    K3door_MIN = Math.Min(K3door_MIN, CDec(L3up.Items(r).SubItems(1).Text))
                    L_CNT3_STOT.Add(GetRunNo)
                End If
            Next
            ' Exactly ten matches means every leading digit 0 to 9 is present for this ending. The
            ' starting value 999999999 survives only when nothing matched, and the count test
            ' already rejects that case. Example: rows 045 through 945 with amounts 30 to 100 give
            ' a minimum of 30.
            If K3door_MIN > 0 And L_CNT3_STOT.Count = 10 Then
                For j As Integer = 0 To L_CNT3_STOT.Count - 1
                    Dim LSub3num0(2) As String
                    LSub3num0(0) = L_CNT3_STOT(j)
                    LSub3num0(1) = K3door_MIN
                    ReturnNUMBER.Add(LSub3num0)
                Next

                Dim T23 = ""
                Dim S23 As Integer = 1
                Dim AorB23 = ""
                T23 = "2"
                S23 = 0
                AorB23 = "เต็ง"
                ' Only the ending and the minimum are read by the save loop below.
                Dim K3up As String() = {NUMBERS, K3door_MIN, T23, S23, AorB23}
                Return3ตรง.Add(K3up)
            End If
        Next

        If Return3ตรง.Count = 0 Then
            MessageBox.Show("ไม่พบผลการวิเคราะห์ยอดการซื้อ", "ไม่พบผลข้อมูลที่วิเคราะห์ยอดการซื้อ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        If Return3ตรง.Count <> 0 Then
            Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "ระบบกำลังบันทึกผลการวิเคราะห์ยอดการซื้อ"

            Dim D1 As DataSet
            D1 = connect("select * from t_date order by DateKey desc")
            If D1.Tables(0).Rows.Count = 0 Then
                connect("delete from t_date")
            End If
            ' The new DateKey is one above the largest stored key, so an empty table gives 1.
            Dim max_DateKey As Integer = 0
            Dim D2 As DataSet
            D2 = connect("select * from t_date order by DateKey desc")
            For ii As Integer = 0 To D2.Tables(0).Rows.Count - 1
                max_DateKey = Math.Max(max_DateKey, CDec(D2.Tables(0).Rows(ii)("DateKey")))
            Next
            max_DateKey += 1

            For i As Integer = 0 To ReturnNUMBER.Count - 1
                Dim today = Format(Date.Now, "yyyy/MM/dd" & RANDOM_ALL())
                PanelEx3.Text = "ระบบกำลังบันทึกผลการวิเคราะห์ยอด 3 ตัวบน " & i + 1 & " จาก " & ReturnNUMBER.Count
                ' Each three-digit number is stored with the minimum negated, so 30 becomes -30.
                ' Values are placed straight into the SQL text.
                Dim sqlstr = String.Format("INSERT INTO t_date (Num,Money,YearIssue,MonthIsuue,ForwardBack,num3in2,DateText,AorB,DateKey) VALUES ('{0}',{1},'{2}','{3}','{4}','{5}','{6}','{7}',{8})", ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * (-1), "", "", "", "2", today, "เต็ง", max_DateKey)
                connect(sqlstr)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * (-1), "", "", "", "2", "เต็ง", max_DateKey, today, "", JB)
            Next
            For i As Integer = 0 To Return3ตรง.Count - 1
                ' The suffix is the millisecond plus one, padded to three digits, then RANDOM_ALL:
                ' 41 ms appends 042 and six random digits.
                Dim today = Format(Date.Now, "yyyy/MM/dd" & Format(Date.Now.Millisecond + 1, "000") & RANDOM_ALL())
                PanelEx3.Text = "ระบบกำลังบันทึกผลการวิเคราะห์ยอด 2 ตัวบน " & i + 1 & " จาก " & Return3ตรง.Count
                ' The ending is stored at ten times the minimum, so 30 becomes 300. Every row from
                ' this run shares max_DateKey.
                Dim sqlstr = String.Format("INSERT INTO t_date (Num,Money,YearIssue,MonthIsuue,ForwardBack,num3in2,DateText,AorB,DateKey) VALUES ('{0}',{1},'{2}','{3}','{4}','{5}','{6}','{7}',{8})", Return3ตรง(i)(0), CDec(Return3ตรง(i)(1)) * 10, "", "", "", "2", today, "เต็ง", max_DateKey)
                connect(sqlstr)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), CDec(Return3ตรง(i)(1)) * 10, "", "", "", "2", "เต็ง", max_DateKey, today, "", JB)

            Next
            ' Exposes the batch key so that code outside this handler can find the rows just
            ' written.
            IS_กระจาย = max_DateKey
            PanelEx3.Visible = False
            Cursor = Cursors.Default
            Me.Close()
        End If


    End Sub


End Class
