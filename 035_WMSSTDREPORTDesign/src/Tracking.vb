''' <summary>
''' Runs read-only report queries for the warehouse system against SQL Server through the inherited
''' data-access members. Each public method builds one SQL string, assigns it to SetSQLString, opens
''' the connection, fills the adapter, and calls disconnectDB in Finally, so the connection is
''' released on success and on error. Most methods then copy the filled table into _dataTable, which
''' callers read through DataTable after the call returns. Each query method overwrites the previous
''' result, so one instance holds only the last query's rows.
''' </summary>
Public Class Tracking
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Starts as an empty table, so DataTable is never Nothing before the first query. Each query
    ''' that copies its result here replaces this table rather than adding to it.
    ''' </summary>
    Private _dataTable As New DataTable

    Private _scalarOutput As String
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
    ''' <summary>
    ''' The caller's filter is inserted between the join chain and ORDER BY, so strWHERE must begin
    ''' with " WHERE" (or be empty to return every order line). Rows come back sorted by order, then
    ''' by line within the order.
    ''' </summary>
    Public Sub getOrderItemDetail_By_Order(ByVal strWHERE As String)
        Dim strSQL As String = ""

        Try


            strSQL = "SELECT tb_Order.Order_No,tb_Order.Order_date,tb_Order.PO_No, tb_OrderItem.OrderItem_Index, tb_OrderItem.Order_Index, tb_OrderItem.Sku_Index,ms_SKU.Sku_Id , tb_OrderItem.Lot_No, tb_OrderItem.PLot, "
            strSQL += "    tb_OrderItem.ItemStatus_Index,ms_ItemStatus.Description as ItemStatus_Description , tb_OrderItem.Package_Index, tb_OrderItem.Ratio, tb_OrderItem.Qty, tb_OrderItem.Total_Qty,ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index) AS PackageRecieve,tb_OrderItem.Plan_Qty, "
            strSQL += "    tb_OrderItem.PalletType_Index, tb_OrderItem.Pallet_Qty, tb_OrderItem.Weight, tb_OrderItem.Volume, tb_OrderItem.Serial_No, "
            strSQL += "    tb_OrderItem.IsMfg_Date, tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_Date, tb_OrderItem.Status, tb_OrderItem.Comment, "
            strSQL += "    tb_OrderItem.Str1, tb_OrderItem.Str2, tb_OrderItem.Str3, tb_OrderItem.Str4, tb_OrderItem.Str5, tb_OrderItem.Str6, tb_OrderItem.Str7, tb_OrderItem.Str8, "
            strSQL += "    tb_OrderItem.Str9, tb_OrderItem.Str10, tb_OrderItem.Flo1, tb_OrderItem.Flo2, tb_OrderItem.Flo3, tb_OrderItem.Flo4, tb_OrderItem.Flo5,tb_OrderItem.Item_Qty,tb_OrderItem.OrderItem_Price ,"
            strSQL += "    ms_Product.Product_Name_th, ms_Product.Default_Exp_Day, ms_SKU.Str1 AS SKU_Description, ms_SKURatio.Ratio AS msRatio,tb_OrderItem.Add_By"
            strSQL += "         FROM tb_OrderItem INNER JOIN "
            strSQL += "         ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
            strSQL += "         tb_Order ON tb_OrderItem.Order_Index=tb_Order.Order_Index INNER JOIN "
            ' Joining on both SKU and the line's package means an order line appears only if its
            ' SKU has a ratio row for that exact package; msRatio is that package's ratio.
            strSQL += "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItem.Package_Index = ms_SKURatio.Package_Index INNER JOIN "
            strSQL += "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            ' This join uses the SKU's own Package_Index, not the line's, so PackageSKU describes
            ' the SKU's package while PackageRecieve comes from the function using the line's
            ' package.
            strSQL += "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT JOIN "
            ' LEFT JOIN keeps lines with no matching item status; ItemStatus_Description is then
            ' NULL.
            strSQL += "         ms_ItemStatus ON tb_OrderItem.ItemStatus_Index=ms_ItemStatus.ItemStatus_Index "

            ' The join text above ends with a space, so a filter such as " WHERE
            ' tb_Order.Order_No='X'" appends cleanly.
            strSQL &= strWHERE & " ORDER BY tb_Order.Order_Index, tb_OrderItem.OrderItem_Index ASC"
            ' The base class runs the query in this order: set the SQL, open the connection, fill
            ' through the adapter, then read the result through GetDataTable.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeded or threw, so the connection is closed before any
            ' rethrown exception reaches the caller.
            Call disconnectDB()
        End Try
    End Sub

    Public Sub getLocation_Interval()
        Try
            ' Returns a single row with three columns, produced by calling the same database
            ' function with arguments 1, 2 and 3.
            Dim strSQL As String = "select  dbo.udf_getStockAgeInterval(1) as Interval1,dbo.udf_getStockAgeInterval(2) as Interval2,dbo.udf_getStockAgeInterval(3) as Interval3 "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Totals withdrawal lines from the view per withdrawal and SKU attribute set; strWHERE goes
    ''' between FROM and GROUP BY, so it must start with " WHERE" or be empty.
    ''' </summary>
    Public Sub getWithdrawItemLocationDetail(ByVal strWHERE As String)
        Dim strSQL As String = ""
        Dim strGROUP As String = ""
        Try
            ' Qty, Total_Qty, weight, volume, price and item counts are summed; every other
            ' selected column also appears in the GROUP BY so the query is valid.
            strSQL &= " SELECT Order_Index ,Withdraw_Date,SO_No,Withdraw_Date,Withdraw_No,str4,Sku_Index,SKU_Id,sum(Qty) as Qty,SKU_Description"
            strSQL &= "  ,Sku_PackageDescription,sum(Total_Qty)as Total_Qty,sum(WeightOut) as WeightOut ,sum(VolumeOut) as VolumeOut,ItemStatus_Description,Add_By,Mfg_Date,Exp_Date,sum(Price_Out) as Price_Out ,sum(QtyItemOut) as QtyItemOut,Description"
            strSQL &= " FROM VIEW_WithDrawAssetItemLocation "

            strGROUP &= " GROUP BY Order_Index,Withdraw_Date,SO_No,Withdraw_Date,Withdraw_No,str4,Sku_Index,SKU_Id,SKU_Description"
            strGROUP &= " ,Sku_PackageDescription,ItemStatus_Description,Add_By,Mfg_Date,Exp_Date,Description"
            ' The filter is applied before grouping, so it restricts which detail rows are summed
            ' rather than filtering the totals.
            strSQL &= strWHERE & strGROUP
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Filters the stock card view by customer and SKU. The filled rows stay in the base class;
    ''' _dataTable is not reassigned here.
    ''' </summary>
    Public Sub getQty_Sku_Bal1(ByVal Customer_Index As String, ByVal Sku_Id As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " select * from VIEW_Cal_StockCard "
            ' Doubling single quotes keeps a value inside its SQL literal; a SKU of O'B becomes
            ' 'O''B'.
            strWhere = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  "
            strWhere = strWhere & " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'"

            strSQL &= strWhere
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same stock card lookup narrowed further by Plot_id; the result is likewise not copied into
    ''' _dataTable.
    ''' </summary>
    Public Sub getQty_Plot_Bal(ByVal Customer_Index As String, ByVal Sku_Id As String, ByVal Plot_id As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " select * from VIEW_Cal_StockCard "
            strWhere = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  "
            strWhere = strWhere & " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'"
            strWhere = strWhere & " and Plot_id ='" & Replace(Plot_id, "'", "''") & "'"

            strSQL &= strWhere
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup narrowed by the item status index passed as Status, compared as a quoted string.
    ''' </summary>
    Public Sub getQty_Status_Bal(ByVal Customer_Index As String, ByVal Sku_Id As String, ByVal Status As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " select * from VIEW_Cal_StockCard "
            strWhere = "Where Customer_Index ='" & Replace(Customer_Index, "'", "''") & "'  "
            strWhere = strWhere & " and Sku_Id ='" & Replace(Sku_Id, "'", "''") & "'"
            strWhere = strWhere & " and ItemStatus_Index ='" & Replace(Status, "'", "''") & "'"

            strSQL &= strWhere
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' pstrAND is appended after a fixed condition, so each caller clause should start with " AND",
    ''' e.g. " AND Sku_Id='A1'"; an empty string returns the whole view.
    ''' </summary>
    Public Sub SearchByView_Tran_Card(ByVal pstrAND As String)
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT * FROM View_Tran_Card"
            ' The constant true condition lets any number of " AND ..." clauses follow without
            ' checking whether one is first.
            strSQL &= "  WHERE 1=1 "
            strSQL &= pstrAND
            ' Transactions come back in Transaction_Index order, giving the card its sequence.
            strSQL &= " ORDER BY Transaction_Index ASC"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same " AND ..." convention as the transaction card search, but adds no ORDER BY, so
    ''' row order is whatever the database returns.
    ''' </summary>
    Public Sub SearchByView_Tran_Order(ByVal pstrAND As String)
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT * FROM VIEW_Tran_Order"
            strSQL &= "  WHERE 1=1 "
            strSQL &= pstrAND

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one SKU by its Id with product, package and product type details.
    ''' </summary>
    Public Sub getSukDetail(ByVal pStrSkuID As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT ms_SKU.Sku_Index, ms_SKU.UnitWeight_Index As UnitWeight, ms_Package.Description, ms_Product.Product_Name_th, "
            strSQL += "       ms_SKU.Product_Index, ms_SKU.Str1 As SKU_Name_Thai, ms_SKU.Sku_Id, ms_Product.Product_Id, ms_ProductType.Description AS ProductType_Description "
            ' LEFT OUTER joins keep the SKU row even when its product, package or product type is
            ' missing; those columns are then NULL.
            strSQL += "FROM ms_SKU LEFT OUTER JOIN "
            strSQL += "     ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT OUTER JOIN "
            strSQL += "     ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN "
            strSQL += "     ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index "
            ' Quotes in the Id are doubled so the value stays one literal; an Id with no match
            ' yields an empty table.
            strSQL += " WHERE ms_SKU.Sku_Id='" & Replace(pStrSkuID, "'", "''") & "' "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

End Class
