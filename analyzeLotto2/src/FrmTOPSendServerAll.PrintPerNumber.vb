' Builds and shows a per-number print-out for one bet type on this form. พิมพ์ต่อตัว empties the
' shared data_local.Data_SEND_ALL table. It then picks the ListView, total text box and settings
' rate that match the type string, and appends one row per listed number until it meets a zero
' amount. Each row mixes list data, a deduction worked out from the text box total and the rate,
' and header fields from the first row of the report DataSet. The filled data_local then becomes
' the source of a new Report_SEND2 shown in FrmPrint, and goes to the printer first when a
' settings flag asks for it.
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields each field's own name, so the strings passed to connect are "sql_report" and
    ''' "sql_setting".
    ''' </summary>
    Private ReadOnly sql_report As String = NameOf(sql_report)
    Private ReadOnly sql_setting As String = NameOf(sql_setting)

    ''' <summary>
    ''' ประเภทเลข must equal one of the eight Case strings exactly; any other value adds no rows,
    ''' yet the report is still built and shown over an empty table.
    ''' </summary>
    Public Sub พิมพ์ต่อตัว(ByVal ประเภทเลข As String)
        ' Clearing first keeps rows from an earlier call out of this print-out, because data_local
        ' is handed whole to the report below.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Both DataSets are read only at Tables(0).Rows(0), so each needs at least one row there
        ' or the column reads below throw.
        Dim ds As DataSet = connect(sql_report)
        Dim ds_setting As DataSet = connect(sql_setting)
        Dim rpt As Report_SEND2

        Dim ราคา_ย่อย As Decimal = 0
        Dim ยอด_จ่าย_บาท As Decimal = 0
        Dim ยอด_จ่าย_สตางค์ As Decimal = 0

        ' Each Case has its own loop counter, and none is read after its loop.
        Dim i As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim M As Integer
        Dim P As Integer
        Dim a_Lrunup As Integer
        Dim a_Lrundown As Integer

        Select Case ประเภทเลข
            ' Every Case follows the same steps with its own settings column, text box and
            ' ListView. The text box value is converted implicitly to Decimal, so non-numeric text
            ' throws. Example: a total of 1000 at rate 15 gives Ceiling(15000 / 100) = 150, and
            ' 1000 - 150 = 850 goes into the following column; a total of 333 at rate 7 gives
            ' Ceiling(23.31) = 24 and 309.
            Case "2ตัวบน"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยบน")
                ยอด_จ่าย_บาท = T2Up.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                ' The deduction and net figures are worked out once per Case, so every row of one
                ' print-out carries the same total, deduction and rate.
                For i = 0 To L2up.Items.Count - 1
                    ' GoTo jumps to the label after Next, so the first item with zero in its
                    ' second column ends the loop, and items below it are not added even when
                    ' their amounts are non-zero. CDec throws if that column is not numeric.
                    If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then GoTo ข้าม1
                    ' Row order: the tag "แทงรวมย่อย::" plus the type, an empty field, the number
                    ' with dots removed, the item amount, the total, the rounded-up deduction, the
                    ' total minus deduction and the rate. Then come a run of empty fields,
                    ' language, ticket name, ticket number and machine code from the report row,
                    ' today's date and time as text, and two empty fields.
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L2up.Items(i).SubItems(0).Text.Replace(".", ""), L2up.Items(i).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                 ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                 ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                 Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม1:
            ' Same steps for the three-digit top type, using L3up, T3Up and the ราคาย่อยบน3 rate.
            Case "3ตัวบน"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยบน3")
                ยอด_จ่าย_บาท = T3Up.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For J = 0 To L3up.Items.Count - 1
                    If CDec(L3up.Items(J).SubItems(1).Text) = 0 Then GoTo ข้าม2
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L3up.Items(J).SubItems(0).Text.Replace(".", ""), L3up.Items(J).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม2:
            ' Same steps for the two-digit bottom type, using L2down, T2Down and the ราคาย่อยล่าง
            ' rate.
            Case "2ตัวล่าง"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยล่าง")
                ยอด_จ่าย_บาท = T2Down.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For K = 0 To L2down.Items.Count - 1
                    If CDec(L2down.Items(K).SubItems(1).Text) = 0 Then GoTo ข้าม3
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L2down.Items(K).SubItems(0).Text.Replace(".", ""), L2down.Items(K).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม3:
            ' Same steps for the three-digit bottom type, using L3down and T3Down, with the rate
            ' read from the ราคาย่อย3บน column.
            Case "3ตัวล่าง"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อย3บน")
                ยอด_จ่าย_บาท = T3Down.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For L = 0 To L3down.Items.Count - 1
                    If CDec(L3down.Items(L).SubItems(1).Text) = 0 Then GoTo ข้าม4
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L3down.Items(L).SubItems(0).Text.Replace(".", ""), L3down.Items(L).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม4:

            ' Same steps for the two-digit tod type, using L2tod, T2tod and the ราคาย่อยถั่ว rate.
            Case "2ตัวโต๊ด"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยถั่ว")
                ยอด_จ่าย_บาท = T2tod.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For M = 0 To L2tod.Items.Count - 1
                    If CDec(L2tod.Items(M).SubItems(1).Text) = 0 Then GoTo ข้าม5
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L2tod.Items(M).SubItems(0).Text.Replace(".", ""), L2tod.Items(M).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม5:

            ' Same steps for the three-digit tod type, using L3tod, T3tod and the ราคาย่อย3ลอย
            ' rate.
            Case "3ตัวโต๊ด"

                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อย3ลอย")
                ยอด_จ่าย_บาท = T3tod.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For P = 0 To L3tod.Items.Count - 1
                    If CDec(L3tod.Items(P).SubItems(1).Text) = 0 Then GoTo ข้าม6
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", L3tod.Items(P).SubItems(0).Text.Replace(".", ""), L3tod.Items(P).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม6:

            ' Same steps for the top running type, using LrunUp, TrunUp and the ราคาย่อยวิ่งบน
            ' rate.
            Case "วิ่งบน"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยวิ่งบน")
                ยอด_จ่าย_บาท = TrunUp.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For a_Lrunup = 0 To LrunUp.Items.Count - 1
                    If CDec(LrunUp.Items(a_Lrunup).SubItems(1).Text) = 0 Then GoTo ข้าม7
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", LrunUp.Items(a_Lrunup).SubItems(0).Text.Replace(".", ""), LrunUp.Items(a_Lrunup).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม7:

            ' Same steps for the bottom running type, using LrunDown, TrunDown and the
            ' ราคาย่อยวิ่งล่าง rate.
            Case "วิ่งล่าง"
                ราคา_ย่อย = ds_setting.Tables(0).Rows(0)("ราคาย่อยวิ่งล่าง")
                ยอด_จ่าย_บาท = TrunDown.Text
                ยอด_จ่าย_สตางค์ = Math.Ceiling((ยอด_จ่าย_บาท * ราคา_ย่อย) / 100)
                For a_Lrundown = 0 To LrunDown.Items.Count - 1
                    If CDec(LrunDown.Items(a_Lrundown).SubItems(1).Text) = 0 Then GoTo ข้าม8
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("แทงรวมย่อย::" & ประเภทเลข, "", LrunDown.Items(a_Lrundown).SubItems(0).Text.Replace(".", ""), LrunDown.Items(a_Lrundown).SubItems(1).Text, ยอด_จ่าย_บาท, ยอด_จ่าย_สตางค์, _
                                                                ยอด_จ่าย_บาท - ยอด_จ่าย_สตางค์, ราคา_ย่อย, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                                ds.Tables(0).Rows(0)("ภาษา"), ds.Tables(0).Rows(0)("ชื่อ_ตั๋ว"), ds.Tables(0).Rows(0)("ตั๋วใบที่"), ds.Tables(0).Rows(0)("รหัสเครื่อง"), Format(Date.Now, "dd/MM/yyyy"), _
                                                                Format(Date.Now, "HH:mm:ss"), "", "")
                Next
ข้าม8:
        End Select
        FrmPrint.Close()
        ' The report is created only after the Select finishes, so its data source holds exactly
        ' the rows the chosen Case added.
        rpt = New Report_SEND2
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' The flag is compared as text, and only "2" prints. PrintToPrinter asks for one collated
        ' copy, and start and end pages of 0 print every page, all before the preview opens.
        If ds_setting.Tables(0).Rows(0)("พิมพ์ตัวรวมย่อย").ToString = "2" Then
            rpt.PrintToPrinter(1, True, 0, 0)
        End If
        ' ShowDialog blocks until the preview is closed, so this method returns only after the
        ' user dismisses it.
        FrmPrint.ShowDialog()
    End Sub
End Class
