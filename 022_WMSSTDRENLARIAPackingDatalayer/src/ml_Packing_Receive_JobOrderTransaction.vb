Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer

Public Class ml_Packing_Receive_JobOrderTransaction
    Inherits DBType_SQLServer

#Region "Class Member Declarations"
    ''' <summary>
    ''' Holds the result of the most recent read method. Each read replaces the whole table rather
    ''' than adding rows, so a caller must take what it needs from DataTable before making the next
    ''' read call on the same instance.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Keeps references to the header and item list passed to the three-argument constructor; the
    ''' other two constructors leave the default new header in place and the item list as Nothing.
    ''' </summary>
    Dim _objHeader As New ml_Packing_Receive_JobOrder
    Dim _objItemCollection As List(Of ml_Packing_Receive_OrderItemLocation)
    Dim _objItem As New ml_Packing_Receive_OrderItemLocation
    Private _newJobOrder_Index As String

#End Region 'Class Member Declarations

#Region "Define intial x"
    ''' <summary>
    ''' Returns the table left by the last read call, or the empty table created with the field if
    ''' no read has run yet.
    ''' </summary>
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

#End Region ' Intial property

    Private Property NewJobOrder_Index() As String
        Get
            Return _newJobOrder_Index
        End Get
        Set(ByVal Value As String)
            _newJobOrder_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the operation type only; nothing touches the database until one of the methods below
    ''' is called.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Takes the header and item list as references, so later changes the caller makes to those
    ''' objects are visible through the stored fields.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As ml_Packing_Receive_JobOrder, _
    ByVal objItemCollection As List(Of ml_Packing_Receive_OrderItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each single quote, so
    ''' "ab'c" becomes "ab''c" and the quote cannot close the literal early. A Nothing value becomes
    ''' an empty string, so the WHERE clause compares against '' instead of failing on a null
    ''' reference.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return If(Value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Loads every column of the job order rows linked to the given order into DataTable; an order
    ''' with no job order yields an empty table. The connection is opened per call and closed in
    ''' Finally, on success and on error alike.
    ''' </summary>
    Public Sub getJobOrderHeader(ByVal Order_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = "Select * from tb_JobOrder "
            strSQL &= " WHERE Order_Index='" & SqlText(Order_Index) & "'"

            ' The statement text must be set before the adapter runs, and the table is read back
            ' only after EXEC_DataAdapter has filled it.
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    Public Sub getOrderItemDetail(ByVal Order_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            ' Builds the item grid for one order: item quantities and free-text fields, plus SKU
            ' code, product names, default expiry days, the master ratio for the item's package
            ' and the status and definition names.
            strSQL = "SELECT tb_OrderItem.OrderItem_Index, tb_OrderItem.Order_Index, tb_OrderItem.Sku_Index,ms_SKU.Sku_Id , tb_OrderItem.Lot_No, tb_OrderItem.PLot, "
            strSQL &= "    tb_OrderItem.ItemStatus_Index, tb_OrderItem.Package_Index, tb_OrderItem.Ratio, tb_OrderItem.Qty, tb_OrderItem.Total_Qty, " & _
            "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index) AS PackageRecieve,tb_OrderItem.Plan_Qty, "
            strSQL &= "    tb_OrderItem.PalletType_Index, tb_OrderItem.Pallet_Qty, tb_OrderItem.Weight, tb_OrderItem.Volume, tb_OrderItem.Serial_No, "
            strSQL &= "    tb_OrderItem.IsMfg_Date, tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_Date, tb_OrderItem.Status, tb_OrderItem.Comment, "
            strSQL &= "    tb_OrderItem.Str1, tb_OrderItem.Str2, tb_OrderItem.Str3, tb_OrderItem.Str4, tb_OrderItem.Str5, tb_OrderItem.Str6, tb_OrderItem.Str7, tb_OrderItem.Str8, "
            strSQL &= "    tb_OrderItem.Str9, tb_OrderItem.Str10, tb_OrderItem.Flo1, tb_OrderItem.Flo2, tb_OrderItem.Flo3, tb_OrderItem.Flo4, tb_OrderItem.Flo5, "
            strSQL &= "    ms_Product.Product_Name_th, ms_Product.Default_Exp_Day, ms_SKU.Str1 AS SKU_Description, ms_SKURatio.Ratio AS msRatio , ms_ItemStatus.Description as ItemStatus_Description ,ms_ItemDefinition.ItemDefinition_Index, ms_ItemDefinition.ItemDefinition_Name,ms_Product.Product_Name_en "
            strSQL &= "  FROM tb_OrderItem INNER JOIN "
            strSQL &= "         ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            ' The ratio join matches both the SKU and the item's own package, so an item whose
            ' package has no ratio row for its SKU is left out of the result. msRatio then carries
            ' the master ratio next to the ratio stored on the item.
            strSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItem.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            strSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            ' ms_Package is joined on the SKU's own package, so PackageSKU describes the SKU's
            ' base package. PackageRecieve instead comes from the database function for the item's
            ' package, and the two can differ.
            strSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index  LEFT JOIN "
            ' The two LEFT JOINs keep items that have no status or no item definition; those name
            ' columns then come back NULL instead of the item disappearing.
            strSQL &= "           ms_ItemStatus ON tb_OrderItem.ItemStatus_Index =ms_ItemStatus.ItemStatus_Index LEFT JOIN "
            strSQL &= "         ms_ItemDefinition ON tb_OrderItem.ItemDefinition_Index = ms_ItemDefinition.ItemDefinition_Index "

            strWhere = " WHERE tb_OrderItem.Order_Index ='" & SqlText(Order_Index) & "' "

            strSQL &= strWhere

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads a single order item by its own index, with the same item columns as the order grid
    ''' plus the SKU's Qty_Per_Pallet and the pallet type name. An unknown index gives an empty
    ''' table.
    ''' </summary>
    Public Sub getProductSelection(ByVal OrderItem_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "SELECT tb_OrderItem.OrderItem_Index, tb_OrderItem.Order_Index, tb_OrderItem.Sku_Index,ms_SKU.Sku_Id , tb_OrderItem.Lot_No, tb_OrderItem.PLot, "
            strSQL &= "    tb_OrderItem.ItemStatus_Index, tb_OrderItem.Package_Index, tb_OrderItem.Ratio, tb_OrderItem.Qty, tb_OrderItem.Total_Qty, " & _
            "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index) AS PackageRecieve,tb_OrderItem.Plan_Qty, "
            strSQL &= "    tb_OrderItem.PalletType_Index, tb_OrderItem.Pallet_Qty, tb_OrderItem.Weight, tb_OrderItem.Volume, tb_OrderItem.Serial_No, "
            strSQL &= "    tb_OrderItem.IsMfg_Date, tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_Date, tb_OrderItem.Status, tb_OrderItem.Comment, "
            strSQL &= "    tb_OrderItem.Str1, tb_OrderItem.Str2, tb_OrderItem.Str3, tb_OrderItem.Str4, tb_OrderItem.Str5, tb_OrderItem.Str6, tb_OrderItem.Str7, tb_OrderItem.Str8, "
            strSQL &= "    tb_OrderItem.Str9, tb_OrderItem.Str10, tb_OrderItem.Flo1, tb_OrderItem.Flo2, tb_OrderItem.Flo3, tb_OrderItem.Flo4, tb_OrderItem.Flo5, "
            strSQL &= "    ms_Product.Product_Name_th, ms_Product.Default_Exp_Day, ms_SKU.Str1 AS SKU_Description, ms_SKU.Qty_Per_Pallet, ms_SKURatio.Ratio AS msRatio,"
            strSQL &= "    ms_ItemStatus.Description AS ItemStatus_Description, ms_PalletType.Pallet_Name "
            strSQL &= "  FROM tb_OrderItem INNER JOIN"
            strSQL &= "         ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            strSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItem.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            strSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            ' Status and pallet type are outer-joined, so an item with no pallet type still
            ' appears with a NULL Pallet_Name; the SKU, ratio, product and package joins are inner
            ' and drop the item if any of them is missing.
            strSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index  LEFT OUTER JOIN "
            strSQL &= "         ms_ItemStatus ON tb_OrderItem.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index LEFT OUTER JOIN "
            strSQL &= "         ms_PalletType ON tb_OrderItem.PalletType_Index = ms_PalletType.PalletType_Index "

            strWhere = " WHERE tb_OrderItem.OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "

            strSQL &= strWhere

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads back the split rows that insert_temp_Allocate_Qty wrote for one item. Qty, Total_Qty,
    ''' Ratio and Tag_No come from the temp rows, not from the item, so the result has one row per
    ''' planned tag.
    ''' </summary>
    Public Sub getTemp_Allocate_Qty(ByVal OrderItem_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "SELECT tb_OrderItem.OrderItem_Index, tb_OrderItem.Order_Index, tb_OrderItem.Sku_Index,ms_SKU.Sku_Id,temp_Allocate_Qty.Qty,temp_Allocate_Qty.Total_Qty,temp_Allocate_Qty.Ratio,temp_Allocate_Qty.Tag_No,  "
            strSQL &= "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index) AS PackageRecieve "
            strSQL &= "        FROM tb_OrderItem INNER JOIN "
            strSQL &= "         temp_Allocate_Qty ON tb_OrderItem.OrderItem_Index=temp_Allocate_Qty.OrderItem_Index INNER JOIN "
            strSQL &= "         ms_SKU ON tb_OrderItem.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            strSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItem.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            strSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            strSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index  "

            ' Filtering on gComputerName keeps each workstation's split separate, so two machines
            ' splitting items at the same time do not see each other's temp rows.
            strWhere = " WHERE temp_Allocate_Qty.Computer_Name='" & SqlText(gComputerName) & "' AND tb_OrderItem.OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "

            strSQL &= strWhere

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists every location row of an order with SKU, product, package, location alias, pallet and
    ''' status details. The pallet type join is inner, so a location row whose pallet type is not
    ''' found is left out; location and status are outer-joined and may come back NULL.
    ''' </summary>
    Public Sub getProductLocation_By_OrderIndex(ByVal Order_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "SELECT tb_OrderItemLocation.OrderItemLocation_Index,tb_OrderItemLocation.OrderItem_Index, tb_OrderItemLocation.Order_Index, tb_OrderItemLocation.Sku_Index,ms_SKU.Sku_Id,tb_OrderItemLocation.Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Total_Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Tag_No,tb_OrderItemLocation.Location_Index , "
            strSQL &= "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItemLocation.Sku_Index, tb_OrderItemLocation.Package_Index) AS PackageRecieve ,ms_Location.Location_Alias"
            strSQL &= " ,ms_SKU.Sku_Id,ms_Product.Product_Name_th,ms_Product.Product_Name_en,tb_OrderItemLocation.Pallet_Qty,ms_PalletType.Pallet_Name, ms_ItemStatus.Description as ItemStatus,tb_OrderItemLocation.PLot,tb_OrderItemLocation.MixPallet"
            strSQL &= "        FROM tb_OrderItemLocation INNER JOIN "
            strSQL &= "         ms_SKU ON tb_OrderItemLocation.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            strSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItemLocation.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            strSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            strSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index INNER JOIN "
            strSQL &= "         ms_PalletType ON tb_OrderItemLocation.PalletType_Index = ms_PalletType.PalletType_Index LEFT JOIN "
            strSQL &= "         ms_Location ON tb_OrderItemLocation.Location_Index = ms_Location.Location_Index LEFT JOIN "
            strSQL &= "         ms_ItemStatus ON tb_OrderItemLocation.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index"

            strWhere = " WHERE  tb_OrderItemLocation.Order_Index ='" & SqlText(Order_Index) & "' "

            ' The WHERE clause is appended only when the statement is handed over, so strSQL
            ' itself never holds the filter.
            SetSQLString = strSQL & strWhere
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the location rows of one item within one order, with the raw PalletType_Index and
    ''' Pallet_Qty. ms_Location is inner-joined here, so a row whose Location_Index has no matching
    ''' location is not returned.
    ''' </summary>
    Public Sub getProductLocationStoreIn(ByVal Order_Index As String, ByVal OrderItem_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "SELECT tb_OrderItemLocation.OrderItemLocation_Index,tb_OrderItemLocation.OrderItem_Index, tb_OrderItemLocation.Order_Index, tb_OrderItemLocation.Sku_Index,ms_SKU.Sku_Id,tb_OrderItemLocation.Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Total_Qty,tb_OrderItemLocation.Ratio,tb_OrderItemLocation.Tag_No,tb_OrderItemLocation.Location_Index , "
            strSQL &= "      ms_Package.Description AS PackageSKU, dbo.udf_Show_PackageItem(tb_OrderItemLocation.Sku_Index, tb_OrderItemLocation.Package_Index) AS PackageRecieve ,ms_Location.Location_Alias,tb_OrderItemLocation.PalletType_Index,tb_OrderItemLocation.Pallet_Qty"
            strSQL &= "        FROM tb_OrderItemLocation INNER JOIN "
            strSQL &= "         ms_SKU ON tb_OrderItemLocation.Sku_Index = ms_SKU.Sku_Index INNER JOIN"
            strSQL &= "         ms_SKURatio ON ms_SKU.Sku_Index = ms_SKURatio.Sku_Index AND tb_OrderItemLocation.Package_Index = ms_SKURatio.Package_Index INNER JOIN"
            strSQL &= "         ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index INNER JOIN "
            strSQL &= "         ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index INNER JOIN "
            strSQL &= "         ms_Location ON tb_OrderItemLocation.Location_Index = ms_Location.Location_Index "

            strWhere = " WHERE  tb_OrderItemLocation.Order_Index ='" & SqlText(Order_Index) & "' and tb_OrderItemLocation.OrderItem_Index ='" & SqlText(OrderItem_Index) & "'"

            SetSQLString = strSQL & strWhere
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the item's Total_Qty only when its location rows add up to exactly that amount, and
    ''' 0 otherwise. An item with no location rows therefore gives 0, and so does an unknown item.
    ''' </summary>
    Public Function getTotal_Qty_By_OrderItem_Index(ByVal OrderItem_Index As String) As Double
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim dTotal_Qty As Double = 0

        Try
            strSQL = "SELECT Total_Qty "
            strSQL &= "  FROM tb_OrderItem "
            strWhere = " WHERE tb_OrderItem.OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "

            strSQL &= strWhere

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            dt.Clear()
            dt = GetDataTable()

            If dt.Rows.Count > 0 Then
                ' Val on the text form turns a NULL Total_Qty, which reads as an empty string,
                ' into 0 instead of throwing.
                dTotal_Qty = Val(dt.Rows(0)("Total_Qty").ToString)
            End If
            strSQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, OrderItem_Index "
            strSQL &= "  FROM tb_OrderItemLocation "
            strSQL &= " WHERE OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "
            strSQL &= " GROUP BY OrderItem_Index "
            ' Str writes the number with a period as decimal separator whatever the machine's
            ' culture, so the literal stays valid SQL. The match is exact: with Total_Qty 120,
            ' location rows of 50 and 70 give a row and 120 is returned; rows of 50 and 60 give no
            ' row and 0 is returned.
            strSQL &= " Having Sum(Total_Qty)=" & Str(dTotal_Qty) & " "
            SetSQLString = strSQL
            ' The second query runs on the same open connection; the Finally block closes it once
            ' for both.
            Call connectDB()
            Call EXEC_DataAdapter()

            dt2.Clear()
            dt2 = GetDataTable()

            If dt2.Rows.Count > 0 Then ' เท่า Total_Qty
                Return dTotal_Qty
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Saves a batch of location rows for one job order and keeps location capacity, the job order
    ''' header and the order status in step with them. Every statement runs in one transaction that
    ''' is committed at the end or rolled back on any error.
    ''' </summary>
    Public Sub Insert_OrderItemLocation(ByVal objCollection As List(Of ml_Packing_Receive_OrderItemLocation), _
                                        ByVal objJobOrder As ml_Packing_Receive_JobOrder)
        Dim objTrans As SqlClient.SqlTransaction

        Dim strSQL As String = ""
        Dim strOrderIndex As String = ""
        Dim strOrderNo As String = ""
        Dim dQty_Bal As Double = 0
        Dim strCustomer As String
        Dim strPLot As String
        Dim strSku As String
        Dim strItemStatus As String
        ' The transaction has to be set on the shared command before the first statement; SQL
        ' Server rejects commands on a connection that has an open local transaction unless they
        ' carry it.
        connectDB()
        objTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = objTrans
        Try
            Dim intLoop As Integer
            ' An empty collection inserts nothing and leaves strOrderIndex empty, so the status
            ' queries further down match no order.
            For intLoop = 0 To objCollection.Count - 1
                strSQL = " INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index,Order_Index,Sku_Index,Lot_No, "
                strSQL &= " Location_Index,Tag_No,PLot,ItemStatus_Index,Package_Index,Ratio,Qty,Total_Qty,"
                strSQL &= " Weight,Volume,Serial_No,PalletType_Index,Pallet_Qty, JobOrder_Index,"
                strSQL &= " MixPallet,Status,"
                strSQL &= " add_by,add_branch"
                strSQL &= " ) "
                strSQL &= " Values "
                strSQL &= "( @OrderItemLocation_Index,@OrderItem_Index,@Order_Index,@Sku_Index,@Lot_No, "
                strSQL &= " @Location_Index,@Tag_No,@PLot,@ItemStatus_Index,@Package_Index,@Ratio,@Qty,@Total_Qty,"
                strSQL &= " @Weight,@Volume,@Serial_No,@PalletType_Index,@Pallet_Qty,@JobOrder_Index, "
                strSQL &= " @MixPallet,@Status,"
                strSQL &= " @add_by,@add_branch"
                strSQL &= " ) "

                ' strOrderIndex is overwritten on each pass, so the order whose status is
                ' recalculated after the loop is the one of the last item in the collection.
                strOrderIndex = objCollection(intLoop).Order_Index
                Dim objAutoNumber As New Sy_AutoNumber
                ' The new key is written back into the caller's object before the insert, so the
                ' caller's items carry the generated indexes after the call, and they keep them
                ' even if the transaction is later rolled back.
                objCollection(intLoop).OrderItemLocation_Index = objAutoNumber.getSys_Value("OrderItemLocation_Index")
                objAutoNumber = Nothing

                With SQLServerCommand
                    ' The shared command still holds the previous statement's parameters, so they
                    ' are cleared before this row's set is added.
                    .Parameters.Clear()
                    .Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).OrderItemLocation_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).OrderItem_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).Order_Index
                    .Parameters.Add("@JobOrder_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).JobOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).Sku_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objCollection(intLoop).Lot_No
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).Location_Index
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objCollection(intLoop).Tag_No
                    .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = objCollection(intLoop).PLot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).ItemStatus_Index
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objCollection(intLoop).Pallet_Qty
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objCollection(intLoop).Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = objCollection(intLoop).Ratio
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = objCollection(intLoop).Qty
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = objCollection(intLoop).Total_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = objCollection(intLoop).Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = objCollection(intLoop).Volume
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objCollection(intLoop).Serial_No
                    .Parameters.Add("@MixPallet", SqlDbType.Bit, 1).Value = objCollection(intLoop).MixPallet
                    ' New location rows always start with status 1, whatever the collection object
                    ' holds.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                End With

                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Call EXEC_Command()

                ' Adds the row's quantity, weight and volume to the location's running totals and
                ' marks the location as used. With Current_Qty 40 and a row Total_Qty of 60 the
                ' location ends at 100. Delete_ItemLocation subtracts the same three amounts.
                strSQL = " UPDATE ms_Location  "
                strSQL &= " SET Space_Used=1,  "
                strSQL &= " Current_Qty =Current_Qty+" & Str(objCollection(intLoop).Total_Qty) & ",Current_Weight=Current_Weight+" & Str(objCollection(intLoop).Weight) & ",Current_Volume=Current_Volume+" & Str(objCollection(intLoop).Volume) & "  "
                strSQL &= "WHERE Location_Index ='" & SqlText(objCollection(intLoop).Location_Index) & "'"

                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Call EXEC_Command()
            Next

            ' Checks whether the job order already exists so the same call can either update or
            ' create it.
            strSQL = "  SELECT * "
            strSQL &= "  FROM  tb_JobOrder  "
            strSQL &= " WHERE JobOrder_Index='" & SqlText(objJobOrder.JobOrder_Index) & "'   "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = objTrans
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTrans
            ' DS is shared, and Fill adds rows to an existing table, so old rows in "tbl" are
            ' cleared first to keep the count check about this job order only.
            If DS.Tables.Contains("tbl") Then DS.Tables("tbl").Clear()
            DataAdapter.Fill(DS, "tbl")
            ' An existing job order keeps its current status and gets only its number, date, text
            ' fields and update audit columns; a new one is created with status 1.
            If DS.Tables("tbl").Rows.Count <> 0 Then
                strSQL = " UPDATE tb_JobOrder "
                strSQL &= "SET JobOrder_No=@JobOrder_No,JobOrder_Date=@JobOrder_Date,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,update_by=@update_by,update_date=getdate(),update_branch=@update_branch "
                strSQL &= " WHERE JobOrder_Index=@JobOrder_Index"
            Else
                strSQL = " INSERT INTO tb_JobOrder "
                strSQL &= "(JobOrder_Index,JobOrder_No,JobOrder_Date,Str1,Str2,Str3,Str4,Str5,Status,add_by,add_branch)"
                strSQL &= " Values (@JobOrder_Index,@JobOrder_No,@JobOrder_Date,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@add_by,@add_branch)"
            End If
            ' One parameter set covers both the UPDATE and the INSERT form, so the same block
            ' works whichever branch chose the statement.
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
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Call EXEC_Command()

            'เช็ค Balance Qty
            strSQL = " SELECT     SUM(tb_OrderItemLocation.Total_Qty) AS SA " & _
" FROM  tb_Order INNER JOIN " & _
" tb_OrderItem ON tb_Order.Order_Index = tb_OrderItem.Order_Index INNER JOIN " & _
" tb_OrderItemLocation ON tb_OrderItem.Order_Index = tb_OrderItemLocation.Order_Index AND tb_OrderItem.OrderItem_Index = tb_OrderItemLocation.OrderItem_Index AND " & _
" tb_OrderItem.Sku_Index = tb_OrderItemLocation.Sku_Index " & _
" where tb_Order.order_date is not null AND tb_Order.Order_Index='" & SqlText(strOrderIndex) & "'"
            ' The sum built above counts location rows of the order, each matched to its own item
            ' on Order_Index, OrderItem_Index and Sku_Index. Orders without an order_date are left
            ' out of the sum.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = objTrans
                .CommandText = strSQL
                ' A timeout of 0 removes the time limit for this query on the shared command.
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTrans
            DataAdapter.Fill(DS, "Qty_Bal")
            If DS.Tables("Qty_Bal").Rows.Count <> 0 Then
                ' A SUM over no matching rows returns NULL, which Val turns into 0, so an order
                ' with nothing placed goes to the status-1 branch.
                dQty_Bal = Val(DS.Tables("Qty_Bal").Rows(0)("SA").ToString)

                ' With nothing placed, both the job order and the order are set to status 1.
                If dQty_Bal = 0 Then
                    strSQL = " UPDATE tb_JobOrder "
                    strSQL &= "SET status=1 "
                    strSQL &= " WHERE JobOrder_Index='" & SqlText(objJobOrder.JobOrder_Index) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    Call EXEC_Command()

                    strSQL = " UPDATE tb_Order "
                    strSQL &= "SET status=1 "
                    strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    Call EXEC_Command()
                Else
                    'เช็คที่ Total Qty 
                    strSQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, Order_Index "
                    strSQL &= "  FROM tb_OrderItem "
                    strSQL &= " WHERE Order_Index ='" & SqlText(strOrderIndex) & "' "
                    strSQL &= " GROUP BY Order_Index "
                    strSQL &= " Having Sum(Total_Qty)=" & Str(dQty_Bal) & " "
                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = objTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = objTrans
                    DataAdapter.Fill(DS, "Total_Qty")
                    If DS.Tables("Total_Qty").Rows.Count <> 0 Then ' เท่า Total_Qty
                        ' Only the presence of a row matters for the status; the value read here
                        ' is not used by any later statement.
                        dQty_Bal = Val(DS.Tables("Total_Qty").Rows(0)("SumTotal_Qty").ToString)
                        strSQL = " UPDATE tb_JobOrder "
                        strSQL &= "SET status=5 "
                        strSQL &= " WHERE JobOrder_Index='" & SqlText(objJobOrder.JobOrder_Index) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()

                        strSQL = " UPDATE tb_Order "
                        strSQL &= "SET status=5 "
                        strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()
                    Else
                        strSQL = " UPDATE tb_JobOrder "
                        strSQL &= "SET status=4 "
                        strSQL &= " WHERE JobOrder_Index='" & SqlText(objJobOrder.JobOrder_Index) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()

                        strSQL = " UPDATE tb_Order "
                        strSQL &= "SET status=4 "
                        strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()
                    End If
                    ' Cleared so the next Fill into "Total_Qty" on the shared DataSet starts from
                    ' an empty table.
                    DS.Tables("Total_Qty").Clear()
                End If
            Else
                strSQL = " UPDATE tb_JobOrder "
                strSQL &= "SET status=1 "
                strSQL &= " WHERE JobOrder_Index='" & SqlText(objJobOrder.JobOrder_Index) & "'"
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Call EXEC_Command()

                strSQL = " UPDATE tb_Order "
                strSQL &= "SET status=1 "
                strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                Call EXEC_Command()
            End If
            ' Cleared for the same reason as "Total_Qty", because the next call on this instance
            ' fills "Qty_Bal" again.
            DS.Tables("Qty_Bal").Clear()

            ' Commits location rows, capacity changes, job order upsert and status changes
            ' together; until this point none of them is visible to other connections.
            objTrans.Commit()

        Catch ex As Exception
            ' Rolls back every change made in this call, then rethrows so the caller sees the
            ' original error.
            objTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Posts a received order into stock. For each location row of the order it creates an opening
    ''' location balance, records a pallet out-and-in history pair and writes a stock transaction
    ''' with running balances, all in one transaction.
    ''' </summary>
    Public Sub SaveData(ByVal Order_Index As String)
        Dim objTrans As SqlClient.SqlTransaction

        Dim strSQL As String = ""
        Dim strOrderIndex As String = ""

        Dim strCustomer As String
        Dim strPLot As String
        Dim strSku As String
        Dim strItemStatus As String
        Dim strDocumentTypeIndex As String = ""
        Dim dQty_Sku_Bal As Double = 0
        Dim dQty_PLot_Bal As Double = 0
        Dim dQty_ItemStatus_Bal As Double = 0
        Dim dWeight_Sku_Bal As Double = 0
        Dim dWeight_PLot_Bal As Double = 0
        Dim dWeight_ItemStatus_Bal As Double = 0
        Dim dVolume_Sku_Bal As Double = 0
        Dim dVolume_PLot_Bal As Double = 0
        Dim dVolume_ItemStatus_Bal As Double = 0

        connectDB()
        objTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = objTrans
        Try
            ' Joins each location row with its item and order so that dates, customer, document
            ' type and the two reference texts (item Str2 and Str6) are available per row.
            strSQL = "  SELECT  OIL.OrderItem_Index,OIL.Order_Index,OIL.Sku_Index,OIL.Lot_No,OIL.Location_Index,OIL.Tag_No,OIL.PLot,OIL.ItemStatus_Index,OIL.Ratio,OIL.Total_Qty,OIL.Weight,OIL.Volume,OIL.Serial_No ,OIL.PalletType_Index,OIL.Pallet_Qty, "
            strSQL &= "         O.Order_Date,O.DocumentType_Index,O.Customer_Index,OI.IsMfg_Date ,OI.Mfg_Date, OI.IsExp_Date ,OI.Exp_Date,OIL.Qty,OIL.Package_Index ,O.Order_No"
            strSQL &= "         ,OIL.MixPallet,OI.ItemDefinition_Index,OI.str2 as Referent1,OI.str6 as Referent2,O.DocumentType_Index"
            strSQL &= "  FROM  tb_OrderItemLocation OIL INNER JOIN   "
            strSQL &= "         tb_OrderItem OI ON OIL.OrderItem_Index=OI.OrderItem_Index INNER JOIN  "
            strSQL &= "        tb_Order O ON OIL.Order_Index=O.Order_Index  "
            strSQL &= " WHERE OIL.Order_Index='" & SqlText(Order_Index) & "'   "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = objTrans
                .CommandText = strSQL
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTrans
            ' A new DataSet is used here, so "tbl" holds only this order's rows and nothing is
            ' left over from earlier calls.
            DS = New DataSet
            DataAdapter.Fill(DS, "tbl")
            ' An order without location rows commits an empty transaction and changes nothing, not
            ' even its status.
            If DS.Tables("tbl").Rows.Count <> 0 Then
                For iRowCount As Integer = 0 To DS.Tables("tbl").Rows.Count - 1
                    strCustomer = DS.Tables("tbl").Rows(iRowCount)("Customer_Index").ToString
                    strPLot = DS.Tables("tbl").Rows(iRowCount)("PLot").ToString
                    strItemStatus = DS.Tables("tbl").Rows(iRowCount)("ItemStatus_Index").ToString
                    strSku = DS.Tables("tbl").Rows(iRowCount)("Sku_Index").ToString
                    strOrderIndex = DS.Tables("tbl").Rows(iRowCount)("Order_No").ToString

                    ' The order status is set to 2 once per location row; the repeats write the
                    ' same value.
                    strSQL = "UPDATE tb_Order "
                    strSQL &= " SET status =2 "
                    strSQL &= " WHERE Order_Index ='" & SqlText(DS.Tables("tbl").Rows(iRowCount)("Order_Index").ToString) & "' "

                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()

                    ' The opening balance row starts with both current and begin figures equal to
                    ' the received amount at the received location.
                    strSQL = " INSERT INTO tb_LocationBalance    "
                    strSQL &= " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,PalletType_Index,Pallet_Qty,Ratio,Qty_Bal,Weight_Bal,Volume_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,Mfg_Date,Exp_Date,IsMfg_Date,IsExp_Date,Package_Index,Qty_Recieve_Package,add_by,add_branch,MixPallet) VALUES "
                    strSQL &= " (@LocationBalance_Index,@Location_Index,@Tag_No,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@PLot,@ItemStatus_Index,@Serial_No,@PalletType_Index,@Pallet_Qty,@Ratio,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Location_Index_Begin,@Qty_Bal_Begin,@Weight_Bal_Begin,@Volume_Bal_Begin,@Mfg_Date,@Exp_Date,@IsMfg_Date,@IsExp_Date,@Package_Index,@Qty_Recieve_Package,@add_by,@add_branch,@MixPallet) "

                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoBalanceIndex As New Sy_AutoNumber
                        ' A new balance index is drawn for each row from the system numbering.
                        .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = objAutoBalanceIndex.getSys_Value("LocationBalance_Index")
                        objAutoBalanceIndex = Nothing

                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("OrderItem_Index").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Order_Index").ToString
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Lot_No").ToString
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Location_Index").ToString
                        ' Location_Index_Begin records where the goods first landed, while
                        ' Location_Index can later change as stock moves.
                        .Parameters.Add("@Location_Index_Begin", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Location_Index").ToString
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("ItemStatus_Index").ToString
                        ' Quantities come from Total_Qty, the count after applying the ratio,
                        ' while Qty_Recieve_Package keeps the package count: Qty 5 at Ratio 12
                        ' gives Qty_Bal 60 and Qty_Recieve_Package 5.
                        .Parameters.Add("@Qty_Bal_Begin", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Total_Qty")
                        .Parameters.Add("@Weight_Bal_Begin", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Weight")
                        .Parameters.Add("@Volume_Bal_Begin", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Volume")
                        .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Ratio")
                        .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Total_Qty")
                        .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Weight")
                        .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Volume")
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Serial_No").ToString
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("PalletType_Index").ToString
                        .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = DS.Tables("tbl").Rows(iRowCount)("Pallet_Qty")
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                        .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = DS.Tables("tbl").Rows(iRowCount)("IsExp_Date")
                        .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = DS.Tables("tbl").Rows(iRowCount)("IsMfg_Date")
                        ' The date values are passed straight from the row, so a NULL date in the
                        ' order item is stored as NULL in the balance row.
                        .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("tbl").Rows(iRowCount)("Exp_Date")
                        .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("tbl").Rows(iRowCount)("Mfg_Date")
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        .Parameters.Add("@MixPallet", SqlDbType.Bit, 4).Value = DS.Tables("tbl").Rows(iRowCount)("MixPallet")
                        .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Package_Index").ToString
                        .Parameters.Add("@Qty_Recieve_Package", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Qty")

                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                    ' เก็บ History การลดยอด Qty
                    strSQL = " UPDATE ms_PalletType "
                    ' Pallet_Qty is written into the statement text directly, so the value from
                    ' the row becomes part of the SQL.
                    strSQL &= "SET  Pallet_Remain=Pallet_Remain-" & DS.Tables("tbl").Rows(iRowCount)("Pallet_Qty") & " "
                    strSQL &= " WHERE  PalletType_Index ='" & SqlText(DS.Tables("tbl").Rows(iRowCount)("PalletType_Index").ToString) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                    strSQL = " INSERT INTO tb_PalletType_History  "
                    strSQL &= " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Tag_No,Order_Index,Qty_Out, Qty_Bal,add_by,add_branch) Values  "
                    ' Qty_Bal of the history row is computed in the database by
                    ' udf_PalletType_Location_Balance from the pallet type, destination and the
                    ' out quantity.
                    strSQL &= " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Tag_No,@Order_Index,@Qty_Out,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,0,@Qty_Out) ,@add_by,@add_branch) "

                    Dim objAutoHistoryIndex As New Sy_AutoNumber
                    Dim strPalletType_History_Index As String = objAutoHistoryIndex.getSys_Value("PalletType_History_Index ")
                    objAutoHistoryIndex = Nothing
                    Dim dQty_Bal_PalletType As Double = 0

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strPalletType_History_Index
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("PalletType_Index").ToString
                        .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = 1
                        ' This first history row moves the pallets from location "0" to "1" with
                        ' destination "0" and uses the out quantity; the second row reverses the
                        ' pair.
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "0"
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "1"
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "0"
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Tag_No").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Order_Index").ToString
                        .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Pallet_Qty")
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                    ' The same Pallet_Qty subtracted above is added back, so Pallet_Remain ends
                    ' where it started, while the history table gains one out row and one in row
                    ' for the tag.
                    strSQL = " UPDATE ms_PalletType "
                    strSQL &= "SET  Pallet_Remain=Pallet_Remain+" & DS.Tables("tbl").Rows(iRowCount)("Pallet_Qty") & " "
                    strSQL &= " WHERE  PalletType_Index ='" & SqlText(DS.Tables("tbl").Rows(iRowCount)("PalletType_Index").ToString) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                    strSQL = " INSERT INTO tb_PalletType_History  "
                    strSQL &= " (PalletType_History_Index,PalletType_Index,Process_Id,From_PalletType_Location_Index,To_PalletType_Location_Index,Destination_PalletType_Location_Index,Tag_No,Order_Index,Qty_In,Qty_Bal,add_by,add_branch) Values  "
                    strSQL &= " (@PalletType_History_Index,@PalletType_Index,@Process_Id,@From_PalletType_Location_Index,@To_PalletType_Location_Index,@Destination_PalletType_Location_Index,@Tag_No,@Order_Index,@Qty_In,dbo.udf_PalletType_Location_Balance(@PalletType_Index,@Destination_PalletType_Location_Index,@Qty_In,0),@add_by,@add_branch) "


                    Dim objAutoHistoryIndexAdd As New Sy_AutoNumber
                    Dim strPalletType_History_IndexAdd As String = objAutoHistoryIndexAdd.getSys_Value("PalletType_History_Index")
                    objAutoHistoryIndexAdd = Nothing

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@PalletType_History_Index", SqlDbType.VarChar, 13).Value = strPalletType_History_IndexAdd
                        .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("PalletType_Index").ToString
                        .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = 1
                        ' From and To are swapped relative to the first history row and the
                        ' destination is "1", with the quantity passed as Qty_In.
                        .Parameters.Add("@From_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "1"
                        .Parameters.Add("@To_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "0"
                        .Parameters.Add("@Destination_PalletType_Location_Index", SqlDbType.VarChar, 13).Value = "1"
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Tag_No").ToString
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Order_Index").ToString
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Pallet_Qty")
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()

                    ' Builds the stock transaction for the receipt; the parameters for it are
                    ' added only after the balances are computed below.
                    strSQL = " INSERT INTO tb_Transaction    "
                    strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_In,Weight_In,Volume_In,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,ItemDefinition_Index,Customer_Index,DocumentType_Index,Referent_1,Referent_2) VALUES "
                    strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@ItemDefinition_Index,@Customer_Index,@DocumentType_Index,@Referent1,@Referent2)"
                    ' Insert ข้าไม่เหมือนกัน เป็น Rev ให้ เพิ่ม Transaction อีกอันนึงเป็น Out
                    strDocumentTypeIndex = DS.Tables("tbl").Rows(iRowCount)("DocumentType_Index").ToString
                    ' For this one document type index a second INSERT is appended to the same
                    ' batch with Process_Id 2. It records the same amounts as outgoing, and each
                    ' quantity balance is lowered by Qty_In: a Qty_Sku_Bal of 500 with Qty_In 60
                    ' gives 440 on the out row. Weight and volume balances are copied unchanged.
                    If strDocumentTypeIndex = "0010000000022" Then
                        strSQL &= " INSERT INTO tb_Transaction    "
                        strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,ItemDefinition_Index,Customer_Index,DocumentType_Index,Referent_1,Referent_2) VALUES "
                        strSQL &= " (@Transaction_IndexOut,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,2,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,(@Qty_Sku_Bal-@Qty_In)"
                        strSQL &= " ,(@Qty_PLot_Bal-@Qty_In),(@Qty_ItemStatus_Bal-@Qty_In),@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@ItemDefinition_Index,@Customer_Index,@DocumentType_Index,@Referent1,@Referent2)"
                    End If

                    ' The nine balance figures are computed per customer and SKU, then narrowed by
                    ' PLot and by item status. The open connection and transaction are passed in
                    ' because queries on this connection must run inside the active transaction.
                    Dim objClass As New CalculateBalance
                    dQty_Sku_Bal = objClass.getQty_Sku_Bal(Connection, objTrans, strCustomer, strSku)
                    dQty_PLot_Bal = objClass.getQty_PLot_Bal(Connection, objTrans, strCustomer, strSku, strPLot)
                    dQty_ItemStatus_Bal = objClass.getQty_ItemStatus_Bal(Connection, objTrans, strCustomer, strSku, strPLot, strItemStatus)
                    dWeight_Sku_Bal = objClass.getWeight_Sku_Bal(Connection, objTrans, strCustomer, strSku)
                    dWeight_PLot_Bal = objClass.getWeight_PLot_Bal(Connection, objTrans, strCustomer, strSku, strPLot)
                    dWeight_ItemStatus_Bal = objClass.getWeight_ItemStatus_Bal(Connection, objTrans, strCustomer, strSku, strPLot, strItemStatus)
                    dVolume_Sku_Bal = objClass.getVolume_Sku_Bal(Connection, objTrans, strCustomer, strSku)
                    dVolume_PLot_Bal = objClass.getVolume_PLot_Bal(Connection, objTrans, strCustomer, strSku, strPLot)
                    dVolume_ItemStatus_Bal = objClass.getVolume_ItemStatus_Bal(Connection, objTrans, strCustomer, strSku, strPLot, strItemStatus)
                    objClass = Nothing

                    With SQLServerCommand
                        .Parameters.Clear()
                        Dim objAutoTransactionIndex As New Sy_AutoNumber
                        ' Two transaction indexes are drawn for every row, whether or not the out
                        ' row is appended; @Transaction_IndexOut feeds only the second INSERT.
                        .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoTransactionIndex.getSys_Value("Transaction_Index")
                        .Parameters.Add("@Transaction_IndexOut", SqlDbType.VarChar, 13).Value = objAutoTransactionIndex.getSys_Value("Transaction_Index")
                        objAutoTransactionIndex = Nothing

                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("OrderItem_Index").ToString
                        ' The transaction is identified by the order number, not by an index.
                        .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Order_No").ToString
                        .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Sku_Index").ToString
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Lot_No").ToString
                        ' From and To are the same location because the receipt places goods
                        ' without moving them.
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Location_Index").ToString
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("Location_Index").ToString
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Tag_No").ToString
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("PLot").ToString
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(iRowCount)("ItemStatus_Index").ToString
                        .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Total_Qty")
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Weight")
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(iRowCount)("Volume")
                        .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Serial_No").ToString
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                        ' The transaction date is the order date, not the time of saving.
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("tbl").Rows(iRowCount)("Order_Date")
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 1

                        .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dQty_Sku_Bal
                        .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dQty_PLot_Bal
                        .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dQty_ItemStatus_Bal
                        .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dWeight_Sku_Bal
                        .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dWeight_PLot_Bal
                        .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dWeight_ItemStatus_Bal
                        .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dVolume_Sku_Bal
                        .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dVolume_PLot_Bal
                        .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dVolume_ItemStatus_Bal

                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("ItemDefinition_Index").ToString
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("Customer_Index").ToString
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(iRowCount)("DocumentType_Index").ToString
                        .Parameters.Add("@Referent1", SqlDbType.VarChar, 100).Value = DS.Tables("tbl").Rows(iRowCount)("Referent1").ToString
                        .Parameters.Add("@Referent2", SqlDbType.VarChar, 100).Value = DS.Tables("tbl").Rows(iRowCount)("Referent2").ToString
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    Call connectDB()
                    EXEC_Command()

                Next
            End If
            ' Commits balances, pallet history and stock transactions for all rows at once; an
            ' error in any row rolls back every row.
            objTrans.Commit()
        Catch ex As Exception
            objTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Removes one location row and undoes its effects: returns its pallets, takes its amounts off
    ''' the location, recomputes the location's used flag and then recomputes the order and job
    ''' order status the same way Insert_OrderItemLocation does.
    ''' </summary>
    Public Sub Delete_ItemLocation(ByVal OrderItemLocation_Index As String)
        Dim objTrans As SqlClient.SqlTransaction

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderIndex As String = ""
        Dim strJobOrder_Index As String = ""
        Dim strLocation_Index As String = ""
        Dim strQty_Bal As Double = 0
        Dim strWeight_Bal As Double = 0
        Dim strVolume_Bal As Double = 0
        Dim strPalletType_Index As String = ""
        Dim dPallet_Qty As Double = 0
        Dim dQty_Bal As Double = 0

        connectDB()
        objTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = objTrans
        Try
            ' The inner join to ms_Location means a row whose location is not found is treated
            ' like a missing row, and the method then changes nothing.
            strSQL = "  SELECT  OIL.Order_Index ,OIL.JobOrder_Index,OIL.OrderItemLocation_Index ,OIL.Location_Index,OIL.Total_Qty,OIL.Weight,OIL.Volume,OIL.PalletType_Index,OIL.Pallet_Qty "
            strSQL &= "  FROM  tb_OrderItemLocation OIL  INNER JOIN "
            strSQL &= "          ms_Location L ON OIL.Location_Index=L.Location_Index "
            strSQL &= " WHERE OIL.OrderItemLocation_Index='" & SqlText(OrderItemLocation_Index) & "'   "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = objTrans
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTrans
            ' Old rows from an earlier call are cleared so that Rows(0) below is the row being
            ' deleted.
            If DS.Tables.Contains("tbl") Then DS.Tables("tbl").Clear()
            DataAdapter.Fill(DS, "tbl")
            ' If the row is not found the transaction is committed with no changes and no error is
            ' raised.
            If DS.Tables("tbl").Rows.Count <> 0 Then

                strOrderIndex = DS.Tables("tbl").Rows(0)("Order_Index").ToString
                strJobOrder_Index = DS.Tables("tbl").Rows(0)("JobOrder_Index").ToString
                strLocation_Index = DS.Tables("tbl").Rows(0)("Location_Index").ToString
                ' Val turns NULL amounts into 0, so the capacity update below subtracts nothing
                ' for them.
                strQty_Bal = Val(DS.Tables("tbl").Rows(0)("Total_Qty").ToString)
                strWeight_Bal = Val(DS.Tables("tbl").Rows(0)("Weight").ToString)
                strVolume_Bal = Val(DS.Tables("tbl").Rows(0)("Volume").ToString)
                strPalletType_Index = DS.Tables("tbl").Rows(0)("PalletType_Index").ToString
                dPallet_Qty = Val(DS.Tables("tbl").Rows(0)("Pallet_Qty").ToString)

                ' Gives the row's pallets back to the pallet type's remaining count.
                strSQL = " UPDATE ms_PalletType "
                strSQL &= "SET  Pallet_Remain=Pallet_Remain+" & dPallet_Qty & " "
                strSQL &= " WHERE  PalletType_Index ='" & SqlText(strPalletType_Index) & "'"
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' Reverses the increments Insert_OrderItemLocation made for this row, using the
                ' amounts read before the delete.
                strSQL = " UPDATE ms_Location "
                strSQL &= "SET Current_Qty=Current_Qty-" & Str(strQty_Bal) & ",Current_Weight=Current_Weight-" & Str(strWeight_Bal) & ",Current_Volume=Current_Volume-" & Str(strVolume_Bal) & " "
                strSQL &= " WHERE  Location_Index ='" & SqlText(strLocation_Index) & "'"
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' These two updates run after the subtraction because they test the new
                ' Current_Qty: a location at 50 that loses 50 reaches 0 and is marked unused,
                ' while one at 80 stays at 30 and remains used.
                strSQL = " UPDATE ms_Location "
                strSQL &= "SET Space_Used=1  "
                strSQL &= " WHERE  Location_Index ='" & SqlText(strLocation_Index) & "' AND Current_Qty >0 "
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                strSQL = " UPDATE ms_Location "
                strSQL &= "SET Space_Used=0  "
                strSQL &= " WHERE  Location_Index ='" & SqlText(strLocation_Index) & "' AND Current_Qty <=0 "
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' The row is deleted only after its amounts have been read and applied, since they
                ' come from the row itself.
                strSQL = "DELETE FROM tb_OrderItemLocation "
                strSQL &= " WHERE OrderItemLocation_Index ='" & SqlText(OrderItemLocation_Index) & "' "
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' The sum runs after the delete, so it counts only the remaining rows: an order of
                ' 150 with rows of 100 and 50 drops to 100 when the 50 row is removed and moves
                ' from status 5 to 4.
                strSQL = " SELECT     SUM(tb_OrderItemLocation.Total_Qty) AS SA " & _
" FROM  tb_Order INNER JOIN " & _
" tb_OrderItem ON tb_Order.Order_Index = tb_OrderItem.Order_Index INNER JOIN " & _
" tb_OrderItemLocation ON tb_OrderItem.Order_Index = tb_OrderItemLocation.Order_Index AND tb_OrderItem.OrderItem_Index = tb_OrderItemLocation.OrderItem_Index AND " & _
" tb_OrderItem.Sku_Index = tb_OrderItemLocation.Sku_Index " & _
" where tb_Order.order_date is not null AND tb_Order.Order_Index='" & SqlText(strOrderIndex) & "'"
                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = objTrans
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = objTrans
                DataAdapter.Fill(DS, "Qty_Bal")
                If DS.Tables("Qty_Bal").Rows.Count <> 0 Then
                    dQty_Bal = Val(DS.Tables("Qty_Bal").Rows(0)("SA").ToString)

                    If dQty_Bal = 0 Then
                        strSQL = " UPDATE tb_JobOrder "
                        strSQL &= "SET status=1 "
                        ' The job order updated is the one stored on the deleted row, not one
                        ' passed in by the caller.
                        strSQL &= " WHERE JobOrder_Index='" & SqlText(strJobOrder_Index) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()

                        strSQL = " UPDATE tb_Order "
                        strSQL &= "SET status=1 "
                        strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        Call EXEC_Command()
                    Else
                        'เช็คที่ Total Qty 
                        strSQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, Order_Index "
                        strSQL &= "  FROM tb_OrderItem "
                        strSQL &= " WHERE Order_Index ='" & SqlText(strOrderIndex) & "' "
                        strSQL &= " GROUP BY Order_Index "
                        strSQL &= " Having Sum(Total_Qty)=" & Str(dQty_Bal) & " "
                        With SQLServerCommand
                            .Connection = Connection
                            .Transaction = objTrans
                            .CommandText = strSQL
                            .CommandTimeout = 0
                        End With
                        DataAdapter.SelectCommand = SQLServerCommand
                        DataAdapter.SelectCommand.Transaction = objTrans
                        DataAdapter.Fill(DS, "Total_Qty")
                        If DS.Tables("Total_Qty").Rows.Count <> 0 Then ' เท่า Total_Qty
                            dQty_Bal = Val(DS.Tables("Total_Qty").Rows(0)("SumTotal_Qty").ToString)
                            strSQL = " UPDATE tb_JobOrder "
                            strSQL &= "SET status=5 "
                            strSQL &= " WHERE JobOrder_Index='" & SqlText(strJobOrder_Index) & "'"
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.Text
                            SetEXEC_TYPE = EXEC.NonQuery
                            Call EXEC_Command()

                            strSQL = " UPDATE tb_Order "
                            strSQL &= "SET status=5 "
                            strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.Text
                            SetEXEC_TYPE = EXEC.NonQuery
                            Call EXEC_Command()
                        Else
                            strSQL = " UPDATE tb_JobOrder "
                            strSQL &= "SET status=4 "
                            strSQL &= " WHERE JobOrder_Index='" & SqlText(strJobOrder_Index) & "'"
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.Text
                            SetEXEC_TYPE = EXEC.NonQuery
                            Call EXEC_Command()

                            strSQL = " UPDATE tb_Order "
                            strSQL &= "SET status=4 "
                            strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.Text
                            SetEXEC_TYPE = EXEC.NonQuery
                            Call EXEC_Command()
                        End If
                        ' Cleared so later Fill calls into "Total_Qty" on the shared DataSet start
                        ' empty.
                        DS.Tables("Total_Qty").Clear()
                    End If
                Else
                    strSQL = " UPDATE tb_JobOrder "
                    strSQL &= "SET status=1 "
                    strSQL &= " WHERE JobOrder_Index='" & SqlText(strJobOrder_Index) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    Call EXEC_Command()

                    strSQL = " UPDATE tb_Order "
                    strSQL &= "SET status=1 "
                    strSQL &= " WHERE Order_Index='" & SqlText(strOrderIndex) & "'"
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    Call EXEC_Command()
                End If
                DS.Tables("Qty_Bal").Clear()
            End If
            ' Commits pallet return, capacity change, delete and status change as one unit; any
            ' error rolls all of them back.
            objTrans.Commit()
        Catch ex As Exception
            objTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Rounds the split up to whole tags, so a remainder gets its own tag. Example: 10 over 3
    ''' gives 3.33, rounded down to 3, so the result is 4; 9 over 3 gives exactly 3. A divisor of
    ''' zero makes the conversion throw.
    ''' </summary>
    Public Function getTag_Qty(ByVal Product_Qty As Double, ByVal Devide_By_Qty As Double) As Integer
        ' Kept as Double so the comparison below can tell a whole quotient from one with a
        ' fraction.
        Dim tag_Qty As Double
        Dim Tag_No As Integer
        Try
            ' With Double operands a zero divisor gives Infinity or NaN here rather than an error;
            ' it is the conversion on the next line that fails.
            tag_Qty = Product_Qty / Devide_By_Qty
            Tag_No = CInt(Math.Floor(tag_Qty))

            ' The two branches together round up: 7.5 is floored to 7 and becomes 8, while 8.0
            ' stays 8. A negative quotient such as -2.5 is floored to -3 and becomes -2.
            If Tag_No = tag_Qty Then
                Tag_No = Tag_No
            ElseIf Tag_No < tag_Qty Then
                Tag_No = Tag_No + 1
            End If

            Return Tag_No

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Replaces this workstation's temp split with one row per tag for the given item. The
    ''' arguments only decide how many tags there are; the quantities shared out come from the
    ''' item's stored Qty and Total_Qty.
    ''' </summary>
    Public Sub insert_temp_Allocate_Qty(ByVal OrderItem_Index As String, ByVal Product_Qty As Double, ByVal Devide_By_Qty As Double)
        Dim objTrans As SqlClient.SqlTransaction
        Dim itag_Qty As Integer
        Dim dDevide_By_Qty As Double
        Dim dTotal_Qty As Double
        Dim strOrderItem_Index As String
        Dim strSku_Index As String
        Dim dRatio As Double

        Dim strSQL As String = ""
        Dim strOrderIndex As String = ""

        connectDB()
        objTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = objTrans
        Try
            ' The tag count is worked out before anything is written, so a division failure here
            ' rolls back the transaction before the delete takes effect.
            itag_Qty = getTag_Qty(Product_Qty, Devide_By_Qty)
            ' Removes every temp row of this workstation, not only those of this item, so only the
            ' latest split per machine survives.
            strSQL = " DELETE From temp_Allocate_Qty   "
            strSQL &= " WHERE Computer_Name ='" & SqlText(gComputerName) & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' If the item is not found, no rows are inserted but the delete above is still
            ' committed, leaving this workstation with an empty split.
            strSQL = "SELECT  OrderItem_Index,Sku_Index,Qty,Ratio,Total_Qty  FROM  tb_OrderItem   "
            strSQL &= " WHERE OrderItem_Index='" & SqlText(OrderItem_Index) & "'   "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = objTrans
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTrans
            If DS.Tables.Contains("tb_OrderItem") Then DS.Tables("tb_OrderItem").Clear()
            DataAdapter.Fill(DS, "tb_OrderItem")
            If DS.Tables("tb_OrderItem").Rows.Count <> 0 Then
                ' The item's stored Qty replaces the caller's divisor for the share calculation;
                ' the argument value is not used after the tag count.
                dDevide_By_Qty = Val(DS.Tables("tb_OrderItem").Rows(0)("Qty").ToString)
                strOrderItem_Index = DS.Tables("tb_OrderItem").Rows(0)("OrderItem_Index").ToString
                strSku_Index = DS.Tables("tb_OrderItem").Rows(0)("Sku_Index").ToString
                dRatio = Val(DS.Tables("tb_OrderItem").Rows(0)("Ratio").ToString)
                dTotal_Qty = Val(DS.Tables("tb_OrderItem").Rows(0)("Total_Qty").ToString)
                ' Splits package and base quantities evenly: Qty 10, Total_Qty 120 and 4 tags give
                ' 2.5 and 30 per tag. A tag count of 0 gives a non-finite share, but the loop
                ' below then runs no times, so nothing is inserted.
                Dim dProduct_Qty As Double = dDevide_By_Qty / itag_Qty
                Dim dProduct_total_Qty As Double = dTotal_Qty / itag_Qty
                Dim Sum_Qty As Double = 0
                Dim Sum_Total_Qty As Double = 0
                For irow As Integer = 1 To itag_Qty
                    ' When the running share would pass the item's Qty, that tag takes what
                    ' remains instead; the new values also become the share for any later tags in
                    ' the loop.
                    If irow * dProduct_Qty > dDevide_By_Qty Then
                        dProduct_Qty = dDevide_By_Qty - ((irow - 1) * dProduct_Qty)
                        dProduct_total_Qty = dTotal_Qty - ((irow - 1) * dProduct_total_Qty)
                    Else
                        dProduct_Qty = dProduct_Qty
                        dProduct_total_Qty = dProduct_total_Qty
                    End If

                    strSQL = " INSERT INTO temp_Allocate_Qty   "
                    strSQL &= " (OrderItem_Index,Sku_Index,Qty,Ratio,Total_Qty,Computer_Name) VALUES "
                    ' Numbers go in through Str so the decimal separator is a period whatever the
                    ' machine's culture; Tag_No is not part of this insert.
                    strSQL &= " ('" & SqlText(strOrderItem_Index) & "','" & SqlText(strSku_Index) & "'," & Str(dProduct_Qty) & "," & Str(dRatio) & "," & Str(dProduct_total_Qty) & ",'" & SqlText(gComputerName) & "') "

                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                Next
            End If
            ' Commits the delete and the new rows together, so another read of this workstation's
            ' split sees either the old set or the new one.
            objTrans.Commit()
        Catch ex As Exception
            objTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same two queries as getTotal_Qty_By_OrderItem_Index, but reports only whether the item's
    ''' location rows add up exactly to its Total_Qty.
    ''' </summary>
    Public Function isBalance_Qty_By_OrderItem_Index(ByVal OrderItem_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim dTotal_Qty As Double = 0

        Try
            strSQL = "SELECT Total_Qty "
            strSQL &= "  FROM tb_OrderItem "
            strWhere = " WHERE tb_OrderItem.OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "

            strSQL &= strWhere

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            dt.Clear()
            dt = GetDataTable()

            If dt.Rows.Count > 0 Then
                ' An unknown item leaves the total at 0, so the check below then succeeds only if
                ' location rows for it exist and add up to 0.
                dTotal_Qty = Val(dt.Rows(0)("Total_Qty").ToString)
            End If
            strSQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, OrderItem_Index "
            strSQL &= "  FROM tb_OrderItemLocation "
            strSQL &= " WHERE OrderItem_Index ='" & SqlText(OrderItem_Index) & "' "
            strSQL &= " GROUP BY OrderItem_Index "
            ' Exact match required: a Total_Qty of 60 with location rows of 24 and 36 gives True;
            ' rows of 24 and 30 give False, and so does an item with no location rows.
            strSQL &= " Having Sum(Total_Qty)=" & Str(dTotal_Qty) & " "
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()

            dt2.Clear()
            dt2 = GetDataTable()

            If dt2.Rows.Count > 0 Then ' เท่า Total_Qty
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' The plain members take the values 0 to 5 in order (ADDNEW 0, UPDATE 1, DELETE 2, SEARCH 3,
    ''' CHECK_BALANCE 4, NULL 5).
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CHECK_BALANCE
        NULL
        ''' <summary>
        ''' These aliases share the value of the member they name, so JobOrder_Add and
        ''' OrderItemLocation_Add compare equal to ADDNEW, and ProductSelection compares equal to
        ''' SEARCH; a Select Case cannot tell them apart.
        ''' </summary>
        JobOrder_Add = ADDNEW
        OrderItemLocation_Add = ADDNEW
        ProductSelection = SEARCH
    End Enum
End Class
