' Handles the actions of the lotto entry form. It looks up a customer code and types it into
' TextBoxX1, and it moves a selected page of lotto_data_sim rows to another customer and page. It
' also swaps the layout of the Ttod and Tdown inputs, runs periodic server, delete and memory
' status checks, plays queued sounds, and opens the import and number-search dialogs. The handlers
' share form-level state such as รหัสบุคคล, แผ่นที่, Server_STATUS and โหมดกรอกอย่างง่าย. Most
' timers here switch themselves off on their first tick, so their work runs once each time they
' are enabled. Every quoted value in the concatenated SQL passes through EscapeSqlLiteral first.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.Ports
Partial Public Class FrmLottoSP4
	Inherits DevComponents.DotNetBar.Office2007Form

	''' <summary>
	''' Returns an empty string for Nothing or DBNull. Otherwise it doubles backslashes and then
	''' single quotes, so O'B\ becomes O''B\\ and can sit inside a single-quoted SQL literal.
	''' </summary>
	Private Shared Function EscapeSqlLiteral(value As Object) As String
		If value Is Nothing OrElse IsDBNull(value) Then Return ""
		Return CStr(value).Replace("\", "\\").Replace("'", "''")
	End Function

	Private Sub LabelX10_Click(sender As Object, e As EventArgs) Handles LabelX10.Click
		' Runs only when รหัสบุคคลแสดง holds the string "False"; any other value, including empty,
		' shows an error and stops.
		If รหัสบุคคลแสดง <> "False" Then
            MessageBox.Show("ข้อมูลนี้ไม่อนุญาตให้ใช้คำสั่งนี้", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

        Dim txt As Object = InputBox("กรุณาระบุอักษรภาษาอังกฤษ หรือ เครื่องหมายดอกจันทร์ *", "ค้นหาชื่อตัวย่อ", "")
		' An empty answer, which Cancel also returns, ends the lookup.
		If txt = "" Then Exit Sub

		Dim Cust_id As String = ""
		' Asterisks become SQL % wildcards after escaping, so A* matches every CUST_ID starting
		' with A. The picker opens only when at least one row matches; with no match Cust_id stays
		' empty and the not-found message shows.
		Dim ds As DataSet = connect("select CUST_ID,CUST_NAME from lotto_cust where CUST_ID like '" & EscapeSqlLiteral(txt).Replace("*", "%") & "'")
		If ds.Tables(0).Rows.Count <> 0 Then
			FrmFindCust.CUST_Search = txt
			FrmFindCust.ShowDialog()
			If FrmFindCust.CUST_ID <> "" Then
				Cust_id = FrmFindCust.CUST_ID
			Else
				Exit Sub
			End If
		End If
		If Cust_id <> "" Then
            TextBoxX1.Focus()
			TextBoxX1.Text = Cust_id

            ' Tab moves focus out of TextBoxX1, as if the user had typed the code and tabbed past
            ' it.
            SendKeys.Send(vbTab)
        Else
            MessageBox.Show("ไม่พบบุคคลนี้ในระบบ " & txt, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Sub

	Private Sub TimerFind_Tick(sender As Object, e As EventArgs) Handles TimerFind.Tick
		' Disabled first so the lookup runs once per enabling instead of on every tick.
		TimerFind.Enabled = False
		LabelX10_Click(Nothing, Nothing)
	End Sub

	Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
		' Any stored value other than "False", not just "True", flips to "False".
		If โหมดกรอกอย่างง่าย = "False" Then
			โหมดกรอกอย่างง่าย = "True"
		Else
			โหมดกรอกอย่างง่าย = "False"
		End If
		' Relays out the inputs, saves the new mode, then returns focus to Tnum.
		chk_อย่างง่าย() : save_กรอกอย่างง่าย() : Tnum.Focus()

	End Sub
	''' <summary>
	''' With "False", Ttod and LabelX7 sit left at x 236 and Tdown and LabelX6 right at x 323; any
	''' other value swaps the two pairs.
	''' </summary>
	Public Sub chk_อย่างง่าย()
		If โหมดกรอกอย่างง่าย = "False" Then
			LabelX7.Location = New System.Drawing.Point(258, 24)
			Ttod.Location = New System.Drawing.Point(236, 46)

			LabelX6.Location = New System.Drawing.Point(346, 22)
			Tdown.Location = New System.Drawing.Point(323, 46)

		Else
			LabelX7.Location = New System.Drawing.Point(346, 22)
			Ttod.Location = New System.Drawing.Point(323, 46)
			LabelX6.Location = New System.Drawing.Point(258, 24)
			Tdown.Location = New System.Drawing.Point(236, 46)


		End If

	End Sub


	Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
		Timer5.Enabled = False
		GOTO_LAST_ROW(False)
	End Sub

	Private Sub ยายไปบคคลอนToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ยายไปบคคลอนToolStripMenuItem.Click
		' Blocked while Server_STATUS is "Connect" outside the พื้นฐาน login mode.
		If Server_STATUS = "Connect" And program_login_mode <> "พื้นฐาน" Then MessageBox.Show("กรุณารอระบบบันทำฐานข้อมูล เพื่อป้องกันการบันทึกผิดพลาด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

		If ListView2.SelectedItems.Count = 0 Then Exit Sub
		' Column 0 of the selected ListView2 row holds its page and column 1 its com_use. The move
		' is refused unless the row belongs to the period shown in com_use.
		If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then MessageBox.Show("ท่านไม่ได้เลือกข้อมูลนี้ในงวดนี้ " & com_use.Text, "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
		Dim ds As DataSet
		Dim Cust_id_to
		Dim Cust_dataline_to As Object = ""

		Cust_id_to = ""
		FrmSelectCust.ShowDialog()
		If FrmSelectCust.CUST_ID <> "" Then
			Cust_id_to = FrmSelectCust.CUST_ID
			Cust_dataline_to = FrmSelectCust.PAGE_ID
		Else
			Exit Sub
		End If

		' A non-numeric target page from the picker, including an empty one, falls back to "0".
		If Not IsNumeric(Cust_dataline_to) Then Cust_dataline_to = "0"
		ds = connect("select id,CUST_ID,CUST_NAME from lotto_cust where CUST_ID = '" & EscapeSqlLiteral(Cust_id_to) & "'")

		If ds.Tables(0).Rows.Count = 0 Then
			MessageBox.Show("ไม่พบบุคคลนี้ในระบบ " & Cust_id_to, "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If
		If MessageBox.Show("ยืนยันการย้ายข้อมูลไปยัง " & ds.Tables(0).Rows(0).Item("CUST_ID") & " " & ds.Tables(0).Rows(0).Item("CUST_NAME") & " ไปงวด" & Cust_dataline_to & " " & vbCrLf, "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

			' Moving rows onto the customer already open in รหัสบุคคล is refused.
			If รหัสบุคคล = ds.Tables(0).Rows(0).Item("CUST_ID") Then
				MessageBox.Show("ท่านกำลังเปิดโปรแรกมด้วยข้อมูลนี้! ปิดโปรแกรมและเปิดใหม่อีกครั้ง", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
			End If

			LOG("ย้ายไปบุคคลอื่น" & รหัสบุคคล & " จาก " & ListView2.SelectedItems(0).SubItems(0).Text & " ไป " & ds.Tables(0).Rows(0).Item("CUST_ID") & " " & ds.Tables(0).Rows(0).Item("CUST_NAME") & " (งวด " & Cust_dataline_to & ")", True)

			' One statement re-keys every row with the current customer, the selected page and its
			' com_use to the target customer and page; the log entry is written before it.
			connect("update lotto_data_sim set PAGE_ID = '" & EscapeSqlLiteral(Cust_dataline_to) & "', CUST_ID = '" & EscapeSqlLiteral(ds.Tables(0).Rows(0).Item("CUST_ID")) & "' where CUST_ID = '" & EscapeSqlLiteral(รหัสบุคคล) & "' and PAGE_ID = '" & EscapeSqlLiteral(ListView2.SelectedItems(0).SubItems(0).Text) & "' and com_use = '" & EscapeSqlLiteral(ListView2.SelectedItems(0).SubItems(1).Text) & "'")

			' The lists are reloaded and the open customer and page cleared. Then the target code
			' and page are typed into TextBoxX1 and TextBoxX2, each followed by a waited Tab, so
			' the form reopens on the moved rows.
			loadcust()
			Loaddata()
			ListView2.Items.Clear()
			แผ่นที่ = ""
			รหัสบุคคล = ""
			ชื่อบุคคล = ""
			TextBoxX1.Focus()
			TextBoxX1.Text = ds.Tables(0).Rows(0).Item("CUST_ID")
			SendKeys.SendWait(vbTab)
			TextBoxX2.Text = Cust_dataline_to
			SendKeys.SendWait(vbTab)

		End If
	End Sub

	Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click

	End Sub

	Private Sub Timer_CHK_SERVER_Tick(sender As Object, e As EventArgs) Handles Timer_CHK_SERVER.Tick
		' The timer stops during the checks and restarts afterwards, so a modal box in CHK_ID does
		' not let further ticks pile up.
		Timer_CHK_SERVER.Enabled = False
		CHK_S()
		CHK_ID()
		ramrefresh()
		Timer_CHK_SERVER.Enabled = True
	End Sub

    Public Sub ramrefresh()
        ProgressBarX1.Maximum = Ram_Max
        ProgressBarX1.Value = Ram_Value
        labelStatus.Text = Ram_text
        ' Above 86 shows red with the Error colour table, above 78 up to 86 IndianRed with Paused,
        ' otherwise dark blue with Normal. The colour table is reassigned only when it differs.
        If Ram_per > 86 Then

            labelStatus.ForeColor = Color.Red
            If ProgressBarX1.ColorTable <> DevComponents.DotNetBar.eProgressBarItemColor.Error Then
                ProgressBarX1.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Error
            End If
        ElseIf Ram_per > 78 Then
            labelStatus.ForeColor = Color.IndianRed
            If ProgressBarX1.ColorTable <> DevComponents.DotNetBar.eProgressBarItemColor.Paused Then
                ProgressBarX1.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Paused
            End If
        Else
            labelStatus.ForeColor = Color.DarkBlue
            If ProgressBarX1.ColorTable <> DevComponents.DotNetBar.eProgressBarItemColor.Normal Then
                ProgressBarX1.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Normal
            End If
        End If
    End Sub

	Public Sub CHK_S()
		If Server_STATUS = "Disconnect" Then
			Label_status.Text = "ไม่สามารถเข้าถึงข้อมูลได้"
			Label_status.BackColor = Color.Red
			' When lang is "T" the English text replaces the label text; the background colour is
			' kept.
			If lang = "T" Then
				Label_status.Text = "No Directory Access"
			End If

		Else
			Label_status.Text = "สามารถใช้งานปกติ"
			Label_status.BackColor = Color.Green
			If lang = "T" Then
				Label_status.Text = "Operational"
			End If

		End If
	End Sub

	Public Sub CHK_ID()
		' Nothing happens while TMP_ID equals DELETE_ID. Any difference leads to a backup, a
		' deletion notice and End, which ends the whole program.
		If TMP_ID = DELETE_ID Then
			Exit Sub
		End If

		' A first backup runs only when BackUpRows differs from the row count of
		' data_local.DataInDB. DoEvents lets the notice panel paint before the blocking call.
		If BackUpRows <> data_local.DataInDB.Rows.Count Then
			PanelSHowError.Text = "กำลังสำรองข้อมูล"
			PanelSHowError.Visible = True
			Application.DoEvents()
			ProcessThreadBackup("")
			PanelSHowError.Visible = False
		End If

		' DELETE_ID is split at its first hyphen: the text before it is the ID, and the rest, with
		' hyphens and double quotes removed, is the detail. For example, 12-abc-d gives ID 12 and
		' detail abcd.
		MessageBox.Show("มีการลบข้อมูลบนเครือข่าย ID:" & DELETE_ID.Substring(0, DELETE_ID.IndexOf("-")) &
						vbCrLf & vbCrLf & "รายละเอียด " & DELETE_ID.Substring(DELETE_ID.IndexOf("-")).Replace("-", "").Replace("""", "") &
					  vbCrLf & vbCrLf &
					   "ระบบจะทำการกรองข้อมูลของหวยบนเครื่องท่านออก หลังจากผู้ใช้งานคลิกออก" & vbCrLf &
						"และข้อตัดออกจากเครือข่ายเพื่อป้องกันข้อมูลเพี้ยน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)


		' A second backup always runs after the notice is closed, then End stops the process.
		ProcessThreadBackup("")
		MessageBox.Show("ระบบตัดออกจากเครือข่ายแล้ว โปรแกรมจะปิดตัวลง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
		End


	End Sub

	Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
		' Clears the customer and search text and sets the period before the modal search opens.
		FormFindNumber.cust_no = ""
		FormFindNumber.comno = com_use.Text
		FormFindNumber.Text = "ค้นหาเลขเลือดงวดที่ " & com_use.Text
		FormFindNumber.TextBox1.Text = ""
		FormFindNumber.ShowDialog()

	End Sub

	Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
		If Server_STATUS = "Connect" And program_login_mode <> "พื้นฐาน" Then MessageBox.Show("กรุณารอระบบบันทำฐานข้อมูล เพื่อป้องกันการบันทึกผิดพลาด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

		Try
			' LTOTAL.Text is converted implicitly and compared with 50000; in trial mode, totals
			' of 50000 or more stop the import. Text that cannot convert throws into the empty
			' Catch, and the import goes ahead.
			If LTOTAL.Text >= 50000D And ISTrial = True Then
              MessageBox.Show("ข้อมูล Demo จะประมวลผลไม่เกินยอดนี้"  , "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

			End If
		Catch ex As Exception

		End Try

		' This local named LOG shadows the LOG method within this handler. Customers and data are
		' reloaded only when ISOK is True.
		Dim LOG As New frmImportExcelDataline
		LOG.ShowDialog()
		If LOG.ISOK = True Then
			loadcust()
			Loaddata()

		End If
	End Sub

	Private Sub TimerRow_Tick(sender As Object, e As EventArgs) Handles TimerRow.Tick
		TimerRow.Enabled = False
		' Runs once per enabling; RunRows is called only while ShowRows is True.
		If ShowRows = True Then
			RunRows()
		End If
	End Sub

	Private Sub DG_LostFocus(sender As Object, e As EventArgs) Handles DG.LostFocus
		selectLastRow()
	End Sub

	Private Sub TimerGoTORows_Tick(sender As Object, e As EventArgs) Handles TimerGoTORows.Tick
		TimerGoTORows.Enabled = False
		' Focus goes to the first missing input. That is the customer box when รหัสบุคคล is empty,
		' the page box when แผ่นที่ is empty, and otherwise the grid with its last row selected.
		If รหัสบุคคล = "" Then
			TextBoxX1.Focus()
		ElseIf แผ่นที่ = "" Then
			TextBoxX2.Focus()
		Else
			DG.Focus()
			selectLastRow()
		End If
	End Sub

	Private Sub TimerPlaySoundArray_Tick(sender As Object, e As EventArgs) Handles TimerPlaySoundArray.Tick
		' Sound_Arr works as a queue of characters: each tick moves the first one into n and
		' starts the sound thread. For "123", three ticks play 1, 2 and 3, and the next tick finds
		' it empty and disables the timer.
		If Sound_Arr.Length = 0 Then
			TimerPlaySoundArray.Enabled = False
		Else
			If Sound_Arr.Length = 1 Then
				n = Sound_Arr
				Sound_Arr = ""
			Else
				n = Sound_Arr.Substring(0, 1)
				Sound_Arr = Sound_Arr.Substring(1)
			End If
			StartThreadSound()
		End If
	End Sub

	Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
		Try
			If LTOTAL.Text >= 50000D And ISTrial = True Then
             MessageBox.Show("ข้อมูล Demo จะประมวลผลไม่เกินยอดนี้"  , "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

			End If
		Catch ex As Exception
		End Try

		' Uses the form's default instance, and only Loaddata_only runs after a successful import.
		frmImportExcelDataManualAuto.ShowDialog()
		If frmImportExcelDataManualAuto.IS_OK = True Then
			Loaddata_only()
		End If
	End Sub
End Class
