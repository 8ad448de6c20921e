Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded rptBar_SpaceUsedByWH.rpt layout (the layout file itself is not in the project).
''' </summary>
Public Class rptBar_SpaceUsedByWH
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptBar_SpaceUsedByWH.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
