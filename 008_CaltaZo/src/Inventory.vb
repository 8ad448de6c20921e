' Reads warehouse stock balances, asset balances and transfer, borrow and return documents from
' SQL Server, and soft-deletes asset balance rows. Each public method builds one SQL statement as
' a string, often appending a caller-supplied WHERE fragment. It then runs the statement through
' the inherited database helper and stores the result in the shared _dataTable, which callers read
' through the DataTable property after the call. Calls follow one fixed sequence: set the SQL
' text, connect, execute, copy the table, and disconnect in Finally. The imported module provides
' the user name and branch that the delete method stamps on the row it updates.
Imports WMS_SM_Formula.W_Module
''' <summary>
''' The connection, command and adapter steps (SetSQLString, connectDB, EXEC_DataAdapter,
''' GetDataTable, disconnectDB) come from the inherited SQL Server base type, so one instance holds
''' one result at a time and each query replaces the last.
''' </summary>
Public Class Inventory
    Inherits WMS_SM_Formula.DBType_SQLServer
    ''' <summary>
    ''' Starts as an empty table rather than Nothing, so reading DataTable before any query gives
    ''' zero rows instead of a null reference; GetInventory_DeleteAsset is the one method that sets
    ''' it to Nothing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable()
    Private _scalarOutput As String
    ''' <summary>
    ''' Returns whatever the most recent method left in _dataTable; read it right after the call,
    ''' because the next query on the same instance replaces it.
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
    ''' <summary>
    ''' Lists stock balances with a positive Qty_Bal, optionally narrowed by a substring match on
    ''' one column; ColumnName is spliced into the SQL text as a column expression, so it must name
    ''' a column reachable in this join, for example SKU.Sku_Id or L.Location_Alias.
    ''' </summary>
    Public Sub getInventory(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""


        Try

            ' The unfiltered query runs only when both arguments are empty strings; any other
            ' combination, including only one of them being empty, takes the filtered branch.
            If ColumnName = "" And pFilterValue = "" Then

                ' The INNER JOINs keep only balance rows that have a matching order, customer,
                ' SKU, package, location and product, while the LEFT JOINs leave Pallet_Name and
                ' ItemStatus_Description NULL when no pallet type or item status row matches.
                strSQL = "   SELECT  LB.LocationBalance_Index,LB.Location_Index,L.Location_Alias,LB.Tag_No,LB.Sku_Index,SKU.Sku_Id,LB.Order_Index,O.Order_No,O.Order_Date,LB.OrderItem_Index,LB.Lot_No,LB.PLot,  "
                strSQL = strSQL & " LB.ItemStatus_Index,LB.Serial_No,LB.Qty_Bal,LB.Weight_Bal,LB.Volume_Bal,LB.PalletType_Index,LB.Pallet_Qty, "
                strSQL = strSQL & " C.Title ,C.Customer_Name, PT.Pallet_Name ,ITS.Description as ItemStatus_Description ,"
                strSQL = strSQL & " P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as SKU_Package "
                strSQL = strSQL & "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL = strSQL & "         tb_Order O ON  LB.Order_Index=O.Order_Index INNER JOIN "
                strSQL = strSQL & "         ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
                strSQL = strSQL & "         ms_SKU SKU ON LB.Sku_Index=SKU.Sku_Index  INNER JOIN "
                strSQL = strSQL & "           ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
                strSQL = strSQL & "           ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
                strSQL = strSQL & "           ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
                strSQL = strSQL & "           ms_PalletType PT ON LB.PalletType_Index=PT.PalletType_Index LEFT JOIN "
                strSQL = strSQL & "            ms_ItemStatus ITS ON LB.ItemStatus_Index =ITS.ItemStatus_Index  "

                strWhere = " WHERE LB.Qty_Bal > 0 "

            Else

                ' This branch selects SKU.Sku_Index where the other selects LB.Sku_Index; the join
                ' condition makes the two values equal, so the result column carries the same
                ' value in both branches.
                strSQL = "   SELECT  LB.LocationBalance_Index,LB.Location_Index,L.Location_Alias,LB.Tag_No,SKU.Sku_Index,SKU.Sku_Id,LB.Order_Index,O.Order_No,O.Order_Date,LB.OrderItem_Index,LB.Lot_No,LB.PLot,  "
                strSQL = strSQL & " LB.ItemStatus_Index,LB.Serial_No,LB.Qty_Bal,LB.Weight_Bal,LB.Volume_Bal,LB.PalletType_Index,LB.Pallet_Qty, "
                strSQL = strSQL & " C.Title ,C.Customer_Name, PT.Pallet_Name ,ITS.Description as ItemStatus_Description ,"
                strSQL = strSQL & " P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as SKU_Package "
                strSQL = strSQL & "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL = strSQL & "         tb_Order O ON  LB.Order_Index=O.Order_Index INNER JOIN "
                strSQL = strSQL & "         ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
                strSQL = strSQL & "         ms_SKU SKU ON LB.Sku_Index=SKU.Sku_Index  INNER JOIN "
                strSQL = strSQL & "           ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
                strSQL = strSQL & "           ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
                strSQL = strSQL & "           ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
                strSQL = strSQL & "           ms_PalletType PT ON LB.PalletType_Index=PT.PalletType_Index LEFT JOIN "
                strSQL = strSQL & "            ms_ItemStatus ITS ON LB.ItemStatus_Index =ITS.ItemStatus_Index  "
                ' The leading space in the unfiltered branch's WHERE does not matter here, because
                ' the FROM text already ends with spaces before it is concatenated.
                strWhere = "WHERE LB.Qty_Bal > 0 "
                ' The filter value travels as the @FilterValue parameter and is wrapped in % on
                ' both sides, so it matches anywhere in the column: for example, "A12" matches
                ' both "A12" and "XA123".
                strWhere = strWhere & " AND " & ColumnName & " LIKE '%' + @FilterValue + '%' "
                ' The command object is inherited and shared across calls, so its parameters are
                ' cleared before @FilterValue is added; otherwise a second filtered call would try
                ' to add the same name again.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@FilterValue", SqlDbType.VarChar).Value = pFilterValue

            End If
            ' The WHERE text is appended last, after the full join text, so the filter applies to
            ' the joined rows.
            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' _dataTable is replaced only after the adapter step succeeds, so if a query throws,
            ' the property still returns the previous result.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeded or threw, so the connection is closed on both
            ' paths.
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads every column of V_LocationBalance for rows with Qty_Bal &gt; 0; Add_WhereString is
    ''' appended right after that condition, so it must start with AND (or be empty) to produce
    ''' valid SQL.
    ''' </summary>
    Public Sub getInventory_For_JobWithdraw(ByVal Add_WhereString As String)
        Dim strSQL As String = ""
        Try


            strSQL = " SELECT * "
            strSQL = strSQL & " FROM V_LocationBalance  "
            strSQL = strSQL & " WHERE Qty_Bal > 0 "

            Me.SetSQLString = strSQL & Add_WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same joined balance query as getInventory's unfiltered branch, but the caller
    ''' supplies the extra condition as raw text that must begin with AND, for example " AND
    ''' L.Location_Alias = 'A-01'".
    ''' </summary>
    Public Sub getInventory_For_Movement(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try


            strSQL = "  SELECT  LB.LocationBalance_Index,LB.Location_Index,L.Location_Alias,LB.Tag_No,SKU.Sku_Index,SKU.Sku_Id,LB.Order_Index,O.Order_No,O.Order_Date,LB.OrderItem_Index,LB.Lot_No,LB.PLot,  "
            strSQL = strSQL & " LB.ItemStatus_Index,LB.Serial_No,LB.Qty_Bal,LB.Weight_Bal,LB.Volume_Bal,LB.PalletType_Index,LB.Pallet_Qty, "
            strSQL = strSQL & " C.Title ,C.Customer_Name, PT.Pallet_Name ,ITS.Description as ItemStatus_Description ,"
            strSQL = strSQL & " P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as SKU_Package "
            strSQL = strSQL & "  FROM   tb_LocationBalance LB  INNER JOIN   "
            strSQL = strSQL & "         tb_Order O ON  LB.Order_Index=O.Order_Index INNER JOIN "
            strSQL = strSQL & "         ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
            strSQL = strSQL & "         ms_SKU SKU ON LB.Sku_Index=SKU.Sku_Index  INNER JOIN "
            strSQL = strSQL & "         ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
            strSQL = strSQL & "         ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
            strSQL = strSQL & "         ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
            strSQL = strSQL & "         ms_PalletType PT ON LB.PalletType_Index=PT.PalletType_Index LEFT JOIN "
            strSQL = strSQL & "         ms_ItemStatus ITS ON LB.ItemStatus_Index =ITS.ItemStatus_Index  "
            strSQL = strSQL & "  WHERE LB.Qty_Bal > 0  "

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>เรียกยอดคงเหลือตามเงื่อนไขของ CheckStock ของ SKU หรือ สินค้า</summary>
    Public Sub getInventory_For_CheckStock_By_Condition(ByVal strWhere As String, ByVal Grouping_Index As Integer)

        Dim strSQL As String = ""
        Dim strSQL_GroupBy As String = ""
        Dim strSQL_Select As String = ""

        Try

            Select Case Grouping_Index
                ' Row totals are summed per SKU, so two balance rows of 5 and 3 for the same SKU
                ' come back as one row with SUM_Qty_Bal 8; Product, Str1 and package description
                ' are repeated in GROUP BY only because they are selected without an aggregate.
                Case 0  'group by SKU.Sku_Index,SKU.Sku_Id

                    strSQL_GroupBy = " GROUP BY  SKU.Sku_Index , SKU.Sku_Id ,   P.Product_Name_th,  P.Product_Name_en, SKU.Str1, PCK.Description "

                    ' In this case only, Sku_Index is returned under the Thai alias shown rather
                    ' than as Sku_Index, so code that reads the column by name has to handle both
                    ' names across the three groupings.
                    strSQL_Select = " SELECT      SKU.Sku_Index as 'รหัส SKU ระบบ', SKU.Sku_Id ,"
                    strSQL_Select = strSQL_Select & "   SUM(LB.Qty_Bal) as SUM_Qty_Bal, SUM(LB.Weight_Bal)as SUM_Weight_Bal , SUM(LB.Volume_Bal) as  SUM_Volume_Bal, "
                    strSQL_Select = strSQL_Select & "     P.Product_Name_th, "
                    strSQL_Select = strSQL_Select & "            P.Product_Name_en, SKU.Str1 AS SKU_Description, PCK.Description AS SKU_Package"
                    strSQL_Select = strSQL_Select & " FROM         tb_LocationBalance LB INNER JOIN"
                    strSQL_Select = strSQL_Select & "      tb_Order O ON LB.Order_Index = O.Order_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_SKU SKU ON LB.Sku_Index = SKU.Sku_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Package PCK ON SKU.Package_Index = PCK.Package_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Location L ON LB.Location_Index = L.Location_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_Product P ON SKU.Product_Index = P.Product_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_PalletType PT ON LB.PalletType_Index = PT.PalletType_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "     ms_ItemStatus ITS ON LB.ItemStatus_Index = ITS.ItemStatus_Index"
                    ' strWhere is inserted between this WHERE and the GROUP BY, so it filters
                    ' individual balance rows before summing; it must begin with AND and cannot
                    ' hold aggregate (HAVING-style) conditions.
                    strSQL_Select = strSQL_Select & "   WHERE(LB.Qty_Bal > 0)"

                    strSQL = strSQL_Select & strWhere & strSQL_GroupBy

                ' Adding LB.PLot splits the totals by lot: the same SKU with 5 in one PLot and 3
                ' in another gives two rows, 5 and 3, instead of one row of 8.
                Case 1   'group by SKU.Sku_Index,SKU.Sku_Id,LB.PLot

                    strSQL_GroupBy = " GROUP BY  SKU.Sku_Index , SKU.Sku_Id ,   P.Product_Name_th,  P.Product_Name_en, SKU.Str1, PCK.Description ,LB.PLot"

                    strSQL_Select = " SELECT      SKU.Sku_Index, SKU.Sku_Id ,LB.PLot ,"
                    strSQL_Select = strSQL_Select & "   SUM(LB.Qty_Bal) as SUM_Qty_Bal, SUM(LB.Weight_Bal)as SUM_Weight_Bal , SUM(LB.Volume_Bal) as  SUM_Volume_Bal, "
                    strSQL_Select = strSQL_Select & "     P.Product_Name_th, "
                    strSQL_Select = strSQL_Select & "            P.Product_Name_en, SKU.Str1 AS SKU_Description, PCK.Description AS SKU_Package"
                    strSQL_Select = strSQL_Select & " FROM         tb_LocationBalance LB INNER JOIN"
                    strSQL_Select = strSQL_Select & "      tb_Order O ON LB.Order_Index = O.Order_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_SKU SKU ON LB.Sku_Index = SKU.Sku_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Package PCK ON SKU.Package_Index = PCK.Package_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Location L ON LB.Location_Index = L.Location_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_Product P ON SKU.Product_Index = P.Product_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_PalletType PT ON LB.PalletType_Index = PT.PalletType_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "     ms_ItemStatus ITS ON LB.ItemStatus_Index = ITS.ItemStatus_Index"
                    strSQL_Select = strSQL_Select & "   WHERE(LB.Qty_Bal > 0)"

                    strSQL = strSQL_Select & strWhere & strSQL_GroupBy

                Case 2   'group by SKU.Sku_Index,SKU.Sku_Id,LB.PLot,LB.ItemStatus_Index,ITS.Description

                    strSQL_GroupBy = " GROUP BY  SKU.Sku_Index, SKU.Sku_Id ,   P.Product_Name_th,  P.Product_Name_en, SKU.Str1, PCK.Description,LB.PLot,LB.ItemStatus_Index,ITS.Description "

                    ' ITS is left-joined, so a balance with no matching item status would give a
                    ' NULL description; ISNULL turns it into an empty string in the output, while
                    ' GROUP BY still puts all such rows into one group.
                    strSQL_Select = " SELECT      SKU.Sku_Index, SKU.Sku_Id ,LB.PLot,LB.ItemStatus_Index,ISNULL(ITS.Description, '')  as ItemStatus_Description, "
                    strSQL_Select = strSQL_Select & "   SUM(LB.Qty_Bal) as SUM_Qty_Bal, SUM(LB.Weight_Bal)as SUM_Weight_Bal , SUM(LB.Volume_Bal) as  SUM_Volume_Bal, "
                    strSQL_Select = strSQL_Select & "     P.Product_Name_th, "
                    strSQL_Select = strSQL_Select & "            P.Product_Name_en, SKU.Str1 AS SKU_Description, PCK.Description AS SKU_Package"
                    strSQL_Select = strSQL_Select & " FROM         tb_LocationBalance LB INNER JOIN"
                    strSQL_Select = strSQL_Select & "      tb_Order O ON LB.Order_Index = O.Order_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_SKU SKU ON LB.Sku_Index = SKU.Sku_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Package PCK ON SKU.Package_Index = PCK.Package_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "      ms_Location L ON LB.Location_Index = L.Location_Index INNER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_Product P ON SKU.Product_Index = P.Product_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "    ms_PalletType PT ON LB.PalletType_Index = PT.PalletType_Index LEFT OUTER JOIN"
                    strSQL_Select = strSQL_Select & "     ms_ItemStatus ITS ON LB.ItemStatus_Index = ITS.ItemStatus_Index"
                    strSQL_Select = strSQL_Select & "   WHERE(LB.Qty_Bal > 0)"

                    strSQL = strSQL_Select & strWhere & strSQL_GroupBy

            End Select

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Differs from the movement query by also joining tb_OrderItem with an INNER JOIN, which drops
    ''' balances without a matching order item row. It also returns the product type through a LEFT
    ''' JOIN, where missing types come back as NULL, and the order item's manufacture and expiry
    ''' date flags and values.
    ''' </summary>
    Public Sub getInventory_For_Adjust(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try


            strSQL = "  SELECT  LB.LocationBalance_Index,LB.Location_Index,L.Location_Alias,LB.Tag_No,SKU.Sku_Index,SKU.Sku_Id,LB.Order_Index,O.Order_No,O.Order_Date,LB.OrderItem_Index,LB.Lot_No,LB.PLot,  "
            strSQL = strSQL & " LB.ItemStatus_Index,LB.Serial_No,LB.Qty_Bal,LB.Weight_Bal,LB.Volume_Bal,LB.PalletType_Index,LB.Pallet_Qty, "
            strSQL = strSQL & " C.Title ,C.Customer_Name, PT.Pallet_Name ,ITS.Description as ItemStatus_Description ,"
            strSQL = strSQL & " P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as SKU_Package, "
            strSQL = strSQL & " PDT.ProductType_Index ,PDT.Description as ProductType ,"
            strSQL = strSQL & " OI.IsMfg_Date, OI.Mfg_Date,OI.IsExp_Date,OI.Exp_Date "
            strSQL = strSQL & "  FROM   tb_LocationBalance LB  INNER JOIN   "
            strSQL = strSQL & "         tb_Order O ON  LB.Order_Index=O.Order_Index INNER JOIN "
            strSQL = strSQL & "         tb_OrderItem OI ON LB.OrderItem_Index = OI.OrderItem_Index INNER JOIN "
            strSQL = strSQL & "         ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
            strSQL = strSQL & "         ms_SKU SKU ON LB.Sku_Index=SKU.Sku_Index  INNER JOIN "
            strSQL = strSQL & "         ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
            strSQL = strSQL & "         ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
            strSQL = strSQL & "         ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
            strSQL = strSQL & "        ms_ProductType PDT ON P.ProductType_Index=PDT.ProductType_Index LEFT JOIN "
            strSQL = strSQL & "         ms_PalletType PT ON LB.PalletType_Index=PT.PalletType_Index LEFT JOIN "
            strSQL = strSQL & "         ms_ItemStatus ITS ON LB.ItemStatus_Index =ITS.ItemStatus_Index  "
            strSQL = strSQL & "  WHERE LB.Qty_Bal > 0  "

            ' As in the other balance queries, strWhere follows "WHERE LB.Qty_Bal > 0" directly
            ' and must begin with AND.
            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same statement as getInventory_For_Movement; only the method name differs, so a
    ''' change to one query does not carry over to the other.
    ''' </summary>
    Public Sub getInventory_For_TransferStatus(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try


            strSQL = "  SELECT  LB.LocationBalance_Index,LB.Location_Index,L.Location_Alias,LB.Tag_No,SKU.Sku_Index,SKU.Sku_Id,LB.Order_Index,O.Order_No,O.Order_Date,LB.OrderItem_Index,LB.Lot_No,LB.PLot,  "
            strSQL = strSQL & " LB.ItemStatus_Index,LB.Serial_No,LB.Qty_Bal,LB.Weight_Bal,LB.Volume_Bal,LB.PalletType_Index,LB.Pallet_Qty, "
            strSQL = strSQL & " C.Title ,C.Customer_Name, PT.Pallet_Name ,ITS.Description as ItemStatus_Description ,"
            strSQL = strSQL & " P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as SKU_Package "
            strSQL = strSQL & "  FROM   tb_LocationBalance LB  INNER JOIN   "
            strSQL = strSQL & "         tb_Order O ON  LB.Order_Index=O.Order_Index INNER JOIN "
            strSQL = strSQL & "         ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
            strSQL = strSQL & "         ms_SKU SKU ON LB.Sku_Index=SKU.Sku_Index  INNER JOIN "
            strSQL = strSQL & "         ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
            strSQL = strSQL & "         ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
            strSQL = strSQL & "         ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
            strSQL = strSQL & "         ms_PalletType PT ON LB.PalletType_Index=PT.PalletType_Index LEFT JOIN "
            strSQL = strSQL & "         ms_ItemStatus ITS ON LB.ItemStatus_Index =ITS.ItemStatus_Index  "
            strSQL = strSQL & "  WHERE LB.Qty_Bal > 0  "

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns each positive balance row from view_locationbalance with the totals of its active
    ''' asset rows attached as SumAsset_Qty, SumAsset_Weight and SumAsset_Volume.
    ''' strWhereAssetLocationBalance must not be Nothing, because .Trim is called on it, and it must
    ''' begin with AND because it follows "status = 1".
    ''' </summary>
    Public Sub getInventory_For_AssetLocationBalance(ByVal strWhereLocationBalance As String, ByVal strWhereAssetLocationBalance As String)
        Dim strSQL As String = ""

        Dim strSQL_SUM As String = ""
        strSQL_SUM = "select VL.* "

        Try
            strSQL = "SELECT vl.*"
            strSQL &= " ,SumAsset_Qty =  CASE  "
            strSQL &= "					  WHEN va.SumAsset_Qty IS NULL  THEN 0 "
            strSQL &= "					  ELSE va.SumAsset_Qty "
            strSQL &= "				    END"
            strSQL &= " ,SumAsset_Weight = CASE  "
            strSQL &= "					    WHEN va.SumAsset_Weight IS NULL  THEN 0 "
            strSQL &= "					    ELSE va.SumAsset_Weight "
            strSQL &= "				      END"
            strSQL &= " ,SumAsset_Volume = CASE  "
            strSQL &= "					    WHEN va.SumAsset_Volume IS NULL  THEN 0 "
            strSQL &= "					    ELSE va.SumAsset_Volume "
            strSQL &= "				      END"
            strSQL &= " FROM view_locationbalance vl "

            ' A blank asset filter gives a LEFT JOIN, which keeps every balance row and shows 0
            ' sums where no active asset exists. Any asset filter switches to an INNER JOIN, so a
            ' balance with no asset row that passes the filter disappears from the result instead
            ' of showing 0.
            If strWhereAssetLocationBalance.Trim = "" Then
                strSQL &= " LEFT JOIN "
            Else
                strSQL &= " INNER JOIN "
            End If

            ' The derived table first collapses assets to one row per LocationBalance_Index, so
            ' the join cannot multiply balance rows: a balance with three active assets of qty 1
            ' joins once, with SumAsset_Qty 3.
            strSQL &= " ("
            strSQL &= " SELECT LocationBalance_Index,sum(qty_bal) SumAsset_Qty,sum(Weight_Bal) SumAsset_Weight,sum(Volume_bal) SumAsset_Volume"
            strSQL &= " FROM VIEW_AssetLocationBalance "
            strSQL &= " WHERE status = 1 " & strWhereAssetLocationBalance
            strSQL &= " GROUP BY LocationBalance_Index "
            strSQL &= ") va on vl.LocationBalance_Index = va.LocationBalance_Index"
            ' Qty_Bal resolves to the view because the derived table exposes only
            ' LocationBalance_Index and the SumAsset columns. Any LocationBalance_Index condition
            ' in strWhereLocationBalance has to be written as vl.LocationBalance_Index, because
            ' both sides carry that name.
            strSQL &= " WHERE Qty_Bal > 0 "

            Me.SetSQLString = strSQL & strWhereLocationBalance
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists asset rows with their SKU, product, package and item status descriptions; model and
    ''' brand are optional. The base text has no WHERE of its own, so strWhere must supply the whole
    ''' clause, for example " WHERE A.LocationBalance_Index = '...'", or be empty to return every
    ''' asset row.
    ''' </summary>
    Public Sub GetInventory_AssetManagement_Detail(ByVal strWhere As String)

        Try

            Dim SQL As String = " SELECT  A.LocationBalance_Index"
            SQL &= " 	,A.AssetLocationBalance_Index"
            SQL &= " 	,A.Serial_No"
            SQL &= " 	,A.Asset_No"
            SQL &= " 	,A.Mfg_Date"
            SQL &= " 	,A.Exp_Date"
            SQL &= " 	,A.Str1"
            SQL &= " 	,A.Str2"
            SQL &= " 	,A.Str3"
            SQL &= " 	,A.Str4"
            SQL &= " 	,A.Str5"
            SQL &= " 	,SKU.SKU_ID"
            SQL &= " 	,P.Product_Name_th Product_Des"
            SQL &= " 	,M.Description Model_Des"
            SQL &= " 	,B.Description Brand_Des"
            SQL &= " 	,PG.Description Package_Des"
            SQL &= " 	,S.Description ItemStatus_Des"
            SQL &= " 	,A.PLot"

            ' Serial_Qty totals Qty_Bal over all asset rows sharing the row's
            ' LocationBalance_Index, whatever their Status; for example, three rows of qty 1 under
            ' one balance each show 3. The CASE turns the NULL from an unmatched (for example
            ' NULL) LocationBalance_Index into 0.
            SQL &= "     ,Serial_Qty = "
            SQL &= " CASE  "
            SQL &= "   WHEN SL.Serial_Qty IS NULL  THEN 0 "
            SQL &= "   ELSE SL.Serial_Qty "
            SQL &= " END "

            SQL &= " FROM tb_AssetLocationBalance A INNER JOIN ms_SKU SKU ON A.SKU_Index = SKU.SKU_Index "
            SQL &= " 	INNER JOIN ms_Product P ON SKU.Product_Index = P.Product_Index"
            SQL &= " 	INNER JOIN ms_ProductType PT ON P.ProductType_Index = PT.ProductType_Index"
            SQL &= " 	INNER JOIN ms_Package PG ON A.Package_Index = PG.Package_Index"
            SQL &= " 	INNER JOIN ms_ItemStatus S ON A.ItemStatus_Index = S.ItemStatus_Index"
            SQL &= " 	LEFT JOIN ms_Model M ON M.Model_Index = SKU.Model_Index"
            SQL &= " 	LEFT JOIN ms_Brand B ON B.Brand_Index = SKU.Brand_Index"
            SQL &= " 	LEFT JOIN "
            SQL &= " ("
            SQL &= " 	SELECT SUM(Qty_Bal) Serial_Qty ,LocationBalance_Index "
            SQL &= " 	FROM tb_AssetLocationBalance "
            SQL &= " 	GROUP BY LocationBalance_Index"
            SQL &= " ) SL ON A.LocationBalance_Index = SL.LocationBalance_Index"

            Me.SetSQLString = SQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    Public Sub GetInventory_AssetLocationBySerial(ByVal pstrSerial As String)

        Try
            ' Doubling each apostrophe keeps the serial inside the SQL literal: a serial AB'1 is
            ' sent as 'AB''1'. Only rows with Status = 1 are returned, so rows soft-deleted by
            ' GetInventory_DeleteAsset are excluded.
            Dim SQL As String = "SELECT * FROM tb_AssetLocationBalance Where Serial_No = '" & pstrSerial.Replace("'", "''").ToString & "' AND Status = 1"

            Me.SetSQLString = SQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    Public Sub GetInventory_ReserveQty(ByVal pstrWhere As String)

        Try
            ' pstrWhere is appended straight after the FROM, so it must carry its own WHERE
            ' keyword; an empty string returns ReserveQty for every asset balance row.
            Dim SQL As String = " SELECT AssetLocationBalance_index,ReserveQty "
            SQL &= " FROM tb_AssetLocationBalance "

            Me.SetSQLString = SQL & pstrWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the single transaction row with the highest AssetTransaction_index for the given
    ''' asset balance. When that balance has no transactions, MAX yields NULL, IN matches nothing,
    ''' and the table comes back empty.
    ''' </summary>
    Public Sub GetInventory_AssetTrans(ByVal pstrAssetLocationBalanceIndex As String)

        Try
            Dim SQL As String = "  SELECT * " '5.WithDrawNo  
            SQL &= "  FROM tb_AssetTransaction"
            SQL &= " WHERE  AssetTransaction_index in "
            SQL &= "   ("
            SQL &= "     SELECT MAX(AssetTransaction_index) as AssetTransactionindex_L"
            SQL &= "     FROM tb_AssetTransaction"
            SQL &= "     WHERE AssetLocationBalance_index = '" & Replace(pstrAssetLocationBalanceIndex, "'", "''") & "'"
            SQL &= "   )"

            Me.SetSQLString = SQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Because SELECT * spans the header and its location table, column names found in both, such
    ''' as TransferStatus_Index, arrive twice in the result. Only headers with Status = 1 are
    ''' included, and strWhere must begin with AND.
    ''' </summary>
    Public Sub GetInventory_TransferNo(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try


            strSQL = " SELECT *  "
            strSQL = strSQL & " FROM tb_TransferStatus TFS  INNER JOIN  tb_TransferStatusLocation TFSL ON"
            strSQL = strSQL & " TFSL.TransferStatus_Index = TFS.TransferStatus_Index "
            strSQL = strSQL & " WHERE  TFS.Status = 1"

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same header/location pattern as GetInventory_TransferNo for transfer codes: an
    ''' active header (Status = 1), all columns from both tables, and a strWhere that starts with
    ''' AND.
    ''' </summary>
    Public Sub GetInventory_TransferCodeNo(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try


            strSQL = " SELECT * "
            strSQL = strSQL & " FROM tb_TransferCode TFC   INNER JOIN tb_TransferCodeLocation as TFCL ON"

            strSQL = strSQL & " TFCL.TransferCode_Index = TFC.TransferCode_Index "

            strSQL = strSQL & " WHERE   TFC.Status = 1"


            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for borrow documents: active headers joined to their location rows, and the
    ''' caller's condition, beginning with AND, appended last.
    ''' </summary>
    Public Sub GetInventory_BorrowNo(ByVal strWhere As String)
        '9.ยืมสินทรัพย์
        Dim strSQL As String = ""
        Try


            strSQL = " SELECT * "
            strSQL = strSQL & " FROM tb_Borrow BO INNER JOIN tb_BorrowLocation as BOL ON"
            strSQL = strSQL & " BOL.Borrow_Index = BO.Borrow_Index "
            strSQL = strSQL & " WHERE BO.Status = 1"

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for borrow-return documents: active headers joined to their location rows, and
    ''' the caller's condition, beginning with AND, appended last.
    ''' </summary>
    Public Sub GetInventory_BorrowReturnNo(ByVal strWhere As String)
        '10.คืนสินทรัพย์ยืม
        Dim strSQL As String = ""
        Try


            strSQL = " SELECT * "
            strSQL = strSQL & " FROM tb_BorrowReturn BR INNER JOIN tb_BorrowReturnLocation as BRL ON"
            strSQL = strSQL & " BRL.BorrowReturn_Index = BR.BorrowReturn_Index "
            strSQL = strSQL & " WHERE  BR.Status = 1"

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks an asset balance row as deleted by setting Status to -1 rather than removing it. The
    ''' queries here that filter on Status = 1 then skip it, while
    ''' GetInventory_AssetManagement_Detail and the Serial_Qty sum still count it. Update user, time
    ''' and branch are stamped from the module's session values.
    ''' </summary>
    Public Sub GetInventory_DeleteAsset(ByVal pstrAssetLocationBalanceIndex As String)
        Dim strSQL As String = ""
        Try

            strSQL = " UPDATE tb_AssetLocationBalance SET Status=-1 , update_by= '" & Replace(WV_UserName, "'", "''") & "' , update_date=Getdate() , update_branch='" & WV_Branch_ID & "'"
            strSQL = strSQL & " WHERE AssetLocationBalance_Index='" & Replace(pstrAssetLocationBalanceIndex, "'", "''") & "'"
            Me.SetSQLString = strSQL
            ' Command type and exec type are set before EXEC_Command so that the base helper runs
            ' a plain-text, non-query statement rather than the adapter fill used by the read
            ' methods.
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure alike, so after this call DataTable returns Nothing
            ' until the next read method assigns a new table; callers must not read rows from it
            ' here.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

End Class
