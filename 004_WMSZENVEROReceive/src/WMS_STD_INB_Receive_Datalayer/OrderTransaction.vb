' The goods-receipt order as one transaction: saves the order (tb_Order), its lines (tb_OrderItem),
' the pallets it brought (tb_PalletType_History) and the sub-items of a line (tb_OrderItemSku), and
' reads the order back for the receive, tag and popup screens.
Imports WMS_SM_Formula.W_Module
Imports WMS_STD_Master_Datalayer

Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class OrderTransaction
    Inherits DBType_SQLServer

    ' The spellings callers give the operation: the first group adds an order, the second updates
    ' it; the rest only read or delete.
    Public Enum enuOperation_Type
        ''' <summary>
        ''' Members from ADDNEW to Receive_Confirm take the values 0 to 7, and IsAdd treats every
        ''' value below UPDATE (20) as an add, so a new add spelling must stay below 20.
        ''' </summary>
        ADDNEW
        Add_New
        INSERT
        Save
        OrderAdd
        JobOrder_Add
        OrderItemLocation_Add
        Receive_Confirm
        ''' <summary>
        ''' Values from 20 upward make SaveData update the order rather than insert it; this
        ''' includes the read and delete members numbered 40 to 51.
        ''' </summary>
        UPDATE = 20
        Edit
        UpdateOrder
        UPDATE_ITEM_LOCATION_ALL_BY_Order_index
        SEARCH = 40
        SELECT_BY
        SelectData
        Inquiry
        ProductSelection
        enuSelect_Option
        Only_OrderItem
        CHECK_BALANCE
        CheckLocation
        isItemLocation
        DELETE
        [Nothing]
    End Enum

    ''' <summary>
    ''' Fixed at construction, this value alone decides whether SaveData inserts or updates the
    ''' tb_Order row.
    ''' </summary>
    Private ReadOnly _Operation As enuOperation_Type
    Private ReadOnly _Order As tb_Order
    Private ReadOnly _OrderItems As List(Of tb_OrderItem)
    Private ReadOnly _PalletHistory As List(Of tb_PalletType_History)
    ''' <summary>
    ''' Only the third constructor sets this list, and InsertOrderItemSku walks it.
    ''' </summary>
    Private ReadOnly _OrderItemSkus As List(Of GarteMex.tb_OrderItemSku)
    ''' <summary>
    ''' Each read replaces this table through Fill, so DataTable always returns the result of the
    ''' most recent read, including the one made by isItemLocation.
    ''' </summary>
    Private _dataTable As New DataTable

    ''' <summary>
    ''' SaveData sets this after its commit; before then it is only what the caller put in.
    ''' </summary>
    Public Property Order_NO As String = ""
    ''' <summary>
    ''' Must be set before InsertOrderItemSku, whose delete matches on it; its default "" would only
    ''' match rows with an empty line index.
    ''' </summary>
    Public Property Order_ItemIndex As String = ""

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Gives no order, so SaveData called on this instance returns "" without touching the
    ''' database; it is meant for the read and delete methods.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        _Operation = Operation_Type
    End Sub

    ''' <summary>
    ''' The order is needed for SaveData; either list may be Nothing, and that step is then skipped.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Order As tb_Order, ByVal OrderItems As List(Of tb_OrderItem), ByVal PalletHistory As List(Of tb_PalletType_History))
        _Operation = Operation_Type
        _Order = Order
        _OrderItems = OrderItems
        _PalletHistory = PalletHistory
    End Sub

    ''' <summary>
    ''' Sets ADDNEW and no order, so this instance only serves InsertOrderItemSku.
    ''' </summary>
    Public Sub New(ByVal OrderItemSkus As List(Of GarteMex.tb_OrderItemSku))
        _Operation = enuOperation_Type.ADDNEW
        _OrderItemSkus = OrderItemSkus
    End Sub

    ''' <summary>
    ''' Every name must be a readable property of tb_Order, because ExecRow reads each one with
    ''' CallByName, and also a column of tb_Order. Status is absent, so an update never changes it.
    ''' </summary>
    Private Shared ReadOnly OrderColumns() As String = {"Order_Index", "Consignee_Index", "Order_No", "Order_Date", "Order_Time", "Departure_Date", "Arrival_Date", "Ref_No1", "Ref_No2", "Ref_No3", "Ref_No4", "Ref_No5", "Lot_No", "Customer_Index", "Supplier_Index", "Department_Index", "DocumentType_Index", "Comment", "Str1", "Str2", "Str3", "Str4", "Str5", "Str6", "Str7", "Str8", "Str9", "Str10", "Flo1", "Flo2", "Flo3", "Flo4", "Flo5", "ASN_No", "Invoice_No", "PO_No", "Checker_Name", "ApprovedBy_Name", "HandlingType_Index", "Vassel_Name", "Flight_No", "Vehicle_No", "Transport_by", "Origin_Port_Id", "Origin_Country_Id", "Destination_Port_Id", "Destination_Country_Id", "Terminal_Id", "Receive_Type"}

    Private Function IsAdd() As Boolean
        Return _Operation < enuOperation_Type.UPDATE
    End Function

    ' Runs one statement on the open connection and transaction, its parameters named @Column.
    Private Sub ExecRow(ByVal strSQL As String, ByVal Source As Object, ByVal Columns() As String, ByVal ParamArray Extra() As Object)
        ' Each column becomes the parameter @Column. A Date equal to Date.MinValue and a Nothing
        ' value both become DBNull. Extra holds name, value pairs; with 8 items the loop reads i =
        ' 0, 2, 4 and 6, and an odd last item is ignored.
        With SQLServerCommand
            .Parameters.Clear()
            For Each c As String In Columns
                Dim v As Object = CallByName(Source, c, CallType.Get)
                If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = DBNull.Value
                .Parameters.AddWithValue("@" & c, If(v, DBNull.Value))
            Next
            For i As Integer = 0 To Extra.Length - 2 Step 2
                .Parameters.AddWithValue(CStr(Extra(i)), If(Extra(i + 1), DBNull.Value))
            Next
        End With
        ' Runs on whatever connection and transaction the caller has already set on
        ' SQLServerCommand.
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
    ''' Saves the order, its lines and pallets in one transaction and gives the order's index
    ''' ("" when nothing was saved). A new order gets its index here, a number from its document type when
    ''' it has none, and status 1 (new); an update keeps the status. A line without an index gets one.
    ''' </summary>
    Public Function SaveData() As String
        If _Order Is Nothing Then Return ""
        Dim AutoNumber As New Sy_AutoNumber
        ' The indexes are assigned before the transaction opens, so after a rollback the objects
        ' keep the indexes they were given.
        If _Order.Order_Index = "" Then _Order.Order_Index = AutoNumber.getSys_Value("Order_Index")
        ' Only an add draws a document number, taken from the order's document type.
        If IsAdd() AndAlso _Order.Order_No = "" Then _Order.Order_No = New Sy_DocumentNumber().Auto_DocumentType_Number(_Order.DocumentType_Index, "")
        If _OrderItems IsNot Nothing Then
            For Each Item As tb_OrderItem In _OrderItems
                If Item.OrderItem_Index = "" Then Item.OrderItem_Index = AutoNumber.getSys_Value("OrderItem_Index")
                ' Every line is tied to this order, even one that arrived with a different
                ' Order_Index.
                Item.Order_Index = _Order.Order_Index
            Next
        End If
        If _PalletHistory IsNot Nothing Then
            For Each Pallet As tb_PalletType_History In _PalletHistory
                If Pallet.PalletType_History_Index = "" Then Pallet.PalletType_History_Index = AutoNumber.getSys_Value("PalletType_History_Index")
            Next
        End If

        Try
            connectDB()
            Transaction = Connection.BeginTransaction()
            SQLServerCommand.Transaction = Transaction

            If IsAdd() Then
                ' A new order is written with status 1. The add_ fields are filled here, and an
                ' update never touches them.
                ExecRow(InsertSQL("tb_Order", OrderColumns, "Status", "add_by", "add_date", "add_branch"), _Order, OrderColumns, "@Status", 1, "@add_by", WV_UserName, "@add_date", Now, "@add_branch", WV_Branch_ID)
            Else
                ExecRow(UpdateSQL("tb_Order", "Order_Index", OrderColumns, "update_by", "update_date", "update_branch"), _Order, OrderColumns, "@update_by", WV_UserName, "@update_date", Now, "@update_branch", WV_Branch_ID)
            End If

            If _OrderItems IsNot Nothing Then
                For Each Item As tb_OrderItem In _OrderItems
                    ' Each line is checked by its index, and that alone decides insert or update,
                    ' whatever the operation; so on an order update, a line that is new to the
                    ' database is still inserted.
                    SetSQLString = " SELECT COUNT(*) FROM tb_OrderItem WHERE OrderItem_Index = @OrderItem_Index "
                    SQLServerCommand.Parameters.Clear()
                    SQLServerCommand.Parameters.AddWithValue("@OrderItem_Index", Item.OrderItem_Index)
                    SetEXEC_TYPE = EXEC.Scalar
                    EXEC_Command()
                    ' Val turns the COUNT result into a number, and 0 means the line is not stored
                    ' yet.
                    If Val(GetScalarOutput) = 0 Then
                        ExecRow(InsertSQL("tb_OrderItem", tb_OrderItem.Columns, "add_by", "add_date", "add_branch"), Item, tb_OrderItem.Columns, "@add_by", WV_UserName, "@add_date", Now, "@add_branch", WV_Branch_ID)
                        ' Called only for lines that were just inserted, and given the open
                        ' transaction, so its work commits or rolls back together with the order.
                        UPDATE_RECEIVE_PLANRECEIVE(Item, Transaction)
                    Else
                        ExecRow(UpdateSQL("tb_OrderItem", "OrderItem_Index", tb_OrderItem.Columns, "update_by", "update_date", "update_branch"), Item, tb_OrderItem.Columns, "@update_by", WV_UserName, "@update_date", Now, "@update_branch", WV_Branch_ID)
                    End If
                Next
            End If

            If _PalletHistory IsNot Nothing Then
                ' The pallet row is written from these columns plus Order_Index, which comes from
                ' the order rather than from the pallet object.
                Dim PalletColumns() As String = {"PalletType_History_Index", "PalletType_Index", "Process_Id", "Qty_In", "Qty_Bal"}
                For Each Pallet As tb_PalletType_History In _PalletHistory
                    SQLServerCommand.Parameters.Clear()
                    ' Deleting by index before inserting replaces a saved pallet row, so saving
                    ' the same order again does not duplicate it.
                    SetSQLString = " DELETE FROM tb_PalletType_History WHERE PalletType_History_Index = @Index "
                    SQLServerCommand.Parameters.AddWithValue("@Index", Pallet.PalletType_History_Index)
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                    ExecRow(InsertSQL("tb_PalletType_History", PalletColumns, "Order_Index", "add_by", "add_branch"), Pallet, PalletColumns, "@Order_Index", _Order.Order_Index, "@add_by", WV_UserName, "@add_branch", WV_Branch_ID)
                Next
            End If

            ' Order_NO is filled only once the commit has succeeded.
            Transaction.Commit()
            Order_NO = _Order.Order_No
            Return _Order.Order_Index
        Catch ex As Exception
            ' On any failure every statement above is undone, and the exception goes back to the
            ' caller.
            If Transaction IsNot Nothing Then Transaction.Rollback()
            Throw ex
        Finally
            ' Clearing the transaction keeps later commands on the shared SQLServerCommand from
            ' running inside a finished transaction.
            SQLServerCommand.Transaction = Nothing
            Transaction = Nothing
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Writes the sub-items of one line (tb_OrderItemSku) in place of those it had; 1 when done.
    ''' </summary>
    Public Function InsertOrderItemSku() As Integer
        ' Deletes every sub-item of the line and then inserts each item in the list through its
        ' own NormalInsert, filling a missing index first. There is no transaction here, so a
        ' failure partway leaves the delete in place.
        Try
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.AddWithValue("@OrderItem_index", Order_ItemIndex)
            End With
            SetSQLString = " DELETE FROM tb_OrderItemSku WHERE OrderItem_index = @OrderItem_index "
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            Dim AutoNumber As New Sy_AutoNumber
            For Each ItemSku As GarteMex.tb_OrderItemSku In _OrderItemSkus
                If ItemSku.OrderItemSku_index = "" Then ItemSku.OrderItemSku_index = AutoNumber.getSys_Value("OrderItemSku_index")
                ItemSku.NormalInsert()
            Next
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

    ''' <summary>
    ''' LEFT joins keep an order that has no customer, supplier or consignee, with those columns
    ''' NULL. Company_Name repeats the customer name, and Consignee_Id is the shipping index itself.
    ''' </summary>
    Private Const OrderSelect As String = " SELECT O.*, C.Customer_Id, C.Customer_Name, C.Customer_Name AS Company_Name, SP.Supplier_Id, SP.Supplier_Name, CS.Customer_Shipping_Index AS Consignee_Id " & _
        " FROM tb_Order O LEFT OUTER JOIN ms_Customer C ON O.Customer_Index = C.Customer_Index " & _
        " LEFT OUTER JOIN ms_Supplier SP ON O.Supplier_Index = SP.Supplier_Index " & _
        " LEFT OUTER JOIN ms_Customer_Shipping CS ON O.Consignee_Index = CS.Customer_Shipping_Index "

    Public Sub getOrderHeader(ByVal Order_Index As String)
        Fill(OrderSelect & " WHERE O.Order_Index = @p0 ", Order_Index)
    End Sub

    ''' <summary>
    ''' Gives the same result as getOrderHeader.
    ''' </summary>
    Public Sub getOrderHeaderReturn(ByVal Order_Index As String)
        getOrderHeader(Order_Index)
    End Sub

    ' Orders by a condition fragment that starts with " AND " (the callers' own filter).
    Public Sub getOrderView(ByVal strWhere As String)
        ' Orders with status -1 are left out. strWhere is joined into the SQL text as given.
        Fill(OrderSelect & " WHERE O.Status <> -1 " & strWhere)
    End Sub

    ' The receive orders made from one sales order / delivery number (PO_No).
    Public Sub getDeliveryReceive(ByVal PO_No As String)
        Fill(OrderSelect & " WHERE O.PO_No = @p0 AND O.Status <> -1 ", PO_No)
    End Sub

    ' The lines of an order with their product and pallet names.
    Public Sub getOrderItem(ByVal Order_Index As String)
        ' Lines come back in their Seq order, and a line without a matching SKU, pallet type,
        ' consignee or item definition still appears.
        Fill(" SELECT OI.*, S.Sku_Id, S.Str1 AS Product_Name, PT.pallet_Name AS Pallet_Name, OI.Pallet_Qty AS PalletQTY, " & _
             " C.Company_Name, OI.Consignee_Index AS Customer_Shipping_Index, ID.ItemDefinition_Name_Th AS ItemDefinition_Name_th " & _
             " FROM tb_OrderItem OI LEFT OUTER JOIN ms_SKU S ON OI.Sku_Index = S.Sku_Index " & _
             " LEFT OUTER JOIN ms_PalletType PT ON OI.PalletType_Index = PT.PalletType_Index " & _
             " LEFT OUTER JOIN ms_Customer_Shipping C ON OI.Consignee_Index = C.Customer_Shipping_Index " & _
             " LEFT OUTER JOIN ms_ItemDefinition ID ON OI.ItemDefinition_Index = ID.ItemDefinition_Index " & _
             " WHERE OI.Order_Index = @p0 ORDER BY OI.Seq ", Order_Index)
    End Sub

    ' True when the line is already put away (has rows in tb_OrderItemLocation).
    Public Function isItemLocation(ByVal OrderItem_Index As String) As Boolean
        ' Also replaces DataTable with the matching rows.
        Fill(" SELECT OrderItem_Index FROM tb_OrderItemLocation WHERE OrderItem_Index = @p0 ", OrderItem_Index)
        Return _dataTable.Rows.Count > 0
    End Function

    ' Deletes one line and its tags; True when done.
    Public Function Delete_OrderItem(ByVal OrderItem_Index As String) As Boolean
        Try
            ' Tags are deleted before their line. Each statement runs on its own, with no
            ' transaction, so if the line delete fails the tags are already gone.
            For Each strSQL As String In New String() {" DELETE FROM tb_Tag WHERE OrderItem_Index = @OrderItem_Index ", " DELETE FROM tb_OrderItem WHERE OrderItem_Index = @OrderItem_Index "}
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@OrderItem_Index", OrderItem_Index)
                SetSQLString = strSQL
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class

End Namespace
