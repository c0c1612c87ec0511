' Stand-in for ComponentOne's C1.Win.C1Ribbon, which no registry serves: the ribbon form is a
' plain Form.

Namespace C1.Win.C1Ribbon

    Public Class C1RibbonForm
        Inherits Form
    End Class

End Namespace
