' Stores received order items into warehouse locations and reads the rows a caller needs to do so:
' job order headers, order lines with their unstored balances, allocation rows and already stored
' location rows. Every read method follows the same pattern on the connection and command
' inherited from DBType_SQLServer: set the SQL, connect, clear and add parameters, fill, copy the
' result into _dataTable, and disconnect in Finally. Each read replaces the previous result, so a
' caller must read DataTable after one call and before the next. Insert_OrderItemLocation runs in
' a single transaction. It inserts each stored row and adds its quantities to the target location.
' It then inserts or updates the job order header and compares stored against ordered Total_Qty to
' set the job order and order status to 1, 4 or 5.
Imports System.Collections.Generic
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.Common
Imports WMS_SM_Formula
Imports WMS_SM_VR_WareHouse
Namespace Global.WMS_STD_INB_Receive_Datalayer

Partial Public Class JobOrderTransaction
    Inherits WMS_SM_Formula.DBType_SQLServer

    ''' <summary>
    ''' Result of the most recent read method; each getter assigns a new table from GetDataTable
    ''' here, so an earlier result is gone after the next call.
    ''' </summary>
    Dim _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Dim _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    Dim _LocationBalance_Index As String = ""
    Dim objStatus As enuOperation_Type


    Dim _objHeader As New tb_JobOrder
    Dim _objItemCollection As List(Of tb_OrderItemLocation)
    Dim _objItem As New tb_OrderItemLocation

    Private Property NewJobOrder_Index() As String
        Get
            Return _newJobOrder_Index
        End Get
        Set(ByVal value As String)
            _newJobOrder_Index = value
        End Set
    End Property

    Dim _newJobOrder_Index As String

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Besides the operation type, keeps the caller's header and item list in _objHeader and
    ''' _objItemCollection.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_JobOrder, ByVal objItemCollection As List(Of tb_OrderItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    ''' <summary>
    ''' Reads every tb_JobOrder column for the job orders whose Order_Index matches the given order.
    ''' </summary>
    Public Sub getJobOrderHeader(ByVal Order_Index As String)

        Dim SQL As String = ""
        Try
            SQL = "Select * from tb_JobOrder "
            SQL &= " WHERE Order_Index=@Order_Index"
            Me.SetSQLString() = SQL
            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            ' Indexes are sent as VarChar(13) throughout this class; SqlParameter cuts a longer
            ' string to the declared size when it is sent.
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception

            ' The exception goes back to the caller, but Finally below still runs first.
            Throw ex
        Finally
            ' Runs after success and failure alike, so the connection opened by connectDB is
            ' released on every path.
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Lists the order's lines that still have quantity left to store, with how much of each
    ''' measure is already stored and how much remains.
    ''' </summary>
    Public Sub getOrderItemDetail(ByVal Order_Index As String)

        Dim SQL As String = ""
        Dim SQL_Body As String = ""
        Try



            SQL = "SELECT *,'' as Location_Alias"
            ' SumTotal_Qty is the Total_Qty already stored for the line; ISNULL turns "no stored
            ' rows yet" into 0 instead of NULL.
            SQL &= "  ,SumTotal_Qty = ISNULL((Select Sum(Total_Qty) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0)  "
            ' Each *_Bal column is the view's ordered amount minus the matching sum over stored
            ' rows of the same OrderItem_Index, e.g. Qty 10 with stored rows of 3 and 4 gives
            ' Qty_Bal 3, and with no stored rows Qty_Bal stays 10.
            SQL &= "  ,Qty_Bal = (VIEW_OrderPutAway_Top.Qty -ISNULL((Select Sum(Qty) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            SQL &= "  ,Total_Qty_Bal = (VIEW_OrderPutAway_Top.Total_Qty -ISNULL((Select Sum(Total_Qty) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            SQL &= "  ,Weight_Bal = (VIEW_OrderPutAway_Top.Weight -ISNULL((Select Sum(Weight) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            SQL &= "  ,Volume_Bal = (VIEW_OrderPutAway_Top.Volume -ISNULL((Select Sum(Volume) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            ' The item balance subtracts the stored rows' Qty_Item column from the view's
            ' Item_Qty.
            SQL &= "  ,Item_Qty_Bal = (VIEW_OrderPutAway_Top.Item_Qty -ISNULL((Select Sum(Qty_Item) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            SQL &= "  ,OrderItem_Price_Bal = (VIEW_OrderPutAway_Top.OrderItem_Price -ISNULL((Select Sum(OrderItem_Price) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0))"
            SQL &= "  FROM VIEW_OrderPutAway_Top"
            SQL &= " WHERE Order_Index =@Order_Index "
            ' Keeps only lines whose Total_Qty balance is above zero: a line ordered at 24 with 24
            ' stored is dropped, and so is one where more than ordered was stored.
            SQL &= " AND (VIEW_OrderPutAway_Top.Total_Qty -  ISNULL((Select Sum(Total_Qty) FROM tb_orderItemLocation WHERE OrderItem_Index = VIEW_OrderPutAway_Top.OrderItem_Index),0)) > 0  "
            SQL = SQL & SQL_Body & " ORDER BY OrderItem_Index "


            Me.SetSQLString() = SQL

            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()


        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Loads the VIEW_OrderAllocateQty rows for one order line into DataTable.
    ''' </summary>
    Public Sub getProductSelection(ByVal OrderItem_Index As String)

        Dim SQL As String = ""
        Dim SQL_Body As String = ""
        Try

            SQL = "SELECT *"
            SQL &= "  FROM VIEW_OrderAllocateQty "
            SQL_Body = " WHERE OrderItem_Index =@OrderItem_Index "
            SQL &= SQL_Body
            Me.SetSQLString() = SQL

            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = OrderItem_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()


        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Same idea as getProductSelection but reads the detail view, limited to rows recorded under
    ''' this workstation's computer name.
    ''' </summary>
    Public Sub getTemp_Allocate_Qty(ByVal OrderItem_Index As String)

        Dim SQL As String = ""
        Dim SQL_Body As String = ""
        Try
            SQL = "SELECT * ,'' as Location_Alias"
            SQL &= "        FROM VIEW_OrderAllocateQtyDetail "
            SQL_Body = " WHERE Computer_Name=@Computer_Name AND OrderItem_Index =@OrderItem_Index "
            SQL &= SQL_Body

            Me.SetSQLString() = SQL

            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            ' gComputerName is shared through DBType_SQLServer, so rows written under another
            ' computer name never appear here; this parameter has no size, so its length follows
            ' the value.
            SQLServerCommand.Parameters.Add("@Computer_Name", SqlDbType.VarChar).Value = WMS_SM_Formula.DBType_SQLServer.gComputerName
            SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = OrderItem_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()


        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads every VIEW_OrderPutAway_Down row of the order, with rows of the same line kept
    ''' together by the ORDER BY.
    ''' </summary>
    Public Sub getProductLocation_By_OrderIndex(ByVal Order_Index As String)

        Dim SQL As String = ""
        Dim SQL_Body As String = ""
        Try

            SQL = " SELECT * "
            SQL &= "        FROM VIEW_OrderPutAway_Down "
            SQL_Body = " WHERE  Order_Index =@Order_Index "
            Me.SetSQLString() = SQL & SQL_Body & " ORDER BY OrderItem_Index "

            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()


        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Loads the stored location rows of one line of one order, with SKU code, package texts and
    ''' location alias.
    ''' </summary>
    Public Sub getProductLocationStoreIn(ByVal Order_Index As String, ByVal OrderItem_Index As String)

        Dim SQL As String = ""
        Dim SQL_Body As String = ""

        Try


            SQL = "SELECT tb_OrderItemLocation.OrderItemLocation_Index,tb_OrderItemLocation.OrderItem_Index, tb_OrderItemLocation.Order_Index, tb_OrderItemLocation.Sku_Index,ms_SKU.Sku_Id,tb_OrderItemLocation.Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Total_Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Tag_No,tb_OrderItemLocation.Location_Index , "
            ' PackageSKU comes from ms_Package joined on the SKU's own Package_Index.
            ' PackageRecieve comes from udf_Show_PackageItem with the package the row was stored
            ' in, so the two can differ.
            SQL &= "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItemLocation.Sku_Index, tb_OrderItemLocation.Package_Index) AS PackageRecieve ,ms_Location.Location_Alias,tb_OrderItemLocation.PalletType_Index,tb_OrderItemLocation.Pallet_Qty"
            SQL &= "        FROM tb_OrderItemLocation INNER JOIN "
            SQL &= "         ms_SKU ON tb_OrderItemLocation.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            ' Because every join is INNER, a stored row whose SKU, SKU/package ratio, product,
            ' package or location record is missing is left out of the result rather than shown
            ' with blanks.
            SQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItemLocation.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            SQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            SQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index INNER JOIN "
            SQL &= "         ms_Location ON tb_OrderItemLocation.Location_Index = ms_Location.Location_Index "
            ' Both indexes must match, so an OrderItem_Index from a different order returns no
            ' rows.
            SQL_Body = " WHERE  tb_OrderItemLocation.Order_Index =@Order_Index and tb_OrderItemLocation.OrderItem_Index =@OrderItem_Index"
            Me.SetSQLString() = SQL & SQL_Body

            Me.connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = OrderItem_Index
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()


        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Saves a batch of stored rows and, in the same transaction, updates the locations, the job
    ''' order header and the job order and order status; any failure rolls all of it back.
    ''' </summary>
    Public Sub Insert_OrderItemLocation(ByVal objCollection As List(Of tb_OrderItemLocation), ByVal objJobOrder As tb_JobOrder)
        Dim SQLTransaction As SqlTransaction
        Dim SQL As String = ""
        Dim SQL_Body As String = ""
        Dim Order_Index As String = ""
        Dim SumTotal_Qty As Double = 0


        ' The connection is opened here rather than by each statement; every command below runs on
        ' it inside this one transaction until Commit or Rollback.
        connectDB()
        SQLTransaction = Connection.BeginTransaction
        ' SqlClient refuses to run a command on a connection with a pending transaction unless the
        ' command carries that transaction, so the command is bound before the first statement.
        SQLServerCommand.Transaction = SQLTransaction

        Try


            ' Each item becomes one inserted row plus one location increment; a failure on a later
            ' item also undoes the earlier items, since nothing is committed until the end.
            For i As Integer = 0 To objCollection.Count - 1


                SQL = " INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index,Order_Index,Sku_Index,Lot_No, "
                SQL &= " Location_Index,Tag_No,PLot,ItemStatus_Index,Package_Index,Ratio,Qty,Total_Qty,"
                SQL &= " Weight,Volume,Serial_No,PalletType_Index,Pallet_Qty, JobOrder_Index,"
                SQL &= " MixPallet,Qty_Item,Status,OrderItem_Price,"
                SQL &= " add_by,add_branch"
                SQL &= " ) "
                SQL &= " Values "
                SQL &= "( @OrderItemLocation_Index,@OrderItem_Index,@Order_Index,@Sku_Index,@Lot_No, "
                SQL &= " @Location_Index,@Tag_No,@PLot,@ItemStatus_Index,@Package_Index,@Ratio,@Qty,@Total_Qty,"
                SQL &= " @Weight,@Volume,@Serial_No,@PalletType_Index,@Pallet_Qty,@JobOrder_Index, "
                SQL &= " @MixPallet,@Qty_Item,@Status,@OrderItem_Price,"
                SQL &= " @add_by,@add_branch"
                SQL &= " ) "


                ' Overwritten on each pass, so the status roll-up after the loop uses the last
                ' item's Order_Index; the items of one call need to belong to one order for the
                ' roll-up to cover them.
                Order_Index = objCollection(i).Order_Index

                ' A blank index is filled from Sy_AutoNumber and written back into the caller's
                ' item, so the caller can see the key that was stored.
                If objCollection(i).OrderItemLocation_Index = "" Then
                    Dim genID As New Sy_AutoNumber
                    objCollection(i).OrderItemLocation_Index = genID.getSys_Value("OrderItemLocation_Index")
                    genID = Nothing
                End If


                With SQLServerCommand
                    .Parameters.Clear()

                    .Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar, 13).Value = objCollection(i).OrderItemLocation_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = objCollection(i).OrderItem_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Order_Index
                    .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objCollection(i).JobOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Sku_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objCollection(i).Lot_No

                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Location_Index
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objCollection(i).Tag_No
                    .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = objCollection(i).PLot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objCollection(i).ItemStatus_Index
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objCollection(i).PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objCollection(i).Pallet_Qty

                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = objCollection(i).Ratio
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = objCollection(i).Qty
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objCollection(i).Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objCollection(i).Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objCollection(i).Volume
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objCollection(i).Serial_No

                    .Parameters.Add("@MixPallet", SqlDbType.Bit, 1).Value = objCollection(i).MixPallet
                    .Parameters.Add("@Qty_Item", SqlDbType.Float, 8).Value = objCollection(i).Qty_Item
                    .Parameters.Add("@OrderItem_Price", SqlDbType.Float, 8).Value = objCollection(i).OrderItem_Price
                    ' Every stored row starts with Status 1, whatever the item object holds.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1

                    ' Audit columns come from the inherited user and branch values, not from the
                    ' item.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID


                End With
                SetSQLString = SQL
                ' SetCommandType is Insert_Command for every statement in this method, the UPDATEs
                ' included.
                SetCommandType = enuCommandType.Insert_Command
                SetEXEC_TYPE = EXEC.Execute_Command
                EXEC_Command()
                ' ================================End Detail================================
                SQL = " UPDATE ms_Location  "
                ' Each stored row adds to the location's running totals, e.g. Current_Qty 40 plus
                ' a row with Total_Qty 12 gives 52. Space_Used and Action_Id are set to 1 whatever
                ' they held.
                SQL &= " SET Space_Used=1,Action_Id = 1 , "
                SQL &= " Current_Qty =Current_Qty+@Current_Qty,Current_Weight=Current_Weight+@Current_Weight,Current_Volume=Current_Volume+@Current_Volume  "
                SQL = SQL & "WHERE Location_Index =@Location_Index"
                ' The same command object is reused, so the insert's parameters must be cleared
                ' before this statement's own are added.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objCollection(i).Location_Index
                SQLServerCommand.Parameters.Add("@Current_Qty", SqlDbType.Float, 8).Value = objCollection(i).Total_Qty
                SQLServerCommand.Parameters.Add("@Current_Weight", SqlDbType.Float, 8).Value = objCollection(i).Weight
                SQLServerCommand.Parameters.Add("@Current_Volume", SqlDbType.Float, 8).Value = objCollection(i).Volume

                SetSQLString = SQL
                SetCommandType = enuCommandType.Insert_Command
                SetEXEC_TYPE = EXEC.Execute_Command
                EXEC_Command()

            Next


            ' Reads the job order by its index to decide between updating the existing header and
            ' inserting a new one.
            SQL = "  SELECT * "
            SQL &= "  FROM  tb_JobOrder  "
            SQL = SQL & " WHERE JobOrder_Index=@JobOrder_Index   "

            With SQLServerCommand
                ' This read goes through DataAdapter.Fill rather than EXEC_Command, so connection
                ' and transaction are set directly on the command and on the adapter's
                ' SelectCommand to keep it inside the open transaction.
                .Connection = Connection
                .Transaction = SQLTransaction
                .CommandText = SQL
                .Parameters.Clear()
                .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = SQLTransaction
            ' DataAdapter.Fill adds rows to an existing table, so the table is cleared first; a
            ' row left from an earlier read would otherwise make a new job order look existing.
            If DS.Tables.Contains("tbl") Then DS.Tables("tbl").Clear()
            DataAdapter.Fill(DS, "tbl")

            ' An existing job order gets new number, date, Str1 to Str5 and update audit values,
            ' keeping its Status and add columns; a new one is inserted with Status 1.
            If DS.Tables("tbl").Rows.Count <> 0 Then

                SQL = " UPDATE tb_JobOrder "
                SQL &= "SET JobOrder_No=@JobOrder_No,JobOrder_Date=@JobOrder_Date,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,update_by=@update_by,update_date=getdate(),update_branch=@update_branch "
                SQL &= " WHERE JobOrder_Index=@JobOrder_Index"
            Else
                SQL = " INSERT INTO tb_JobOrder "
                SQL &= "(JobOrder_Index,JobOrder_No,JobOrder_Date,Str1,Str2,Str3,Str4,Str5,Status,add_by,add_branch)"
                SQL &= " Values (@JobOrder_Index,@JobOrder_No,@JobOrder_Date,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@add_by,@add_branch)"

            End If

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objJobOrder.Order_Index

                .Parameters.Add("@JobOrder_No", SqlDbType.VarChar, 50).Value = objJobOrder.JobOrder_No
                .Parameters.Add("@JobOrder_Date", SqlDbType.SmallDateTime, 4).Value = objJobOrder.JobOrder_Date
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objJobOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objJobOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objJobOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objJobOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objJobOrder.Str5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

            End With
            SetSQLString = SQL

            SetCommandType = enuCommandType.Insert_Command
            SetEXEC_TYPE = EXEC.Execute_Command
            EXEC_Command()



            ' SA is the stored Total_Qty for the order, taken only when the order has an
            ' order_date. A stored row is counted once when the order has a line with the same
            ' SKU.
            SQL_Body = " SELECT     SUM(tb_OrderItemLocation.Total_Qty) AS SA " _
                & " FROM  tb_Order INNER JOIN " _
                & " tb_OrderItemLocation ON tb_Order.Order_Index = tb_OrderItemLocation.Order_Index " _
                & " where tb_Order.order_date is not null AND tb_Order.Order_Index=@Order_Index" _
                & " AND EXISTS (SELECT 1 FROM tb_OrderItem WHERE tb_OrderItem.Order_Index = tb_OrderItemLocation.Order_Index AND tb_OrderItem.Sku_Index = tb_OrderItemLocation.Sku_Index)"


            With SQLServerCommand
                .Connection = Connection
                .Transaction = SQLTransaction
                .CommandText = SQL_Body
                ' A CommandTimeout of 0 removes the time limit for this query, and the setting
                ' stays on the shared command for the rest of the method.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
            End With


            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = SQLTransaction
            If DS.Tables.Contains("Qty_Bal") Then DS.Tables("Qty_Bal").Clear()
            ' As with "tbl", the table is cleared before Fill so only this order's SA row is read.
            DataAdapter.Fill(DS, "Qty_Bal")

            ' The status roll-up: SA of 0 sets status 1, SA equal to the order's ordered Total_Qty
            ' sets status 5, anything else sets status 4, each time on both the job order and the
            ' order.
            If DS.Tables("Qty_Bal").Rows.Count <> 0 Then

                ' SA arrives as text through ToString and is turned into a number with Val before
                ' the comparisons below.
                SumTotal_Qty = Val(DS.Tables("Qty_Bal").Rows(0).Item("SA").ToString())

                ' Nothing counted as stored for the order, so the job order and order both go to
                ' status 1.
                If SumTotal_Qty = 0 Then

                    SQL = " UPDATE tb_JobOrder "
                    SQL &= "SET status=1 "
                    SQL = SQL & " WHERE JobOrder_Index=@JobOrder_Index"
                    SQLServerCommand.Parameters.Clear()
                    SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index

                    SetSQLString = SQL
                    SetCommandType = enuCommandType.Insert_Command
                    SetEXEC_TYPE = EXEC.Execute_Command
                    EXEC_Command()

                    SQL = " UPDATE tb_Order "
                    SQL &= "SET status=1 "
                    SQL = SQL & " WHERE Order_Index=@Order_Index"
                    SQLServerCommand.Parameters.Clear()
                    SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index

                    SetSQLString = SQL
                    SetCommandType = enuCommandType.Insert_Command
                    SetEXEC_TYPE = EXEC.Execute_Command
                    EXEC_Command()
                Else
                    ' Returns a row only when the order's ordered Total_Qty exactly equals SA.
                    ' E.g. lines of 10 and 20 sum to 30: an SA of 30 returns the row, and an SA of
                    ' 12 returns nothing.
                    SQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, Order_Index "
                    SQL &= "  FROM tb_OrderItem "
                    SQL = SQL & " WHERE Order_Index =@Order_Index "
                    SQL &= " GROUP BY Order_Index "
                    SQL = SQL & " Having Sum(Total_Qty)=@SumTotal_Qty "

                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = SQLTransaction
                        .CommandText = SQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index
                        .Parameters.Add("@SumTotal_Qty", SqlDbType.Float, 8).Value = SumTotal_Qty
                    End With

                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = SQLTransaction
                    If DS.Tables.Contains("Total_Qty") Then DS.Tables("Total_Qty").Clear()
                    ' Cleared before Fill for the same reason as the other DS tables, so a row
                    ' from an earlier call cannot pass as a match.
                    DataAdapter.Fill(DS, "Total_Qty")
                    If DS.Tables("Total_Qty").Rows.Count <> 0 Then

                        SumTotal_Qty = Val(DS.Tables("Total_Qty").Rows(0).Item("SumTotal_Qty").ToString())


                        ' Fully stored: status 5 on the job order and the order, and every
                        ' tb_AssetLocationBalance row of the order gets Status 1.
                        SQL = " UPDATE tb_JobOrder "
                        SQL &= "SET status=5 "
                        SQL = SQL & " WHERE JobOrder_Index=@JobOrder_Index"
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index

                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Insert_Command
                        SetEXEC_TYPE = EXEC.Execute_Command
                        EXEC_Command()


                        SQL = " UPDATE tb_Order "
                        SQL &= "SET status=5 "
                        SQL = SQL & " WHERE Order_Index=@Order_Index"
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index

                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Insert_Command
                        SetEXEC_TYPE = EXEC.Execute_Command
                        EXEC_Command()


                        SQL = " UPDATE tb_AssetLocationBalance SET  "
                        SQL &= " Status=1"
                        SQL = SQL & " WHERE Order_Index=@Order_Index"
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index

                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Insert_Command
                        SetEXEC_TYPE = EXEC.Execute_Command
                        EXEC_Command()

                    Else
                        ' Only partly stored, as in the 12-of-30 example: the job order and order
                        ' both go to status 4.
                        SQL = " UPDATE tb_JobOrder "
                        SQL &= "SET status=4 "
                        SQL = SQL & " WHERE JobOrder_Index=@JobOrder_Index"
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index

                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Insert_Command
                        SetEXEC_TYPE = EXEC.Execute_Command
                        EXEC_Command()

                        SQL = " UPDATE tb_Order "
                        SQL &= "SET status=4 "
                        SQL = SQL & " WHERE Order_Index=@Order_Index"
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index

                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Insert_Command
                        SetEXEC_TYPE = EXEC.Execute_Command
                        EXEC_Command()
                    End If
                    ' Leaves the table empty so the next call starts without this order's rows.
                    DS.Tables("Total_Qty").Clear()
                End If
            Else
                ' No SA row came back, so the job order and order are set to status 1, as for a
                ' zero sum.
                SQL = " UPDATE tb_JobOrder "
                SQL &= "SET status=1 "
                SQL = SQL & " WHERE JobOrder_Index=@JobOrder_Index"
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objJobOrder.JobOrder_Index

                SetSQLString = SQL
                SetCommandType = enuCommandType.Insert_Command
                SetEXEC_TYPE = EXEC.Execute_Command
                EXEC_Command()


                SQL = " UPDATE tb_Order "
                SQL &= "SET status=1 "
                SQL = SQL & " WHERE Order_Index=@Order_Index"
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Order_Index

                SetSQLString = SQL
                SetCommandType = enuCommandType.Insert_Command
                SetEXEC_TYPE = EXEC.Execute_Command
                EXEC_Command()

            End If
            ' Leaves the DS table empty after use, matching the clearing done before each Fill.
            DS.Tables("Qty_Bal").Clear()

            ' Committed only after every row insert, location increment, header write and status
            ' update has succeeded.
            SQLTransaction.Commit()

        Catch ex As Exception
            ' Rollback can itself fail, for example when the connection has already dropped. A
            ' SqlException from it is raised only while the transaction still has a connection;
            ' otherwise the original error is rethrown.
            Try
                SQLTransaction.Rollback()
            Catch exSQL As SqlException
                If SQLTransaction.Connection IsNot Nothing Then
                    Throw exSQL
                End If
            End Try
            Throw ex
        Finally
            ' Closes the connection whether the transaction was committed or rolled back.
            disconnectDB()
        End Try

    End Sub


End Class
End Namespace
