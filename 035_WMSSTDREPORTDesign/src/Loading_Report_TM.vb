' Runs read-only report queries against two SQL Server views and returns the rows in a new
' DataSet. Each method follows the same steps. It opens the connection with the inherited
' connectDB, then appends the caller's filter after "WHERE 1=1", points the shared
' SQLServerCommand and DataAdapter at that text, and fills the inherited DS field.
Imports WMS_STD_Formula

Public Class Loading_Report_TM
    Inherits DBType_SQLServer

#Region " Member Variable "
    Private _dataTable As New DataTable
    Private _dataRow As DataRow
#End Region

#Region "TMSO Report"
    Public Function Report_TMSO_Summary(ByVal Where As String) As DataSet
        Dim strSQL As String = ""

        connectDB()
        Try
            strSQL &= " SELECT *  "
            strSQL &= "  FROM VIEW_RPT_SHARP_TMSO_Summary "
            ' Where is appended directly after 1=1, so it must be empty (all rows) or start with "
            ' AND ...".
            strSQL &= "  WHERE 1=1" & Where
            strSQL &= "  Order By SalesOrder_Date asc,SalesOrder_No asc"

            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' DS is replaced on every call, so a DataSet returned earlier is not refilled by later
            ' calls.
            DS = New DataSet("dsTMSO_Summary")
            ' Callers must look up the table by this name, which differs from the view it is read
            ' from.
            DataAdapter.Fill(DS, "VIEW_RPT_TMSO_Summary")
        Catch ex As Exception
            Throw ex
        End Try
        Return DS
    End Function

    Public Function Report_TMSO_Tracking(ByVal Where As String, ByVal DocumentType_Index As String) As DataSet
        Dim strSQL As String = ""

        connectDB()
        Try
            strSQL &= " SELECT *  "
            strSQL &= "  FROM VIEW_RPT_TMSO_Tracking "
            strSQL &= "  WHERE 1=1 " & Where
            strSQL &= "  Order By SalesOrder_Date"

            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTMSO_Tracking")
            DataAdapter.Fill(DS, "VIEW_RPT_TMSO_Tracking")
        Catch ex As Exception
            Throw ex
        End Try
        Return DS
    End Function

#End Region

End Class
