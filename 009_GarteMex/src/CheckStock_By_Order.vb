''' <summary>
''' Runs read-only SQL Server queries for checking stock against orders: order item details with
''' SKU, package, status and location, stock-age interval settings, withdraw locations, stock card
''' balances, transaction views and SKU details. Each public method builds a SQL string, hands it to
''' the inherited SetSQLString, then calls connectDB, EXEC_DataAdapter and disconnectDB in that
''' order. disconnectDB sits in Finally, so the connection is closed whether the query succeeds or
''' throws. Most methods then copy the inherited GetDataTable into _dataTable, which the DataTable
''' property exposes. Each such call replaces the previous result, so callers must read DataTable
''' before running the next query on the same instance.
''' </summary>
Public Class CheckStock_By_Order

    Inherits DBType_SQLServer     'เปลี่ยนจาก DBType_Oracle

#Region "Variable"
    ''' <summary>
    ''' Holds the rows of the latest query that copies its result here; it starts as an empty table,
    ''' so DataTable is not Nothing before the first query.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

#End Region

#Region "Property"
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
#End Region

#Region "Method"
    ''' <summary>
    ''' strWHERE is appended directly after the last JOIN condition with no separator, so it must
    ''' start with a space and its own WHERE. For example, " WHERE tb_Order.Order_Index='5'" gives
    ''' "...Location_Index WHERE tb_Order.Order_Index='5' ORDER BY ...". It is not escaped here, so
    ''' quoting values is up to the caller.
    ''' </summary>
    Public Sub getOrderItemDetail_By_Order(ByVal strWHERE As String)
        Dim pstrSQL As String = ""
        Try
            pstrSQL = "SELECT tb_Order.Order_No,tb_Order.Order_date, tb_OrderItem.OrderItem_Index, tb_OrderItem.Order_Index, tb_OrderItem.Sku_Index,ms_SKU.Sku_Id , tb_OrderItem.Lot_No, tb_OrderItem.PLot, "
            pstrSQL &= "    tb_OrderItem.ItemStatus_Index,ms_ItemStatus.Description as ItemStatus_Description , tb_OrderItem.Package_Index, tb_OrderItem.Ratio, tb_OrderItem.Qty, tb_OrderItem.Total_Qty,ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index) AS PackageRecieve,tb_OrderItem.Plan_Qty, "
            pstrSQL &= "    tb_OrderItem.PalletType_Index, tb_OrderItem.Pallet_Qty, tb_OrderItem.Weight, tb_OrderItem.Volume, tb_OrderItem.Serial_No, "
            pstrSQL &= "    tb_OrderItem.IsMfg_Date, tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_Date, tb_OrderItem.Status, tb_OrderItem.Comment, "
            pstrSQL &= "    tb_OrderItem.Str1, tb_OrderItem.Str2, tb_OrderItem.Str3, tb_OrderItem.Str4, tb_OrderItem.Str5, tb_OrderItem.Str6, tb_OrderItem.Str7, tb_OrderItem.Str8, "
            pstrSQL &= "    tb_OrderItem.Str9, tb_OrderItem.Str10, tb_OrderItem.Flo1, tb_OrderItem.Flo2, tb_OrderItem.Flo3, tb_OrderItem.Flo4, tb_OrderItem.Flo5,tb_OrderItem.Item_Qty,tb_OrderItem.OrderItem_Price ,"
            pstrSQL &= "    ms_Product.Product_Name_th, ms_Product.Default_Exp_Day, ms_SKU.Str1 AS SKU_Description, ms_SKURatio.Ratio AS msRatio,tb_OrderItem.Add_By,"
            pstrSQL &= "    ms_Location.Location_Alias "
            pstrSQL &= "         FROM tb_OrderItem INNER JOIN "
            pstrSQL &= "         ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
            pstrSQL &= "         tb_Order ON tb_OrderItem.Order_Index=tb_Order.Order_Index INNER JOIN "
            ' The INNER JOIN to ms_SKURatio matches on both the SKU and the item's package, so an
            ' order item whose package has no ratio row for that SKU is left out of the result.
            pstrSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItem.Package_Index = ms_SKURatio.Package_Index INNER JOIN "
            pstrSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            pstrSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT JOIN "
            pstrSQL &= "         ms_ItemStatus ON tb_OrderItem.ItemStatus_Index=ms_ItemStatus.ItemStatus_Index LEFT JOIN  "
            ' เพิ่มเรื่อง Location 2009.04.19
            pstrSQL &= "         tb_OrderItemLocation ON tb_OrderItem.OrderItem_Index=tb_OrderItemLocation.OrderItem_Index LEFT JOIN  "
            pstrSQL &= "         ms_Location ON ms_Location.Location_Index = tb_OrderItemLocation.Location_Index"

            pstrSQL &= strWHERE
            ' Ordering by order and then item keeps each order's items together, so the repeated
            ' rows from the location join sit next to each other.
            pstrSQL &= " ORDER BY tb_Order.Order_Index, tb_OrderItem.OrderItem_Index ASC"


            SetSQLString = pstrSQL

            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub getLocation_Interval()
        Dim pstrSQL As String = ""
        Try
            ' Returns one row with three columns from udf_getStockAgeInterval called with 1, 2 and
            ' 3; callers read Interval1 to Interval3 from row 0.
            pstrSQL = "select  dbo.udf_getStockAgeInterval(1) as Interval1,dbo.udf_getStockAgeInterval(2) as Interval2,dbo.udf_getStockAgeInterval(3) as Interval3 "

            SetSQLString = pstrSQL

            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub getWithdrawItemLocationDetail(ByVal Order_Index As String, ByVal Sku_Index As String, ByVal Plot As String, ByVal ItemStatus_Index As String)
        Dim pstrSQL As String = ""
        Dim pstrAND As String = ""

        Try
            pstrSQL = "SELECT * FROM VIEW_WithdrawItemLocation_ForStockByOrder "
            ' Each value is quoted and has its single quotes doubled, so a Plot of O'B is sent as
            ' 'O''B' and stays one literal; a row must match all four filters.
            pstrAND = "  WHERE  " & _
                      "Order_Index ='" & Replace(Order_Index, "'", "''") & "'" & _
                      " AND Sku_Index='" & Replace(Sku_Index, "'", "''") & "'" & _
                      " AND Plot='" & Replace(Plot, "'", "''") & "'" & _
                      " AND ItemStatus_Index='" & Replace(ItemStatus_Index, "'", "''") & "' "

            pstrSQL &= pstrAND

            SetSQLString = pstrSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Filters VIEW_Cal_StockCard by customer and SKU id. Unlike the order methods above, this one
    ''' does not assign _dataTable, so DataTable still holds the previous query's rows after it
    ''' runs.
    ''' </summary>
    Public Sub getQty_Sku_Bal1(ByVal Customer_Index As String, ByVal Sku_Id As String)
        Dim pstrSQL As String = ""
        Dim pstrAND As String = ""
        Try
            pstrSQL = " select * from VIEW_Cal_StockCard "
            pstrAND = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  " & _
                                " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'"
            pstrSQL &= pstrAND

            SetSQLString = pstrSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Works like getQty_Sku_Bal1 with an added filter on Plot_id; it also leaves _dataTable
    ''' unchanged.
    ''' </summary>
    Public Sub getQty_Plot_Bal(ByVal Customer_Index As String, ByVal Sku_Id As String, ByVal Plot_id As String)
        Dim pstrSQL As String = ""
        Dim pstrAND As String = ""
        Try
            pstrSQL = " select * from VIEW_Cal_StockCard "
            pstrAND = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  " & _
                                " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'" & _
                                " and Plot_id ='" & Replace(Plot_id, "'", "''") & "'"
            pstrSQL &= pstrAND

            SetSQLString = pstrSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' The parameter named Status is compared with the ItemStatus_Index column, so callers pass the
    ''' status index, not a description; _dataTable is left unchanged here too.
    ''' </summary>
    Public Sub getQty_Status_Bal(ByVal Customer_Index As String, ByVal Sku_Id As String, ByVal Status As String)
        Dim pstrSQL As String = ""
        Dim pstrAND As String = ""
        Try
            pstrSQL = " select * from VIEW_Cal_StockCard "
            pstrAND = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  " & _
                                " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'" & _
                                " and ItemStatus_Index ='" & Replace(Status, "'", "''") & "'"
            pstrSQL &= pstrAND
            SetSQLString = pstrSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub SearchByView_Tran_Card(ByVal pstrAND As String)
        Dim pStrSQL As String = ""

        Try

            pStrSQL = "  SELECT * FROM View_Tran_Card"
            ' The 1=1 lets pstrAND be empty, which returns every row, or a chain of clauses that
            ' each start with " AND ". pstrAND is inserted without escaping.
            pStrSQL &= "  WHERE 1=1 "
            pStrSQL &= pstrAND
            pStrSQL &= " ORDER BY Transaction_Index ASC"


            SetSQLString = pStrSQL

            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub SearchByView_Tran_Order(ByVal pstrAND As String)
        Dim pstrSQL As String = ""

        Try

            ' This query has no ORDER BY, so row order is whatever the server returns, unlike
            ' SearchByView_Tran_Card.
            pstrSQL = "  SELECT * FROM VIEW_Tran_Order"
            pstrSQL &= "  WHERE 1=1 "
            pstrSQL &= pstrAND

            SetSQLString = pstrSQL

            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ' Begin  '  20090528  '  getSukDetail function
    Public Sub getSukDetail(ByVal pStrSkuID As String)
        Dim pstrSQL As String = ""
        Try
            pstrSQL = "SELECT ms_SKU.Sku_Index, ms_SKU.UnitWeight_Index As UnitWeight, ms_Package.Description, ms_Product.Product_Name_th, "
            pstrSQL &= "       ms_SKU.Product_Index, ms_SKU.Str1 As SKU_Name_Thai, ms_SKU.Sku_Id, ms_Product.Product_Id, ms_ProductType.Description AS ProductType_Description "
            pstrSQL &= "FROM ms_SKU LEFT OUTER JOIN "
            pstrSQL &= "     ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT OUTER JOIN "
            pstrSQL &= "     ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN "
            pstrSQL &= "     ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index "
            ' Matches Sku_Id exactly. The LEFT OUTER JOINs keep the SKU row even when its product,
            ' package or product type is missing, with those columns null. An unknown id gives an
            ' empty table.
            pstrSQL &= " WHERE ms_SKU.Sku_Id='" & Replace(pStrSkuID, "'", "''") & "' "

            SetSQLString = pstrSQL

            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ' End  '  20090528  '  getSukDetail function
#End Region
End Class
