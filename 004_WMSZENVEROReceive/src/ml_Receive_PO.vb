' Reads purchase order balances and plans for receiving, and sets a purchase order's
' StatusReceive. It follows the same pattern as the other receive data classes: build a SQL
' string, pass it to SetSQLString, then call connectDB, EXEC_DataAdapter and GetDataTable, with
' disconnectDB in Finally. Every call leaves its rows in the shared _dataTable read through the
' DataTable property. Balances are computed in SQL as ordered minus received quantity, weight and
' volume. Orders count as open for receiving when Status is 2 and StatusReceive is not -2, the
' enuPlanStatus.DOWNMODE value that UpdatePOItem can write.
Namespace Global.WMS_STD_INB_Receive_Datalayer
''' <summary>
''' Each method overwrites _dataTable, so callers read DataTable right after the call whose rows
''' they need.
''' </summary>
Public Class ml_Receive_PO
    Inherits WMS_SM_Formula.DBType_SQLServer

    ' Plan_Process of a receive line made from this plan (Receive_Type of the plan's StatusReceive);
    ' DOWNMODE gives the plan back when the line is cancelled.
    Enum enuPlanStatus
        ''' <summary>
        ''' Passed to UpdatePOItem, it removes the order from the GetPOItem and getPopUp_POSearch
        ''' results.
        ''' </summary>
        DOWNMODE = -2
        PROCESS = 9
        Success = 10
    End Enum

    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    Private objStatus As enuOperation_Type

