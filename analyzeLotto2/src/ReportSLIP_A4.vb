''' <summary>
''' Wrapper over the report ReportSLIP_A4.rpt (the .rpt itself is not in the source), on the report stand-in.
''' </summary>
Public Class ReportSLIP_A4
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportSLIP_A4.rpt"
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
            Return "analyze_Lotto2.ReportSLIP_A4.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
