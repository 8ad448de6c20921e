''' <summary>
''' Loads an outbound report (RESERVE_PRINTOUT, SO_PRINTOUT ...) by its config_Report name, with the rows of its
''' view that Report_Condition (an AND clause) keeps: the report parts' loader (038).
''' </summary>
Public Class Loading_Report
    Inherits WMS_STD_OBVIBEX_Report.Loading_Report

    Public Sub New(ByVal Report_Name As String, ByVal Report_Condition As String, Optional ByVal poImageReport As DataTable = Nothing)
        MyBase.New(Report_Name, Report_Condition, poImageReport)
    End Sub

End Class
