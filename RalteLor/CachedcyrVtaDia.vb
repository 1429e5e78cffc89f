' Exposes the cyrVtaDia report to Crystal Reports caching through ICachedReport. The caching
' settings are fixed: values assigned to the three properties are discarded. Each CreateReport
' call builds a fresh report that shares this component's Site.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcyrVtaDia
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Always returns True and the setter ignores its value, so the report stays cacheable.
    ''' </summary>
    Public Overridable Overloads Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property


    ''' <summary>
    ''' Always False and any assignment is dropped, so the report does not share database logon
    ''' info.
    ''' </summary>
    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Gives the new report the same Site as this component.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As cyrVtaDia = New cyrVtaDia
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request and never reads the request argument.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing
        Return key
    End Function
End Class
