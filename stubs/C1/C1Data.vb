' Stand-in for ComponentOne's C1.Data design-time control DBImportTablesCtrl, which no registry
' serves: a plain control that the form places and sizes.

Namespace C1.Data.Designer

    Public Class DBImportTablesCtrl
        Inherits UserControl
    End Class

End Namespace
