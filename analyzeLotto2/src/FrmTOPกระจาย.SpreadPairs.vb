' Spreads each two-digit bet listed in L2tod into ten three-digit straight bets and writes both
' sets to the tod table and the local DataInDB table under one new batch number. A first pass
' copies every row with a nonzero amount into ReturnNUMBER. A second pass builds Return3ตรง from
' the rows whose number is numeric. Database writes happen only when Return3ตรง has entries: the
' two-digit rows go first with negated amounts, then the three-digit rows with positive ones. The
' batch number is stored in IS_กระจาย before the form closes.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' OrElse keeps CDec from running on price text that is not numeric.
        If Not IsNumeric(T2tod.Text) OrElse CDec(T2tod.Text) = 0 Then
            MessageBox.Show("กรุณาระบุราคาก่อนค่ะ", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        End If
        If MessageBox.Show("ยืนยันกระจาย 3 ตัว จากหน้านี้(กระจายยกชุด)" & vbCrLf & "ถ้าแทงเรียบร้อยแล้ว อย่ากระจายซ้ำ" & vbCrLf & "ถ้ากระจายซ้ำเงินจะเพิ่มขึ้นเป็นเท่าตัว", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Both lists are shared fields, and clearing them keeps a previous click's rows from being
        ' written again.
        ReturnNUMBER.Clear()
        Return3ตรง.Clear()
        Dim BET_ID = "0", CIP = 1, RISK = ""
        For i As Integer = 0 To L2tod.Items.Count - 1
            ' A row whose amount cannot be converted is skipped silently here.
            Try
                If CDec(L2tod.Items(i).SubItems(1).Text) <> 0 Then
                    Dim value(2) As String
                    ' Stripping the upper and lower labels leaves just the digits as the number to
                    ' store.
                    value(0) = L2tod.Items(i).SubItems(0).Text.Replace("2ตัวบน", "").Replace("2ตัวล่าง", "")
                    value(1) = L2tod.Items(i).SubItems(1).Text
                    ReturnNUMBER.Add(value)
                End If
            Catch ex As Exception

            End Try
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1
            BET_ID = "3"
            CIP = 0
            RISK = "กระจาย"
            Dim A3tod As String = L2tod.Items(i).SubItems(0).Text.Replace("2ตัวบน", "").Replace("2ตัวล่าง", "")
            Dim T3tod As Decimal = L2tod.Items(i).SubItems(1).Text
            If IsNumeric(A3tod) Then
                If T3tod = 0 Then GoTo NextData
                Dim value As ArrayList = New ArrayList
                Dim A3tod2 As String = A3tod
                ' Example: number 52 with amount 95 becomes pair 25 with amount Ceiling(9.5) = 10,
                ' giving 025 through 925 at 10 each.
                Dim T3tod2 = Math.Ceiling(T3tod / 10) '************ ฐานสิบ
                ' Ordering the two digits ascending makes 52 and 25 spread to the same ten
                ' numbers.
                If CInt(A3tod.Chars(0).ToString) > CInt(A3tod.Chars(1).ToString) Then
                    A3tod2 = A3tod.Chars(1).ToString & A3tod.Chars(0).ToString
                End If
                For indexOfDigit As Integer = 0 To 9
                    Dim value2(4) As String
                    ' Prefixing each digit 0–9 gives exactly ten three-digit numbers per row.
                    ' Slots 2–4 are filled, but the inserts below read only slots 0 and 1.
                    value2(0) = indexOfDigit & A3tod2
                    value2(1) = T3tod2
                    value2(2) = BET_ID
                    value2(3) = CIP
                    value2(4) = RISK
                    Return3ตรง.Add(value2)
                Next
            End If

NextData:
        Next
        If Return3ตรง.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังแทง 3 ตัวตรง"
            ' Makes sure cip_ holds at least one row, so the maximum found below is never taken
            ' over an empty table.
            Dim con As DataSet = connect("SELECT * FROM cip_ WHERE R0=0")
            If con.Tables(0).Rows.Count = 0 Then connect("insert into cip_ (R0) values (0)")
            Dim CIP_MAX As Integer = 0
            Dim cip_temp = connect("SELECT * FROM cip_")
            For i As Integer = 0 To cip_temp.Tables(0).Rows.Count - 1
                CIP_MAX = Math.Max(CIP_MAX, CDec(cip_temp.Tables(0).Rows(i).Item("R0")))
            Next
            ' One more than every R0 currently in cip_, so all rows of this run share a batch
            ' number above those values.
            CIP_MAX += 1
            For i As Integer = 0 To ReturnNUMBER.Count - 1
                ' The date, followed by the RANDOM_ALL output, forms the row's creation key, and
                ' the whole string is passed as the Format pattern.
                Dim CREATE_DATE_STRING As String = Microsoft.VisualBasic.Format(DateTime.Now, "yyyyMMdd" & RANDOM_ALL())
                PanelEx3.Text = "กำลังแทง 2 ตัวตรง[บน] " & (i + 1) & "/" & ReturnNUMBER.Count
                ' The two-digit rows are stored with negated amounts. Doubling quotes keeps the
                ' number text valid inside the SQL literal.
                Dim T1TODSTR = String.Format("INSERT INTO tod VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", CStr(ReturnNUMBER(i)(0)).Replace("'", "''"), CDec(ReturnNUMBER(i)(1)) * (-1), "", "", "13", "3", CREATE_DATE_STRING, "กระจาย", CIP_MAX)
                connect(T1TODSTR)
                ' Mirrors the same row into the local dataset so the in-memory copy matches the
                ' table.
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * (-1), "", "", "13", "3", "กระจาย", CIP_MAX, CREATE_DATE_STRING, "0", "1")
            Next

            For i As Integer = 0 To Return3ตรง.Count - 1
                ' Adds the current millisecond plus one, padded to four digits, ahead of the
                ' random part of the key.
                Dim CREATE_DATE_STRING As String = Microsoft.VisualBasic.Format(DateTime.Now, "yyyyMMdd" & Microsoft.VisualBasic.Format(DateTime.Now.Millisecond + 1, "0000") & RANDOM_ALL())
                PanelEx3.Text = "กำลังแทง 3 ตัว[ตรง] " & (i + 1) & "/" & Return3ตรง.Count
                Dim T3TODSTR = String.Format("INSERT INTO tod VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "13", "3", CREATE_DATE_STRING, "กระจาย", CIP_MAX)
                connect(T3TODSTR)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "13", "3", "กระจาย", CIP_MAX, CREATE_DATE_STRING, "0", "1")
            Next
            ' Publishes the batch number for other code to read after this form closes.
            IS_กระจาย = CIP_MAX
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub

    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Opens the button's drop-down and moves focus to ButtonItem1.
        ButtonX5.Expanded = True
        ButtonItem1.Focus()
    End Sub

End Class
