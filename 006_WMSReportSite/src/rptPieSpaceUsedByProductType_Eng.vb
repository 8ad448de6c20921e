Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptPieSpaceUsedByProductType_Eng.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptPieSpaceUsedByProductType_Eng
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPieSpaceUsedByProductType_Eng.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
