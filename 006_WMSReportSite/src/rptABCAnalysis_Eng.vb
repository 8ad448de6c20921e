' Pairs a Crystal Reports document class for the embedded rptABCAnalysis_Eng.rpt layout with a
' component that creates it for caching. rptABCAnalysis_Eng maps six section properties and three
' parameter properties onto fixed positions in the loaded definition. Callers fill the end date,
' begin date and customer name through those properties before running the report.
' CachedrptABCAnalysis_Eng reports constant cache settings and builds a new document on each
' CreateReport call.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

Public Class rptABCAnalysis_Eng
    Inherits ReportClass

    ''' <summary>
    ''' This name alone decides which embedded layout the base class loads. Writes are ignored, so
    ''' the value always stays this .rpt name.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptABCAnalysis_Eng.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Report Designer Generated Code"
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Each section getter uses a hard-coded position. Any edit that changes the number or
            ' order of sections in rptABCAnalysis_Eng.rpt makes these names point at different
            ' sections.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pstrEDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' The end-date parameter sits at index 0, ahead of the begin date at index 1. Code
            ' that sets values must use these named properties, or keep this same order if it
            ' indexes the collection directly.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pstrBDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pstrCusName() As CrystalDecisions.Shared.IParameterField
        Get
            ' The customer-name property reads index 2 and relies on the layout keeping exactly
            ' this position for that field.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

#End Region

End Class
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptABCAnalysis_Eng
    Inherits Component
    Implements ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The value is constant, so every instance of this wrapper is treated as cacheable no
            ' matter what a caller assigns.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing since this report is always cached
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Logon sharing is always off. Writes to this property have no effect.
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is whatever the shared CachedReportConstants.DEFAULT_TIMEOUT holds, the
            ' same value the other wrappers here use. A per-report timeout would need this getter
            ' to change.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A fresh rptABCAnalysis_Eng is created on every call, so two calls never return the same
        ' object.
        Dim rpt As New rptABCAnalysis_Eng
        ' Passing Site on puts the report in the same component container context as this wrapper.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The key stays Nothing for any request, because the request parameter is unused.
        Dim key As String = Nothing

        Return key
    End Function

End Class
