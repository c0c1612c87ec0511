Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Opens Frm2tod in UP mode and, if the dialog leaves entries in Return3ตรง, saves them with
    ''' the ReturnNUMBER rows as one new bill in BILL_TOD and in data_local. Return3ตรง is cleared
    ''' first, so only entries added while this dialog is open decide whether anything is written.
    ''' </summary>
    Private Sub F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F5.Click
        Return3ตรง.Clear()
        BeforeReport("3ตัว", "")
        Dim num As New Frm2tod
        num.MODE = "UP"
        num.ShowDialog()
        If Return3ตรง.Count <> 0 Then
            Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังบันทึกข้อมูล"
            Last_2tod = 0

            '==============================สร้าง id ของบิล
            Dim D_liveDB As DataSet = connect("SELECT NUMBID FROM LIVE_3D") ' เก็บ id ของสดไว้ในpc
            ' LIVE_3D gets a row holding NULL only when it has no rows. An existing row is left as
            ' it is.
            If D_liveDB.Tables(0).Rows.Count = 0 Then
                connect("INSERT INTO LIVE_3D  VALUES(NULL)") ' ถ้ายังไม่มี id ให้เพิ่มก่อน
            End If
            ' The new bill id is one more than the largest NUMBID in BILL_TOD. Ids 4 and 7 give 8,
            ' and an empty table gives 1. Every row saved in this batch shares that id.
            Dim max As Integer = 0
            Dim mdb As DataSet = connect("SELECT NUMBID FROM BILL_TOD")
            For i As Integer = 0 To mdb.Tables(0).Rows.Count - 1 ' หาค่า soft max ของ id บิล
                ' Each NUMBID is read as Decimal and compared with the running maximum as Decimal,
                ' then stored back in the Integer max.
                max = Math.Max(CType(max, Decimal), CDec(mdb.Tables(0).Rows(i)("NUMBID")))
            Next
            max = max + 1

            '===========================================================

            For i As Integer = 0 To ReturnNUMBER.Count - 1
                ' Each row gets its own stamp: the current time to the millisecond followed by
                ' whatever RANDOM_ALL returns. The stamp is taken inside the loop, so rows in the
                ' same batch can still differ.
                Dim D As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL())
                ' This is a positional insert into BILL_TOD. The number and the bill id go in
                ' unquoted and the other seven values quoted, with the type fixed to 3ตัว and the
                ' status to ออฟไลน์.
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "3ตัว", "ออฟไลน์", D, "", max)
                connect(sSQL)
                ' The same row goes into data_local, which the slip reports read, so a printed
                ' slip matches what was just saved.
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "3ตัว", "ออฟไลน์", "", max, D, "ไม่รับตรง", "รหัส")
            Next
            For i As Integer = 0 To Return3ตรง.Count - 1
                Dim n As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL())
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "3ตัว", "ออฟไลน์", n, "", max)
                connect(sSQL)

                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "3ตัว", "ออฟไลน์", "", max, n, "ไม่รับตรง", "รหัส")
            Next
            ' After the save, the entry box is emptied and focused and a Down key is sent to it,
            ' so typing resumes in the form's entry field.
            keychange = True
            loadcust()
            TextBoxX1.Text = ""
            TextBoxX1.Focus()
            SendKeys.SendWait("{DOWN}")
            PanelEx3.Visible = False
            Cursor = Cursors.Default
        End If
        ' These refresh calls run even when the dialog added nothing, unlike F7_Click, where they
        ' run only after a save.
        Clear3TOD()
        SUM()
        LOADแผ่น()
    End Sub

    ''' <summary>
    ''' This follows the same flow as F5_Click but uses Frm3tod and resets Last_3tod instead of
    ''' Last_2tod. The rows are still typed 3ตัว.
    ''' </summary>
    Private Sub F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6.Click
        Return3ตรง.Clear()
        BeforeReport("3ตัวตรง", "")
        Dim num As New Frm3tod
        num.MODE = "UP"
        num.ShowDialog()
        If Return3ตรง.Count <> 0 Then
            Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังบันทึกข้อมูล"
            ' This reset happens only when the dialog returned entries to save.
            Last_3tod = 0

            '==============================สร้าง id ของบิล
            Dim D_liveDB As DataSet = connect("SELECT NUMBID FROM LIVE_3D") ' เก็บ id ของสดไว้ในpc
            If D_liveDB.Tables(0).Rows.Count = 0 Then
                connect("INSERT INTO LIVE_3D  VALUES(NULL)") ' ถ้ายังไม่มี id ให้เพิ่มก่อน
            End If
            Dim max As Integer = 0
            Dim mdb As DataSet = connect("SELECT NUMBID FROM BILL_TOD")
            For i As Integer = 0 To mdb.Tables(0).Rows.Count - 1 ' หาค่า soft max ของ id บิล
                max = Math.Max(CType(max, Decimal), CDec(mdb.Tables(0).Rows(i)("NUMBID")))
            Next
            max = max + 1

            '===========================================================

            For i As Integer = 0 To ReturnNUMBER.Count - 1
                Dim D As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL())
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "3ตัว", "ออฟไลน์", D, "", max)
                connect(sSQL)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "3ตัว", "ออฟไลน์", "", max, D, "ไม่รับตรง", "รหัส")
            Next
            For i As Integer = 0 To Return3ตรง.Count - 1
                Dim n As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL()) 'จะได้ไม่ซ้ำกัน
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "3ตัว", "ออฟไลน์", n, "", max)
                connect(sSQL)

                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "3ตัว", "ออฟไลน์", "", max, n, "ไม่รับตรง", "รหัส")
            Next
            keychange = True
            loadcust()
            TextBoxX1.Text = ""
            TextBoxX1.Focus()
            SendKeys.SendWait("{DOWN}")
            PanelEx3.Visible = False
            Cursor = Cursors.Default
        End If
        Clear3TOD()
        SUM()
        LOADแผ่น()
    End Sub

    ''' <summary>
    ''' This is the same save flow with FrmRunUP and type วิ่งบน. The final Clear3TOD, SUM and
    ''' LOADแผ่น calls sit inside the If, so closing the dialog without entries skips them as well.
    ''' </summary>
    Private Sub F7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F7.Click
        Return3ตรง.Clear()
        BeforeReport("วิ่งบน", "")
        Dim num As New FrmRunUP
        num.MODE = "UP"
        num.ShowDialog()
        If Return3ตรง.Count <> 0 Then
            Cursor = Cursors.WaitCursor
            Last_runDown = 0
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังบันทึกข้อมูล"
            '==============================สร้าง id ของบิล
            Dim D_liveDB As DataSet = connect("SELECT NUMBID FROM LIVE_3D") ' เก็บ id ของสดไว้ในpc
            If D_liveDB.Tables(0).Rows.Count = 0 Then
                connect("INSERT INTO LIVE_3D  VALUES(NULL)") ' ถ้ายังไม่มี id ให้เพิ่มก่อน
            End If
            Dim max As Integer = 0
            Dim mdb As DataSet = connect("SELECT NUMBID FROM BILL_TOD")
            For i As Integer = 0 To mdb.Tables(0).Rows.Count - 1 ' หาค่า soft max ของ id บิล
                max = Math.Max(CType(max, Decimal), CDec(mdb.Tables(0).Rows(i)("NUMBID")))
            Next
            max = max + 1

            '===========================================================

            For i As Integer = 0 To ReturnNUMBER.Count - 1
                Dim D As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL())
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "วิ่งบน", "ออฟไลน์", D, "", max)
                connect(sSQL)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), "" & ReturnNUMBER(i)(1), "", "", "วิ่งบน", "ออฟไลน์", "", max, D, "ไม่รับตรง", "รหัส")
            Next
            For i As Integer = 0 To Return3ตรง.Count - 1
                Dim n As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss.fff" & RANDOM_ALL()) 'จะได้ไม่ซ้ำกัน
                Dim sSQL As String = String.Format("INSERT INTO BILL_TOD  VALUES({0},'{1}','{2}','{3}','{4}','{5}','{6}','{7}',{8})", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "วิ่งบน", "ออฟไลน์", n, "", max)
                connect(sSQL)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "วิ่งบน", "ออฟไลน์", "", max, n, "ไม่รับตรง", "รหัส")
            Next
            keychange = True
            loadcust()
            TextBoxX1.Text = ""
            TextBoxX1.Focus()
            SendKeys.SendWait("{DOWN}")
            PanelEx3.Visible = False
            Cursor = Cursors.Default
            PanelEx3.Visible = False
            Clear3TOD()
            SUM()
            LOADแผ่น()
        End If

    End Sub

End Class
