Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptRecGroupBySKU.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptRecGroupBySKU
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptRecGroupBySKU.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
