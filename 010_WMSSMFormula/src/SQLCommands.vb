' Runs one SQL text through the inherited SQL Server helper and keeps the result as a DataTable.
' The connection closes in Finally even on failure, and DataTable then keeps its previous table.
Imports System.Data.Sql
Imports System.Data


Public Class SQLCommands
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable
    Private _scalarOutput As String

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Sub SQLComand(ByVal sqlCommand As String)
        Dim SQL As String = ""

        Try
            SQL &= sqlCommand
            SetSQLString = (SQL)
            connectDB()
            EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
