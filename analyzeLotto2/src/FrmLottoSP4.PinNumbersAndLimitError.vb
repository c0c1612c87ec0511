' Adds the numbers chosen in a dialog as new rows of the betting grid, saves each one to the
' database and the local dataset, and shows an over-limit warning for the current customer. ปักเลข
' first runs its checks and opens the dialog. For each number it then fills a grid row, runs an
' INSERT through connect and mirrors the row with AddDataInDBRow, and ends by calling SUM and
' resetting focus. Both routines use shared form state such as รหัสบุคคล, แผ่นที่, Label1 and the
' grid DG.
Imports System.Data.OleDb
Imports System.Data
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports analyze_Lotto2.SP4


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub ปักเลข()
        ' Online entry is refused while Server_STATUS is "0", unless program_login_mode is "0".
        If Server_STATUS = "0" And program_login_mode <> "0" Then
            MessageBox.Show("ไม่สามารถรับแทงบนเนต ได้เนื่องจากเซิฟเวอร์  ปิดการทำงาน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The customer code and then the sheet number must both be filled in; focus moves to the
        ' box that is empty.
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาใส่ รหัสลูกค้า", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxX1.Focus()
            Exit Sub
        Else
            If แผ่นที่ = "" Then
                MessageBox.Show("กรุณาใส่ เลขที่แผ่น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBoxX2.Focus()
                Exit Sub
            End If
        End If
        ' The dialog's unit box starts with LAST_P1, and each row later rereads that same box, so
        ' any edit made in the dialog is what gets stored.
        FrmSP_ตอง3.TextBox3.Text = LAST_P1
        FrmSP_ตอง3.ShowDialog()
        If FrmSP_ตอง3.ReturnNNNN.Count <> 0 Then
            System.Windows.Forms.Application.DoEvents()
            Dim k, i, j As Integer
            Dim ปัก As String
            Dim sql_add As String
            Dim NNNN, Unit As Object
            'ตรวจสอบให้รู้ก่อนว่าอาเรเซฟกี่ตัว
            For k = 0 To FrmSP_ตอง3.ReturnNNNN.Count - 1
                ' หาข้อมูลแถวต่อไป ตรวจว่าอาเรเท่าไหร่
                i = 0
                ' Scans from row 1 for the first row whose column 1 is empty; that row receives
                ' the new number.
                For j = 1 To DG.Rows.Count - 1
                    If DG(j, 1) = "" Then
                        i = j
                        Exit For
                    End If
                Next
                NNNN = FrmSP_ตอง3.ReturnNNNN.Item(k)
                Unit = FrmSP_ตอง3.TextBox3.Text
                '----
                DG.Rows.Add()
                DG(i, 1) = NNNN
                DG(i, 2) = "ตอง"
                DG(i, 3) = Unit
                DG(i, 4) = ""
                DG(i, 5) = ""
                ' The result of RANDOM_ALL is joined to the format pattern itself, not to the
                ' formatted time.
                DG(i, 6) = Format(DateTime.Now, "HH:mm:ss" & RANDOM_ALL())
                DG(i, 7) = "<< ไม่ระบุ >>"
                DG(i, 8) = "KEEP"
                DG(i, 9) = "ไม่ระบุ"
                ' ตรวจสอบ ฟิลด์ต.ท.ด
                ปัก = "KEEP"
                ' Every branch leaves ปัก as KEEP; only the row style changes, chosen by the
                ' Label1 value plus " L", and an unmatched label leaves the style unchanged.
                If Label1.Text = UP Then
                    ปัก = "KEEP"
                    DG.Rows(i).Style = DG.Styles(UP & " L")
                ElseIf Label1.Text = DOWN Then
                    ปัก = "KEEP"
                    DG.Rows(i).Style = DG.Styles(DOWN & " L")
                ElseIf Label1.Text = TOD Then
                    ปัก = "KEEP"
                    DG.Rows(i).Style = DG.Styles(TOD & " L")
                ElseIf Label1.Text = GROUP Then
                    ปัก = "KEEP"
                    DG.Rows(i).Style = DG.Styles(GROUP & " L")
                End If
                ' Each value passes through SqlText before it is quoted; the value order must
                ' match the lotto_data columns, with NULL first.
                sql_add = String.Format("INSERT INTO lotto_data VALUES(NULL,'{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", _
                                            SqlText(DG(i, 1)), SqlText(DG(i, 3)), SqlText(DG(i, 4)), SqlText(DG(i, 5)), _
                                            SqlText(ปัก), SqlText(com_use.Text), SqlText(DG(i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                connect(sql_add)
                ' The argument order differs from the INSERT: the time comes after the customer
                ' and sheet, followed by "ไม่ระบุ" and "000000".
                data_local.DataInDB.AddDataInDBRow(DG(i, 1), DG(i, 3), DG(i, 4), DG(i, 5), ปัก, com_use.Text, _
                                                  รหัสบุคคล, แผ่นที่, DG(i, 6), "ไม่ระบุ", "000000")

                Try
                    Try
                        ' Selection errors are swallowed so the loop goes on to the next number.
                        DG.Select(i, 1)
                        DG.ShowCell(i, 1)
                    Catch ex As Exception
                    End Try
                Catch ex2 As Exception
                End Try

                System.Windows.Forms.Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default()
            ' SUM runs once after all rows are added, not once per row.
            keychange = True
            SUM()
            'นับว่ากี่ตัว
        End If

        ' With the quick-entry panel shown, focus goes to Tnum with TimerGoTORows off; otherwise
        ' it goes to the grid with the timer on.
        If Panel_กรอกอย่างง่าย.Visible = True Then
            TimerGoTORows.Enabled = False : Tnum.Focus()
        Else
            DG.Focus() : TimerGoTORows.Enabled = True
        End If

    End Sub

    Public Sub ShowErrorLimit()
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
        PanelSHowError.Text = "รหัสลูกค้า  [ " & รหัสบุคคล & " ] เกิน ยอดlimit " & ยอดlimit & " บาท"
        PanelSHowError.Visible = True
        TimerError.Enabled = False
        ' Turning the timer off and on again restarts its countdown, so each call shows the error
        ' for a full interval.
        TimerError.Enabled = True
    End Sub

End Class
