''' <summary>
''' Wrapper over the report Report2UP_noG.rpt (the .rpt itself is not in the source), on the report stand-in.
''' </summary>
Public Class Report2UP_noG
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report2UP_noG.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "analyze_Lotto2.Report2UP_noG.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
