' Wraps the embedded rptAdjustConfirmSummary.rpt layout in a Crystal Reports document class and
' adds a component that produces it for caching. rptAdjustConfirmSummary exposes seven sections,
' including a group header and group footer, and two date parameters, all by fixed position.
' CachedrptAdjustConfirmSummary supplies constant cache settings. Its CreateReport returns a new
' document that shares the component's Site.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

Public Class rptAdjustConfirmSummary
    Inherits ReportClass

    ''' <summary>
    ''' The base ReportClass loads its layout from the embedded resource with this name. Assigned
    ''' values are discarded.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptAdjustConfirmSummary.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Report Designer Generated Code"
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The property names do not follow the indexes. Section1 is index 0, the group header
            ' is index 2, Section3 is index 3 and the group footer is index 4. Look up the
            ' intended section by index rather than by name.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The group header sits at index 2 and the group footer at index 4, with Section3 at
            ' index 3 between them. Changing grouping in the .rpt moves every later index.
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
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6 is the last position used, so the layout must keep at least seven sections
            ' for this getter to reach one.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_EDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' The end date is parameter 0 and the begin date is parameter 1. This order must match
            ' the .rpt, or the two dates are swapped with no error.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

#End Region

End Class
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptAdjustConfirmSummary
    Inherits Component
    Implements ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' This returns True for every instance, and assignments leave it unchanged.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing since this report is always cached
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' The value is pinned to False, and the empty setter drops anything assigned.
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is the shared default constant, which the other cached wrappers read
            ' too.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call creates a separate report, so state set on one returned document does not
        ' reach the next.
        Dim rpt As New rptAdjustConfirmSummary
        ' The report receives this component's Site, so both share one container context.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request argument is never read, and Nothing comes back every time, so no customized
        ' key is ever supplied.
        Dim key As String = Nothing

        Return key
    End Function

End Class
