''' <summary>
''' Print preview for PrintReport.Print_INV2: a window of its own, made like FrmPrint.
''' </summary>
Public Class FrmPrint2
    Inherits FrmPrint

End Class
