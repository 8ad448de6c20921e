' Two data-access classes built on DBType_SQLServer read sales-order and invoice payment-type rows
' from SQL Server. Each query method opens the connection, runs one SELECT and closes the
' connection in a Finally block, so callers do not manage the connection themselves. getSOItem and
' GetAllAsDataTable store their rows in the class's DataTable property. That property stays an
' empty table until one of those methods has run. Report_SO does not use the property and returns
' a new DataSet instead.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Public Class Loading_Report_SO
    Inherits DBType_SQLServer

    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property

    Public Sub getSOItem(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select * from VIEW_SO_Tracking "
            ' The always-true 1 =1 lets pstrWhere be appended as-is: " AND x = 1" gives "... WHERE
            ' 1 =1 AND x = 1", and an empty string returns every row of the view.
            strSQL = strSQL & " WHERE  1 =1"
            Me.SetSQLString = strSQL & pstrWhere

            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''Report SO
    Public Function Report_SO(ByVal Document_Index As String) As DataSet
        Dim StrSql As String = ""
        connectDB()
        Try
            Try

                StrSql = "   SELECT    * "
                StrSql &= "  FROM      VIEW_RPT_SOREPORT "
                StrSql &= "  where  SalesOrder_Index = @SalesOrder_Index"

                With Me.SQLServerCommand
                    .Connection = Me.Connection
                    .CommandText = StrSql
                    ' The same command object is reused on each call, so earlier parameters are
                    ' cleared before @SalesOrder_Index is bound again.
                    .Parameters.Clear()
                    ' A Nothing index is bound as an empty string, so the parameter always has a
                    ' value.
                    .Parameters.AddWithValue("@SalesOrder_Index", If(Document_Index, ""))
                End With
                Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                Ds = New DataSet("dsSoReport")
                Me.DataAdapter.Fill(Ds, "VIEW_RPT_SOREPORT")
                Return Ds
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
    End Function

End Class

Public Class ml_SO_Invoice
    Inherits DBType_SQLServer

    Private _dataTable As DataTable = New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM tb_Invoice_PaymentType  WHERE    status_id <> -1 "
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
End Class
