' Binds the Report_TOP_noG.rpt layout embedded in the assembly to a typed report class and a
' cacheable wrapper component, in the same shape as Report_TOP. The class maps seven layout
' sections, including a group header and footer, to properties by position. Its resource-name
' properties return constants whatever is assigned. CachedReport_TOP_noG produces a fresh
' Report_TOP_noG each time CreateReport is called and carries over its own Site, while its cache
' properties report fixed values.
Imports System.ComponentModel

Public Class Report_TOP_noG
    Inherits global.CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short resource name; the setter ignores its argument, so this literal is always returned.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Report_TOP_noG.rpt"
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
    ''' ResourceName with "analyze_Lotto2." in front; it has to equal the manifest name of the
    ''' embedded .rpt for the layout to load.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "analyze_Lotto2.Report_TOP_noG.rpt"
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
    ''' The group header is at index 2, so the indices run Section1 0, Section2 1, group header 2,
    ''' Section3 3, group footer 4, Section4 5, Section5 6.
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
    ''' The group footer is at index 4. These getters hold only while the .rpt keeps exactly this
    ''' section order, since nothing looks sections up by name.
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
Public Class CachedReport_TOP_noG
    Inherits Component
    Implements global.CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Always True; the setter is a no-op, so caching cannot be switched off per instance.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always False; assigning True is ignored, so logon info is never shared.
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
        ' A new Report_TOP_noG is created on each call; the Site copied from this component places
        ' the report in the same container.
        Dim rpt As New Report_TOP_noG
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As global.CrystalDecisions.[Shared].RequestContext) As String Implements global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for any request, so this class adds no request-specific cache key.
        Dim key As String = Nothing
        Return key
    End Function
End Class
