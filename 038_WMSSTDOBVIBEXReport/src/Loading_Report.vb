Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Loads a borrow/return/transfer report by its config_Report name, with the rows of its view that
''' Report_Condition (an AND clause) keeps; poImageReport (e.g. barcode images) goes into the
''' report's data beside them.
''' </summary>
Public Class Loading_Report

    Private _Report_Name As String = ""
    Private _Report_Condition As String = ""
    Private _poImageReport As DataTable = Nothing

    Public Sub New(ByVal Report_Name As String, ByVal Report_Condition As String, Optional ByVal poImageReport As DataTable = Nothing)
        _Report_Name = Report_Name
        _Report_Condition = Report_Condition
        _poImageReport = poImageReport
    End Sub

    Public Function LoadReport() As ReportDocument
        Dim objConfig As New WMS_STD_Master.config_Report
        Return objConfig.GetReportInfo(_Report_Name, _Report_Condition, _poImageReport)
    End Function

End Class
