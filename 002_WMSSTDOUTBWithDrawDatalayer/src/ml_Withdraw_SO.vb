' Looks up a sale order by its number. Select_OrderID queries VIEW_SaleOrder for matching rows
' with File_Status 1, fills the private table that DataTable exposes, and disconnects afterwards.
' Clear and Dispose reset or drop the stored results.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ml_Withdraw_SO
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    Private _scalarOutput As String

    Private objStatus As enuOperation_Type

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public ReadOnly Property DataTable() As DataTable

        Get

            Return _dataTable

        End Get

    End Property

    Public ReadOnly Property ScalarOutput() As String

        Get

            Return _scalarOutput

        End Get

    End Property

    Public Sub Dispose()

        _dataTable = Nothing
        _scalarOutput = Nothing

    End Sub

    Public Sub Clear()

        _dataTable.Clear()

        _scalarOutput = ""

    End Sub

    Public Sub Select_OrderID(ByVal Order_id As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT *"
            strSQL += " FROM VIEW_SaleOrder "
            ' Each single quote in the order number is doubled so that it stays inside the SQL
            ' literal, so O'1 becomes 'O''1'.
            strSQL = strSQL & " where File_Status = 1 and SaleOrder_Number = '" & Replace(Order_id, "'", "''") & "'"

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            ' The exception is rethrown to the caller, and the Finally block still closes the
            ' connection.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

End Class
