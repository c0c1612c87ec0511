' Builds a printable summary by copying list view rows into the DATA_SEND table of data_local,
' then showing that data in a Crystal Reports viewer. Call PrintSumStart first to empty the table.
' Then call PrintSum or PrintSumLaos once per list view to append rows. Finally, PrintSumEnd binds
' data_local to a report and displays it.
Partial Module PrintReport

    ''' <summary>
    ''' Without this clear, rows from the previous report would still be in DATA_SEND and appear in
    ''' the next printout.
    ''' </summary>
    Public Sub PrintSumStart()
        data_local.DATA_SEND.Rows.Clear()
    End Sub
    Public Sub PrintSum(ByVal iMODE As String, ByVal iTitle As String, ByVal lV As DevComponents.DotNetBar.Controls.ListViewEx, ByVal Ttotal As String, ByVal Tper As String, ByVal Tnet As String)
        ' In these three modes, rows whose column 2 amount is zero are left out; in every other
        ' mode, all rows are copied.
        If iMODE = "TOOT" Or iMODE = "TOTOE" Or iMODE = "TOTOT" Then
            Dim i As Integer
            For i = 0 To lV.Items.Count - 1
                ' CDec throws if the column 2 text is not numeric, which stops the whole loop.
                If CDec(lV.Items(i).SubItems(2).Text) = 0 Then Continue For
                ' Each row stores the title, the column 3 text and the formatted column 2 amount,
                ' and repeats the same three totals on every row.
                data_local.DATA_SEND.AddDATA_SENDRow(iTitle, lV.Items(i).SubItems(3).Text, Format(CDec(lV.Items(i).SubItems(2).Text), LottoModule.gsDigit), Ttotal, Tper, Tnet)
            Next
        Else
            Dim i As Integer
            For i = 0 To lV.Items.Count - 1
                data_local.DATA_SEND.AddDATA_SENDRow(iTitle, lV.Items(i).SubItems(3).Text, Format(CDec(lV.Items(i).SubItems(2).Text), LottoModule.gsDigit), Ttotal, Tper, Tnet)
            Next
        End If
    End Sub

    Public Sub PrintSumLaos(ByVal iMODE As String, ByVal iTitle As String, ByVal lV As DevComponents.DotNetBar.Controls.ListViewEx, ByVal Ttotal As String, ByVal Tper As String, ByVal Tnet As String)
        If iMODE = "TOOT" Or iMODE = "TOTOE" Or iMODE = "TOTOT" Then
            Dim i As Integer
            For i = 0 To lV.Items.Count - 1
                If CDec(lV.Items(i).SubItems(2).Text) = 0 Then Continue For
                ' This works like PrintSum but formats with glsDigit and strips any commas, so
                ' 1,250 would become 1250.
                data_local.DATA_SEND.AddDATA_SENDRow(iTitle, lV.Items(i).SubItems(3).Text, Format(CDec(lV.Items(i).SubItems(2).Text), LottoModule.glsDigit).Replace(",", ""), Ttotal, Tper, Tnet)
            Next
        Else
            Dim i As Integer
            For i = 0 To lV.Items.Count - 1
                data_local.DATA_SEND.AddDATA_SENDRow(iTitle, lV.Items(i).SubItems(3).Text, Format(CDec(lV.Items(i).SubItems(2).Text), LottoModule.glsDigit).Replace(",", ""), Ttotal, Tper, Tnet)
            Next
        End If
    End Sub

    Public Sub PrintSumEnd(ByVal ggroup As Boolean)
        ' FrmPrint is closed before being given a new report source, then reopened as a modal
        ' dialog.
        FrmPrint.Close()
        ' Both branches bind the same data_local and differ only in the report class used.
        If ggroup = True Then
            Dim frmReport As New Report2UP
            frmReport.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = frmReport
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        Else
            Dim frmReport As New Report2UP_noG
            frmReport.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = frmReport
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If
    End Sub
End Module
