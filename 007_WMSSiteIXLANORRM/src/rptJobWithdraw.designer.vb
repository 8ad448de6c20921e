'Report class for rptJobWithdraw (the .rpt layout itself is not in the project), written like its neighbours.
Public Class rptJobWithdraw
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptJobWithdraw.rpt"
        End Get
        Set
        End Set
    End Property
End Class
