''' <summary>
''' Print preview: the forms put a report in CrystalReportViewer1, then show this window.
''' </summary>
Public Class FrmPrint

    ''' <summary>
    ''' Once the window closes, the report it showed is taken out of the viewer, closed and
    ''' released, so report jobs don't pile up from one preview to the next.
    ''' </summary>
    Private Sub FrmPrint_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim shown As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        CrystalReportViewer1.ReportSource = Nothing
        If shown IsNot Nothing Then
            shown.Close()
            shown.Dispose()
        End If
    End Sub

End Class
