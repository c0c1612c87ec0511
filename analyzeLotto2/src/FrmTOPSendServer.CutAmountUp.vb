' Two parallel routines save the current two-digit (L2up, category "top2") or three-digit (L3up,
' category "top3") list as one batch under a single new id. Each shows the Formถามส่งออก dialog
' modally and continues only if it returns with IS_CUT set. It can then scale every amount by a
' percentage, insert the list rows, then the ListViewBefore rows, then the ListViewAfter rows, and
' finally call INSERT_CUST. After that it produces one output chosen by the dialog's report
' options and clears the list and its total.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf makes each field hold its own name, so the message box shows "MSG0001" and
    ''' "TextNoticeError" as text.
    ''' </summary>
    Private ReadOnly MSG0001 As String = NameOf(MSG0001)
    Private ReadOnly TextNoticeError As String = NameOf(TextNoticeError)

    Sub ตัดยอด2บน()
        ' `And` evaluates both sides, and the guard stops the routine only when both T1 and TRUN
        ' are empty.
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show(MSG0001, TextNoticeError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' These dialog settings are applied before ShowDialog so the modal dialog opens with them.
        ' Label_cut also supplies the digit used in the log text below.
        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.Label_cut.Text = "2"
        Formถามส่งออก.ShowDialog()
        Dim percut As String = Formถามส่งออก.Comboแบ่งยอด.Text
        ' This is read after the dialog closes, so every row in the batch gets the date of
        ' confirmation as a yyyy-MM-dd string.
        Dim DatesSend As String = Format(Date.Now, "yyyy-MM-dd")
        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            PanelEx1.Text = "กำลังเพิ่มข้อมูล .."


            ' One id is taken before any insert. Every insert, INSERT_CUST and the id-taking
            ' output routines all share it, which ties the batch together.
            Dim id As String = get_id("kep_data", "yid")
            'กันพลาด กรณีตั้งหวยไว้เรื่อยๆ
            Dim ตั้งหวย As String = ""
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                ตั้งหวย = " ตั้ง " & Formถามส่งออก.ComboBoxPer.Text & " % "
            End If
            LOG("ตั้งยอด" & Formถามส่งออก.Label_cut.Text & " มี ID ที่ " & id & ตั้งหวย, True)

            ProgressBarX1.Value = 0
            ' The maximum equals the row count, so one increment per row ends exactly at the
            ' maximum.
            ProgressBarX1.Maximum = L2up.Items.Count

            'เอาเลขไปตั้งต่อทั้งหมด
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                ' The combo text is converted implicitly to Integer, so it must hold a whole
                ' number.
                Dim Int_ComboBoxPer As Integer = Formถามส่งออก.ComboBoxPer.Text
                For d As Integer = 0 To L2up.Items.Count - 1
                    If L2up.Items(d).SubItems.Item(1).Text <> "" Then
                        Dim D1 As Decimal = L2up.Items(d).SubItems.Item(1).Text
                        ' Example: amount 155 at 30 % gives 155*30/100 = 46.5, which is stored as
                        ' 47 because Ceiling rounds up any fraction.
                        L2up.Items(d).SubItems.Item(1).Text = Math.Ceiling(D1 * Int_ComboBoxPer / 100)
                        ' When IS_ปัดเลข is set, the same rounded-up value is passed through
                        ' ปัดเลขส่งออก and replaces the text just written.
                        If Formถามส่งออก.IS_ปัดเลข = True Then L2up.Items(d).SubItems.Item(1).Text = ปัดเลขส่งออก(Math.Ceiling(D1 * Int_ComboBoxPer / 100))
                    End If
                Next
                ' This runs once, after every row has been rescaled, so it sees the new amounts.
                SumALLonly()
            End If

            For i = 0 To L2up.Items.Count - 1
                ' Apostrophes are removed from the number text, and the amount is saved as it
                ' stands after any scaling.
                Call INSERT_KEEP(id, "top2", L2up.Items(i).SubItems.Item(0).Text.Replace("'", ""), L2up.Items(i).SubItems.Item(1).Text, percut, DatesSend)
                ProgressBarX1.Value += 1
            Next

            PanelEx1.Text = "เพิ่มยอดหลังจากกระจาย .."
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            For i = 0 To ListViewBefore.Items.Count - 1
                Call INSERT_ก่อนกระจาย(id, ListViewBefore.Items(i).SubItems.Item(0).Text, ListViewBefore.Items(i).SubItems.Item(1).Text, ListViewBefore.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ' Clearing after insert means the next cut starts with an empty list.
            ListViewBefore.Items.Clear()

            PanelEx1.Text = "เพิ่มรายละเอียด .."
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For i = 0 To ListViewAfter.Items.Count - 1
                Call INSERT_หลังกระจาย(id, ListViewAfter.Items(i).SubItems.Item(0).Text, ListViewAfter.Items(i).SubItems.Item(1).Text, ListViewAfter.Items(i).SubItems.Item(2).Text)
                ' This guard keeps Value from being raised past Maximum.
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
            Next
            ListViewAfter.Items.Clear()
            Call INSERT_CUST(id)
            PanelEx1.Visible = False
            ' Only the first checked option among REPORT5, 6, 7 and 8, in that order, is used. If
            ' none is checked, พิมพ์ต่อตัว runs. REPORT5 and the fallback get only the digit, not
            ' the id.
            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("2")
            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("2", id)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("2", id)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("2", id)
            Else
                พิมพ์ต่อตัว("2")
            End If
            ' The list and its total are reset only after the output routine has run, so that
            ' routine still sees the rows.
            L2up.Items.Clear()
            T2Up.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' This mirrors ตัดยอด2บน but uses L3up, "top3", T3Up and the digit "3". The panel text is set
    ''' after the id is taken, not before.
    ''' </summary>
    Sub ตัดยอด3บน()
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show(MSG0001, TextNoticeError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.Label_cut.Text = "3"
        Formถามส่งออก.ShowDialog()
        Dim percut As String = Formถามส่งออก.Comboแบ่งยอด.Text
        Dim DatesSend As String = Format(Date.Now, "yyyy-MM-dd")
        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            Dim id As String = get_id("kep_data", "yid")
            'กันพลาด กรณีตั้งหวยไว้เรื่อยๆ
            Dim ตั้งหวย As String = ""
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                ตั้งหวย = " ตั้ง " & Formถามส่งออก.ComboBoxPer.Text & " % "
            End If
            LOG("ตั้งยอด" & Formถามส่งออก.Label_cut.Text & " มี ID ที่ " & id & ตั้งหวย, True)

            PanelEx1.Text = "เพิ่มยอดแบ่ง .."
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3up.Items.Count


            'เอาเลขไปตั้งต่อทั้งหมด
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                Dim Int_ComboBoxPer As Integer = Formถามส่งออก.ComboBoxPer.Text
                For d As Integer = 0 To L3up.Items.Count - 1
                    If L3up.Items(d).SubItems.Item(1).Text <> "" Then
                        Dim D1 As Decimal = L3up.Items(d).SubItems.Item(1).Text
                        L3up.Items(d).SubItems.Item(1).Text = Math.Ceiling(D1 * Int_ComboBoxPer / 100)
                        If Formถามส่งออก.IS_ปัดเลข = True Then L3up.Items(d).SubItems.Item(1).Text = ปัดเลขส่งออก(Math.Ceiling(D1 * Int_ComboBoxPer / 100))
                    End If
                Next
                SumALLonly()
            End If

            For i = 0 To L3up.Items.Count - 1
                Call INSERT_KEEP(id, "top3", L3up.Items(i).SubItems.Item(0).Text.Replace("'", ""), L3up.Items(i).SubItems.Item(1).Text, percut, DatesSend)
                ' Here the guarded increment is on the list loop, while the ListViewAfter loop
                ' below increments without a guard.
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
            Next

            PanelEx1.Text = "เพิ่มยอดหลังจากกระจาย .."
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            For i = 0 To ListViewBefore.Items.Count - 1
                Call INSERT_ก่อนกระจาย(id, ListViewBefore.Items(i).SubItems.Item(0).Text, ListViewBefore.Items(i).SubItems.Item(1).Text, ListViewBefore.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewBefore.Items.Clear()

            PanelEx1.Text = "เพิ่มรายละเอียด .."
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For i = 0 To ListViewAfter.Items.Count - 1
                Call INSERT_หลังกระจาย(id, ListViewAfter.Items(i).SubItems.Item(0).Text, ListViewAfter.Items(i).SubItems.Item(1).Text, ListViewAfter.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewAfter.Items.Clear()
            INSERT_CUST(id)
            PanelEx1.Visible = False
            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("3")
            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("3", id)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("3", id)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("3", id)
            Else
                พิมพ์ต่อตัว("3")
            End If
            ' Clearing L3up and zeroing T3Up leaves the three-digit side empty for the next entry.
            L3up.Items.Clear()
            T3Up.Text = 0
        End If
    End Sub
End Class
