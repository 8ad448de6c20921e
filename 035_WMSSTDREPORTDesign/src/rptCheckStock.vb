''' <summary>
''' The typed stock-count report (RPTCHECKSTOCK in frmReportViewerMain_Adjust), bound straight to the
''' data set of Loading_Report_Adjust.Report_rptCheckStock. Its layout (rptCheckStock.rpt) is not in
''' the project.
''' </summary>
Public Class rptCheckStock
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptCheckStock.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

End Class
