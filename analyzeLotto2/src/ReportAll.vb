' Binds the ReportAll.rpt layout embedded in the assembly to a typed report class, and wraps that
' class in a cacheable component that can serve as a report source. ReportAll fixes its resource
' names and exposes the layout's five sections by position. CachedReportAll builds a fresh
' ReportAll on each CreateReport call and hands on its own Site. Its cache properties return fixed
' values.
Imports System.ComponentModel

Public Class ReportAll
    Inherits global.CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Fixed short name of the embedded layout; the setter discards any value, so the getter always
    ''' returns this literal.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ReportAll.rpt"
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

    ''' <summary>
    ''' Full manifest name: the short name prefixed with "analyze_Lotto2.". It must match the name
    ''' under which the .rpt is embedded, or the layout cannot be found when the report loads.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "analyze_Lotto2.ReportAll.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Designer Section Property"
    ''' <summary>
    ''' Each SectionN getter indexes ReportDefinition.Sections by position, so SectionN maps to
    ''' index N-1; if the .rpt gains or loses sections, the index shifts or throws. The attributes
    ''' hide these properties from the property grid and keep the designer from serializing them.
    ''' </summary>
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

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section3() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section4() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section5() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class

<ToolboxBitmap(GetType(global.CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedReportAll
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

    ''' <summary>
    ''' Always False and not settable, so cached instances do not share database logon info.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new ReportAll is built per call, so no instance is reused here.
        Dim rpt As New ReportAll
        ' Copying Site ties the new report to the same container as this component.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As global.CrystalDecisions.[Shared].RequestContext) As String Implements global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request, so this class contributes no request-specific
        ' cache key.
        Dim key As String = Nothing
        Return key
    End Function
End Class
