Public Class rptCheckStock
 Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
