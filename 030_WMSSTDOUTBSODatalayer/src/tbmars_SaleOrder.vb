' Loads sale-order rows from the VIEW_SaleOrder view into a DataTable through the inherited SQL
' Server helper. Each query method sets the SQL text, opens the connection, runs the data adapter,
' copies the result into _dataTable, and closes the connection in a Finally block even when the
' query fails. Callers read the DataTable property after a call, and each call replaces the
' previous table.
Imports WMS_STD_Formula

Public Class tbmars_SaleOrder
    Inherits DBType_SQLServer

    Private _dataTable As DataTable
    Private _scalarOutput As String

    Private objStatus As enuOperation_Type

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

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        ' The table starts empty, so DataTable is never Nothing before the first query.
        _dataTable = New DataTable
        objStatus = Operation_Type
    End Sub

    Public Sub Select_OrderID(ByVal Order_id As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT *"
            strSQL &= " FROM VIEW_SaleOrder "
            ' Doubling each single quote keeps an id such as O'B inside the literal as 'O''B';
            ' only rows with File_Status = 1 are returned.
            strSQL &= " where File_Status = 1 and SaleOrder_Number = '" & Replace(Order_id, "'", "''") & "'"

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection is closed before any exception
            ' reaches the caller.
            Me.disconnectDB()

        End Try
    End Sub
    Public Sub Select_AllOrderID()
        Dim strSQL As String = ""
        Try
            ' distinct yields one row per order number, file name and customer combination, so
            ' repeated lines of one order collapse.
            strSQL = "  SELECT distinct SaleOrder_Number,File_Name,Customer_Name"
            strSQL &= " FROM VIEW_SaleOrder "
            strSQL &= " where File_Status = 1 "

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Sub
    Public Sub XCommand(ByVal SQLcomamnd As String)
        Dim strSQL As String = ""
        Try
            ' The text is run as given, with no quoting or filter added here.
            strSQL = SQLcomamnd
            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

End Class
