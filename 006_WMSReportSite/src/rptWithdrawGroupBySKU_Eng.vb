Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptWithdrawGroupBySKU_Eng.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptWithdrawGroupBySKU_Eng
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptWithdrawGroupBySKU_Eng.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
