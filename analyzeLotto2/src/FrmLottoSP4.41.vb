' Handles a batch of number entries for the grid DG and keeps three stores in step: the grid, the
' server table th_current, and the local table data_local.DataInDB. ButtonX2 checks limits and the
' selections, then takes the numbers returned by the FrmSP_วินเลข dialog. For each number it fills
' a grid row, runs an INSERT and adds a matching local row. Column 6 of DG holds the idSend that
' links the three stores, and TimerISError uses it to remove the last sent row from all three when
' IS_ERROR is set. The other handlers toggle panels, labels, focus and textbox widths.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb.OleDbCommand
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The table that ButtonX2 writes the won numbers to and deletes them from.
    Private Const tb_thCurrent As String = "th_current"



#Region "ใส่ข้อมูล"

    Private Sub ButtonX2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' `And` evaluates both sides, so this blocks entry only when the server is "Offline" and
        ' the login mode is anything other than "Cloud".
        If Server_STATUS = "Offline" And program_login_mode <> "Cloud" Then
            MessageBox.Show("ไม่สามารถกดไต่เลขได้ กรุณาเช็ค Server แล้วติดต่อศูนย์คอม", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' If LTOTAL.Text or any of the eight totals fails to convert, the empty Catch swallows the
        ' error and both limit checks are skipped, so entry goes on.
        Try
            ' The check is inclusive: with ISTrial True, a total of 50000 stops here, while
            ' 49999.99 passes.
            If CType(LTOTAL.Text, Decimal) >= 50000 And ISTrial = True Then
                MessageBox.Show("รุ่น ทดลองใช้  ซื้อได้ไม่เกิน 50,000 บาท กรุณาติดต่อเพื่อเปิดใช้งานเต็ม ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Sums the eight category totals and compares them with ยอดlimit using >=, so a sum
            ' exactly equal to the limit is already refused.
            If CType(LrunUp_cT, Decimal) + CType(LrunDown_cT, Decimal) + CType(L2up_cT, Decimal) + CType(L3up_cT, Decimal) + CType(L2down_cT, Decimal) + CType(L3down_cT, Decimal) + CType(L2tod_cT, Decimal) + CType(L3tod_cT, Decimal) >= ยอดlimit Then
                MessageBox.Show("ยอด [" & รหัสบุคคล & "] สูงสุดได้ไม่เกิน ยอด " & ยอดlimit, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show("กรุณาเลือก รหัสบุคคล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show("กรุณาเลือก แผ่นที่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Label1 must contain "R" or "I". Later, "R" picks RUN and the UP style, and anything else
        ' picks เต็ง and the DOWN style.
        If Label1.Text.IndexOf("R") <> -1 Or Label1.Text.IndexOf("I") <> -1 Then
            'OK
        Else
            MessageBox.Show("กรุณาเลือก วิธีการซื้อก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'เลือกวิธี
        FrmSP_วินเลข.ShowDialog()
        If FrmSP_วินเลข.ReturnNNNN.Count <> 0 Then
            Application.DoEvents()

            If FrmSP_วินเลข.CheckBoxUPDOWN.Checked = True Then


                DG.Focus()

                Whilecount = 0
                ' Presses Down in DG until Label1 shows "R". chkWhileLoop returning False is the
                ' only other way out of this loop.
                While Label1.Text.IndexOf("R") = -1
                    SendKeys.SendWait("{DOWN}")
                    If chkWhileLoop(WhilecountTotal, "") = False Then
                        Exit While
                    End If
                End While
            End If

            Dim row As Integer
            Dim xxx2 As String
            For i = 0 To FrmSP_วินเลข.ReturnNNNN.Count - 1

                row = 0
                ' Takes the first row from index 1 whose column 1 is empty. If no such row exists,
                ' row stays 0.
                For i2 = 1 To DG.Rows.Count - 1
                    If DG(i2, 1) = "" Then
                        row = i2
                        Exit For
                    End If

                Next

                Dim num As Object = FrmSP_วินเลข.ReturnNNNN(i)
                Dim XXX As Object = FrmSP_วินเลข.TextBox3.Text
                Dim Width As Boolean = FrmSP_วินเลข.CheckBoxUPDOWN.Checked


                PanelEx4.Text = "noิnum=" & num & " /Y/N:" & XXX

                If Width = False Then

                    DG.Rows.Add()
                    DG(row, 1) = num
                    DG(row, 2) = " "
                    DG(row, 3) = XXX
                    DG(row, 4) = ""
                    DG(row, 5) = ""
                    ' This value becomes the idSend that the INSERT, the local row and the
                    ' TimerISError deletes all match on. RANDOM_ALL() is appended so that two
                    ' entries in the same second can get different ids.
                    DG(row, 6) = Format(DateTime.Now, "dd-MM-yyyy_HH-mm-ss" & RANDOM_ALL())
                    DG(row, 7) = "รอดำเนินการ"
                    DG(row, 8) = "ยังไม่ยืนยัน"
                    DG(row, 9) = "ตอนนี้"

                Else

                    DG.Rows.Add()
                    ' The UPDOWN variant puts "1" in column 4 and repeats the TextBox3 value in
                    ' column 5. The plain variant leaves both columns blank.
                    DG(row, 1) = num
                    DG(row, 2) = " "
                    DG(row, 3) = XXX
                    DG(row, 4) = "1"
                    DG(row, 5) = XXX
                    DG(row, 6) = Format(DateTime.Now, "dd-MM-yyyy_HH-mm-ss" & RANDOM_ALL())
                    DG(row, 7) = "รอดำเนินการ"
                    DG(row, 8) = "ยังไม่ยืนยัน"
                    DG(row, 9) = "ตอนนี้"

                End If


                xxx2 = ""
                If Label1.Text.IndexOf("R") <> -1 Then
                    xxx2 = "RUN"
                    DG.Rows(row).Style = DG.Styles(UP & "Row")
                Else
                    xxx2 = "เต็ง"
                    DG.Rows(row).Style = DG.Styles(DOWN & "Row")
                End If

                ตรวจสอบเลขปิด(row)


                ' Every value goes through QuoteSqlText before it is spliced into the string. The
                ' mapping is: DG columns 1, 3, 4 and 5, then xxx2, com_use.Text, DG column 6,
                ' รหัสบุคคล and แผ่นที่, in the order of the column list.
                Dim sql = String.Format("INSERT INTO " & tb_thCurrent & " (num,price,up,down,run,company,idSend,username,telnumber) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')",
                                        QuoteSqlText(DG(row, 1)), QuoteSqlText(DG(row, 3)), QuoteSqlText(DG(row, 4)), QuoteSqlText(DG(row, 5)), QuoteSqlText(xxx2), QuoteSqlText(com_use.Text), QuoteSqlText(DG(row, 6)), QuoteSqlText(รหัสบุคคล), QuoteSqlText(แผ่นที่))
                connect(sql)

                ' Mirrors the inserted row in the local table with the same idSend, so the
                ' TimerISError cleanup can find it again.
                data_local.DataInDB.AddDataInDBRow(DG(row, 1), DG(row, 3), DG(row, 4), DG(row, 5), xxx2, com_use.Text, รหัสบุคคล, แผ่นที่, DG(row, 6), "ตอนนี้", "500")
                Try
                    Try
                        DG.Select(row, 1)
                        DG.ShowCell(row, 1)
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

                ' Lets the grid repaint between numbers in a long batch.
                Application.DoEvents()


            Next

            Me.Cursor = Cursors.Default

            ' keychange is set before SUM() runs, once for the whole batch rather than once per
            ' row.
            keychange = True
            SUM()

        End If
        ' TimerGoTORows runs only when the simple-entry panel is hidden. In that case DG keeps the
        ' focus.
        If Panel_กรอกอย่างง่าย.Visible = True Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        Else
            DG.Focus()
            TimerGoTORows.Enabled = True
        End If
    End Sub

    Private Sub CheckBoxCal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCal.CheckedChanged
        ' Toggling the calculation mode also empties Tnum and runs clearbox(False), so a
        ' half-typed entry is never kept across the switch.
        If CheckBoxCal.Checked Then
            Label42.Text = "คำนวณ: เปิด"
        Else
            Label42.Text = "คำนวณ: ปิด"
        End If
        Tnum.Focus()
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()
    End Sub

    Private Sub Tup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tup.LostFocus
        ' Shrinks by WidthInOut only while the box is wider than 100. For example, with WidthInOut
        ' at 60, a width of 160 drops to 100, and the next LostFocus leaves it unchanged.
        If Tup.Width > 100 Then Tup.Width = Tup.Width - WidthInOut
    End Sub

    Private Sub Tdown_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.LostFocus
        If Tdown.Width > 100 Then Tdown.Width = Tdown.Width - WidthInOut
    End Sub

    Private Sub Ttod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.LostFocus
        If Ttod.Width > 100 Then Ttod.Width = Ttod.Width - WidthInOut
    End Sub


#End Region


    Private Sub TimerISError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerISError.Tick
        ' The timer stops while it works, so the modal MessageBox cannot let another tick re-enter
        ' this handler. It is turned back on at the end.
        TimerISError.Enabled = False

        If IS_ERROR = True Then
            IS_ERROR = False
            MessageBox.Show("กรุณารอ Server ระบบประมวณผลช้าไปหน่อย ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'ระบบจะทำการลบรายการนี้ออกจากหน้าจอของคุณอัตโนมัติ

            Dim row As Integer = -1
            ' Keeps overwriting row, so it ends on the last row with a nonempty idSend. For
            ' example, if rows 2 and 5 have ids, row 5 is removed.
            For i = 0 To DG.Rows.Count - 1

                If CStr(DG(i, 6)) <> "" Then
                    row = i
                End If

            Next

            If row <> -1 Then
                ' The server delete matches on both idSend and company, while the local delete
                ' below matches on idSend alone.
                connect("DELETE FROM " & tb_thCurrent & " WHERE idSend='" & QuoteSqlText(DG(row, 6)) & "' AND company='" & QuoteSqlText(com_use.Text) & "'")

                Dim FoundRecordDC() As DataRow = data_local.DataInDB.Select("idSend='" & QuoteSqlText(DG(row, 6)) & "'")
                If FoundRecordDC IsNot Nothing AndAlso FoundRecordDC.Length > 0 Then
                    For i As Integer = 0 To FoundRecordDC.Length - 1
                        FoundRecordDC(i).Delete()
                    Next
                    ' AcceptChanges commits the Delete calls, so the rows are gone from DataInDB
                    ' rather than just marked as deleted.
                    data_local.DataInDB.AcceptChanges()
                End If

                ' The grid row is removed last, because the deletes above read its column 6.
                DG.RemoveItem(row)
            End If

        End If
        TimerISError.Enabled = True
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ButtonShowkey_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonShowkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowkey.Click
        ' Each time PanelServer opens, loadเลขปิด() runs again. Closing the panel only hides it.
        If PanelServer.Visible = False Then

            ButtonX6.Text = "พิมพ์เลขราคา"
            LabelX14.Text = "F3 ทางลัด"
            If lang = "TH" Then
                LabelX14.Text = (Chr(34) & "ตสอต" & Chr(34) & " 1/10 กดในตารางใบเสร็จ")
            End If
            loadเลขปิด()
            PanelServer.Visible = True

        Else
            PanelServer.Visible = False

        End If

    End Sub

    Private Sub CheckBoxMoney2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoney2.CheckedChanged
        Tnum.Focus()

    End Sub

#Region "com"
    Private Sub com_use_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.DropDownClosed
        ' Items are cleared when the dropdown closes and rebuilt by Load_COM when it opens, so the
        ' list is fresh each time.
        com_use.DropDownItems.Clear()
    End Sub

    Private Sub com_use_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.DropDownOpening
        Load_COM()
    End Sub

    Private Sub com_use_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.Click

    End Sub
#End Region

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
    End Sub

    Private Sub PanelEx4_VisibleChanged(sender As Object, e As System.EventArgs) Handles PanelEx4.VisibleChanged
        ' DG is shown only while PanelEx4 is hidden.
        If PanelEx4.Visible = True Then
            DG.Visible = False

        Else
            DG.Visible = True

        End If
        ' Premium users skip the rest, and non-Cloud logins exit. Only Cloud non-premium users get
        ' PanelCOM shown and DG disabled while PanelEx4 is visible. PanelCOM is hidden again only
        ' when บังคับปิด is True.
        If ISPremium = True Then

        ElseIf program_login_mode <> "Cloud" Then
            Exit Sub

        ElseIf PanelEx4.Visible = True Then
            PanelCOM.Visible = True
            DG.Enabled = False
        Else
            DG.Enabled = True
            If บังคับปิด = True Then
                PanelCOM.Visible = False
            End If

        End If

    End Sub

    Private Sub TimerError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerError.Tick
        ' Works as a one-shot: the first tick disables the timer and hides both error panels.
        TimerError.Enabled = False
        PanelSHowError.Visible = False
        PanelSHowError2.Visible = False
    End Sub
    Private Sub TimerServer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadเลขปิด()
    End Sub

    Private Function QuoteSqlText(ByVal value As Object) As String
        ' Doubles each single quote so that text stays inside a quoted SQL literal, for example
        ' O'Neil becomes O''Neil. Nothing converts to an empty string.
        Return Convert.ToString(value).Replace("'", "''")
    End Function


End Class
