Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptPacking.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptPacking
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPacking.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
