' Ties the standard withdraw report layout to code so that frmReportWithdraw can create it, give
' it the Header and ItemDetail DataSet and set its company parameters. rptWTH_Standard finds its
' layout by embedded resource name and offers typed access to sections 0 to 4.
' CachedrptWTH_Standard lets the Crystal Reports runtime create fresh instances under fixed cache
' settings. All property setters in the two classes discard their value.
Imports System.ComponentModel

Public Class rptWTH_Standard
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass


    ''' <summary>
    ''' The name must match the embedded .rpt resource, or the layout cannot be loaded.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptWTH_Standard.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' These attributes keep the section properties out of the designer's grid and generated code.
    ''' SectionN returns Sections(N-1), so Section3 is Sections(2); a layout with fewer than five
    ''' sections makes the higher ones throw.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptWTH_Standard
        Inherits Component
        Implements CrystalDecisions.ReportSource.ICachedReport

        ''' <summary>
        ''' Tells the runtime that instances of this report may be cached.
        ''' </summary>
        Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
                ' Do nothing
            End Set
        End Property


        ''' <summary>
        ''' Logon details are not shared between cached instances.
        ''' </summary>
        Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
                ' Do nothing
            End Set
        End Property

        Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
            Get
                ' Defers to the library's default cache timeout.
                Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set(ByVal value As TimeSpan)
                ' Do nothing
            End Set
        End Property

        Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
            ' Each call makes a new report rather than returning a stored one, and hands it the
            ' component's Site.
            Dim rpt As New rptWTH_Standard()

            rpt.Site = Me.Site
            Return rpt
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
            ' No custom key is given, since Nothing is returned for every request.
            Dim key As String = Nothing

            Return key
        End Function

    End Class
