' The receive order's line (table tb_OrderItem): the values one grid row of the receive screen carries,
' saved by OrderTransaction, plus the look-ups the tag and popup screens make by line.
Imports WMS_SM_Formula.W_Module

Namespace Global.WMS_STD_INB_Receive_Datalayer

''' <summary>
''' The three look-ups each replace _dataTable with their result and disconnect in Finally, so one
''' object can run them one after another. The properties only hold values for OrderTransaction to
''' write.
''' </summary>
Public Class tb_OrderItem
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds only the latest look-up's result. Each look-up assigns a new table instead of adding
    ''' rows to this one.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ' The grid row this line came from (not stored).
    Public Property OrderItem_RowIndex As Integer
    ''' <summary>
    ''' Like OrderItem_RowIndex, this is not among Columns, so it is never written to tb_OrderItem.
    ''' Columns lists every property from OrderItem_Index down to Tax5, 62 names in all.
    ''' </summary>
    Public Property iRow_OrderItem_Index As Integer
    Public Property OrderItem_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property Plot As String = ""
    Public Property Lot_No As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property Item_Package_Index As String = ""
    Public Property Qty As Double
    Public Property Ratio As Double
    Public Property Total_Qty As Double
    Public Property Plan_Qty As Double
    Public Property Item_Qty As Double
    Public Property Qty_Per_Pck As Double
    Public Property Weight As Double
    Public Property Weight_Per_Pck As Double
    Public Property Volume As Double
    Public Property Volume_Per_Pck As Double
    Public Property OrderItem_Price As Double
    Public Property Price_Per_Pck As Double
    Public Property Pallet_Qty As Double
    Public Property PalletType_Index As String = ""
    Public Property Serial_No As String = ""
    ''' <summary>
    ''' Both dates start at the moment the object is made, not at an empty date, so a line whose
    ''' dates are never set carries that time. IsMfg_Date and IsExp_Date are held apart from them.
    ''' </summary>
    Public Property Mfg_Date As Date = Now
    Public Property Exp_date As Date = Now
    Public Property IsMfg_Date As Boolean
    Public Property IsExp_Date As Boolean
    Public Property Is_SN As Boolean
    Public Property Consignee_Index As String = ""
    Public Property HandlingType_Index As String = ""
    Public Property ItemDefinition_Index As String = ""
    Public Property DocumentPlan_Index As String = ""
    ''' <summary>
    ''' When this is left empty, OrderTransaction's received-quantity updates skip the line, both
    ''' the one on a new receive and the one on a delete.
    ''' </summary>
    Public Property DocumentPlanItem_Index As String = ""
    Public Property DocumentPlan_No As String = ""
    ''' <summary>
    ''' OrderTransaction compares this with the plan status enums to choose purchase order, ASN or
    ''' shipment. A value matching none of them leaves every plan table untouched.
    ''' </summary>
    Public Property Plan_Process As Integer
    Public Property ASN_No As String = ""
    Public Property PO_No As String = ""
    Public Property Invoice_No As String = ""
    Public Property Declaration_No As String = ""
    Public Property HS_Code As String = ""
    Public Property ItemDescription As String = ""
    Public Property Comment As String = ""
    Public Property Seq As Integer
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Str6 As String = ""
    Public Property Str7 As String = ""
    Public Property Str8 As String = ""
    Public Property Str9 As String = ""
    Public Property Str10 As String = ""
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Tax1 As Double
    Public Property Tax2 As Double
    Public Property Tax3 As Double
    Public Property Tax4 As Double
    Public Property Tax5 As Double

    ' The columns OrderTransaction writes, in the order of Parameters.
    Friend Shared ReadOnly Columns() As String = {"OrderItem_Index", "Order_Index", "Sku_Index", "Plot", "Lot_No", "ItemStatus_Index", "Package_Index", "Item_Package_Index", "Qty", "Ratio", "Total_Qty", "Plan_Qty", "Item_Qty", "Qty_Per_Pck", "Weight", "Weight_Per_Pck", "Volume", "Volume_Per_Pck", "OrderItem_Price", "Price_Per_Pck", "Pallet_Qty", "PalletType_Index", "Serial_No", "Mfg_Date", "Exp_date", "IsMfg_Date", "IsExp_Date", "Is_SN", "Consignee_Index", "HandlingType_Index", "ItemDefinition_Index", "DocumentPlan_Index", "DocumentPlanItem_Index", "DocumentPlan_No", "Plan_Process", "ASN_No", "PO_No", "Invoice_No", "Declaration_No", "HS_Code", "ItemDescription", "Comment", "Seq", "Str1", "Str2", "Str3", "Str4", "Str5", "Str6", "Str7", "Str8", "Str9", "Str10", "Flo1", "Flo2", "Flo3", "Flo4", "Tax1", "Tax2", "Tax3", "Tax4", "Tax5"}

    ''' <summary>
    ''' Reads the config_OrderItem rows whose IsUse is 0 into _dataTable and returns that same
    ''' table, so the returned table and the DataTable property are one object until the next
    ''' look-up.
    ''' </summary>
    Public Function getFieldConfig() As DataTable
        Try
            SetSQLString = " SELECT * FROM config_OrderItem WHERE IsUse=0 "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ' One line with its product name and what is left to put on tags (quantity, weight and volume
    ' less what tb_Tag already holds for it).
    Public Sub searchByOrderItem_Index(ByVal OrderItem_Index As String)
        Try
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 50).Value = OrderItem_Index
            End With
            ' Each balance is the line's amount less the sum over its tags, and ISNULL turns "no
            ' tags" into 0. For example, Total_Qty 100 with two tags of Qty_per_TAG 40 and 25
            ' gives Qty_Bal 35, and with no tags it gives 100. The quantity balance starts from
            ' Total_Qty, while weight and volume start from Weight and Volume. The left join keeps
            ' the line when its product is missing from ms_SKU, with Sku_Id, Product_Name and
            ' UnitWeight null.
            SetSQLString = " SELECT OI.*, S.Sku_Id, S.Str1 AS Product_Name, S.Unit_Weight AS UnitWeight " & _
                           " , OI.Total_Qty - ISNULL((SELECT SUM(T.Qty_per_TAG) FROM tb_Tag T WHERE T.OrderItem_Index = OI.OrderItem_Index), 0) AS Qty_Bal " & _
                           " , OI.Weight - ISNULL((SELECT SUM(T.Weight_per_TAG) FROM tb_Tag T WHERE T.OrderItem_Index = OI.OrderItem_Index), 0) AS Weight_Bal " & _
                           " , OI.Volume - ISNULL((SELECT SUM(T.Volume_per_TAG) FROM tb_Tag T WHERE T.OrderItem_Index = OI.OrderItem_Index), 0) AS Volume_Bal " & _
                           " FROM tb_OrderItem OI LEFT OUTER JOIN ms_SKU S ON OI.Sku_Index = S.Sku_Index " & _
                           " WHERE OI.OrderItem_Index = @OrderItem_Index "
            connectDB()
            EXEC_DataAdapter()
            ' This has zero rows when the index matches no line, so a caller reading Rows(0) has
            ' to test the count first.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ' The lines of an order that may still get tags (no tag made for them yet), narrowed by
    ' wCondition (" AND ..." on OI and S), which reads the searched text from @Condition.
    Public Sub GetOrderReadyCreteTag(ByVal Order_Index As String, Optional ByVal wCondition As String = "", Optional ByVal Condition As String = "")
        Try
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 50).Value = Order_Index
                ' @Condition is always added, and it is empty by default, so wCondition may refer
                ' to it or not. Only the searched text goes in as a parameter; wCondition goes
                ' into the SQL as written.
                .Parameters.Add("@Condition", SqlDbType.NVarChar, 255).Value = Condition
            End With
            ' NOT EXISTS drops any line that has even one tb_Tag row, however little of it that
            ' tag covers, so a partly tagged line with a balance in searchByOrderItem_Index is not
            ' listed here. Results follow OI.Seq.
            SetSQLString = " SELECT OI.OrderItem_Index, OI.Sku_Index, S.Sku_Id, S.Str1 AS Product_Name, OI.Comment " & _
                           " FROM tb_OrderItem OI LEFT OUTER JOIN ms_SKU S ON OI.Sku_Index = S.Sku_Index " & _
                           " WHERE OI.Order_Index = @Order_Index " & _
                           " AND NOT EXISTS (SELECT 1 FROM tb_Tag T WHERE T.OrderItem_Index = OI.OrderItem_Index) " & wCondition & _
                           " ORDER BY OI.Seq "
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
    ''' This only drops the reference, and the table itself is not disposed. After it, DataTable
    ''' returns Nothing until a look-up fills it again.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
    End Sub

End Class

End Namespace
