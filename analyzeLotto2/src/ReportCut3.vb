''' <summary>
''' Wrapper over the report ReportCut3.rpt (the .rpt itself is not in the source), on the report stand-in.
''' </summary>
Public Class ReportCut3
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportCut3.rpt"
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
            Return "analyze_Lotto2.ReportCut3.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
