' PrintALL turns the eight entry lists on this form into one summary report, then shows it and, if
' the database says so, also prints it, once for each part count picked on Formถามส่งออก. It first
' calls หารแผ่น, then reads eight percentage rates from the first row of a query. It works out a
' rounded-up deduction from each of the eight total text boxes and counts the kept rows in each
' list to size a grid. It packs every list into its own pair of columns in that grid and writes
' one Data_SEND_ALL_2 row per grid line into the shared data_local dataset, copying the same
' totals onto each row. The report classes take data_local as their source, so the table must be
' filled before any report is built.
Imports MySql.Data.MySqlClient '--MYSQL 24-6-2558
Imports MySql.Data.MySqlClient.MySqlConnection '--MYSQL 24-6-2558
Imports MySql.Data

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "print"
    ''' <summary>
    ''' Snum only changes the header text: when it is not empty it is joined to a fixed prefix,
    ''' otherwise a fixed label is used.
    ''' </summary>
    Sub PrintALL(ByVal Snum As String)
        หารแผ่น()
        ' Only row 0 of the first table is read, here and in the print check further down; an
        ' empty result throws on Rows(0).
        Dim Dset As DataSet = connect(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168616))
        ' These eight values stay as Object and act as percentages below, paired by position with
        ' the total text boxes; NewDate goes with T2Up, NewMonth with T2Down, and so on.
        Dim NewDate As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168674))
        Dim NewMonth As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168690))
        Dim NewYear As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168710))
        Dim NewDate3up As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168726))
        Dim NewDate2To As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168764))
        Dim NewDate2up As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(168746))
        Dim NewUndown As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(495538))
        Dim NewUnup As Object = Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(495558))

        'ตัดราคา
        Dim SET2up As Object = Math.Ceiling(CDec(T2Up.Text) * NewDate / 100)
        ' Each deduction is Ceiling(total × rate / 100), for example 1250 × 7 / 100 = 87.5, which
        ' rounds up to 88. Every text box must parse as a decimal, or CDec throws.
        Dim SET2down As Object = Math.Ceiling(CDec(T2Down.Text) * NewMonth / 100)
        Dim SET3up As Object = Math.Ceiling(CDec(T3Up.Text) * NewYear / 100)
        Dim SET3down As Object = Math.Ceiling(CDec(T3Down.Text) * NewDate3up / 100)
        ' The pairing crosses over here: the 3-digit tod total uses NewDate2To, and the 2-digit
        ' tod total on the next line uses NewDate2up.
        Dim SET3to As Object = Math.Ceiling(CDec(T3tod.Text) * NewDate2To / 100)
        Dim SET2to As Object = Math.Ceiling(CDec(T2tod.Text) * NewDate2up / 100)
        Dim SETRunup As Object = Math.Ceiling(CDec(TrunUp.Text) * NewUndown / 100)
        Dim SETRunDown As Object = Math.Ceiling(CDec(TrunDown.Text) * NewUnup / 100)

        ' The six non-run deductions make up SumDown and the two run deductions make up SumUp.
        ' CUTDOWN and CUTUP are the net amounts, for example T1 1000 − SumDown 150 = 850. SumD is
        ' the gross T1 + TRUN and SumU is the total deduction.
        Dim SumDown As Object = SET2up + SET2down + SET3up + SET3down + SET2to + SET3to
        Dim SumUp As Object = SETRunup + SETRunDown
        Dim CUTDOWN As Decimal = CDec(T1.Text) - SumDown
        Dim CUTUP As Decimal = CDec(TRUN.Text) - SumUp
        Dim SumD As Decimal = CDec(T1.Text) + CDec(TRUN.Text)
        Dim SumU As Decimal = SumDown + SumUp
        'เคลียร์ค่า data_local
        data_local.Data_SEND_ALL_2.Rows.Clear()
        'นับจำนวนหลัก
        Dim n3 As Integer
        Dim n2 As Integer
        Dim n33 As Integer
        Dim n3tod As Integer
        Dim n2tod As Integer
        Dim n33tod As Integer
        Dim nrun As Integer
        Dim nrund As Integer

        ' maxN becomes the longest kept-row count among the eight lists and sets how many grid
        ' lines the report gets.
        Dim maxN As Integer
        n3 = 0
        ' A row counts only when its second subitem is neither empty nor one fixed marker string.
        ' The packing loops below use the same test, so the counts match the rows they place.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2up.Items(i).SubItems(1).Text = "" Then

            Else
                n3 = n3 + 1
            End If
        Next
        n2 = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2down.Items(i).SubItems(1).Text = "" Then

            Else
                n2 = n2 + 1
            End If
        Next
        n33 = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3up.Items(i).SubItems(1).Text = "" Then

            Else
                n33 = n33 + 1
            End If
        Next
        n3tod = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3down.Items(i).SubItems(1).Text = "" Then

            Else
                n3tod = n3tod + 1
            End If
        Next
        n2tod = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2tod.Items(i).SubItems(1).Text = "" Then

            Else
                n2tod = n2tod + 1
            End If
        Next
        n33tod = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3tod.Items(i).SubItems(1).Text = "" Then

            Else
                n33tod = n33tod + 1
            End If
        Next
        nrun = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or LrunUp.Items(i).SubItems(1).Text = "" Then

            Else
                nrun = nrun + 1
            End If
        Next
        nrund = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or LrunDown.Items(i).SubItems(1).Text = "" Then

            Else
                nrund = nrund + 1
            End If
        Next

        ' If every list is empty or fully skipped, maxN stays 0, no grid lines are made and the
        ' report gets no detail rows.
        maxN = n3
        maxN = Math.Max(maxN, n2)
        maxN = Math.Max(maxN, n33)
        maxN = Math.Max(maxN, n3tod)
        maxN = Math.Max(maxN, n2tod)
        maxN = Math.Max(maxN, n33tod)
        maxN = Math.Max(maxN, nrun)
        maxN = Math.Max(maxN, nrund)
        Dim ArrayAll As ArrayList = New ArrayList
        For i = 0 To maxN - 1
            ' Each grid line has 17 slots. Slot 0 is the 1-based line number as text. Slots 1–2
            ' take L2up, 3–4 L2down, 5–6 L3up, 7–8 L3down, 9–10 L2tod, 11–12 L3tod, 13–14 LrunUp
            ' and 15–16 LrunDown. Slots a shorter list never reaches stay "".
            Dim strSplit As String() = New String() {i + 1 & "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            ArrayAll.Add(strSplit)
        Next

        Dim count As Integer
        count = 0
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2up.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(1) = L2up.Items(i).SubItems(0).Text
                ArrayAll(i - count)(2) = L2up.Items(i).SubItems(1).Text
            End If
        Next
        ' The lists are packed in a different order than they were counted, but each one writes
        ' only its own slot pair, so the order does not affect the result.
        count = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3up.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(5) = L3up.Items(i).SubItems(0).Text
                ArrayAll(i - count)(6) = L3up.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2down.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(3) = L2down.Items(i).SubItems(0).Text
                ArrayAll(i - count)(4) = L2down.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3down.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(7) = L3down.Items(i).SubItems(0).Text
                ArrayAll(i - count)(8) = L3down.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L2tod.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(9) = L2tod.Items(i).SubItems(0).Text
                ArrayAll(i - count)(10) = L2tod.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or L3tod.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(11) = L3tod.Items(i).SubItems(0).Text
                ArrayAll(i - count)(12) = L3tod.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or LrunUp.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(13) = LrunUp.Items(i).SubItems(0).Text
                ArrayAll(i - count)(14) = LrunUp.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Or LrunDown.Items(i).SubItems(1).Text = "" Then
                count = count + 1
            Else
                ArrayAll(i - count)(15) = LrunDown.Items(i).SubItems(0).Text
                ArrayAll(i - count)(16) = LrunDown.Items(i).SubItems(1).Text
            End If
        Next

        ' A second query supplies four header values, again from row 0 only, and they are repeated
        ' on every report row.
        Dim RsDSET As DataSet = connect(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(122234))
        Dim SnumShow As String = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(491352)
        If Snum <> "" Then
            SnumShow = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(491394) & Snum
        End If

        ' Slots are passed in the order 0,1,2,5,6,3,4,…, so the L3up pair comes before the L2down
        ' pair to match the parameter order of the generated row method. All later arguments are
        ' the same on every row: the raw totals, two timestamps, the rates, the deductions and
        ' formatted sums. The remainder is (T1 + TRUN) − SumDown − SumUp, for example (1000 + 200)
        ' − 150 − 20 = 1030.
        For i = 0 To ArrayAll.Count - 1
            '-------เพิ่มข้อมูลลง data_local-----------
            data_local.Data_SEND_ALL_2.AddData_SEND_ALL_2Row(SnumShow, ArrayAll(i)(0), ArrayAll(i)(1), ArrayAll(i)(2), ArrayAll(i)(5), ArrayAll(i)(6), ArrayAll(i)(3), ArrayAll(i)(4), _
                                                                                                        ArrayAll(i)(7), ArrayAll(i)(8), ArrayAll(i)(9), ArrayAll(i)(10), ArrayAll(i)(11), ArrayAll(i)(12), ArrayAll(i)(13), ArrayAll(i)(14), ArrayAll(i)(15), ArrayAll(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, _
                                 RsDSET.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(478468)), RsDSET.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(122298)), RsDSET.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(478486)), RsDSET.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(478510)), Format(DateTime.Now, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(186710)), Format(DateTime.Now, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(482462)), T1.Text, TRUN.Text, NewDate, NewMonth, NewYear, NewDate3up, NewDate2up, NewDate2To, NewUndown, NewUnup, _
                                  SET2up, SET2down, SET3up, SET3down, SET2to, SET3to, SETRunup, SETRunDown, Format(SumDown, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), Format(SumUp, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), Format(((CDec(T1.Text) + CDec(TRUN.Text)) - CDec(SumDown)) - CDec(SumUp), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), _
                                  Format(CUTDOWN, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), Format(CUTUP, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), Format(SumD, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)), Format(SumU, tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158630)))
        Next


        ' Any earlier showing of FrmPrint is closed before its viewer gets a new report source and
        ' ShowDialog is called again.
        FrmPrint.Close()
        'เลือกใบเสร็จ
        If Formถามส่งออก.REPORT4.Checked = False Then
            ' The loop runs once for each part in Comboแบ่งยอด, and each pass shows the same
            ' data_local contents. A value of 0 or less shows nothing, and text that is not
            ' numeric makes CInt throw.
            Dim ReportNO As Integer = 1
            While ReportNO <= CInt(Formถามส่งออก.Comboแบ่งยอด.Text)
                ' A pass-number message such as "2 … 3" is shown only when there is more than one
                ' part, so a single report opens with no prompt.
                If CInt(Formถามส่งออก.Comboแบ่งยอด.Text) <> 1 Then

                    MessageBox.Show(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(491442) & ReportNO & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112) & CInt(Formถามส่งออก.Comboแบ่งยอด.Text), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(108640), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                End If

                ' A new report object is made on each pass and bound to the full data_local
                ' dataset before the viewer is refreshed.
                Dim report_PER As New ReportAll_PER
                report_PER.SetDataSource(data_local)
                FrmPrint.CrystalReportViewer1.ReportSource = report_PER
                FrmPrint.CrystalReportViewer1.RefreshReport()
                ' It prints straight to the printer only when one column of the first query's row
                ' equals a fixed string. PrintToPrinter(1, True, 0, 0) asks for one collated copy,
                ' with start and end page 0 meaning all pages.
                If Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(470778)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(408406) Then
                    report_PER.PrintToPrinter(1, True, 0, 0)
                End If
                ' ShowDialog blocks until the user closes the viewer, so the passes run one after
                ' another.
                FrmPrint.ShowDialog()
                ReportNO += 1
            End While
        Else
            ' This branch matches the one above except that it uses ReportAll_PER_no, chosen when
            ' REPORT4 is checked on Formถามส่งออก.
            Dim ReportNO As Integer = 1
            While ReportNO <= CInt(Formถามส่งออก.Comboแบ่งยอด.Text)
                If CInt(Formถามส่งออก.Comboแบ่งยอด.Text) <> 1 Then
                    MessageBox.Show(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(491442) & ReportNO & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112) & CInt(Formถามส่งออก.Comboแบ่งยอด.Text), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(108640), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If

                Dim report_PERNO As New ReportAll_PER_no
                report_PERNO.SetDataSource(data_local)
                FrmPrint.CrystalReportViewer1.ReportSource = report_PERNO
                FrmPrint.CrystalReportViewer1.RefreshReport()
                ' It uses the same print check as the other branch, so printing depends only on
                ' the database row and not on which report is chosen.
                If Dset.Tables(0).Rows(0).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(470778)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(408406) Then
                    report_PERNO.PrintToPrinter(1, True, 0, 0)
                End If
                FrmPrint.ShowDialog()
                ReportNO += 1
            End While
        End If

    End Sub
#End Region

End Class
