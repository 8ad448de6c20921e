' Saves a receive order's header row in tb_Order and its lines in tb_OrderItem within one
' transaction, and reads header, lines or put-away rows back into DataTable. The enum value given
' to the constructor decides whether SaveData inserts or updates the header. Each line is inserted
' or updated according to whether its index already exists in tb_OrderItem. Every write goes
' through ExecRow, fed by InsertSQL or UpdateSQL, and the column name lists serve both as SQL
' column names and as property names read from the header or line object. Every read replaces the
' one DataTable that the DataTable property returns.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module

''' <summary>
''' The receive order that packing-to-order makes: saves the header (tb_Order) and its lines
''' (tb_OrderItem) in one transaction, reads them back for the screen and deletes a line.
''' </summary>
Public Class ml_Packing_Receive_OrderTransaction
    Inherits DBType_SQLServer

    ' The adds come before UPDATE; the rest only read or delete.
    Enum enuOperation_Type
        ''' <summary>
        ''' By the language's numbering rules, Add_New is 0, OrderAdd 1, Edit 21, UpdateOrder 22,
        ''' Inquiry 41, isItemLocation 42 and Delete 43. SaveData inserts the header only for values
        ''' below UPDATE (20), so every other value, reads and Delete included, takes the update
        ''' branch.
        ''' </summary>
        Add_New
        OrderAdd
        UPDATE = 20
        Edit
        UpdateOrder
        SELECT_BY = 40
        Inquiry
        isItemLocation
        Delete
    End Enum

    Private ReadOnly objStatus As enuOperation_Type
    ''' <summary>
    ''' Nothing when the one-argument constructor is used; SaveData then returns an empty string
    ''' without opening a connection.
    ''' </summary>
    Private ReadOnly _objHeader As ml_Packing_Receive_Order
    ''' <summary>
    ''' May be Nothing; SaveData then treats it as an empty list and saves the header alone.
    ''' </summary>
    Private ReadOnly _objItemCollection As List(Of ml_Packing_Receive_OrderItem)
    ''' <summary>
    ''' Replaced, not appended to, by each Fill, so DataTable holds only the rows of the last query
    ''' run.
    ''' </summary>
    Private _dataTable As New DataTable

    ''' <summary>
    ''' Each name is both a column of tb_Order and a property read by name from the header object
    ''' through CallByName, so a name added here needs a property of the same name or ExecRow throws
    ''' at run time.
    ''' </summary>
    Private Shared ReadOnly OrderColumns() As String = {"Order_Index", "Order_No", "Order_Date", "Order_Time", "Lot_No", "Customer_Index", "DocumentType_Index", "Ref_No1", "Ref_No2", "Ref_No3", "Ref_No4", "Ref_No5", "Comment", "Str8"}
    ''' <summary>
    ''' The same rule holds for tb_OrderItem and the line objects; OrderItem_Index is the key that
    ''' UpdateSQL leaves out of SET and puts in WHERE.
    ''' </summary>
    Private Shared ReadOnly ItemColumns() As String = {"OrderItem_Index", "Order_Index", "Sku_Index", "Lot_No", "Plot", "ItemStatus_Index", "Package_Index", "Ratio", "Qty", "Total_Qty", "Plan_Qty", "Weight", "Volume", "PalletType_Index", "Pallet_Qty", "Serial_No", "IsMfg_Date", "Mfg_Date", "IsExp_Date", "Exp_date", "ItemDefinition_Index", "PO_No", "Invoice_No", "Comment", "Str1", "Str2", "Str5", "Str7", "Str10", "Flo1"}

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As ml_Packing_Receive_Order, ByVal objItemCollection As List(Of ml_Packing_Receive_OrderItem))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub

    ' Runs one statement on the open connection, its parameters named @Column from the object's properties.
    Private Sub ExecRow(ByVal strSQL As String, ByVal Source As Object, ByVal Columns() As String, ByVal ParamArray Extra() As Object)
        With SQLServerCommand
            ' The command is shared, so the parameters of the previous statement, such as the
            ' COUNT check in SaveData, are removed first.
            .Parameters.Clear()
            For Each c As String In Columns
                Dim v As Object = CallByName(Source, c, CallType.Get)
                ' Date.MinValue, the default of an unset Date property, goes out as NULL, and a
                ' Nothing value becomes DBNull on the next line.
                If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = DBNull.Value
                .Parameters.AddWithValue("@" & c, If(v, DBNull.Value))
            Next
            ' Extra holds name/value pairs: with 8 items i runs 0, 2, 4, 6, adding parameter
            ' Extra(0) with value Extra(1) and so on; a trailing name with no value is skipped.
            For i As Integer = 0 To Extra.Length - 2 Step 2
                .Parameters.AddWithValue(CStr(Extra(i)), If(Extra(i + 1), DBNull.Value))
            Next
        End With
        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.NonQuery
        EXEC_Command()
    End Sub

    Private Shared Function InsertSQL(ByVal Table As String, ByVal Columns() As String, ByVal ParamArray Extra() As String) As String
        Dim cols As New List(Of String)(Columns)
        cols.AddRange(Extra)
        Return " INSERT INTO " & Table & " (" & String.Join(",", cols) & ") VALUES (@" & String.Join(",@", cols) & ")"
    End Function

    Private Shared Function UpdateSQL(ByVal Table As String, ByVal Key As String, ByVal Columns() As String, ByVal ParamArray Extra() As String) As String
        Dim sets As New List(Of String)
        For Each c As String In Columns
            If c <> Key Then sets.Add(c & "=@" & c)
        Next
        For Each c As String In Extra
            sets.Add(c & "=@" & c)
        Next
        Return " UPDATE " & Table & " SET " & String.Join(",", sets) & " WHERE " & Key & "=@" & Key
    End Function

    ''' <summary>
    ''' Saves the header and its lines in one transaction and gives the order's index. A new order
    ''' (Add_New, OrderAdd) is inserted with status 1; a line is inserted when it is not yet there,
    ''' else updated.
    ''' </summary>
    Public Function SaveData() As String
        If _objHeader Is Nothing Then Return ""
        Dim objAutoNumber As New Sy_AutoNumber
        ' Indexes are drawn before the transaction opens and stay on the objects even if the save
        ' rolls back, so a second SaveData on the same objects reuses them.
        If _objHeader.Order_Index = "" Then _objHeader.Order_Index = objAutoNumber.getSys_Value("Order_Index")
        For Each objItem As ml_Packing_Receive_OrderItem In If(_objItemCollection, New List(Of ml_Packing_Receive_OrderItem))
            If objItem.OrderItem_Index = "" Then objItem.OrderItem_Index = objAutoNumber.getSys_Value("OrderItem_Index")
            ' Every line is tied to the header here, overwriting any Order_Index it carried.
            objItem.Order_Index = _objHeader.Order_Index
        Next

        Try
            connectDB()
            Transaction = Connection.BeginTransaction()
            ' Putting the transaction on the shared command makes each ExecRow and each COUNT
            ' query below run inside it.
            SQLServerCommand.Transaction = Transaction

            If objStatus < enuOperation_Type.UPDATE Then
                ExecRow(InsertSQL("tb_Order", OrderColumns, "Status", "add_by", "add_date", "add_branch"), _objHeader, OrderColumns, "@Status", 1, "@add_by", WV_UserName, "@add_date", Now, "@add_branch", WV_Branch_ID)
            Else
                ExecRow(UpdateSQL("tb_Order", "Order_Index", OrderColumns, "update_by", "update_date", "update_branch"), _objHeader, OrderColumns, "@update_by", WV_UserName, "@update_date", Now, "@update_branch", WV_Branch_ID)
            End If

            For Each objItem As ml_Packing_Receive_OrderItem In If(_objItemCollection, New List(Of ml_Packing_Receive_OrderItem))
                ' The COUNT query keeps command type Text, which the header's ExecRow has already
                ' set.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@OrderItem_Index", objItem.OrderItem_Index)
                SetSQLString = " SELECT COUNT(*) FROM tb_OrderItem WHERE OrderItem_Index = @OrderItem_Index "
                SetEXEC_TYPE = EXEC.Scalar
                EXEC_Command()
                ' Val gives 0 for a zero count, so only an index absent from tb_OrderItem is
                ' inserted; status 1 and the add_* fields are written only on insert.
                If Val(GetScalarOutput) = 0 Then
                    ExecRow(InsertSQL("tb_OrderItem", ItemColumns, "Status", "add_by", "add_date", "add_branch"), objItem, ItemColumns, "@Status", 1, "@add_by", WV_UserName, "@add_date", Now, "@add_branch", WV_Branch_ID)
                Else
                    ExecRow(UpdateSQL("tb_OrderItem", "OrderItem_Index", ItemColumns, "update_by", "update_date", "update_branch"), objItem, ItemColumns, "@update_by", WV_UserName, "@update_date", Now, "@update_branch", WV_Branch_ID)
                End If
            Next

            Transaction.Commit()
            Return _objHeader.Order_Index
        Catch ex As Exception
            If Transaction IsNot Nothing Then Transaction.Rollback()
            Throw ex
        Finally
            ' Cleared even on success so that later statements on this object, such as
            ' Delete_OrderItem, do not carry a finished transaction.
            SQLServerCommand.Transaction = Nothing
            Transaction = Nothing
            disconnectDB()
        End Try
    End Function

    Private Sub Fill(ByVal strSQL As String, ByVal Value As String)
        ' A Nothing argument is passed on as an empty string; each query refers to the value as
        ' @p0.
        _dataTable = FillTable(strSQL, If(Value, ""))
    End Sub

    ''' <summary>The order header with its customer's id and name.</summary>
    Public Sub getOrderHeader(ByVal Order_Index As String)
        Fill(" SELECT tb_Order.*, ms_Customer.Customer_Id, ms_Customer.Customer_Name FROM tb_Order LEFT OUTER JOIN ms_Customer ON tb_Order.Customer_Index = ms_Customer.Customer_Index " & _
             " WHERE tb_Order.Order_Index = @p0 ", Order_Index)
    End Sub

    ''' <summary>The lines of an order with their SKU id and item definition name.</summary>
    Public Sub getOrderItemDetail(ByVal Order_Index As String)
        Fill(" SELECT tb_OrderItem.*, ms_SKU.Sku_Id, ms_ItemDefinition.ItemDefinition_Name_Th AS ItemDefinition_Name_th " & _
             " FROM tb_OrderItem LEFT OUTER JOIN ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index " & _
             " LEFT OUTER JOIN ms_ItemDefinition ON tb_OrderItem.ItemDefinition_Index = ms_ItemDefinition.ItemDefinition_Index " & _
             " WHERE tb_OrderItem.Order_Index = @p0 ", Order_Index)
    End Sub

    ''' <summary>True when the line is already put away (has rows in tb_OrderItemLocation).</summary>
    Public Function isItemLocation(ByVal OrderItem_Index As String) As Boolean
        Fill(" SELECT OrderItem_Index FROM tb_OrderItemLocation WHERE OrderItem_Index = @p0 ", OrderItem_Index)
        ' Reads into the shared DataTable, so it replaces any header or line rows still held
        ' there.
        Return _dataTable.Rows.Count > 0
    End Function

    ''' <summary>Deletes one line; True when done.</summary>
    Public Function Delete_OrderItem(ByVal OrderItem_Index As String) As Boolean
        Try
            ' Runs on its own connection with no transaction and touches only tb_OrderItem; rows
            ' for the line in tb_OrderItemLocation stay as they are, and isItemLocation tells
            ' whether any exist.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddWithValue("@OrderItem_Index", If(OrderItem_Index, ""))
            SetSQLString = " DELETE FROM tb_OrderItem WHERE OrderItem_Index = @OrderItem_Index "
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
            ' True only means the statement ran without an exception, including when no row
            ' matched the index.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
