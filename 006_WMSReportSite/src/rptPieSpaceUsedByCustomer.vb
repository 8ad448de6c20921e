Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptPieSpaceUsedByCustomer.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptPieSpaceUsedByCustomer
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPieSpaceUsedByCustomer.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
