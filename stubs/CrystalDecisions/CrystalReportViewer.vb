' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports runtime): an
' empty viewer that holds the report it is given.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Setting ReportSource only stores the object here; the real viewer loads and shows the
        ''' report it is given.
        ''' </summary>
        Public Property ReportSource As Object
        Public Property ActiveViewIndex As Integer
        Public Property DisplayBackgroundEdge As Boolean = True
        Public Property DisplayGroupTree As Boolean = True
        Public Property DisplayStatusBar As Boolean = True
        Public Property DisplayToolbar As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowPageNavigateButtons As Boolean = True
        Public Property ShowPrintButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True
        Public Property ShowZoomButton As Boolean = True

        ''' <summary>There is no renderer: the viewer stays empty.</summary>
        Public Sub RefreshReport()
        End Sub
    End Class

End Namespace
