' Supplies the Crystal Reports caching layer with rptPalletSlip_Barcode report instances through
' ICachedReport. Each caching setting is fixed: the getters always return cacheable, never share
' database logon info, and give the library's default timeout, while the setters discard whatever
' is assigned. CreateReport builds a new report on each call. GetCustomizedCacheKey returns
' Nothing, so this wrapper adds no key of its own.
Option Strict Off
Option Explicit On

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptPalletSlip_Barcode
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Assigning False has no effect; callers reading the value back still get True.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing, always cacheable
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns a new rptPalletSlip_Barcode on every call, so no report object is shared between
    ''' callers through this method.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As rptPalletSlip_Barcode = New rptPalletSlip_Barcode
        ' Gives the report this component's Site, so the report sits in the same container context
        ' as its wrapper.
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, so no part of the request changes the key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = CType(Nothing, String)
        'Default key will be used
        Return key
    End Function
End Class
