' Reads purchase-order lines from VIEW_PurchaseOrder and adjusts received and remaining quantities
' in tbmars_PoItem, using the inherited connect, execute and disconnect steps. Each method
' replaces the DataTable property with what its statement returns and closes the connection in
' Finally. Text arguments are placed inside quoted SQL literals after doubling any single quote.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class tbmars_PurchaseOrder
    Inherits DBType_SQLServer
#Region "Operations Type Enumeration"
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    Private objStatus As enuOperation_Type
#End Region
#Region " Class Member Declarations "
    Private _dataTable As New DataTable(), _scalarOutput As String
#End Region

#Region " Class Property Declarations "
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
#End Region

#Region " Class Creator "
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region " Class Method Declarations "

    Public Sub Select_ByItemID(ByVal Item_Number As String)
        'variable for SQL string
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT *"
            strSQL += " FROM VIEW_PurchaseOrder "
            strSQL += " where File_Status = 1 "
            ' Doubling quotes keeps the value inside the literal: A'B becomes 'A''B'. Only lines
            ' with File_Status 1 and a Remain_Qty above zero are returned.
            strSQL += " and Item_Number = '" & Replace(Item_Number, "'", "''") & "'"
            strSQL += " and Remain_Qty > 0"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch objException As Exception
            Throw objException
        Finally

            disconnectDB()
        End Try
    End Sub
    Public Sub Select_OrderID(ByVal Order_id As String, ByVal Item_Number As String)
        'variable for SQL string
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT *"
            strSQL += " FROM VIEW_PurchaseOrder "
            ' Same filters as Select_ByItemID, narrowed further to one purchase order number.
            strSQL += " where File_Status = 1 and PurchaseOrder_Number = '" & Replace(Order_id, "'", "''") & "'"

            strSQL += " and Item_Number = '" & Replace(Item_Number, "'", "''") & "'"
            strSQL += " and Remain_Qty > 0"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch objException As Exception
            Throw objException
        Finally

            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the given SQL text unchanged through the data adapter and keeps whatever it returns in
    ''' DataTable.
    ''' </summary>
    Public Sub XCommand(ByVal SQLcommand As String)
        'variable for SQL string
        Dim strSQL As String = ""
        Try
            strSQL = SQLcommand

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch objException As Exception
            Throw objException
        Finally

            disconnectDB()
        End Try
    End Sub

    Public Sub Update_Remain(ByVal PoItem_index As String, ByVal Receive_Qty As Integer)
        'variable for SQL string
        Dim strSQL As String = ""
        Try
            ' Receive_Qty is an Integer, so it enters the SQL as a number. Receiving 5 on a line
            ' with Receive_Qty 10 and Remain_Qty 20 leaves 15 and 15; both columns move by the
            ' same amount in one statement.
            strSQL = "update tbmars_PoItem set Receive_Qty=Receive_Qty+" & Receive_Qty
            strSQL += " ,Remain_Qty = Remain_Qty-" & Receive_Qty
            strSQL += " WHERE PoItem_index='" & Replace(PoItem_index, "'", "''") & "' "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch objException As Exception
            Throw objException
        Finally

            disconnectDB()
        End Try
    End Sub

#End Region
End Class
