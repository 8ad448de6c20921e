Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptWithdrawGroupBySKU.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptWithdrawGroupBySKU
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptWithdrawGroupBySKU.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
