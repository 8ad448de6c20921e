' Loads rows of tb_Invoice_PaymentType whose status_id is not -1 and exposes them through
' DataTable once GetAllAsDataTable has run.
Imports System.Data
Imports WMS_STD_Formula

Public Class ml_PO_Invoice
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Sub GetAllAsDataTable()
        Dim sql As String = " "
        Try

            sql = " SELECT     *  FROM tb_Invoice_PaymentType  " & _
                  " WHERE    status_id <> -1 "

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            ' Takes the table the base class exposes after the fill; Finally closes the connection
            ' even if the query fails.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
