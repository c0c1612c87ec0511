' Binds the Report_TOP.rpt layout embedded in the assembly to a typed report class, and wraps it
' in a cacheable component for use as a report source. This layout has a group, so Report_TOP
' exposes seven sections, with the group header and footer sitting between the numbered ones.
' CachedReport_TOP creates a new Report_TOP on each CreateReport call and passes on its Site. It
' answers the cache settings with constants that cannot be changed through their setters.
Imports System.ComponentModel

Public Class Report_TOP
    Inherits global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report_TOP.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' ResourceName with "analyze_Lotto2." in front; it must match the manifest name of the
            ' embedded .rpt, or the layout cannot be loaded.
            Return "analyze_Lotto2.Report_TOP.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Designer Section Property"
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section1() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section2() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' The group header takes index 2, so the numbered sections no longer match index N-1. Section3
    ''' is at 3 and Section4 at 5, not at 2 and 3 as in the five-section reports.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property GroupHeaderSection1() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section3() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' The group footer sits at index 4, after Section3. Removing the group from the .rpt would
    ''' shift every later section down by two and make the Section4 and Section5 getters throw.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property GroupFooterSection1() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section4() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section5() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
#End Region

End Class


<ToolboxBitmap(GetType(global.CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedReport_TOP
    Inherits Component
    Implements global.CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Returns the library's default timeout constant; assigning a different TimeSpan has no
    ''' effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Builds a fresh Report_TOP per call, with this component's Site, so each caller gets its
        ' own document.
        Dim rpt As New Report_TOP
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As global.CrystalDecisions.[Shared].RequestContext) As String Implements global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing for every request, so no request-specific key comes from this class.
        Dim key As String = Nothing
        Return key
    End Function
End Class
