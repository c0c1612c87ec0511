' Builds per-number score rows from the form's result lists and shows them in a printable report.
' พิมพ์ส่ง1000 empties data_local.DataReport3. Then, for each category matched by ประเภทเลข (every
' category when it is "ทั้งหมด"), it turns one ListView into a dense array with a slot for every
' possible number and appends one report row per slot. A category is written only when its
' matching text box holds a nonzero value. The report class used depends on whether any
' three-digit category was written, and the shared dataset data_local carries the rows to that
' report.
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)
        ' Three-digit sections set yesReport1000, while two-digit and single-digit sections set
        ' yesReport100; only yesReport1000 is tested when choosing the report.
        Dim yesReport1000, yesReport100 As Boolean
        yesReport100 = False
        yesReport1000 = False
        ' Clearing first means the report holds only rows added by this call, not rows left from
        ' an earlier print.
        data_local.DataReport3.Rows.Clear()
        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            ' MaxNum2 holds one score per number 00–99, indexed by the number itself, so numbers
            ' missing from the list still print, with score 0.
            Dim MaxNum2 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim ii As Integer

            ' เติมเลข
            For ii = 0 To 99 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum2.Add(0)
            Next

            ' Each item's SubItems(0) text, with "ตัวเลข" removed, gives the slot index, and
            ' SubItems(1) gives the score; if two items carry the same number, the later one
            ' overwrites the earlier.
            For ii = 0 To L2up.Items.Count - 1 ' คะแนนมากสุด

                ' In the two-digit and single-digit lists, the first empty score ends the scan and
                ' later items are ignored, unlike the three-digit loops, which skip empty scores
                ' and keep going.
                If L2up.Items.Item(ii).SubItems(1).Text = "" Then  'subItem1 = 'คะแนน'
                    Exit For
                End If
                ' Zero scores are skipped, leaving the slot at its filled-in 0, which prints the
                ' same way.
                If CDec(L2up.Items.Item(ii).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    ' Example: an item "ตัวเลข07" with score "1234" becomes index 7 after the
                    ' Replace and CInt, so slot 7 is set to 1234.
                    MaxNum2.Item(CInt(L2up.Items.Item(ii).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L2up.Items.Item(ii).SubItems(1).Text)
                End If

            Next

            ' A zero in T2Up suppresses the whole section, even when the list has scores.
            If CDec(T2Up.Text) <> 0 Then
                ' เติมเลข

                For ii = 0 To MaxNum2.Count - 1 ' จำนวน Max
                    ' One row per slot, so 100 rows: slot 7 prints as "07" with score "1,234", and
                    ' a zero slot prints "0,000". The label is the category prefix joined to
                    ' COMMNOO, and the last column repeats the T2Up value.
                    data_local.DataReport3.AddDataReport3Row("ถึก" & COMMNOO, Format(ii, "00"), Format(CDec(MaxNum2(ii)), "0,000"), "", "", "", "", "", Format(CDec(T2Up.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด
                Next
                yesReport100 = True
            End If

        End If

        ' Same pattern as the two-digit section, widened to 1000 slots, 000–999.
        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            Dim MaxNum3 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim jj As Integer

            ' เติมเลข
            For jj = 0 To 999 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum3.Add(0)
            Next

            For jj = 0 To L3up.Items.Count - 1 ' คะแนนมากสุด
                ' OrElse matters here because CDec runs only when the text is non-empty, so an
                ' empty score is skipped rather than converted.
                If L3up.Items.Item(jj).SubItems(1).Text = "" OrElse CDec(L3up.Items.Item(jj).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    MaxNum3.Item(CInt(L3up.Items.Item(jj).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L3up.Items.Item(jj).SubItems(1).Text)

                End If

            Next

            If CDec(T3Up.Text) <> 0 Then
                ' เติมเลข
                For jj = 0 To MaxNum3.Count - 1 ' จำนวน Max
                    ' Format(jj, "000") pads with zeros, so slot 5 prints as "005".
                    data_local.DataReport3.AddDataReport3Row("ถึกใหญ่" & COMMNOO, Format(jj, "000"), Format(CDec(MaxNum3(jj)), "0,000"), "", "", "", "", "", Format(CDec(T3Up.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                ' Writing any three-digit section selects the 1000-row report layout.
                yesReport1000 = True
            End If

        End If

        '''''''''''''''''''''''ล่าง'''''''''''''''''''''''
        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            ' Same two-digit build, fed from L2down and gated by T2Down.
            Dim kMaxNum2 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim ii As Integer

            ' เติมเลข
            For ii = 0 To 99 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                kMaxNum2.Add(0)
            Next

            For ii = 0 To L2down.Items.Count - 1 ' คะแนนมากสุด

                If L2down.Items.Item(ii).SubItems(1).Text = "" Then  'subItem1 = 'คะแนน'
                    Exit For
                End If
                If CDec(L2down.Items.Item(ii).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    kMaxNum2.Item(CInt(L2down.Items.Item(ii).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L2down.Items.Item(ii).SubItems(1).Text)
                End If

            Next

            If CDec(T2Down.Text) <> 0 Then
                ' เติมเลข

                For ii = 0 To kMaxNum2.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("ล่าง" & COMMNOO, Format(ii, "00"), Format(CDec(kMaxNum2(ii)), "0,000"), "", "", "", "", "", Format(CDec(T2Down.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport100 = True
            End If

        End If

        ' Three-digit build fed from L3down and gated by T3Down; it also sets yesReport1000.
        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            Dim kMaxNum3 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim jj As Integer

            ' เติมเลข
            For jj = 0 To 999 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                kMaxNum3.Add(0)
            Next

            For jj = 0 To L3down.Items.Count - 1 ' คะแนนมากสุด
                If L3down.Items.Item(jj).SubItems(1).Text = "" OrElse CDec(L3down.Items.Item(jj).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    kMaxNum3.Item(CInt(L3down.Items.Item(jj).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L3down.Items.Item(jj).SubItems(1).Text)

                End If

            Next
            If CDec(T3Down.Text) <> 0 Then
                ' เติมเลข
                For jj = 0 To kMaxNum3.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("ล่างใหญ่" & COMMNOO, Format(jj, "000"), Format(CDec(kMaxNum3(jj)), "0,000"), "", "", "", "", "", Format(CDec(T3Down.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport1000 = True
            End If

        End If

        '''''''''''''''''''''''โต๊ด'''''''''''''''''''''''
        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            ' Two-digit build fed from L2tod and gated by T2tod.
            Dim MaxNum2 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim ii As Integer

            ' เติมเลข
            For ii = 0 To 99 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum2.Add(0)
            Next

            For ii = 0 To L2tod.Items.Count - 1 ' คะแนนมากสุด

                If L2tod.Items.Item(ii).SubItems(1).Text = "" Then  'subItem1 = 'คะแนน'
                    Exit For
                End If
                If CDec(L2tod.Items.Item(ii).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    MaxNum2.Item(CInt(L2tod.Items.Item(ii).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L2tod.Items.Item(ii).SubItems(1).Text)
                End If

            Next

            If CDec(T2tod.Text) <> 0 Then
                ' เติมเลข

                For ii = 0 To MaxNum2.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("โต๊ด" & COMMNOO, Format(ii, "00"), Format(CDec(MaxNum2(ii)), "0,000"), "", "", "", "", "", Format(CDec(T2tod.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport100 = True
            End If

        End If

        ' Three-digit build fed from L3tod and gated by T3tod.
        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            Dim MaxNum3 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim jj As Integer

            ' เติมเลข
            For jj = 0 To 999 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum3.Add(0)
            Next

            For jj = 0 To L3tod.Items.Count - 1 ' คะแนนมากสุด
                If L3tod.Items.Item(jj).SubItems(1).Text = "" OrElse CDec(L3tod.Items.Item(jj).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    MaxNum3.Item(CInt(L3tod.Items.Item(jj).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(L3tod.Items.Item(jj).SubItems(1).Text)

                End If

            Next

            If CDec(T3tod.Text) <> 0 Then
                ' เติมเลข
                For jj = 0 To MaxNum3.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("โต๊ดสามตัว" & COMMNOO, Format(jj, "000"), Format(CDec(MaxNum3(jj)), "0,000"), "", "", "", "", "", Format(CDec(T3tod.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport1000 = True
            End If
        End If


        ' Single-digit section with only ten slots, 0–9, printed with format "0" and gated by
        ' TrunUp.
        If ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "ทั้งหมด" Then
            Dim MaxNum2 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim ii As Integer

            ' เติมเลข
            For ii = 0 To 9 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum2.Add(0)
            Next

            For ii = 0 To LrunUp.Items.Count - 1 ' คะแนนมากสุด

                If LrunUp.Items.Item(ii).SubItems(1).Text = "" Then  'subItem1 = 'คะแนน'
                    Exit For
                End If
                If CDec(LrunUp.Items.Item(ii).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    MaxNum2.Item(CInt(LrunUp.Items.Item(ii).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(LrunUp.Items.Item(ii).SubItems(1).Text)
                End If

            Next

            If CDec(TrunUp.Text) <> 0 Then
                ' เติมเลข

                For ii = 0 To MaxNum2.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("วิ่งบน" & COMMNOO, Format(ii, "0"), Format(CDec(MaxNum2(ii)), "0,000"), "", "", "", "", "", Format(CDec(TrunUp.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport100 = True
            End If

        End If

        ' Same single-digit build, fed from LrunDown and gated by TrunDown.
        If ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            Dim MaxNum2 As New ArrayList ' คะแนนมากสุด คน เติม 0 
            Dim ii As Integer

            ' เติมเลข
            For ii = 0 To 9 ' จำนวนเลข เพื่อตรวจสอบว่าเลขไหนไม่มีใน Listview
                MaxNum2.Add(0)
            Next

            For ii = 0 To LrunDown.Items.Count - 1 ' คะแนนมากสุด

                If LrunDown.Items.Item(ii).SubItems(1).Text = "" Then  'subItem1 = 'คะแนน'
                    Exit For
                End If
                If CDec(LrunDown.Items.Item(ii).SubItems(1).Text) = 0 Then  'subItem1 = 'คะแนน'
                    Continue For
                Else
                    MaxNum2.Item(CInt(LrunDown.Items.Item(ii).SubItems(0).Text.Replace("ตัวเลข", ""))) = CDec(LrunDown.Items.Item(ii).SubItems(1).Text)
                End If

            Next
            If CDec(TrunDown.Text) <> 0 Then
                ' เติมเลข

                For ii = 0 To MaxNum2.Count - 1 ' จำนวน Max
                    data_local.DataReport3.AddDataReport3Row("วิ่งล่าง" & COMMNOO, Format(ii, "0"), Format(CDec(MaxNum2(ii)), "0,000"), "", "", "", "", "", Format(CDec(TrunDown.Text), "0,000")) 'ตัวเลข คะแนนมากสุด คะแนน ที่ คะแนนมากสุด 
                Next
                yesReport100 = True
            End If

        End If


        ' Closing FrmPrint first keeps ShowDialog below from being called on a form that is
        ' already visible, which Windows Forms rejects.
        FrmPrint.Close()
        ' The 1000 layout wins whenever any three-digit section was written. Otherwise the 100
        ' layout is used, including when no section passed its gate and DataReport3 is empty.
        If yesReport1000 = True Then
            Dim rptTest As New ReportSEND5_1000
            ' The whole data_local dataset is bound, so the rows just added to DataReport3 reach
            ' the report through it.
            rptTest.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rptTest
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks, so this method returns only after the user closes the preview.
            FrmPrint.ShowDialog()

        Else
            ' The 100 layout is bound and shown the same way as the 1000 layout above.
            Dim rptTest As New ReportSEND5_100
            rptTest.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rptTest
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()

        End If

    End Sub

End Class
