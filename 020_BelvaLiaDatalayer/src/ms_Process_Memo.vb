' Fills one shared _dataTable with combo-box lookups through the inherited SQL Server helper:
' processes with useCharge 1, or the document references of one process. Each call replaces the
' previous result.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class ms_Process_Memo
    Inherits WMS_STD_Formula.DBType_SQLServer
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Public Sub getCboProcess()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  FROM ms_process  WHERE    status_id <> -1  and useCharge = 1 "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub getCboDocumentRef(ByVal process_id As Integer)
        Dim strSQL As String = " "

        Try
            ' process_id is an Integer joined straight into the text, so 3 gives process_id =3;
            ' this table is filtered on status rather than status_id.
            strSQL = " SELECT     *  FROM ms_DocumentRef  WHERE    status <> -1  " & _
                      "and process_id =" & process_id

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
