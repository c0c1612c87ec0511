' Spreads the two-digit amounts listed in L2up across three-digit numbers and saves both sets of
' rows. The click handler first checks the spread percentage and shows the FormSet_2up dialog. It
' then fills ReturnNUMBER with each nonzero two-digit amount, or only the part above a threshold.
' Next it fills Return3ตรง with ten three-digit entries per two-digit number, each carrying a
' tenth of the amount. All rows share one new COUNTCLICK value and are written both through
' connect and to data_local.DataInDB, and that value is left in IS_กระจาย.
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Stops before the dialog opens when the spread percentage is blank or zero.
        If T2Up.Text.Trim() = "" OrElse CDec(T2Up.Text) = 0 Then
            MessageBox.Show("คุณยังไม่ใส่เปอร์เซ็นการกระจาย ", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        FormSet_2up.ShowDialog()
        ' Cancelling the dialog aborts before either list is filled.
        If FormSet_2up.IS_OK = False Then Exit Sub

        For i As Integer = 0 To L2up.Items.Count - 1
            ' Any row whose text throws during conversion is skipped without a message.
            Try
                If CDec(L2up.Items(i).SubItems(1).Text) <> 0 Then

                    If FormSet_2up.RadioButton2.Checked = True Then 'ยอดเกิน
                        If CDec(L2up.Items(i).SubItems(1).Text) > CDec(FormSet_2up.TextBox_over.Text) Then
                            Dim str8(2) As String
                            str8(0) = L2up.Items(i).SubItems(0).Text.Replace("3ตัวบน", "").Replace("3ตัวล่าง", "")
                            ' Only the excess is kept; for example, 1200 against a threshold of
                            ' 1000 gives 200.
                            str8(1) = CDec(L2up.Items(i).SubItems(1).Text) - CDec(FormSet_2up.TextBox_over.Text)

                            ReturnNUMBER.Add(str8)
                        End If
                    Else
                        Dim str8(2) As String
                        str8(0) = L2up.Items(i).SubItems(0).Text.Replace("3ตัวบน", "").Replace("3ตัวล่าง", "")
                        str8(1) = L2up.Items(i).SubItems(1).Text

                        ReturnNUMBER.Add(str8)
                    End If


                End If
            Catch ex As Exception
            End Try
        Next

        Dim coment As String = ""
        Dim IS_over As Integer = 1
        Dim หยุด As String = ""
        ' This second pass recomputes the same excess or full amount from L2up instead of reading
        ' ReturnNUMBER.
        For i As Integer = 0 To L2up.Items.Count - 1
            coment = "/ยอดกระจาย"
            IS_over = 0
            หยุด = "/หยุดกระจาย"


            Dim NUMBER As String = L2up.Items(i).SubItems(0).Text.Replace("3ตัวบน", "").Replace("3ตัวล่าง", "")
            Dim Over As Decimal = L2up.Items(i).SubItems(1).Text
            If FormSet_2up.RadioButton2.Checked = True Then 'ยอดเกิน
                Over = 0
                If CDec(L2up.Items(i).SubItems(1).Text) > CDec(FormSet_2up.TextBox_over.Text) Then
                    Over = CDec(L2up.Items(i).SubItems(1).Text) - CDec(FormSet_2up.TextBox_over.Text)
                End If
            End If

            ' Adds the percentage from TextBox_add, rounded up; for example, 250 with 10 gives 250
            ' + 25 = 275.
            Over += Math.Ceiling(Over * CDec(FormSet_2up.TextBox_add.Text) / 100)

            If IsNumeric(NUMBER) = True Then
                ' Rows with nothing left to spread, and non-numeric numbers, produce no
                ' three-digit entries.
                If Over = 0 Then Continue For

                For m As Integer = 0 To 9
                    Dim str4(4) As String
                    ' Prefixing each digit 0–9 turns "45" into "045" through "945".
                    str4(0) = m & NUMBER
                    ' Each of the ten entries gets the amount divided by ten, rounded up, so 275
                    ' gives 28 each and the total can slightly exceed the amount.
                    str4(1) = Math.Ceiling(Over / 10)
                    str4(2) = coment
                    str4(3) = IS_over
                    str4(4) = หยุด
                    Return3ตรง.Add(str4)

                Next

            End If
        Next


        ' Nothing is saved, including the ReturnNUMBER rows, unless at least one three-digit entry
        ' was produced.
        If Return3ตรง.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังคิดการกระจายเลข"
            Dim dt As DataSet = connect("SELECT USERNAME,TO_DAYS(NOW())-TO_DAYS(DATESAVE) AS DAYS FROM LOGIN_USERNAME WHERE IS_RANDOM='1'")
            If dt.Tables(0).Rows.Count = 0 Then connect("")
            Dim C_App As Integer = 0
            Dim tb As DataSet = connect("SELECT MAX(COUNTCLICK) AS COUNTCLICK FROM RETURN1TIPS")
            For im As Integer = 0 To tb.Tables(0).Rows.Count - 1
                If Not IsDBNull(tb.Tables(0).Rows(im).Item("COUNTCLICK")) Then C_App = Math.Max(CDec(C_App), CDec(tb.Tables(0).Rows(im).Item("COUNTCLICK")))
            Next
            ' One value above the current maximum COUNTCLICK tags every row from this click. An
            ' empty table or a NULL maximum starts it at 1.
            C_App = C_App + 1


            For im As Integer = 0 To ReturnNUMBER.Count - 1
                ' Each row gets its own value, which is used for both RANDOMNUMBER and INS_DATE.
                Dim NumberRANDOM As String = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                PanelEx3.Text = "กำลังบันทึก " & (im + 1) & "/" & ReturnNUMBER.Count
                Dim Sql As String = String.Format("INSERT INTO RETURN1TIPS (RETURN1ตัว,RETURN1ชุด,2ตัวตรง,RETURN2ชุด,3ตรง,RETURN3ชุด,3โต๊ด,RETURN3โต๊ด,2ตัวโต๊ด,RETURN2ตัวโต๊ด,3กลับ,RETURN3กลับ,2ตัวกลับ,RETURN2ตัวกลับ,RANDOMNUMBER,คอมเม้น,หยุดยอด,COUNTCLICK,INS_DATE,IS_REPORT_PARE,PASSWORD) 
VALUES ('{0}','{1}','{2}','{3}','{4}','','','','','','','','','','{6}','{5}','{7}','{8}','{6}','0','')", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(ReturnNUMBER(im)(0)), CDec(ReturnNUMBER(im)(1)) * -1, "", "", "", "/ยอดกระจาย", NumberRANDOM, "/หยุดกระจาย", C_App) : connect(Sql)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(im)(0), CDec(ReturnNUMBER(im)(1)) * -1, "", "", "", "/ยอดกระจาย", "/หยุดกระจาย", C_App, NumberRANDOM, "0", "")
            Next
            For im As Integer = 0 To Return3ตรง.Count - 1
                Dim NumberRANDOM As String = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                PanelEx3.Text = "กำลังบันทึก 3ตรง " & (im + 1) & "/" & Return3ตรง.Count
                Dim Sql As String = String.Format("INSERT INTO RETURN1TIPS (RETURN1ตัว,RETURN1ชุด,2ตัวตรง,RETURN2ชุด,3ตรง,RETURN3ชุด,3โต๊ด,RETURN3โต๊ด,2ตัวโต๊ด,RETURN2ตัวโต๊ด,3กลับ,RETURN3กลับ,2ตัวกลับ,RETURN2ตัวกลับ,RANDOMNUMBER,คอมเม้น,หยุดยอด,COUNTCLICK,INS_DATE,IS_REPORT_PARE,PASSWORD) 
VALUES ('{0}','{1}','{2}','{3}','{4}','','','','','','','','','','{6}','{5}','{7}','{8}','{6}','0','')", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Return3ตรง(im)(0)), Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Return3ตรง(im)(1)), "", "", "", "/ยอดกระจาย", NumberRANDOM, "/หยุดกระจาย", C_App) : connect(Sql)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(im)(0), Return3ตรง(im)(1), "", "", "", "/ยอดกระจาย", "/หยุดกระจาย", C_App, NumberRANDOM, "0", "")
            Next
            ' Exposes the batch's COUNTCLICK before the form closes.
            IS_กระจาย = C_App
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub


End Class
