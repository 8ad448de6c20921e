' The typed tag report frmTAG_Report shows (layout rptTAG_Report.rpt is not in the project; the
' Crystal Reports stand-in shows its data).
Public Class rptTAG_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        ResourceName = "rptTAG_Report.rpt"
    End Sub

End Class
