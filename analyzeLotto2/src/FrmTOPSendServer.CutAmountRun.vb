' Cuts the running-number amounts held in a list view (LrunUp for ตัดยอดวิ่งบน, LrunDown for
' ตัดยอดวิ่งล่าง), stores them under a fresh ID, and then runs a chosen report step. Both methods
' follow the same sequence. They check for input, ask through the modal Formถามส่งออก, and
' optionally scale each amount by a percentage. They then write every row through INSERT_KEEP,
' save and clear ListViewBefore and ListViewAfter, call INSERT_CUST, run one report routine and
' empty the source list. The dialog's public fields steer each run, so it must be shown before any
' of them are read.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads column 0 (with dashes removed) and column 1 (the amount) of each LrunUp row, and ends
    ''' by emptying LrunUp and setting TrunUp to 0.
    ''' </summary>
    Public Sub ตัดยอดวิ่งบน()

        ' Uses And, so both boxes are tested; the method stops only when T1 and TRUN are both
        ' empty, and one filled box is enough to continue.
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show("ไม่พบไฟล์ที่ต้องการตัดยอด", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' The same dialog instance is reused between calls, so these settings are reset each time
        ' before it opens; Label_cut is read back later for the log line.
        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.Label_cut.Text = "ตัดยอดวิ่งบน"
        Formถามส่งออก.ShowDialog()

        Dim txtcut As String = Formถามส่งออก.Comboแบ่งยอด.Text
        ' Taken once, so every row stored by this run carries the same timestamp text.
        Dim newDate As String = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")

        Dim ID As String
        ' Nothing is stored or cleared unless the dialog set IS_CUT; otherwise all list views stay
        ' as they were.
        If Formถามส่งออก.IS_CUT = True Then

            PanelEx1.Visible = True

            ID = LottoModule.get_id("analyze_id", "id")
            Dim Percent As String
            ' With no percentage chosen, Percent stays Nothing, which & joins as an empty string,
            ' so the log line just has no percent part.
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                Percent = " ( " & Formถามส่งออก.ComboBoxPer.Text & "% ) "
            End If
            LOG("คำนวณข้อมูล ตัดยอด " & Formถามส่งออก.Label_cut.Text & " * " & ID & Percent, True)

            PanelEx1.Text = "กำลังทำการตัดยอด"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunUp.Items.Count

            'ลดยอดก่อน
            Dim per2 As Integer
            Dim Amount1 As Decimal
            ' Scaling rewrites column 1 in place before anything is saved. For example, 155 at 30
            ' gives 155*30/100 = 46.5, which Math.Ceiling turns into 47, while 150 gives exactly
            ' 45. Rows with an empty amount are skipped.
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                per2 = Formถามส่งออก.ComboBoxPer.Text
                For i = 0 To LrunUp.Items.Count - 1
                    If LrunUp.Items(i).SubItems(1).Text <> "" Then
                        Amount1 = LrunUp.Items(i).SubItems(1).Text

                        LrunUp.Items(i).SubItems(1).Text = Math.Ceiling(Amount1 * per2 / 100)

                        ' With IS_ปัดเลข set, the ceiling result goes through ปัดเลขส่งออก and
                        ' overwrites the value written just above.
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            LrunUp.Items(i).SubItems(1).Text = ปัดเลขส่งออก(Math.Ceiling(Amount1 * per2 / 100))
                        End If

                    End If

                Next
                ' Runs only when amounts were scaled, after every row holds its new value.
                SumALLonly()
            End If
            For i = 0 To LrunUp.Items.Count - 1

                ' Each row is tagged with the run ID, the label ตัดยอดวิ่งบน, the Comboแบ่งยอด
                ' text and the shared timestamp; the check below keeps Value from going past
                ' Maximum.
                INSERT_KEEP(ID.ToString, "ตัดยอดวิ่งบน", LrunUp.Items(i).SubItems(0).Text.Replace("-", ""), LrunUp.Items(i).SubItems(1).Text, txtcut, newDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                End If

            Next

            PanelEx1.Text = "ก่อนกระจาย"

            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            ' Each row is stored with the same ID and its three subitems, then the list is
            ' cleared; Value rises once per row, so it ends exactly at Maximum.
            For i = 0 To ListViewBefore.Items.Count - 1
                INSERT_ก่อนกระจาย(ID.ToString, ListViewBefore.Items(i).SubItems.Item(0).Text, ListViewBefore.Items(i).SubItems.Item(1).Text, ListViewBefore.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewBefore.Items.Clear()

            PanelEx1.Text = "หลังกระจาย"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For i = 0 To ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(ID.ToString, ListViewAfter.Items(i).SubItems.Item(0).Text, ListViewAfter.Items(i).SubItems.Item(1).Text, ListViewAfter.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewAfter.Items.Clear()

            ' Called once, after all row inserts, with the same ID.
            INSERT_CUST(ID.ToString)
            PanelEx1.Visible = False

            ' Only the first checked option among REPORT5 to REPORT8 runs, and พิมพ์ต่อตัว is the
            ' fallback when none is checked; REPORT6 to REPORT8 also receive the ID.
            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("ตัดยอดวิ่งบน")

            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("ตัดยอดวิ่งบน", ID)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("ตัดยอดวิ่งบน", ID)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("ตัดยอดวิ่งบน", ID)
            Else

                พิมพ์ต่อตัว("ตัดยอดวิ่งบน")

            End If

            ' Cleared only after the report step, so the report calls still find the rows in
            ' LrunUp.
            LrunUp.Items.Clear()
            TrunUp.Text = 0

        End If

    End Sub

    ''' <summary>
    ''' Same sequence as ตัดยอดวิ่งบน, but it works on LrunDown, tags rows ตัดยอดวิ่งล่าง, and ends
    ''' by setting TrunDown to 0.
    ''' </summary>
    Public Sub ตัดยอดวิ่งล่าง()
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show("ไม่พบไฟล์ที่ต้องการตัดยอด", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False
        Formถามส่งออก.Label_cut.Text = "ตัดยอดวิ่งล่าง"
        Formถามส่งออก.ShowDialog()

        Dim txtcut As String = Formถามส่งออก.Comboแบ่งยอด.Text
        Dim newDate As String = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")

        Dim ID As String

        If Formถามส่งออก.IS_CUT = True Then

            PanelEx1.Visible = True
            ID = LottoModule.get_id("analyze_id", "id")

            Dim Percent As String
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                Percent = " ( " & Formถามส่งออก.ComboBoxPer.Text & "% ) "
            End If
            LOG("คำนวณข้อมูล ตัดยอด " & Formถามส่งออก.Label_cut.Text & " * " & ID & Percent, True)

            PanelEx1.Text = "กำลังทำการตัดยอด"
            PanelEx1.Text = "กำลังทำการตัดยอด"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunDown.Items.Count

            'ลดยอดก่อน
            Dim per2 As Integer
            Dim Amount1 As Decimal
            ' Same percentage rule: 80 at 25 gives 20, and 81 at 25 gives 20.25, rounded up to 21.
            If Formถามส่งออก.ComboBoxPer.Text <> "" Then
                per2 = Formถามส่งออก.ComboBoxPer.Text
                For i = 0 To LrunDown.Items.Count - 1
                    If LrunDown.Items(i).SubItems(1).Text <> "" Then
                        Amount1 = LrunDown.Items(i).SubItems(1).Text

                        LrunDown.Items(i).SubItems(1).Text = Math.Ceiling(Amount1 * per2 / 100)

                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            LrunDown.Items(i).SubItems(1).Text = ปัดเลขส่งออก(Math.Ceiling(Amount1 * per2 / 100))
                        End If
                    End If

                Next
                SumALLonly()
            End If

            For i = 0 To LrunDown.Items.Count - 1

                ' Rows go in under the label ตัดยอดวิ่งล่าง with the ID taken from get_id above.
                INSERT_KEEP(ID.ToString, "ตัดยอดวิ่งล่าง", LrunDown.Items(i).SubItems(0).Text.Replace("-", ""), LrunDown.Items(i).SubItems(1).Text, txtcut, newDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                End If


            Next

            PanelEx1.Text = "ก่อนกระจาย"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            For i = 0 To ListViewBefore.Items.Count - 1
                INSERT_ก่อนกระจาย(ID.ToString, ListViewBefore.Items(i).SubItems.Item(0).Text, ListViewBefore.Items(i).SubItems.Item(1).Text, ListViewBefore.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewBefore.Items.Clear()
            PanelEx1.Text = "หลังกระจาย"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count

            For i = 0 To ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(ID.ToString, ListViewAfter.Items(i).SubItems.Item(0).Text, ListViewAfter.Items(i).SubItems.Item(1).Text, ListViewAfter.Items(i).SubItems.Item(2).Text)
                ProgressBarX1.Value += 1
            Next
            ListViewAfter.Items.Clear()

            INSERT_CUST(ID.ToString)
            PanelEx1.Visible = False
            If Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("ตัดยอดวิ่งล่าง")

            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("ตัดยอดวิ่งล่าง", ID)
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("ตัดยอดวิ่งล่าง", ID)
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("ตัดยอดวิ่งล่าง", ID)
            Else
                พิมพ์ต่อตัว("ตัดยอดวิ่งล่าง")

            End If

            ' Emptied only after the report routine has run.
            LrunDown.Items.Clear()
            TrunDown.Text = 0

        End If
    End Sub

End Class
