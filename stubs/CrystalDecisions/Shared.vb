' Stand-in for CrystalDecisions.Shared (Crystal Reports runtime): the types the report classes name.
Namespace CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
