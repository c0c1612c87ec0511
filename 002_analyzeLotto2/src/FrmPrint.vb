''' <summary>
''' Print preview: the forms put a report in CrystalReportViewer1, then show this window.
''' </summary>
Public Class FrmPrint

End Class
