' Runs a cut-and-send for the L2down and L3down lists through two near-identical procedures. Each
' one requires T1 or TRUN to have text, sets up and shows the Formถามส่งออก dialog, and goes on
' only if the dialog's IS_CUT flag is set when it closes. It then takes one ID from refer_log and
' logs the cut. It can scale every amount by a percentage, then writes the list rows, the
' ListViewBefore and ListViewAfter rows and INSERT_CUST, all under that same ID. Finally it runs
' the single output routine picked in the dialog and clears the list and its total box.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Cuts the L2down list. Rows are stored under the tag "2ดวนล่าง", and the label "Send2Down" is
    ''' passed to the output routines.
    ''' </summary>
    Sub ตัดยอด2ล่าง()
        ' The error is shown only when both boxes are empty. If either one has text, the cut goes
        ' ahead.
        If T1.Text = String.Empty And TRUN.Text = String.Empty Then
            MessageBox.Show("ยังไม่ได้คีย์ยอดตัดครับ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' These dialog settings must be made before ShowDialog. Label_cut is read back later
            ' for the log message.
            Formถามส่งออก.REPORT1.Enabled = False
            Formถามส่งออก.REPORT3.Enabled = False
            Formถามส่งออก.IS_Report3 = False
            Formถามส่งออก.Label_cut.Text = "Send2Down"

            ' ShowDialog is modal, so the dialog's choices (IS_CUT, ComboBoxPer, the REPORT
            ' options) are already final when the next lines read them.
            Formถามส่งออก.ShowDialog()
            Dim แบ่งเก็บเท่าไร = Formถามส่งออก.Comboแบ่งยอด.Text
            ' The timestamp is taken once, so every INSERT_KEEP row from this run has the same
            ' value.
            Dim DateSTAMP = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")

            ' If IS_CUT is false, nothing is stored or cleared.
            If Formถามส่งออก.IS_CUT Then
                PanelEx1.Visible = True
                ' This one ID is passed to the log and to every insert below, which ties all the
                ' stored rows of this cut together.
                Dim ID As String = get_id("SELECT MAX(LastID) as id FROM  refer_log  ", "id")

                Dim Per As String
                ' If ComboBoxPer is empty, Per is never assigned. The concatenation in the log
                ' then adds nothing for it.
                If Not Formถามส่งออก.ComboBoxPer.Text = "" Then
                    Per = " หาร " + Formถามส่งออก.ComboBoxPer.Text + " %"
                End If
                LOG("ได้ตัดยอดส่ง  " + Formถามส่งออก.Label_cut.Text + " เรียบร้อยแล้ว LogNumber=" + ID + Per, True)

                PanelEx1.Text = "ตัดยอด 2 ตัวล่าง"
                If Not Formถามส่งออก.ComboBoxPer.Text = "" Then
                    ' CInt needs numeric text in ComboBoxPer, so non-numeric text fails here.
                    Dim percent = CInt(Formถามส่งออก.ComboBoxPer.Text)
                    For jrow = 0 To L2down.Items.Count - 1
                        If Not L2down.Items(jrow).SubItems(1).Text = "" Then
                            Dim price As Decimal = CDec(L2down.Items(jrow).SubItems(1).Text)
                            ' The new amount is rounded up. For example, an amount of 125 at 30
                            ' percent gives 125*30/100 = 37.5, which becomes 38.
                            L2down.Items(jrow).SubItems(1).Text = CStr(Math.Ceiling(price * percent / 100))
                            ' When IS_ปัดเลข is set, this overwrites the value from the previous
                            ' line with ปัดเลขส่งออก applied to the same rounded-up amount.
                            If Formถามส่งออก.IS_ปัดเลข Then L2down.Items(jrow).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(price * percent / 100)))

                        End If
                    Next
                    ' SumALLonly is called only after every row has been scaled.
                    SumALLonly()
                End If
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = L2down.Items.Count
                For row As Integer = 0 To L2down.Items.Count - 1
                    ' Single quotes are stripped from the number text before it is stored. The
                    ' amount is stored as displayed, so it is the scaled value whenever a
                    ' percentage was chosen.
                    INSERT_KEEP(ID, "2ดวนล่าง", L2down.Items(row).SubItems(0).Text.Replace("'", ""), L2down.Items(row).SubItems(1).Text, แบ่งเก็บเท่าไร, DateSTAMP)
                    ' The guard keeps Value from going past Maximum.
                    If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
                Next


                '----พิมพ์----
                PanelEx1.Text = "พิมพ์รายการก่อน/หลังกระจาย"
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = ListViewBefore.Items.Count
                ' The rows of ListViewBefore are stored under the same ID, and the list is then
                ' emptied.
                For row As Integer = 0 To ListViewBefore.Items.Count - 1

                    INSERT_ก่อนกระจาย(ID, ListViewBefore.Items(row).SubItems(0).Text, ListViewBefore.Items(row).SubItems(1).Text, ListViewBefore.Items(row).SubItems(2).Text)
                    ProgressBarX1.Value += 1
                Next
                ListViewBefore.Items.Clear()

                PanelEx1.Text = "พิมพ์รายการยอดส่ง"
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = ListViewAfter.Items.Count
                For row As Integer = 0 To ListViewAfter.Items.Count - 1
                    INSERT_หลังกระจาย(ID, ListViewAfter.Items(row).SubItems(0).Text, ListViewAfter.Items(row).SubItems(1).Text, ListViewAfter.Items(row).SubItems(2).Text)

                    ProgressBarX1.Value += 1
                Next
                ListViewAfter.Items.Clear()

                ' INSERT_CUST runs after all list rows have been written for this ID.
                INSERT_CUST(ID)

                PanelEx1.Visible = False


                ' Only the first checked option, in order REPORT5 to REPORT8, is used. If none is
                ' checked, พิมพ์ต่อตัว runs. Only the Excel, Cloud and 1000 routines receive the
                ' ID.
                If Formถามส่งออก.REPORT5.Checked = True Then
                    'for line
                    พิมพ์ส่งไลน์("Send2Down")

                ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                    ส่งExcel("Send2Down", ID)

                ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                    พิมพ์ส่งCloud("Send2Down", ID)

                ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                    พิมพ์ส่ง1000("Send2Down", ID)

                Else
                    พิมพ์ต่อตัว("Send2Down")

                End If

                ' The list and its total are cleared only after the output routine has run.
                L2down.Items.Clear()
                T2Down.Text = 0

            End If

        End If
    End Sub


    '----------------ตัดยอด 3 ตัว ล่าง-------------------------------------
    Sub ตัดยอด3ล่าง()

        If T1.Text = String.Empty And TRUN.Text = String.Empty Then
            MessageBox.Show("ยังไม่ได้คีย์ยอดตัดครับ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Formถามส่งออก.REPORT1.Enabled = False
            Formถามส่งออก.REPORT3.Enabled = False
            Formถามส่งออก.IS_Report3 = False
            Formถามส่งออก.Label_cut.Text = "Send3Down"

            Formถามส่งออก.ShowDialog()
            Dim แบ่งเก็บเท่าไร = Formถามส่งออก.Comboแบ่งยอด.Text
            Dim DateSTAMP = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")

            If Formถามส่งออก.IS_CUT Then
                PanelEx1.Visible = True

                ' As in the 2-digit cut, this single ID links the log entry and all inserts.
                Dim ID As String = get_id("SELECT MAX(LastID) as id FROM  refer_log  ", "id")

                Dim Per As String
                If Not Formถามส่งออก.ComboBoxPer.Text = "" Then
                    Per = " หาร " + Formถามส่งออก.ComboBoxPer.Text + " %"
                End If
                LOG("ได้ตัดยอดส่ง  " + Formถามส่งออก.Label_cut.Text + " เรียบร้อยแล้ว LogNumber=" + ID + Per, True)

                PanelEx1.Text = "ตัดยอด 3 ตัวล่าง"

                ProgressBarX1.Value = 0
                ' Here the progress bar is set up before the percentage step, unlike the 2-digit
                ' cut. It is advanced only by the INSERT_KEEP loop.
                ProgressBarX1.Maximum = L3down.Items.Count

                If Not Formถามส่งออก.ComboBoxPer.Text = "" Then
                    Dim percent = CInt(Formถามส่งออก.ComboBoxPer.Text)
                    For jrow = 0 To L3down.Items.Count - 1
                        If Not L3down.Items(jrow).SubItems(1).Text = "" Then
                            Dim price As Decimal = CDec(L3down.Items(jrow).SubItems(1).Text)
                            ' The same rounding applies: 125 at 30 percent becomes 38.
                            L3down.Items(jrow).SubItems(1).Text = CStr(Math.Ceiling(price * percent / 100))
                            If Formถามส่งออก.IS_ปัดเลข Then L3down.Items(jrow).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(price * percent / 100)))

                        End If
                    Next
                    SumALLonly()
                End If

                For row As Integer = 0 To L3down.Items.Count - 1
                    ' These rows are stored under the tag "3ตัวล่าง", with the same ID, split
                    ' value and timestamp for every row.
                    INSERT_KEEP(ID, "3ตัวล่าง", L3down.Items(row).SubItems(0).Text.Replace("'", ""), L3down.Items(row).SubItems(1).Text, แบ่งเก็บเท่าไร, DateSTAMP)
                    If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
                Next


                '----พิมพ์----
                PanelEx1.Text = "พิมพ์รายการก่อน/หลังกระจาย"
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = ListViewBefore.Items.Count
                For row As Integer = 0 To ListViewBefore.Items.Count - 1

                    INSERT_ก่อนกระจาย(ID, ListViewBefore.Items(row).SubItems(0).Text, ListViewBefore.Items(row).SubItems(1).Text, ListViewBefore.Items(row).SubItems(2).Text)
                    ProgressBarX1.Value += 1
                Next
                ListViewBefore.Items.Clear()

                PanelEx1.Text = "พิมพ์รายการยอดส่ง"
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = ListViewAfter.Items.Count
                For row As Integer = 0 To ListViewAfter.Items.Count - 1
                    INSERT_หลังกระจาย(ID, ListViewAfter.Items(row).SubItems(0).Text, ListViewAfter.Items(row).SubItems(1).Text, ListViewAfter.Items(row).SubItems(2).Text)

                    ProgressBarX1.Value += 1
                Next
                ListViewAfter.Items.Clear()

                INSERT_CUST(ID)

                PanelEx1.Visible = False

                ' The output choice follows the same order as the 2-digit cut, with "Send3Down" as
                ' the label.
                If Formถามส่งออก.REPORT5.Checked = True Then
                    พิมพ์ส่งไลน์("Send3Down")
                ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                    ส่งExcel("Send3Down", ID)

                ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                    พิมพ์ส่งCloud("Send3Down", ID)
                ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                    พิมพ์ส่ง1000("Send3Down", ID)
                Else

                    พิมพ์ต่อตัว("Send3Down")

                End If

                ' L3down and T3Down are reset only after the output routine has finished.
                L3down.Items.Clear()
                T3Down.Text = 0


            End If

        End If
    End Sub

End Class
