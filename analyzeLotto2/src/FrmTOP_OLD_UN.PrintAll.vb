' Builds one printable report from eight list views (2 up, 3 up, 2 down, 3 down, 2 tod, 3 tod, run
' up and run down) and shows it in FrmPrint. PrintALL drops every row whose second sub-item is
' empty or equals a resource placeholder string, packs each list's kept rows upward into its own
' column pair of a shared row set, and writes one Data_SEND_ALL row per packed row. Each of those
' rows also carries the form's total text boxes and a name lookup from the database. ButtonX1's
' click handler stops the refresh timer and relabels the button.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Clearing the table first keeps repeated prints from piling old rows on top of new ones,
        ' because data_local is the dataset later bound to the report.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim ds14 As DataSet
        Dim i As Integer
        Dim nSkip As Integer
        Dim ii As Integer
        Dim cnt2Down As Integer
        Dim cnt3Up As Integer
        Dim cnt3Down As Integer
        Dim cnt2Tod As Integer
        Dim cnt3Tod As Integer
        Dim cntRunUp As Integer
        Dim cntRunDown As Integer
        Dim jj As Integer
        Dim drx As Integer

        ' The eight counting loops below each count the kept rows of one list. A row is kept
        ' unless sub-item 1 is blank or matches the "_" resource string. ii holds the count for
        ' L2up.
        ii = 0

        For K = 0 To L2up.Items.Count - 1
            If (L2up.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L2up.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                ii = ii + 1

            End If
        Next K
        cnt2Down = 0
        For K = 0 To L2down.Items.Count - 1
            If (L2down.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L2down.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cnt2Down = cnt2Down + 1

            End If
        Next K
        cnt3Up = 0
        For K = 0 To L3up.Items.Count - 1
            If (L3up.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L3up.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cnt3Up = cnt3Up + 1

            End If
        Next K
        cnt3Down = 0
        For K = 0 To L3down.Items.Count - 1
            If (L3down.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L3down.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cnt3Down = cnt3Down + 1

            End If
        Next K
        cnt2Tod = 0
        For K = 0 To L2tod.Items.Count - 1
            If (L2tod.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L2tod.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cnt2Tod = cnt2Tod + 1

            End If
        Next K
        cnt3Tod = 0
        For K = 0 To L3tod.Items.Count - 1
            If (L3tod.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       L3tod.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cnt3Tod = cnt3Tod + 1

            End If
        Next K
        cntRunUp = 0
        For K = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       LrunUp.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cntRunUp = cntRunUp + 1

            End If
        Next K
        cntRunDown = 0
        For K = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items.Item(K).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
       LrunDown.Items.Item(K).SubItems.Item(1).Text = "") Then

            Else
                cntRunDown = cntRunDown + 1

            End If
        Next K


        ' jj is the largest kept count of the eight lists, so every list fits in the shared rows.
        ' For example, kept counts of 3, 5 and 0 give 5 rows, and shorter lists leave their slots
        ' as empty strings.
        jj = ii
        jj = Math.Max(jj, cnt2Down)
        jj = Math.Max(jj, cnt3Up)
        jj = Math.Max(jj, cnt3Down)
        jj = Math.Max(jj, cnt2Tod)
        jj = Math.Max(jj, cnt3Tod)
        jj = Math.Max(jj, cntRunUp)
        jj = Math.Max(jj, cntRunDown)

        Dim ArrList As New ArrayList()
        For i = 0 To jj - 1
            ' Each row array has 17 slots. Slot 0 is the 1-based row number (the Integer i + 1 is
            ' stored as text, so i = 0 gives "1"). Slots 1 to 16 are eight pairs of sub-item 0 and
            ' sub-item 1 text, one pair per list.
            Dim str() As String = {i + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            ArrList.Add(str)
        Next


        ' nSkip counts the blank rows passed so far, so each kept item moves up by that many. For
        ' example, if row 0 is blank and row 1 is kept, row 1 is written to index 1 - 1 = 0. The
        ' target index is always less than this list's kept count, which is at most jj, so it
        ' stays in range.
        nSkip = 0
        For i = 0 To L2up.Items.Count - 1
            If (L2up.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L2up.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ' ArrList holds Objects, so .Item(1) on the stored array is resolved by late
                ' binding at run time. This assignment writes into the String array itself, which
                ' is how the row in ArrList gets filled.
                ArrList.Item(i - nSkip).Item(1) = L2up.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(2) = L2up.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        ' Each loop writes only its own two slots, so the order of the loops does not change the
        ' result. L3up goes to slots 5 and 6, even though its loop runs before L2down's slots 3
        ' and 4.
        nSkip = 0
        For i = 0 To L3up.Items.Count - 1
            If (L3up.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L3up.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(5) = L3up.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(6) = L3up.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To L2down.Items.Count - 1
            If (L2down.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L2down.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(3) = L2down.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(4) = L2down.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To L3down.Items.Count - 1
            If (L3down.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L3down.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(7) = L3down.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(8) = L3down.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To L2tod.Items.Count - 1
            If (L2tod.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L2tod.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(9) = L2tod.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(10) = L2tod.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To L3tod.Items.Count - 1
            If (L3tod.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         L3tod.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(11) = L3tod.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(12) = L3tod.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         LrunUp.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(13) = LrunUp.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(14) = LrunUp.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        nSkip = 0
        For i = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items.Item(i).SubItems.Item(1).Text = My.Resources.ResourceManager.GetString("_") Or _
         LrunDown.Items.Item(i).SubItems.Item(1).Text = "") Then
                nSkip = nSkip + 1
            Else
                ArrList.Item(i - nSkip).Item(15) = LrunDown.Items.Item(i).SubItems.Item(0).Text
                ArrList.Item(i - nSkip).Item(16) = LrunDown.Items.Item(i).SubItems.Item(1).Text
            End If
        Next

        ' The lookup runs once before the row loop. Only the first returned row is read, so the
        ' query must return at least one row, or Rows(0) raises an exception.
        ds14 = connect(My.Resources.ResourceManager.GetString("select_code_Name_Lotto_Form_where_BH_in"))

        ' One table row is added per packed row, and jj = 0 gives an empty report. The arguments
        ' pass slots 5 and 6 before 3 and 4, so the table's column order differs from the array's.
        ' The total text boxes, the looked-up names and both date strings repeat on every row.
        ' Date.Now is read separately for each formatted value.
        For drx = 0 To ArrList.Count - 1
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow( _
                          My.Resources.ResourceManager.GetString("D") & COMMNOO, _
                           ArrList.Item(drx).Item(0), _
                           ArrList.Item(drx).Item(1), _
                           ArrList.Item(drx).Item(2), _
                           ArrList.Item(drx).Item(5), _
                           ArrList.Item(drx).Item(6), _
                           ArrList.Item(drx).Item(3), _
                           ArrList.Item(drx).Item(4), _
                           ArrList.Item(drx).Item(7), _
                           ArrList.Item(drx).Item(8), _
                           ArrList.Item(drx).Item(9), _
                           ArrList.Item(drx).Item(10), _
                           ArrList.Item(drx).Item(11), _
                           ArrList.Item(drx).Item(12), _
                           ArrList.Item(drx).Item(13), _
                           ArrList.Item(drx).Item(14), _
                           ArrList.Item(drx).Item(15), _
                           ArrList.Item(drx).Item(16), _
                           T2Up.Text, _
                           T3Up.Text, _
                           T2Down.Text, _
                           T3Down.Text, _
                           T2tod.Text, _
                           T3tod.Text, _
                           TrunUp.Text, _
                           TrunDown.Text, _
                           ds14.Tables(0).Rows(0)(My.Resources.ResourceManager.GetString("Name_Lotto_Form")), _
                           ds14.Tables(0).Rows(0)(My.Resources.ResourceManager.GetString("LTName1")), _
                           ds14.Tables(0).Rows(0)(My.Resources.ResourceManager.GetString("LTName2")), _
                           ds14.Tables(0).Rows(0)(My.Resources.ResourceManager.GetString("LTName3")), _
                           Format(Date.Now, My.Resources.ResourceManager.GetString("yyyy_MM_dd_HH_mm_ss_ss")), _
                           Format(Date.Now, My.Resources.ResourceManager.GetString("yyyy_MM_dd")), _
                           T1.Text, TRUN.Text)

        Next


        ' FrmPrint is closed before the new report is bound. The report then takes the whole
        ' data_local dataset, not just Data_SEND_ALL. ShowDialog blocks until the user closes the
        ' viewer.
        FrmPrint.Close()
        Dim Reportsub16 As New ReportAll()
        Reportsub16.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource() = Reportsub16
        FrmPrint.CrystalReportViewer1.RefreshReport()

        FrmPrint.ShowDialog()


    End Sub

    Private Sub Keep2Up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Turning the timer off stops further automatic refreshes. Nothing in this handler turns
        ' it back on, and the caption changes to the "___" resource string.
        TimerRefresh.Enabled = False
        ButtonX1.Text = My.Resources.ResourceManager.GetString("___")
    End Sub
End Class
