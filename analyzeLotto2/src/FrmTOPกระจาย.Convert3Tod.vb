Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Turns the listed 3-digit tod amounts into entries to save. It uses the dialog's settings to
    ''' collect each tod amount in ReturnNUMBER and to spread a straight amount over the distinct
    ''' digit orders in Return3ตรง. It then writes both lists to datalotto under a new DAYGROUP,
    ''' mirrors them in data_local and closes the form. When the flag is True, only numbers with a
    ''' repeated digit are used.
    ''' </summary>
    Public Sub แปลง3โต๊ด(ByVal กระจายเฉพาะเลขเบิ้ล As Boolean)
        ' OrElse stops CDec from running on an empty box, but text that isn't a number still
        ' throws here.
        If T3tod.Text.Trim() = "" OrElse CDec(T3tod.Text) = 0 Then
            MessageBox.Show("ยอดที่ใช้ในการกระจายเลขเบิ้ลไม่ถูกต้อง", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        FormSet_3tod.ShowDialog()
        ' The dialog must report IS_OK, and its RadioButton2, TextBox_over and TextBox_add values
        ' drive both passes below.
        If FormSet_3tod.IS_OK = False Then Exit Sub
        For i = 0 To L3tod.Items.Count - 1
            ' Any row that fails a conversion, or is shorter than three characters when only
            ' doubles are wanted, is dropped by the empty Catch and the loop moves on.
            Try
                ' Rows with a zero amount are never collected.
                If CDec(L3tod.Items(i).SubItems(1).Text) <> 0 Then
                    Dim flagCheckNumber As Boolean = True
                    If กระจายเฉพาะเลขเบิ้ล = True Then
                        ' The display prefix is removed so the first three characters are the
                        ' digits of the number.
                        Dim NumberTop As String = L3tod.Items(i).SubItems(0).Text.Replace("เลขShuffle: ", "")
                        Dim AmountTop3 As Object = L3tod.Items(i).SubItems(1).Text
                        Dim NumA As String = NumberTop.ToString.Chars(0)
                        Dim NumB As String = NumberTop.ToString.Chars(1)
                        Dim NumC As String = NumberTop.ToString.Chars(2)
                        ' A number passes when any two digits match: "112" and "777" pass, but
                        ' "123" does not.
                        If NumA = NumB Or NumA = NumC Or NumB = NumC Then
                            flagCheckNumber = True
                        Else
                            flagCheckNumber = False
                        End If

                        If CDec(AmountTop3) = 0 Then
                            flagCheckNumber = False
                        End If
                    End If
                    If flagCheckNumber = False Then Continue For

                    If FormSet_3tod.RadioButton2.Checked = True Then

                        ' With RadioButton2 only the part above TextBox_over is kept. An amount of
                        ' 500 over 300 keeps 200, and an amount of 300 or less keeps nothing.
                        If CDec(L3tod.Items(i).SubItems(1).Text) > CDec(FormSet_3tod.TextBox_over.Text) Then
                            ' Each entry is a string array of number, amount and an empty third
                            ' slot, and commas are stripped from the number.
                            ReturnNUMBER.Add(New String() {L3tod.Items(i).SubItems(0).Text.Replace("เลขShuffle: ", "").Replace(",", ""), CDec(L3tod.Items(i).SubItems(1).Text) - CDec(FormSet_3tod.TextBox_over.Text), Nothing})
                        End If
                    Else
                        ReturnNUMBER.Add(New String() {L3tod.Items(i).SubItems(0).Text.Replace("เลขShuffle: ", "").Replace(",", ""), L3tod.Items(i).SubItems(1).Text, Nothing})
                    End If

                End If
            Catch ex As System.Exception
            End Try
        Next
        '-----เพิ่ม3ตรง
        Dim GNUM3Trong As String = ""
        Dim GroupR As Integer = 1
        Dim Gtype As String = ""
        ' Return3ตรง is emptied so that its count reflects this run only, which the save step
        ' below depends on.
        Return3ตรง.Clear()
        For i = 0 To L3tod.Items.Count - 1
            Dim flagCheckNumber As Boolean = True
            If กระจายเฉพาะเลขเบิ้ล = True Then
                Dim NumberTop As String = L3tod.Items(i).SubItems(0).Text.Replace("เลขShuffle: ", "")
                ' This pass has no Try, so a number that is too short must be skipped before Chars
                ' is read.
                If NumberTop.Length < 3 Then Continue For
                Dim AmountTop3 As Object = L3tod.Items(i).SubItems(1).Text
                Dim NumA As String = NumberTop.ToString.Chars(0)
                Dim NumB As String = NumberTop.ToString.Chars(1)
                Dim NumC As String = NumberTop.ToString.Chars(2)
                If NumA = NumB Or NumA = NumC Or NumB = NumC Then
                    flagCheckNumber = True
                Else
                    flagCheckNumber = False
                End If

                If CDec(AmountTop3) = 0 Then
                    flagCheckNumber = False
                End If
            End If
            If flagCheckNumber = False Then Continue For
            GNUM3Trong = "เลขในการสุ่ม"
            GroupR = 0
            Gtype = "ทุกเลข"
            ' Only the digits remain once the prefix and commas are removed, ready for reordering.
            Dim uperNumber As String = L3tod.Items(i).SubItems(0).Text.Replace("เลขShuffle: ", "").Replace(",", "")
            Dim B3rong As Decimal = CDec(L3tod.Items(i).SubItems(1).Text)
            'แยกยอดเผื่อ
            If FormSet_3tod.RadioButton2.Checked = True Then
                ' A number at or below the limit ends with B3rong at 0 and is skipped further
                ' down.
                B3rong = 0
                If CDec(L3tod.Items(i).SubItems(1).Text) > CDec(FormSet_3tod.TextBox_over.Text) Then
                    B3rong = CDec(L3tod.Items(i).SubItems(1).Text) - CDec(FormSet_3tod.TextBox_over.Text)
                End If
            End If
            'เพิ่มยอดเพี่อ%บน
            B3rong = B3rong + Math.Ceiling(B3rong * CDec(FormSet_3tod.TextBox_add.Text) / 100)

            ' By this point B3rong also carries the TextBox_add percentage, rounded up, so 200
            ' with 5 gives 210. A non-numeric number adds nothing.
            If IsNumeric(uperNumber) = True Then
                If B3rong = 0 Then Continue For
                Dim all As New ArrayList
                Dim g As String = uperNumber
                ' The six orders are built and duplicates are dropped, so all ends with 1, 3 or 6
                ' entries: "777" gives one, "112" gives three and "123" gives six.
                For d = 1 To 6
                    Dim bass As String = ""

                    If d = 1 Then
                        bass = g
                    ElseIf d = 2 Then
                        bass = g.Chars(0) & g.Chars(2) & g.Chars(1)
                    ElseIf d = 3 Then
                        bass = g.Chars(1) & g.Chars(0) & g.Chars(2)
                    ElseIf d = 4 Then
                        bass = g.Chars(1) & g.Chars(2) & g.Chars(0)
                    ElseIf d = 5 Then
                        bass = g.Chars(2) & g.Chars(0) & g.Chars(1)
                    ElseIf d = 6 Then
                        bass = g.Chars(2) & g.Chars(1) & g.Chars(0)
                    End If
                    Dim chk As Boolean = False
                    For f = 0 To all.Count - 1
                        If all(f) = bass Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        all.Add(bass)
                    End If
                Next

                Dim Topp As Object = ""
                For xx = 0 To all.Count - 1
                    Topp &= all(xx) & ","

                    ' The amount is split evenly over the orders and each share is rounded up, so
                    ' the shares can total more than B3rong: 200 over 6 gives 34 each, 204 in all.
                    If all.Count = 1 Then
                        Return3ตรง.Add(New String() {all(xx), B3rong, GNUM3Trong, GroupR, Gtype})
                    ElseIf all.Count = 3 Then
                        Return3ตรง.Add(New String() {all(xx), Math.Ceiling(B3rong / 3), GNUM3Trong, GroupR, Gtype})
                    ElseIf all.Count = 6 Then
                        Return3ตรง.Add(New String() {all(xx), Math.Ceiling(B3rong / 6), GNUM3Trong, GroupR, Gtype})
                    End If
                Next
            End If
        Next

        ' Nothing is saved unless at least one straight entry exists, so ReturnNUMBER entries
        ' alone don't start the save.
        If Return3ตรง.Count <> 0 Then

            Me.Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังบันทึกข้อมูลเลขเบิ้ล....(อย่าปิดโปรแกรม) "

            Dim DT As DataSet = connect("SELECT Max(DAYGROUP) from datalotto")
            If DT.Tables(0).Rows.Count = 0 Then connect("SELECT DAY(SYSDATE())GROUPID;")
            Dim GID As Integer = 0
            ' GID becomes the largest DAYGROUP over all rows plus one, so every entry saved in
            ' this run shares a new group. An empty table gives 1.
            Dim DT2 As DataSet = connect("SELECT *  from datalotto order by ID")
            For a = 0 To DT2.Tables(0).Rows.Count - 1
                GID = System.Math.Max(New Decimal(GID), CDec(DT2.Tables(0).Rows(a)("DAYGROUP")))
            Next
            GID = GID + 1
            For idata = 0 To ReturnNUMBER.Count - 1
                ' Each entry gets one timestamp string, used both in the database row and in the
                ' local row.
                Dim D_time As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & RANDOM_ALL())
                PanelEx3.Text = "กำลังบันทึกข้อมูลเลขเบิ้ล...." & idata + 1 & "/" & ReturnNUMBER.Count
                Dim sqlStr As String = "INSERT INTO datalotto (TOD,numberGet,AmountGet,k1row,k2row,chanel,DAYGROUP) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)"
                ' Tod amounts are saved negated, so an amount of 200 is written as -200. Straight
                ' amounts below are saved as they are.
                connect(sqlStr, ReturnNUMBER(idata)(0), "", CDec(ReturnNUMBER(idata)(1)) * -1, "เลขในการสุ่ม", D_time, "ทุกเลข", GID)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(idata)(0), CDec(ReturnNUMBER(idata)(1)) * -1, "", "", "ทุกเลข", "เลขในการสุ่ม", "ทุกเลข", GID, D_time, "เลขเบิ้ล", "CMB")
            Next

            For idata = 0 To Return3ตรง.Count - 1
                Dim D_time As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & RANDOM_ALL())
                PanelEx3.Text = "กำลังบันทึกข้อมูลเลขเบิ้ล...." & idata + 1 & "/" & Return3ตรง.Count
                Dim sqlStr As String = "INSERT INTO datalotto (TOD,numberGet,AmountGet,k1row,k2row,chanel,DAYGROUP) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)"
                connect(sqlStr, Return3ตรง(idata)(0), "", Return3ตรง(idata)(1), "เลขในการสุ่ม", D_time, "ทุกเลข", GID)

                data_local.DataInDB.AddDataInDBRow(Return3ตรง(idata)(0), Return3ตรง(idata)(1), "", "", "ทุกเลข", "เลขในการสุ่ม", "ทุกเลข", GID, D_time, "เลขเบิ้ล", "CMB")
            Next
            ' IS_กระจาย receives the new group number before the form closes, so the caller can
            ' read it afterwards.
            Me.IS_กระจาย = GID
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            Me.Close()
        Else
            MessageBox.Show("ไม่มีเลขที่ต้องการกระจาย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This button always runs the conversion for repeated-digit numbers only.
    ''' </summary>
    Private Sub ButtonItem2_Click(sender As Object, e As EventArgs) Handles ButtonItem2.Click
        แปลง3โต๊ด(True)
    End Sub
End Class
