' Chooses a Crystal Reports document by report name. A caller constructs the class with a name and
' a condition string, may set DS, and then calls LoadReport. LoadReport passes either the
' condition text or the DataSet to config_Report.GetReportInfo. The constructor never fills DS, so
' the DataSet-driven reports need the DS property set before LoadReport is called.
Imports System.Data
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class Loading_Report
#Region "Member"
    Dim _scalarOutput As String
    Dim _Report_Name As String
    Dim _Report_Condition As String
    Dim _DS As DataSet
    Dim _poImageReport As DataTable
#End Region

#Region "Properties"
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property
    Public Property Report_Condition() As String
        Get
            Return _Report_Condition
        End Get
        Set(ByVal Value As String)
            _Report_Condition = Value
        End Set
    End Property
    Public Property DS() As DataSet
        Get
            Return _DS
        End Get
        Set(ByVal Value As DataSet)
            _DS = Value
        End Set
    End Property
    Public Property poImageReport() As DataTable
        Get
            Return _poImageReport
        End Get
        Set(ByVal Value As DataTable)
            _poImageReport = Value
        End Set
    End Property
#End Region

#Region "Constructor"
    Public Sub New(ByVal Report_Name As String, ByVal Report_Condition As String, Optional ByVal poImageReport As DataTable = Nothing)
        _poImageReport = poImageReport
        _Report_Name = Report_Name
        _Report_Condition = Report_Condition
    End Sub
#End Region

#Region "Method"
    Public Function LoadReport() As ReportDocument
        Dim rptDoc As ReportDocument
        Dim config_Report As config_Report
        Dim DS As DataSet

        Try
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            config_Report = New config_Report
            DS = New DataSet

            ' The name is upper-cased only for matching, so "adj_printout" takes the first branch
            ' while GetReportInfo still gets _Report_Name as given. A Nothing name throws here and
            ' is rethrown. A name in neither list returns the blank ReportDocument created above.
            Select Case _Report_Name.ToUpper
                Case "ADJ_PRINTOUT", "SUM_ADJ_PRINTOUT", "TO_PRINTOUT"
                    rptDoc = config_Report.GetReportInfo(_Report_Name, _Report_Condition)
                Case "STORAGECHARGE_DRAFTDEBITNOTE", "STORAGECHARGE_OTHER", "STORAGECHARGE_OTHER_UPDATE", "STORAGECHARGE_GROUPCHARGE", "TRANSPORT_FUELPRICE"
                    ' These five reports read the DS property set by the caller, not the local DS
                    ' created above.
                    rptDoc = config_Report.GetReportInfo(_Report_Name, _DS)
            End Select
            Return rptDoc

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region


End Class
