' Reads the vehicle type list (index and description), leaving out types whose status_id is -1,
' and keeps the result for the DataTable property.
Imports System.Data.SqlClient
Public Class ms_ServiceFuelPrice
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Declare Variable"
    Private _datatable As New DataTable
    Private objStatus As enuOperation_Type
#End Region
#Region "Property"
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _datatable
        End Get
    End Property
#End Region
#Region "Function"
    Public Function GetVehicleType() As DataTable
        Try
            Dim strsql As String = ""

            strsql = "  SELECT VehicleType_Index,Description FROM ms_VehicleType "
            ' Rows with status_id -1 are excluded, and so are rows with a NULL status_id, because
            ' NOT IN gives unknown for NULL.
            strsql &= " WHERE status_id not in (-1) "
            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable()
            Return _datatable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region
#Region "Enum"
    Public Enum enuOperation_Type As Integer
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
#End Region
End Class
