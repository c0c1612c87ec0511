Imports System.Management
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Makes a new copy of every stock_detail line of the selected set for the current customer,
    ''' with both prices scaled by a percentage the user types in. The copies are then opened as a
    ''' new sheet.
    ''' </summary>
    Private Sub ทำToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ทำToolStripMenuItem.Click

        ' Entry stops here while Server_STATUS is "OK" and the login mode is anything but
        ' "OFFLINE".
        If Server_STATUS = "OK" And program_login_mode <> "OFFLINE" Then
            MessageBox.Show("คุณไม่ได้ติดตั้งโปรแกรมนี้ให้กับระบบออนไลน์ หรือ ยังไม่ได้ชำระค่าบริการประจำเดือน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView2.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The selected item's column 1 must equal com_use.Text. The query below also uses that
        ' value as the CDATE filter.
        If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("กรุณาเลือกสำนักให้ถูกต้อง ก่อนหาร  สำนักที่เลือกไว้คือ " & com_use.Text, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim xx As Object = InputBox("ใส่ยอดที่ต้องการหาร", "ใส่ยอดที่ต้องการหาร", 1, -1, -1)
        ' An empty reply, from Cancel or a blank box, ends the command quietly.
        If xx = "" Then
            Exit Sub
        End If

        If IsNumeric(xx) = False Then
            MessageBox.Show("ใส่เป็นตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("ยืนยันหาร  เลขชุดที่ " & ListView2.SelectedItems(0).SubItems(0).Text & " จำนวน " & CDec(xx) & " กับลูกค้าทุกคน", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
        Else
            Exit Sub
        End If

        LOG("หาร Share ด้วยรหัส " & รหัสบุคคล & " จำนวน " & CDec(xx) & " เลขชุดที่  " & ListView2.SelectedItems(0).SubItems(0).Text, True)

        PanelEx4.Visible = True
        PanelEx4.Text = ""

      
        ' Apostrophes are doubled in all three filter values. Rows come newest AUTO_NO first.
        Dim ds = connect("select * from stock_detail where BOOK_NO='" & Replace(รหัสบุคคล, "'", "''") & "' and SECTION_NAME='" & Replace(ListView2.SelectedItems(0).SubItems(0).Text, "'", "''") & "' and CDATE='" & Replace(ListView2.SelectedItems(0).SubItems(1).Text, "'", "''") & "'  order by AUTO_NO DESC")
        Dim C = ds.Tables(0).Rows.Count
        ' u ends as the last row's TIMES_CLICK + 0.1, which is the lowest AUTO_NO row. With no
        ' rows it stays "1".
        Dim u As String = 1


        For i = 0 To ds.Tables(0).Rows.Count - 1

            PanelEx4.Text = "รายการที่ " & i + 1 & " จาก " & C & vbNewLine & ds.Tables(0).Rows(i)("GAME_NO_1") & " ราคา : " & ds.Tables(0).Rows(i)("GAME_PRICE_1") & ds.Tables(0).Rows(i)("GAME_NO_2") & ds.Tables(0).Rows(i)("GAME_PRICE_2")

            ' RANDOM_ALL is joined into the format pattern, so any format letters in it are
            ' expanded. This value becomes the copy's CDATE.
            Dim aa1 As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & RANDOM_ALL())
            Dim aa11 As String = ds.Tables(0).Rows(i)("GAME_PRICE_1").ToString
            Dim aa22 As String = ds.Tables(0).Rows(i)("GAME_PRICE_2").ToString

            ' A value of 100 keeps prices unchanged. Otherwise price × value / 100 is rounded up,
            ' so price 75 at 50 gives 37.5, which becomes 38. Empty prices stay empty.
            If CDec(xx) <> 100 Then
                If aa11 <> "" Then
                    aa11 = Math.Ceiling((CDec(aa11) * CDec(xx)) / 100)
                End If
                If aa22 <> "" Then
                    aa22 = Math.Ceiling((CDec(aa22) * CDec(xx)) / 100)
                End If
            End If


            ' The copy takes the com_use section and the new CDATE, and adds 0.1 to TIMES_CLICK.
            ' These values are written in without quote doubling.
            Dim bb As String = String.Format("insert into stock_detail (GAME_NO_1,GAME_PRICE_1,GAME_NO_2,GAME_PRICE_2,STATUS1,SECTION_NAME,CDATE,CUST_CODE,TIMES_CLICK) " +
                " values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')",
                ds.Tables(0).Rows(i)("GAME_NO_1").ToString, aa11, ds.Tables(0).Rows(i)("GAME_NO_2").ToString, aa22,
                ds.Tables(0).Rows(i)("STATUS1").ToString, com_use.Text, aa1, ds.Tables(0).Rows(i)("CUST_CODE").ToString, CDec(ds.Tables(0).Rows(i)("TIMES_CLICK").ToString) + 0.1)
            connect(bb)

            u = CDec(ds.Tables(0).Rows(i)("TIMES_CLICK").ToString) + 0.1

        Next

        PanelEx4.Visible = False
        ' The grid and sheet state are reset before the new sheet, numbered u, is opened.
        Loaddata()
        ListView2.Items.Clear()
        แผ่นที่ = ""
        ' SendKeys goes to the focused control. In this branch, Enter on TextBoxX1 first loads the
        ' customer, then the sheet number u is loaded.
        If TextBoxX1.Enabled = True Then
            TextBoxX1.Text = รหัสบุคคล
            TextBoxX1.Focus()
            SendKeys.SendWait("{enter}")
            TextBoxX2.Text = u
            LOADแผ่นลูกค้า()
            SendKeys.SendWait("{enter}")
        Else

            แผ่นที่ = ""
            SEARCH_COM = ""
            LOADแผ่นลูกค้า()
            TextBoxX2.Text = u
            TextBoxX2.Focus()
            SendKeys.SendWait("{enter}")
            SendKeys.SendWait("{enter}")
        End If

    End Sub

    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        If Server_STATUS = "OK" And program_login_mode <> "OFFLINE" Then
            MessageBox.Show("คุณไม่ได้ติดตั้งโปรแกรมนี้ให้กับระบบออนไลน์ หรือ ยังไม่ได้ชำระค่าบริการประจำเดือน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            ' A non-numeric LTOTAL throws, and the empty Catch lets the import go on.
            If CDec(LTOTAL.Text) >= 50000 And ISTrial = True Then
                MessageBox.Show("รุ่นทดลองใช้เงินต่อเดือนไม่เกิน 50000 บาทต่อเดือน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
       
        Dim cc As New frmImportExcelDataCloud
        cc.ShowDialog()

        ' Customers and data are reloaded only when the import dialog reports ISOK.
        If cc.ISOK = True Then

            loadcust()
            Loaddata()

        End If

    End Sub

End Class
