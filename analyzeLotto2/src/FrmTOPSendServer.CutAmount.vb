' Takes the betting totals shown in this form's list views and saves them as one numbered send
' batch. A dialog form collects the settings first: an optional percentage cut, a rounding switch,
' a split value and a report choice. If a cut is chosen, every amount cell is scaled in place and
' the totals are recomputed. Then each list's rows are stored under the same batch id and
' timestamp, followed by the before- and after-distribution lists and the customer record.
' Finally, the chosen report is produced and the form closes.
Imports System.IO.File
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the identifier itself, so each of these fields holds its own name as text.
    ''' That text is passed to INSERT_KEEP as the bet-type key for the matching list.
    ''' </summary>
    Private ReadOnly L2_TOD As String = NameOf(L2_TOD)
    Private ReadOnly L3_TOD As String = NameOf(L3_TOD)
    Private ReadOnly TOD2 As String = NameOf(TOD2)

    ''' <summary>
    ''' Runs the whole export in a fixed order: guard check, settings dialog, optional percentage
    ''' cut, database inserts, report, then close. The inserts read the amount cells after the cut
    ''' has rewritten them, so the cut must come first.
    ''' </summary>
    Sub ตัดยอด()
        ' Stops only when both labels still hold the placeholder text. If either one has been
        ' filled, the export goes ahead.
        If T1.Text = "ไม่กำหนด" And TRUN.Text = "ไม่กำหนด" Then
            MessageBox.Show("ยังไม่ได้เรียกข้อมูลจากบ้านเลขที่ต่าง", "เกิดความผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' These flags are set before ShowDialog so the dialog opens in this mode. The dialog's
        ' IS_CUT and control values are read after it closes.
        Formถามส่งออก.IS_Report3 = True
        Formถามส่งออก.Label_cut.Text = "LOTTO2&3"
        Formถามส่งออก.ShowDialog()
        ' The timestamp is taken once so every row inserted below carries the same value.
        Dim strDate As String = Format(Now, "DATE_FORMAT")
        Dim txt As String
        Dim x As Integer
        Dim cutper As Decimal
        Dim net_ส่ง As String
        Dim nx As Integer
        Dim ssa As Integer
        Dim ss2 As Integer
        Dim ssC As Integer
        Dim ssC3 As Integer
        Dim ssaaRun As Integer
        Dim ssaaRunDown As Integer

        ' If the dialog was closed without IS_CUT set, nothing is exported and this form stays
        ' open.
        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            PanelEx1.Text = "กำลังส่งออกข้อมูล"

            ' get_id supplies the batch id. Every insert in this run, the report call and the log
            ' line share this one id.
            net_ส่ง = get_id("lotto_send_server_keep", "S_ID")

            txt = ""
            ' The log suffix is added only when a percentage other than the no-cut choice was
            ' picked. Otherwise txt stays empty and the log holds just the id.
            If Formถามส่งออก.ComboBoxPer.Text <> "ทั้งหมด" Then txt = "ตัดเป็น%เพื่อส่งออก" & Formถามส่งออก.ComboBoxPer.Text & "-"
            LOG("ใช้ " & net_ส่ง & txt, True)
            If Formถามส่งออก.ComboBoxPer.Text <> "ทั้งหมด" Then
                ' CInt turns the chosen text into a whole number, so the cut is always an integer
                ' percent.
                cutper = CInt(Formถามส่งออก.ComboBoxPer.Text)
                ' Each list gets the same treatment: a non-empty amount in column 1 is replaced by
                ' ceiling(amount × percent / 100). With 30 percent, 155 becomes 46.5 and then 47.
                ' Rounding up means a small nonzero amount never drops to zero. Empty cells are
                ' skipped.
                For s As Integer = 0 To L2tod.Items.Count - 1
                    If L2tod.Items(s).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = Cdec2(L2tod.Items(s).SubItems(1).Text)
                        L2tod.Items(s).SubItems(1).Text = CStr(Math.Ceiling((ss8 * cutper) / 100))
                        ' With rounding on, the ceiled value is passed through ปัดเลขส่งออก, and
                        ' that result replaces the value written just above.
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L2tod.Items(s).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling((ss8 * cutper) / 100)))
                        End If

                    End If
                Next

                ' This loop and the ones below repeat the scaling for the remaining lists, each
                ' with its own loop variable.
                For x = 0 To L2up.Items.Count - 1
                    If L2up.Items(x).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = L2up.Items(x).SubItems(1).Text

                        L2up.Items(x).SubItems(1).Text = CStr(Math.Ceiling((ss8 * cutper) / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L2up.Items(x).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling((ss8 * cutper) / 100)))
                        End If
                    End If
                Next
                For ssa = 0 To L2down.Items.Count - 1
                    If L2down.Items(ssa).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = L2down.Items(ssa).SubItems(1).Text
                        L2down.Items(ssa).SubItems(1).Text = CStr(Math.Ceiling((ss8 * cutper) / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L2down.Items(ssa).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling((ss8 * cutper) / 100)))
                        End If

                    End If
                Next

                For ss2 = 0 To L3tod.Items.Count - 1
                    If L3tod.Items(ss2).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = L3tod.Items(ss2).SubItems(1).Text
                        L3tod.Items(ss2).SubItems(1).Text = CStr(Math.Ceiling(ss8 * cutper / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L3tod.Items(ss2).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(ss8 * cutper / 100)))
                        End If
                    End If
                Next

                For ssC = 0 To L3up.Items.Count - 1
                    If L3up.Items(ssC).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = L3up.Items(ssC).SubItems(1).Text
                        L3up.Items(ssC).SubItems(1).Text = CStr(Math.Ceiling(ss8 * cutper / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L3up.Items(ssC).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(ss8 * cutper / 100)))
                        End If
                    End If
                Next
                For ssC3 = 0 To L3down.Items.Count - 1
                    If L3down.Items(ssC3).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = L3down.Items(ssC3).SubItems(1).Text
                        L3down.Items(ssC3).SubItems(1).Text = CStr(Math.Ceiling(ss8 * cutper / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            L3down.Items(ssC3).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(ss8 * cutper / 100)))
                        End If
                    End If
                Next
                For ssaaRun = 0 To LrunUp.Items.Count - 1
                    If LrunUp.Items(ssaaRun).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = LrunUp.Items(ssaaRun).SubItems(1).Text
                        LrunUp.Items(ssaaRun).SubItems(1).Text = CStr(Math.Ceiling(ss8 * cutper / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            LrunUp.Items(ssaaRun).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(ss8 * cutper / 100)))
                        End If
                    End If
                Next
                For ssaaRunDown = 0 To LrunDown.Items.Count - 1
                    If LrunDown.Items(ssaaRunDown).SubItems(1).Text <> "" Then
                        Dim ss8 As Decimal = LrunDown.Items(ssaaRunDown).SubItems(1).Text
                        LrunDown.Items(ssaaRunDown).SubItems(1).Text = CStr(Math.Ceiling(ss8 * cutper / 100))
                        If Formถามส่งออก.IS_ปัดเลข = True Then
                            LrunDown.Items(ssaaRunDown).SubItems(1).Text = ปัดเลขส่งออก(CStr(Math.Ceiling(ss8 * cutper / 100)))
                        End If
                    End If
                Next
                ' The amount cells have changed, so the totals are recomputed before anything is
                ' stored.
                SumALLonly()
            End If

            ' For the two-digit lists the bar maximum is fixed at 100, not the row count. Past 100
            ' rows the bar stays full while the inserts continue.
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = 100

            ' The column-0 text is stored with any "<B>" marker removed. Amounts go in as they now
            ' stand in column 1, cut or not.
            For nx = 0 To L2up.Items.Count - 1
                INSERT_KEEP(net_ส่ง, "l2", L2up.Items(nx).SubItems(0).Text.Replace("<B>", ""), L2up.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                ' This guard keeps Value from going past Maximum, which a ProgressBar rejects with
                ' an exception. That matters for the lists capped at 100.
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    ' DoEvents lets the window repaint at rows 0, 49, 98 and so on. Because the
                    ' call sits inside the guard, it stops once the bar is full.
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            PanelEx1.Text = "3ตัวบน"
            ProgressBarX1.Value = 0
            ' For the three-digit lists the maximum equals the row count, so the bar fills exactly
            ' once.
            ProgressBarX1.Maximum = L3up.Items.Count
            For nx = 0 To L3up.Items.Count - 1
                INSERT_KEEP(net_ส่ง, "l3", L3up.Items(nx).SubItems(0).Text.Replace("<B>", ""), L3up.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            PanelEx1.Text = "2ตัวล่าง"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = 100
            For nx = 0 To L2down.Items.Count - 1
                INSERT_KEEP(net_ส่ง, "l2down", L2down.Items(nx).SubItems(0).Text.Replace("<B>", ""), L2down.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            PanelEx1.Text = "3ตัวล่าง"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3down.Items.Count
            For nx = 0 To L3down.Items.Count - 1
                INSERT_KEEP(net_ส่ง, "l3down", L3down.Items(nx).SubItems(0).Text.Replace("<B>", ""), L3down.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            PanelEx1.Text = "2ตัวโต๊ด"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = 100
            For nx = 0 To L2tod.Items.Count - 1
                INSERT_KEEP(net_ส่ง, L2_TOD, L2tod.Items(nx).SubItems(0).Text.Replace("<B>", ""), L2tod.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next

            PanelEx1.Text = "3ตัวโต๊ด"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3tod.Items.Count
            For nx = 0 To L3tod.Items.Count - 1
                INSERT_KEEP(net_ส่ง, L3_TOD, L3tod.Items(nx).SubItems(0).Text.Replace("<B>", ""), L3tod.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next

            PanelEx1.Text = "โต๊ดเรียงตัวบน"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunUp.Items.Count
            ' These two loops advance the bar without calling DoEvents, so the window does not
            ' repaint until they finish.
            For nx = 0 To LrunUp.Items.Count - 1
                INSERT_KEEP(net_ส่ง, TOD, LrunUp.Items(nx).SubItems(0).Text.Replace("<B>", ""), LrunUp.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = "โต๊ดเรียงตัวล่าง"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunDown.Items.Count
            For nx = 0 To LrunDown.Items.Count - 1
                INSERT_KEEP(net_ส่ง, TOD2, LrunDown.Items(nx).SubItems(0).Text.Replace("<B>", ""), LrunDown.Items(nx).SubItems(1).Text, Formถามส่งออก.Comboแบ่งยอด.Text, strDate)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = "ก่อนกระจาย"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            ' Rows from the before- and after-distribution lists pass three columns to their own
            ' insert methods, with no "<B>" stripping.
            For nx = 0 To ListViewBefore.Items.Count - 1
                INSERT_ก่อนกระจาย(net_ส่ง, ListViewBefore.Items(nx).SubItems(0).Text, ListViewBefore.Items(nx).SubItems(1).Text, ListViewBefore.Items(nx).SubItems(2).Text)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            ' The list is emptied once its rows are stored.
            ListViewBefore.Items.Clear()
            PanelEx1.Text = "หลังกระจาย"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For nx = 0 To ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(net_ส่ง, ListViewAfter.Items(nx).SubItems(0).Text, ListViewAfter.Items(nx).SubItems(1).Text, ListViewAfter.Items(nx).SubItems(2).Text)
                If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                    ProgressBarX1.Value += 1
                    If nx Mod 49 = 0 Then Application.DoEvents()
                End If
            Next
            ListViewAfter.Items.Clear()
            ' The customer record for this batch is written after all the detail rows.
            INSERT_CUST(net_ส่ง)
            PanelEx1.Visible = False
            ' The report is chosen by the first checked option in this order. REPORT1 and REPORT4
            ' lead to the same PrintALL call. If none of the listed options is checked, พิมพ์แบบ3
            ' runs with the two checkbox values.
            If Formถามส่งออก.REPORT1.Checked = True Then
                PrintALL(net_ส่ง)
            ElseIf Formถามส่งออก.REPORT2.Checked = True Then
                พิมพ์ต่อตัว_ALL(Formถามส่งออก.CheckGroup.Checked)
            ElseIf Formถามส่งออก.REPORT4.Checked = True Then
                PrintALL(net_ส่ง)
            ElseIf Formถามส่งออก.REPORT5.Checked = True Then
                พิมพ์ส่งไลน์("LOTTO2&3")
            ElseIf Formถามส่งออก.REPORT6.Checked = True Then
                ส่งExcel("LOTTO2&3", CInt(net_ส่ง))
            ElseIf Formถามส่งออก.REPORT7.Checked = True Then
                พิมพ์ส่งCloud("LOTTO2&3", CInt(net_ส่ง))
            ElseIf Formถามส่งออก.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("LOTTO2&3", net_ส่ง)
            Else
                พิมพ์แบบ3(net_ส่ง, Formถามส่งออก.CheckBonTodLang.Checked, Formถามส่งออก.CheckBox3.Checked)
            End If
            ' The form closes only on the export path. The early return at the top and a cancelled
            ' dialog both leave it open.
            Me.Close()
        End If

    End Sub

End Class
