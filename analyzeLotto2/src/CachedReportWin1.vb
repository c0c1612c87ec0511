Option Strict Off
Option Explicit On
Imports System.ComponentModel

''' <summary>
''' Component that lets a report viewer cache ReportWin1 instances through ICachedReport.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedReportWin1
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True. Assignments are ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always False, so cached instances do not share database logon info.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always the library's default timeout. Assignments are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' A new ReportWin1 is built on every call.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim oRpt As New ReportWin1

        ' The report gets this component's Site, so it sits in the same container.
        oRpt.Site = Site

        Return oRpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'The logic for deciding whether or not to serve a report from the cache is always based
        'on ReportName.  The optional customizedCacheKey is for any further logic you may want to
        'add.  By default, this is set to Nothing, and is ignored.  But if you create your own
        'logic for deciding when to use the cached report vs. creating a new report, place a 
        'string representing the logic in the Return statement below.  If two requests are made
        'with the same ReportName only and the same Customized CacheKey values, then the first
        'request for the report will create a new report and the second will pull the report from 
        'cache.  If two requests are made with different Customized Cache Key values, regardless
        'of whether or not the ReportName is the same, then a new report instance is created 
        'for each request.
        Return Nothing
    End Function

End Class
