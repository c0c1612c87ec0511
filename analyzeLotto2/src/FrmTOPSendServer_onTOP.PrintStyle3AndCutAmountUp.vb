' Builds a summary report from the form's bet list views, and moves the L2up and L3up rows out of
' their lists into keep records. พิมพ์แบบ3 seeds the shared Num table with every one-, two- and
' three-digit number and feeds each list row into it through AddNum. It then turns the filled
' entries into DataReport3 rows with running totals for the ReportCut3 Crystal report. ตัดยอด2บน
' and ตัดยอด3บน refuse to run while a distribution checkbox is ticked. Otherwise they ask
' Formถามส่งออก for confirmation and a split unit, write every row of L2up or L3up through
' INSERT_KEEP, print, and then empty that list.
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Snum only changes the heading that is written into every report row. An empty value keeps
    ''' the combined-export title.
    ''' </summary>
    Public Sub พิมพ์แบบ3(ByVal Snum As String)
        Dim conn1 = connect("")
        data_local.DataReport3.Rows.Clear()
        Dim report As ReportCut3
        Dim tmp(), tmp1(), tmp2(), tmp4() As String
        Dim N1, Low2, Up2, Low3, Up3, up3_D, low3_D As String
        Dim sum_Low2, sum_up2, sum_low3, sum_up3, sum_low3_D As Decimal


        Dim Name As String = "รวมยอดส่งออกเบอร์"

        If Snum <> "" Then
            Name = "เบอร์" & Snum
        End If

        ' Num is shared form state, so it is rebuilt on each call. It gets 10 entries "0"–"9", 100
        ' entries "00"–"99" and 1000 entries "000"–"999", 1110 in all. Each entry has three empty
        ' amount slots for AddNum to fill. The integer index becomes text when it is placed in the
        ' String array.
        Num.Clear()
        For i As Integer = 0 To 9
            tmp = {i, "", "", ""}
            Num.Add(tmp)
        Next
        For i As Integer = 0 To 99
            tmp1 = {Format(i, "00"), "", "", ""}
            Num.Add(tmp1)
        Next
        For i As Integer = 0 To 999
            tmp2 = {Format(i, "000"), "", "", ""}
            Num.Add(tmp2)
        Next


        ' Only three category keys reach AddNum. The three-digit and running rows reuse "L2up",
        ' "L2down" and "L2tod", so they are grouped with their two-digit counterparts. Rows with
        ' an empty amount are skipped, and apostrophes are stripped from the number first. A
        ' non-numeric amount makes CDec throw.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L2up.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L2up.Items(i).SubItems(1).Text), "L2up")
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L3up.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L3up.Items(i).SubItems(1).Text), "L2up")
            End If
        Next

        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L2down.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L2down.Items(i).SubItems(1).Text), "L2down")
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L3down.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L3down.Items(i).SubItems(1).Text), "L2down")
            End If
        Next

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L2tod.Items(i).SubItems(1).Text), "L2tod")
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("'", ""), CDec(L3tod.Items(i).SubItems(1).Text), "L2tod")
            End If
        Next

        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("'", ""), CDec(LrunUp.Items(i).SubItems(1).Text), "L2up")
            End If
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then

            Else
                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("'", ""), CDec(LrunDown.Items(i).SubItems(1).Text), "L2down")
            End If
        Next
        up3_D = ""
        N1 = ""
        Low2 = ""
        up2 = ""
        low3_D = ""
        sum_low2 = 0
        sum_up2 = 0
        sum_low3_D = 0
        ' The sums are cumulative, so each report row carries the totals up to and including
        ' itself. Only the last data row holds the full totals. The slots are passed as Low2,
        ' low3_D, up2, and the sums in the matching order.
        For i As Integer = 0 To Num.Count - 1
            N1 = Num(i)(0)
            Low2 = Num(i)(1)
            up2 = Num(i)(2)
            low3_D = Num(i)(3)
            sum_low2 = sum_low2 + If(Low2 = "", 0D, CDec(Low2))
            sum_up2 = sum_up2 + If(up2 = "", 0D, CDec(up2))
            sum_low3_D = sum_low3_D + If(low3_D = "", 0D, CDec(low3_D))
            If Low2 = "" Then
                Low2 = ""
            End If
            If up2 = "" Then
                up2 = ""
            End If
            If low3_D = "" Then
                low3_D = ""
            End If
            ' Numbers with no amount in any of the three slots are left out of the report.
            If Low2 = "" And up2 = "" And low3_D = "" Then

            Else

                data_local.DataReport3.AddDataReport3Row(Name, N1, Low2, low3_D, up2, sum_low2, sum_low3_D, sum_up2, sum_low2 + sum_up2 + sum_low3_D)
            End If
        Next
        ' Pads the table with blank rows up to a whole multiple of แถวทั้งหมดรายงานที่3. For
        ' example, with a value of 40 and 95 rows, row_add is 15 and 25 blank rows bring the count
        ' to 120. The padding rows repeat the final sums.
        Dim row_add As Integer = data_local.DataReport3.Rows.Count Mod แถวทั้งหมดรายงานที่3
        If row_add > 0 Then
            For i As Integer = row_add To แถวทั้งหมดรายงานที่3 - 1
                data_local.DataReport3.AddDataReport3Row(Name, "", "", "", "", sum_low2, sum_low3_D, sum_up2, sum_low2 + sum_up2 + sum_low3_D)
            Next
        End If
        ' Closes any earlier preview before the new report is bound to the viewer.
        FrmPrint.Close()
        report = New ReportCut3
        report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' Automatic printing happens before the preview opens, when report_use in the first row of
        ' the first table from connect("") is "1".
        If conn1.Tables(0).Rows(0)("report_use").ToString = "1" Then
            report.PrintToPrinter(1, True, 0, 0)
        End If
        FrmPrint.ShowDialog()
    End Sub
    Public Sub ตัดยอด2บน()
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("กรุณากระจายยอดเหลือ ของ 2-3 ตัว ก่อนตัดยอด", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Formถามส่งออก is configured before it is shown modally. IS_CUT and Comboแบ่งยอด are
            ' read only after it closes.
            Formถามส่งออก.REPORT1.Enabled = False
            Formถามส่งออก.REPORT3.Enabled = False
            Formถามส่งออก.IS_Report3 = False
            Formถามส่งออก.Label_cut.Text = "บน"
            Formถามส่งออก.ShowDialog()
            Dim Unit_num As String = Formถามส่งออก.Comboแบ่งยอด.Text
            ' The timestamp is taken once before the loop, so every keep record from this cut
            ' shares the same time value.
            Dim TimeGen As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
            If Formถามส่งออก.IS_CUT = True Then
                PanelEx1.Visible = True
                PanelEx1.Text = "ยอดคัดออก"
                Dim codelotto As String = get_id("lottery_name", "keep_range")
                ProgressBarX1.Value = 0
                ' The maximum equals the row count, so the bar is full once every row is written.
                ProgressBarX1.Maximum = L2up.Items.Count
                For i = 0 To L2up.Items.Count - 1
                    INSERT_KEEP(codelotto, "L2up", L2up.Items(i).SubItems(0).Text.Replace("'", ""), L2up.Items(i).SubItems(1).Text, Unit_num, TimeGen)
                    ProgressBarX1.Value += 1
                Next
                PanelEx1.Visible = False
                พิมพ์ต่อตัว("บน")
                ' The list and its total are cleared only after the keep rows are written and
                ' พิมพ์ต่อตัว has run, so the rows are still present during both steps.
                L2up.Items.Clear()
                T2Up.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same flow as ตัดยอด2บน, but works on L3up under key "L3up", labels the dialog
    ''' and printout "ล่าง", and resets T3Up.
    ''' </summary>
    Public Sub ตัดยอด3บน()
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("กรุณากระจายยอดเหลือ ของ 2-3 ตัว ก่อนตัดยอด", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Formถามส่งออก.IS_Report3 = False
            Formถามส่งออก.REPORT1.Enabled = False
            Formถามส่งออก.REPORT3.Enabled = False
            Formถามส่งออก.Label_cut.Text = "ล่าง"
            Formถามส่งออก.ShowDialog()
            Dim Unit_num As String = Formถามส่งออก.Comboแบ่งยอด.Text
            Dim TimeGen As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
            If Formถามส่งออก.IS_CUT = True Then
                PanelEx1.Visible = True
                Dim codelotto As String = get_id("lottery_name", "keep_range")
                PanelEx1.Text = "ยอดคัดออก"
                ProgressBarX1.Value = 0
                ProgressBarX1.Maximum = L3up.Items.Count
                For i = 0 To L3up.Items.Count - 1
                    INSERT_KEEP(codelotto, "L3up", L3up.Items(i).SubItems(0).Text.Replace("'", ""), L3up.Items(i).SubItems(1).Text, Unit_num, TimeGen)
                    ProgressBarX1.Value += 1
                Next
                PanelEx1.Visible = False
                พิมพ์ต่อตัว("ล่าง")
                L3up.Items.Clear()
                T3Up.Text = 0
            End If
        End If
    End Sub
End Class