#Region "Property"
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

    ''' <summary>
    ''' After this, Clear throws on the Nothing table until a query assigns a new one.
    ''' </summary>
    Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    Sub getPo_bysku(ByVal Sku_Index As String, ByVal strPoNo As String)
        Dim strSelect As String = ""
        Try
            ' Qty_Bal is Qty minus Received_Qty; for Qty 12 and Received_Qty 5 it reads 7, and the
            ' weight and volume balances work the same way.
            strSelect = "SELECT     Po.PurchaseOrder_No, Poi.PurchaseOrder_Index, Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            strSelect += "       Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal, Poi.Qty, Poi.Total_Qty, "
            strSelect += "  dbo.ms_Product.Product_Name_th "
            strSelect += " FROM         dbo.tb_PurchaseOrder Po INNER JOIN"
            strSelect += "        dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index INNER JOIN"
            ' The inner join to ms_SKU drops items whose SKU row is missing, while the outer join
            ' to ms_Product leaves Product_Name_th null when the SKU has no product.
            strSelect += "  dbo.ms_SKU ON Poi.Sku_Index = dbo.ms_SKU.Sku_Index LEFT OUTER JOIN "
            strSelect += "    dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index "
            ' Filtering uses Total_Qty - Total_Received_Qty, not the Qty columns behind Qty_Bal,
            ' and no order number or status condition is applied.
            strSelect += "     WHERE     (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0 "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    Sub getPo_byPoi_Index(ByVal Poi_Index As String)
        Dim strSelect As String = ""
        Try
            ' Reads the balance of a single item by its index; an unknown index yields no rows.
            strSelect = " SELECT    Qty - Received_Qty AS Qty_Bal,Weight - Received_Weight AS Weight_Bal,Volume - Received_Volume AS Volume_Bal,PurchaseOrder_Index,qty"
            strSelect += "     FROM    tb_PurchaseOrderItem"
            strSelect += "     where PurchaseOrderItem_index ='" & Replace(Poi_Index, "'", "''") & "'"

            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getPo_bysku(ByVal Sku_Index As String, ByVal strCondition As String, ByVal strPo_No As String)
        Dim strSelect As String = ""
        Try
            strSelect = " SELECT     Po.PurchaseOrder_No,Po.Status,Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            strSelect += "     Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal,Poi.Package_Inex"
            strSelect += "     FROM     dbo.tb_PurchaseOrder Po INNER JOIN"
            strSelect += "     dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index"
            ' Unlike the two-argument overload, this one requires Status 2 and the given order
            ' number.
            strSelect += "     WHERE     Po.Status = 2 AND (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0  and  Po.PurchaseOrder_No ='" & Replace(strPo_No, "'", "''") & "'"
            ' strCondition is appended after "and", so it must be a complete boolean expression;
            ' an empty string leaves a dangling "and" and the query fails.
            strSelect += "     and " & strCondition
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub Select_OrderID(ByVal Order_id As String, ByVal Item_Number As String) 'Check Old ----> New Order (Use Old Order Id)
        Dim strSelect As String = ""

        Try
            strSelect = " SELECT *"
            strSelect += " FROM VIEW_PurchaseOrder "
            ' Only rows with File_Status 1 and a positive Remain_Qty for this order and item
            ' number are returned.
            strSelect += " where File_Status = 1 and PurchaseOrder_Number = '" & Replace(Order_id, "'", "''") & "'"
            strSelect += " and Item_Number = '" & Replace(Item_Number, "'", "''") & "'"
            strSelect += " and Remain_Qty > 0"

            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub GetPOItem(ByVal PurchaseOrder_No As String)
        Dim strSelect As String = ""
        Try
            strSelect = " SELECT     tb_PurchaseOrder.PurchaseOrder_No, tb_PurchaseOrder.PurchaseOrder_Index, tb_PurchaseOrderItem.PurchaseOrderItem_Index, "
            strSelect += "           ms_SKU.Sku_Id, ms_SKU.Sku_Index, ms_SKU.Str1, ms_Package.Package_Index, ms_Package.Description AS Package_DES, "
            ' The alias Total_Qty holds the remaining quantity, so Qty 20 with Received_Qty 8
            ' gives 12, while Weight and Volume are not reduced by received amounts.
            strSelect += "            (tb_PurchaseOrderItem.Qty - tb_PurchaseOrderItem.Received_Qty )AS Total_Qty , tb_PurchaseOrderItem.Weight, tb_PurchaseOrderItem.Volume, tb_PurchaseOrder.Status, "
            strSelect += "           tb_PurchaseOrderItem.UnitPrice,tb_PurchaseOrderItem.Amount,"
            strSelect += "           tb_PurchaseOrder.Supplier_Index"
            strSelect += " FROM         ms_Package RIGHT OUTER JOIN "
            strSelect += "           tb_PurchaseOrderItem ON ms_Package.Package_Index = tb_PurchaseOrderItem.Package_Index LEFT OUTER JOIN "
            strSelect += "           ms_SKU ON tb_PurchaseOrderItem.Sku_Index = ms_SKU.Sku_Index RIGHT OUTER JOIN"
            ' The final right join keeps every matching order, so an order without items still
            ' returns one row with null item, SKU and package columns.
            strSelect += "           tb_PurchaseOrder ON tb_PurchaseOrderItem.PurchaseOrder_Index = tb_PurchaseOrder.PurchaseOrder_Index "
            ' The space in "- 2" still parses as minus two, the DOWNMODE value.
            strSelect += " WHERE     tb_PurchaseOrder.Status = 2  and tb_PurchaseOrder.StatusReceive <> - 2 and tb_PurchaseOrder.PurchaseOrder_No = '" & Replace(PurchaseOrder_No, "'", "''") & "'"

            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub UpdatePOItem(ByVal PurchaseOrder_No As String, ByVal Status_Id As Integer)
        Dim strSelect As String = ""
        Try
            strSelect = " UPDATE tb_PurchaseOrder SET "
            ' Status_Id goes in unquoted as an integer; enuPlanStatus.PROCESS writes 9 and Success
            ' writes 10.
            strSelect += " StatusReceive = " & Status_Id
            strSelect += " WHERE PurchaseOrder_No='" & Replace(PurchaseOrder_No, "'", "''") & "'"


            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' After the UPDATE, whatever GetDataTable returns replaces the earlier result in
            ' _dataTable.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getPopUp_POSearch(ByVal WhereString As String)
        Dim strSelect As String = ""
        Dim strOrder As String = ""
        Try
            strSelect = " select * from VIEW_PO_PopUP where  status =2 and StatusReceive <> -2 "
            ' WhereString is appended right after the StatusReceive test, so it must begin with a
            ' connector such as AND; an empty string lists every order in the view with status 2
            ' not set to -2.
            Me.SetSQLString = strSelect + WhereString   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getPurchaseOrder_No(ByVal PurchaseOrder_No As String)
        Dim strSelect As String = ""
        Try
            ' Unlike getPopUp_POSearch, no status filter applies here, so an order set to -2 or in
            ' any status is still returned.
            strSelect = " select * from VIEW_PO_PopUP  where PurchaseOrder_No ='" & Replace(PurchaseOrder_No, "'", "''") & "' "
            strSelect += " ORDER BY PurchaseOrder_Index asc "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
End Class
End Namespace
