''' <summary>
''' Asks for the name of a saved set of the customer list's percentages: textsearch holds it once
''' confirmed, and stays "" when the dialog is cancelled.
''' </summary>
Public Class FrmSetPercent
    Inherits FrmSearchDialog
End Class
