' Supports one stock-adjustment screen with SQL Server lookups and the write-side of an
' adjustment. Simple readers build a SELECT, run it, store the rows in a shared table and return
' them. InsertORDER creates an inbound order with one item, then builds a tag for it and its
' put-away location record, and finally runs a balance job. GenPickingList runs as a single
' transaction: it writes a withdraw header, reserves stock across tag balances and writes the
' withdraw items and their locations. InsertORDER leaves quantity, ratio and date fields on the
' instance, and the helpers it calls read those fields. Because of this, the methods must run in
' the order InsertORDER calls them.
Imports WMS_STD_Formula

''' <summary>
''' Inherits the connection, command and adapter plumbing from the SQL Server base type. Each query
''' method opens the connection, sets the SQL text, executes, then closes the connection in Finally.
''' GenPickingList is the exception: it keeps one connection and one transaction open for all of its
''' statements.
''' </summary>
Public Class Adjust_Support
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' GetServerDateBatch fills both fields. serverdate holds the raw server date string, and
    ''' serverdate2 holds the same date reordered as year-month-day, which genTag_No passes on when
    ''' it builds a tag number.
    ''' </summary>
    Public serverdate As String = ""
    Public serverdate2 As String = ""

    ''' <summary>
    ''' InsertORDER sets these from the item it is building. SetLocation_FromItemAll and SetTagItem
    ''' then read them instead of taking the quantities as parameters, so both must run after
    ''' InsertORDER has set them.
    ''' </summary>
    Public _Qty, _Total_Qty As Double
    ''' <summary>
    ''' Starts at 1, so a calculation that reads it before InsertORDER runs leaves quantities
    ''' unscaled. InsertORDER overwrites it with the SKU/package ratio it looks up.
    ''' </summary>
    Public _Ratio As Double = 1
    ''' <summary>
    ''' Every query method reuses this one field, so each call replaces the rows of the call before
    ''' it. The DataTable property and the functions that return it all hand out the same object.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' GenPickingList stores the new withdraw key here only after all its inserts have succeeded
    ''' and just before it commits. The value therefore stays at its old value when the method
    ''' returns False or throws.
    ''' </summary>
    Private _WTH_Index As String = ""
    ''' <summary>
    ''' InsertORDER sets this as soon as it draws a new order key, before the order is saved. It is
    ''' set even if a later step throws.
    ''' </summary>
    Private _Order_Index As String = ""
    ''' <summary>
    ''' InsertORDER stores the tag number here after it has generated the tags for the new order.
    ''' </summary>
    Private _TAG_NO As String = ""


    ''' <summary>
    ''' Returns the table from the most recent query run by this instance, not a copy of it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property
    Public Property WTH_Index() As String
        Get
            Return _WTH_Index
        End Get
        Set(ByVal value As String)
            _WTH_Index = value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property

    Public Property TAG_NO() As String
        Get
            Return _TAG_NO
        End Get
        Set(ByVal value As String)
            _TAG_NO = value
        End Set
    End Property
    ''' <summary>
    ''' Returns True when at least one active user row (status_id not -1) matches both the name and
    ''' the password and belongs to a group whose group_type is 0 or 4. With no match it returns
    ''' False. The matched rows also stay in DataTable, and any database error is rethrown after the
    ''' connection is closed.
    ''' </summary>
    Public Function CheckUserGroupType(ByVal username As String, ByVal passwd As String) As Boolean

        Try
            Dim strsql As String

            strsql = " SELECT * "
            strsql &= " FROM se_user left join se_Group on se_user.group_index = se_Group.group_index"
            ' Replace doubles each single quote so that the name and password stay inside their
            ' quoted SQL literals.
            strsql &= " where se_user.userName = '" & Replace(username, "'", "''") & "' and se_user.userPasswd ='" & Replace(passwd, "'", "''") & "' and se_Group.group_type in (0,4)"
            strsql &= " and se_user.status_id <> -1"
            Me.SetSQLString = strsql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            If _dataTable.Rows.Count > 0 Then
                CheckUserGroupType = True
            Else
                CheckUserGroupType = False
            End If

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()

        End Try

    End Function

    ''' <summary>
    ''' Loads active customers ordered by Customer_Index into DataTable and returns nothing.
    ''' StrWhere is appended directly after the built-in conditions.
    ''' </summary>
    Public Sub GetCustomer(ByVal StrWhere As String)

        Dim Str As String = " "

        Try

            Str = " SELECT ms_Customer.Customer_Index, "
            Str &= " ms_Customer.Customer_Id, "
            Str &= " ms_Customer.Customer_Name"
            Str &= " FROM ms_Customer "
            ' The trailing "1=1" lets a caller pass either an empty string or a fragment that
            ' starts with " AND ...". Any other fragment produces invalid SQL.
            Str &= " WHERE  ms_Customer.status_id <> -1 and 1=1  "

            ' A space separates the caller's fragment from ORDER BY, so a fragment with no
            ' trailing space still works.
            Me.SetSQLString = Str & StrWhere & " ORDER BY ms_Customer.Customer_Index "

            Me.connectDB()

            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Returns every column of the reserve-check view, filtered by pstrWhere. The fragment must be
    ''' empty or start with " AND" because it follows "WHERE 1=1".
    ''' </summary>
    Public Function getChkReserveQty(ByVal pstrWhere As String) As DataTable
        Dim strsql As String = ""

        Try
            strsql = " select * "
            strsql &= " from VIEW_GARRATO_CHECK_RESERVE "
            ' For example, pstrWhere " AND Sku_Index = 'X'" yields "WHERE 1=1  AND Sku_Index =
            ' 'X'".
            strsql &= "  WHERE 1=1 " & pstrWhere
            Me.SetSQLString = strsql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Uses the same pattern as getChkReserveQty, reading the sales-order/withdraw quantity check
    ''' view. The returned table is also left in DataTable.
    ''' </summary>
    Public Function getChkQtySO_WTH(ByVal pstrWhere As String) As DataTable
        Dim strsql As String = ""

        Try
            strsql = " select * "
            strsql &= " from VIEW_GARRATO_CHECKQTY_SO_WITHDRAW "
            strsql &= "  WHERE 1=1 " & pstrWhere
            Me.SetSQLString = strsql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern again, reading the import log view with a caller-supplied " AND ..."
    ''' fragment.
    ''' </summary>
    Public Function getImportData_Log(ByVal pstrWhere As String) As DataTable
        Dim strsql As String = ""

        Try
            strsql = " select * "
            strsql &= " from VIEW_GARRATO_IMPORT_LOG "
            strsql &= "  WHERE 1=1 " & pstrWhere
            Me.SetSQLString = strsql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' General form of the view readers above. pFromVIEW is inserted as the table or view name, and
    ''' pstrWhere follows "WHERE 1=1", so it must be empty or begin with " AND".
    ''' </summary>
    Public Function getData(ByVal pFromVIEW As String, ByVal pstrWhere As String) As DataTable
        Dim strsql As String = ""

        Try
            strsql = " select * "
            strsql &= " from " & pFromVIEW
            strsql &= " WHERE 1=1 " & pstrWhere
            Me.SetSQLString = strsql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Runs a complete caller-built SELECT unchanged and returns its rows. Those rows also replace
    ''' the contents of DataTable.
    ''' </summary>
    Public Function SelectData(ByVal strCmd As String) As DataTable
        Dim sql As String = ""
        Try


            sql = strCmd
            Me.SetSQLString = sql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Runs a caller-built statement with no result set and returns "Execute Suscess" after
    ''' EXEC_Command completes. Errors are rethrown to the caller, and the connection is closed in
    ''' Finally either way.
    ''' </summary>
    Public Function ExecuteData(ByVal strCmd As String) As String
        Dim sql As String = ""
        ' This value is replaced on success. When EXEC_Command throws, the exception propagates
        ' instead of a return value.
        ExecuteData = "Execute Fail"
        Try
            sql = strCmd

            connectDB()

            Me.SetSQLString = sql
            ' Uses the same command-type and exec-type settings that GenPickingList uses for its
            ' INSERT and UPDATE statements.
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter

            Me.EXEC_Command()

            ExecuteData = "Execute Suscess"

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Looks up how many base units one package holds for a SKU. The lookup considers active rows
    ''' only (status_id not -1).
    ''' </summary>
    Public Function getRatioPackage(ByVal Sku_Index As String, ByVal Package_Index As String) As Double
        Dim strsql As String = ""

        Try

            strsql = " SELECT  Ratio  "
            strsql &= " FROM ms_skuratio "
            ' Both keys have their single quotes doubled before they are placed inside the quoted
            ' literals.
            strsql &= " WHERE Sku_Index='" & Replace(Sku_Index, "'", "''") & "' And Package_Index = '" & Replace(Package_Index, "'", "''") & "' and status_id <> -1"

            strsql = strsql
            Me.SetSQLString = strsql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            ' With no matching ratio row the result falls back to 1, so quantities in that package
            ' pass through unscaled. With two or more rows, only the first is used.
            If _dataTable.Rows.Count > 0 Then
                getRatioPackage = _dataTable.Rows(0).Item("Ratio")
            Else
                getRatioPackage = 1
            End If


        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Books a stock-adjust-in for a single SKU quantity in five steps. It saves an order with one
    ''' item, generates a tag for that item, records the item's put-away location, then runs the
    ''' CHECK_BALANCE job on the order. It returns True only when every step completes. Any failure
    ''' is rethrown, and steps that finished earlier are not undone here.
    ''' </summary>
    Public Function InsertORDER(ByVal strErp_Location As String, ByVal strItemstatus_Index As String, ByVal dblQty As Double _
                                     , ByVal strPackage_Index As String, ByVal strSKU_Index As String _
                                     , ByVal strPlot As String _
                                     , ByVal strLocation_Index As String) As Boolean
        Try
            Dim tb_Order As WMS_STD_INB_Receive_Datalayer.tb_Order
            Dim tb_OrderItem As WMS_STD_INB_Receive_Datalayer.tb_OrderItem
            Dim OrderItem_Collection As List(Of WMS_STD_INB_Receive_Datalayer.tb_OrderItem)
            Dim tb_PalletType_History As WMS_STD_Master_Datalayer.tb_PalletType_History
            Dim PalletType_History_Collection As List(Of WMS_STD_Master_Datalayer.tb_PalletType_History)
            Dim objAutoNumber As Sy_AutoNumber
            Dim objDoc As Sy_DocumentNumber
            Dim sys_Value, sys_Value1 As String
            Dim Plan_Process As Integer
            Dim Item_Status, ERP_Location, Location_Index As String
            Dim dblTOTAL_Qty As Double
            Dim pdtPurchaseOrder, pdtDocumentType As DataTable


            Dim objOrderTrans As WMS_STD_INB_Receive_Datalayer.OrderTransaction
            Dim objAdjust As WMS_STD_RENLARIA_Adjust_Datalayer.AdjustTransaction_Update

            Dim datalayer_JobOrder As WMS_STD_INB_Receive_Datalayer.JobOrderTransaction

            Dim Tag_No As String

            ' Must run first because genTag_No reads serverdate2, which this call fills from the
            ' server clock.
            Call GetServerDateBatch()


            ' The parameters are copied once into locals, and the rest of the method uses these
            ' locals.
            Dim Plot_Update As String = strPlot
            Dim SKU_Index_Update As String = strSKU_Index
            Dim Package_Index_Update As String = strPackage_Index
            Dim Item_status_Update As String = strItemstatus_Index
            Dim ERP_Location_Update As String = strErp_Location
            Dim Location_Index_Update As String = strLocation_Index
            Dim Qty_Update As Double = dblQty


            tb_Order = New WMS_STD_INB_Receive_Datalayer.tb_Order
            tb_OrderItem = New WMS_STD_INB_Receive_Datalayer.tb_OrderItem
            OrderItem_Collection = New List(Of WMS_STD_INB_Receive_Datalayer.tb_OrderItem)
            tb_PalletType_History = New WMS_STD_Master_Datalayer.tb_PalletType_History
            PalletType_History_Collection = New List(Of WMS_STD_Master_Datalayer.tb_PalletType_History)


            objAutoNumber = New Sy_AutoNumber
            ' Draws the next order key from the auto-number table. The same key goes on the header
            ' and, through Order_Index, on the item.
            sys_Value = objAutoNumber.getSys_Value("Order_Index")

            sys_Value1 = ""

            Location_Index = ""

            tb_Order.Order_Index = sys_Value
            ' Exposed through the Order_Index property while the order is still being built.
            Me._Order_Index = sys_Value
            tb_Order.Order_Date = Date.Now.ToShortDateString
            tb_Order.DocumentType_Index = "1110000000001" 'Stock Adjust IN

            objDoc = New Sy_DocumentNumber
            ' Generates the next document number for the document type set just above.
            tb_Order.Order_No = objDoc.Auto_DocumentType_Number(tb_Order.DocumentType_Index, "", Nothing)
            objDoc = Nothing

            tb_Order.Lot_No = ""
            tb_Order.Customer_Index = "0010000000001"
            tb_Order.Supplier_Index = ""
            tb_Order.Department_Index = ""
            tb_Order.Consignee_Index = ""
            tb_Order.Ref_No1 = "Bangplee" 'From Name
            tb_Order.Ref_No2 = "NONE" 'To Name
            tb_Order.Ref_No3 = "0010000000004" 'Owner Name
            tb_Order.Ref_No4 = "0010000000000" 'Shipment Type
            tb_Order.Ref_No5 = "NONE"
            tb_Order.Str1 = Plot_Update 'From Location
            tb_Order.Str2 = ""
            tb_Order.Str4 = ""
            tb_Order.Str5 = "0000000000000"
            tb_Order.Comment = ""
            tb_Order.Str8 = "" 'To Location
            tb_Order.Invoice_No = ""
            tb_Order.ASN_No = ""
            tb_Order.HandlingType_Index = ""
            tb_Order.Vassel_Name = ""
            tb_Order.Flight_No = ""
            tb_Order.Vehicle_No = ""
            tb_Order.Transport_by = ""
            tb_Order.Origin_Port_Id = ""
            tb_Order.Destination_Port_Id = ""
            tb_Order.Origin_Country_Id = ""
            tb_Order.Destination_Country_Id = ""
            tb_Order.Terminal_Id = ""
            tb_Order.Departure_Date = Date.Now
            tb_Order.Arrival_Date = Date.Now
            tb_Order.Checker_Name = ""
            tb_Order.ApprovedBy_Name = ""
            tb_Order.Flo1 = 0

            ' A fresh item object replaces the one created earlier, so that earlier instance is
            ' never used.
            tb_OrderItem = New WMS_STD_INB_Receive_Datalayer.tb_OrderItem
            ' The item key is also kept in sys_Value1 so it can later be passed to
            ' SetLocation_FromItemAll as the OrderItem_Index.
            tb_OrderItem.OrderItem_Index = objAutoNumber.getSys_Value("OrderItem_Index")
            sys_Value1 = tb_OrderItem.OrderItem_Index
            tb_OrderItem.Order_Index = tb_Order.Order_Index
            tb_OrderItem.Plan_Qty = 0

            tb_OrderItem.Sku_Index = SKU_Index_Update
            tb_OrderItem.Consignee_Index = ""

            tb_OrderItem.Package_Index = Package_Index_Update
            Dim objSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Search)
            ' The ratio comes from the SKU master's own lookup, not from getRatioPackage in this
            ' class.
            tb_OrderItem.Ratio = objSKU.getRatio(tb_OrderItem.Sku_Index, tb_OrderItem.Package_Index)

            objSKU = Nothing
            tb_OrderItem.Qty = Qty_Update
            ' Converts the package quantity to base units. For example, Qty 5 with Ratio 12 gives
            ' Total_Qty 60.
            tb_OrderItem.Total_Qty = tb_OrderItem.Qty * tb_OrderItem.Ratio
            ' Copies the ratio and both quantities into the shared fields. SetLocation_FromItemAll
            ' and SetTagItem read them later in this same call.
            _Ratio = tb_OrderItem.Ratio
            _Qty = tb_OrderItem.Qty
            _Total_Qty = tb_OrderItem.Total_Qty
            tb_OrderItem.Weight = 0
            tb_OrderItem.Flo1 = 0
            tb_OrderItem.Volume = 0
            tb_OrderItem.PalletType_Index = ""

            tb_OrderItem.Pallet_Qty = 0
            tb_OrderItem.ItemStatus_Index = Item_status_Update
            tb_OrderItem.Mfg_Date = Date.Now
            tb_OrderItem.Exp_date = Date.Now
            tb_OrderItem.Flo2 = 0
            tb_OrderItem.Flo3 = 0
            tb_OrderItem.Flo4 = 0
            ' Qty_Per_Pck holds the entered quantity itself, not a per-package figure derived from
            ' the ratio.
            tb_OrderItem.Qty_Per_Pck = Qty_Update
            tb_OrderItem.Item_Qty = 0
            tb_OrderItem.Weight_Per_Pck = 0
            tb_OrderItem.Volume_Per_Pck = 0
            tb_OrderItem.OrderItem_Price = 0
            tb_OrderItem.Price_Per_Pck = 0

            tb_OrderItem.Item_Package_Index = tb_OrderItem.Package_Index
            tb_OrderItem.Plot = Plot_Update
            tb_OrderItem.PO_No = ""
            tb_OrderItem.ASN_No = ""
            tb_OrderItem.Str7 = ""
            tb_OrderItem.Invoice_No = ""
            tb_OrderItem.Str5 = ""
            tb_OrderItem.Str10 = ""
            tb_OrderItem.Declaration_No = ""
            tb_OrderItem.Str1 = "" 'SalePrice
            ' The Double quantity is stored as text in Str2 through an implicit conversion.
            ' GetOrderItemNonTag later reads Str2 back, and SetTagItem copies it into the tag's
            ' Ref_No2.
            tb_OrderItem.Str2 = Qty_Update
            tb_OrderItem.ItemDefinition_Index = ""
            tb_OrderItem.Str9 = ""
            tb_OrderItem.Serial_No = ""
            tb_OrderItem.DocumentPlan_Index = "0000000000000"
            tb_OrderItem.DocumentPlanItem_Index = ""
            tb_OrderItem.DocumentPlan_No = ""

            objAdjust = New WMS_STD_RENLARIA_Adjust_Datalayer.AdjustTransaction_Update(WMS_STD_RENLARIA_Adjust_Datalayer.AdjustTransaction_Update.enuOperation_Type.Search)
            pdtPurchaseOrder = New DataTable
            pdtDocumentType = New DataTable
            Plan_Process = 0

            ' Reads the purchase-order header for the all-zero plan key to find which document
            ' type, and from that which process id, to stamp on the item.
            objAdjust.getPurchaseOrderHeader("0000000000000")
            pdtPurchaseOrder = objAdjust.DataTable
            ' With no header row, pdtDocumentType stays an empty table, the next check fails and
            ' Plan_Process keeps its default of 0.
            If pdtPurchaseOrder.Rows.Count > 0 Then
                Dim ObjDocType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Search)
                ObjDocType.SearchDocumentType(pdtPurchaseOrder.Rows(0).Item("DocumentType_Index").ToString)
                pdtDocumentType = ObjDocType.GetDataTable
            End If
            If pdtDocumentType.Rows.Count > 0 Then
                Plan_Process = pdtDocumentType.Rows(0).Item("Process_Id")
            End If
            ' Becomes the document type's Process_Id when that lookup found a row, and 0
            ' otherwise.
            tb_OrderItem.Plan_Process = Plan_Process
            tb_OrderItem.Str6 = ""
            tb_OrderItem.Tax1 = 0
            tb_OrderItem.Tax2 = 0
            tb_OrderItem.Tax3 = 0
            tb_OrderItem.Tax4 = 0
            tb_OrderItem.Tax5 = 0
            tb_OrderItem.HS_Code = ""
            tb_OrderItem.ItemDescription = ""
            ' This is the only item on the order, so its sequence number and row index are both 1.
            tb_OrderItem.Seq = 1
            tb_OrderItem.iRow_OrderItem_Index = 1
            OrderItem_Collection.Add(tb_OrderItem)

            ' The pallet-type history list is passed in empty, so no pallet history is written
            ' with this order.
            objOrderTrans = New WMS_STD_INB_Receive_Datalayer.OrderTransaction(WMS_STD_INB_Receive_Datalayer.OrderTransaction.enuOperation_Type.Save, tb_Order, OrderItem_Collection, PalletType_History_Collection)

            ' SaveData returns the saved order's key, and that key drives the three steps below.
            Dim Order_Index As String = objOrderTrans.SaveData
            Dim Order_No As String = objOrderTrans.Order_NO
            objOrderTrans = Nothing

            ' Uses the same document type as the order header to choose the pallet-type prefix for
            ' the tag number.
            Tag_No = genTag_No("1110000000001")
            ' Creates a tag row for every item of this order that has no active tag yet, all
            ' sharing the one Tag_No. For a new order that is the single item just saved.
            AutoGenTag(Tag_No, ERP_Location_Update, Order_Index)

            Me._TAG_NO = Tag_No

            ' RowIndex "1" matches the single item. The ratio is passed from the shared field,
            ' while the quantities are read inside from _Qty and _Total_Qty.
            SetLocation_FromItemAll("1", Order_Index, sys_Value1, Tag_No, Plot_Update, Item_status_Update, Location_Index_Update, SKU_Index_Update, Package_Index_Update, Me._Ratio)


            ' The CHECK_BALANCE job runs last, after the order, the tag and the location record
            ' all exist.
            datalayer_JobOrder = New WMS_STD_INB_Receive_Datalayer.JobOrderTransaction(WMS_STD_INB_Receive_Datalayer.JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
            datalayer_JobOrder.SaveData(Order_Index)

            Return True
        Catch ex As Exception
            ' Only rethrows. Any order, tag or location rows already written before the failure
            ' stay in place.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds one put-away location record from the given keys and the shared _Qty and _Total_Qty
    ''' fields, then hands it to the job-order layer to insert. It depends on InsertORDER having set
    ''' those fields first.
    ''' </summary>
    Public Sub SetLocation_FromItemAll(ByVal RowIndex As String, ByVal Order_Index As String _
                                , ByVal OrderItem_Index As String _
                                , ByVal Tag_No As String _
                                , ByVal plot As String, ByVal itemstatus_index As String _
                                , ByVal location_Index As String _
                                , ByVal sku_index As String _
                                , ByVal package_index As String _
                                , ByVal ratio As Double)

        Dim tb_OrderItemLocation As New WMS_STD_INB_Receive_Datalayer.tb_OrderItemLocation
        Dim tb_OrderItem As New WMS_STD_INB_Receive_Datalayer.tb_OrderItem
        Dim tb_OrderItemLocation_Collection As New List(Of WMS_STD_INB_Receive_Datalayer.tb_OrderItemLocation)
        Dim datalayer_JobOrder As New WMS_STD_INB_Receive_Datalayer.tb_JobOrder
        Dim tb_Location As WMS_STD_Master_Datalayer.ms_Location
        Dim JobOrderTrans As WMS_STD_INB_Receive_Datalayer.JobOrderTransaction

        ' The collection is brand new at this point, so clearing it has no effect on the result.
        tb_OrderItemLocation_Collection.Clear()
        tb_Location = New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Search)

        Dim InputQty As Double
        Dim InputTotalQty As Double
        Dim totalInputQty As Double = 0
        Dim totalInputTotalQty As Double = 0

        ' Quantities come from the fields InsertORDER set, not from parameters. Calling this
        ' method on its own therefore uses whatever values the instance still holds.
        InputQty = Me._Qty
        InputTotalQty = Me._Total_Qty

        ' This replaces the instance created in the declarations. The whole quantity goes to the
        ' single location given, with no split across pallets.
        tb_OrderItemLocation = New WMS_STD_INB_Receive_Datalayer.tb_OrderItemLocation
        With tb_OrderItemLocation
            .Order_Index = Order_Index
            .OrderItem_Index = OrderItem_Index
            .Tag_No = Tag_No
            .Package_Index = package_index
            .PLot = plot

            .ItemStatus_Index = itemstatus_index
            .Serial_No = ""

            .Location_Index = location_Index

            .PalletType_Index = ""

            .Pallet_Qty = 0

            .Sku_Index = sku_index

            .Qty = InputQty

            .Total_Qty = InputTotalQty

            ' The caller's ratio is stored alongside the quantities but is not used to recompute
            ' them. Total_Qty is taken as already converted.
            .Ratio = ratio
            .Weight = 0
            .Volume = 0

            .MixPallet = False
            totalInputQty += .Qty
            totalInputTotalQty += .Total_Qty

        End With

        tb_OrderItemLocation_Collection.Add(tb_OrderItemLocation)

        If InputQty <> totalInputQty Then
            MessageBox.Show("รายการสินค้าที่เข้ากับรายการทึ่จัดเก็บไม่เท่ากัน (หน่วยสินค้ารับเข้า)", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Inserts the collected location rows together with an empty job-order object through the
        ' ADDNEW transaction type.
        JobOrderTrans = New WMS_STD_INB_Receive_Datalayer.JobOrderTransaction(WMS_STD_INB_Receive_Datalayer.JobOrderTransaction.enuOperation_Type.ADDNEW)
        JobOrderTrans.Insert_OrderItemLocation_Update(tb_OrderItemLocation_Collection, datalayer_JobOrder)
        JobOrderTrans = Nothing

    End Sub
    ''' <summary>
    ''' Builds a tag number from three inputs: the document type's pallet-type prefix, the fixed
    ''' index shown, and the server date in serverdate2. The result is empty or stale if
    ''' GetServerDateBatch has not run first.
    ''' </summary>
    Public Function genTag_No(ByVal DocType_Index As String) As String
        Dim Tag As String = ""
        Try
            Dim objDateServer As WMS_STD_RENLARIA_Adjust_Datalayer.getDateServer
            Dim Str_PalletType As String = "F"
            Dim objBalance As getBalance

            objBalance = New getBalance
            ' The "F" assigned above is always replaced by the value that getStrPalletType
            ' returns.
            Str_PalletType = objBalance.getStrPalletType(DocType_Index)

            objDateServer = New WMS_STD_RENLARIA_Adjust_Datalayer.getDateServer
            ' serverdate2 is the year-month-day form built by GetServerDateBatch.
            Tag = objDateServer.GenTagNo(Str_PalletType, "0010000000000", Me.serverdate2, 0)
            Return Tag
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads the server date and stores it twice: once as returned and once reordered. The server
    ''' string must contain at least two '/' separators, or the indexing below throws.
    ''' </summary>
    Public Sub GetServerDateBatch()
        Dim objDateServer As New WMS_STD_RENLARIA_Adjust_Datalayer.getDateServer

        serverdate = objDateServer.getServerDate
        Dim num As String = ""
        Dim serv_split() As String
        ' The server date is split on '/'. Its first part is treated as the day, the second as the
        ' month and the third as the year.
        serv_split = serverdate.Split("/"c)
        num = serv_split(0) & serv_split(1) & Mid(serv_split(2), 3, 2)
        ' Reverses the order of the parts. For example, "DD/MM/YYYY" becomes "YYYY-MM-DD".
        serverdate2 = serv_split(2) & "-" & serv_split(1) & "-" & serv_split(0)

    End Sub

    ''' <summary>
    ''' Creates one tag row per untagged item of the order. Every row carries the same TAG_NO but
    ''' has its own TAG_Index and a running pallet number. The rows are saved together in one
    ''' InsertData call after the loop.
    ''' </summary>
    Private Sub AutoGenTag(ByVal TAG_NO As String, ByVal erp_Location As String, ByVal Order_Index As String)

        Dim list_tagItem As New List(Of WMS_STD_INB_Receive_Datalayer.tb_TAG)
        Dim TAG_Index As String = ""
        Dim objAutoNumber As New Sy_AutoNumber
        Dim objAutoNumber_TAGNO As New Sy_AutoNumber
        Dim TAG_NOItem As Integer = 1


        Try

            ' Only items with no active tag are returned, so running this again for the same order
            ' adds no duplicates for items that already have tags.
            Dim dt As DataTable = GetOrderItemNonTag(Order_Index)


            For Each dr As DataRow In dt.Rows

                Dim tag_item As New WMS_STD_INB_Receive_Datalayer.tb_TAG(WMS_STD_INB_Receive_Datalayer.tb_TAG.enuOperation_Type.Save)
                ' The format "000#" pads the counter to four digits. For example, 1 becomes "0001"
                ' and 12 becomes "0012", and SetTagItem stores the result as the tag's Pallet_No.
                tag_item = SetTagItem(dr, tag_item, TAG_NOItem.ToString("000#"), Order_Index)
                ' Each row gets its own TAG_Index from the auto-number table.
                TAG_Index = objAutoNumber.getSys_Value("TAG_Index")
                tag_item.TAG_Index = TAG_Index
                ' The shared tag number is written after SetTagItem, so it overrides anything that
                ' method set.
                tag_item.TAG_No = TAG_NO
                list_tagItem.Add(tag_item)
                TAG_NOItem = TAG_NOItem + 1


                SaveTAGItem(tag_item.Order_Index, tag_item.OrderItem_Index, tag_item.TAG_No)

            Next

            ' The collected rows are inserted in one call. A failure there is rethrown, and the
            ' order saved earlier remains.
            Dim tagSave As New WMS_STD_INB_Receive_Datalayer.tb_TAG(WMS_STD_INB_Receive_Datalayer.tb_TAG.enuOperation_Type.Save)
            tagSave.objItemCollection = list_tagItem
            tagSave.InsertData()
            objAutoNumber = Nothing
            objAutoNumber_TAGNO = Nothing

        Catch ex As Exception

            Throw (ex)
        End Try

    End Sub
    Public Sub SaveTAGItem(ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String, ByVal pstrTag_No As String)
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies order and item columns from a row returned by GetOrderItemNonTag onto the tag object
    ''' and returns that same object. After the copy, the quantity and pallet fields are replaced
    ''' from the shared _Qty and _Total_Qty fields and from the pallet number passed in.
    ''' </summary>
    Public Function SetTagItem(ByVal podrOrderItem As DataRow _
                                                  , ByVal poTagItem As WMS_STD_INB_Receive_Datalayer.tb_TAG _
                                                  , ByVal pstrPallet_No As String _
                                                  , ByVal Order_Index As String) As WMS_STD_INB_Receive_Datalayer.tb_TAG



        Try
            With podrOrderItem
                poTagItem.Order_No = .Item("Order_No").ToString
                poTagItem.Order_Index = Order_Index
                ' CDate parses using the current thread culture, so the result depends on the
                ' culture active when this runs.
                poTagItem.Order_Date = CDate(.Item("Order_Date").ToString)
                poTagItem.Order_Time = .Item("Order_Time").ToString
                poTagItem.Customer_Index = .Item("Customer_Index").ToString
                If .Item("Supplier_Index").ToString IsNot Nothing Then
                    poTagItem.Supplier_Index = .Item("Supplier_Index").ToString
                Else
                    poTagItem.Supplier_Index = ""
                End If
                If .Item("OrderItem_Index").ToString IsNot Nothing Then
                    poTagItem.OrderItem_Index = .Item("OrderItem_Index").ToString
                Else
                    poTagItem.OrderItem_Index = ""
                End If

                poTagItem.OrderItemLocation_Index = ""

                If .Item("Sku_Index").ToString IsNot Nothing Then
                    poTagItem.Sku_Index = .Item("Sku_Index").ToString
                Else
                    poTagItem.Sku_Index = ""
                End If

                If .Item("PLot").ToString IsNot Nothing Then
                    poTagItem.PLot = .Item("PLot").ToString
                Else
                    poTagItem.PLot = ""
                End If

                If .Item("ItemStatus_Index").ToString IsNot Nothing Then
                    poTagItem.ItemStatus_Index = .Item("ItemStatus_Index").ToString
                Else
                    poTagItem.ItemStatus_Index = ""
                End If

                If .Item("Package_Index").ToString IsNot Nothing Then
                    poTagItem.Package_Index = .Item("Package_Index").ToString
                Else
                    poTagItem.Package_Index = ""
                End If


                poTagItem.Unit_Weight = 0
                poTagItem.Size_Index = -1
                If .Item("PalletType_Index").ToString IsNot Nothing Then
                    poTagItem.Pallet_No = .Item("PalletType_Index").ToString
                Else
                    poTagItem.Pallet_No = ""
                End If
                poTagItem.TAG_Status = 0
                If .Item("str1").ToString IsNot Nothing Then
                    poTagItem.Ref_No1 = .Item("str1").ToString
                Else
                    poTagItem.Ref_No1 = ""
                End If
                If .Item("str2").ToString IsNot Nothing Then
                    poTagItem.Ref_No2 = .Item("str2").ToString

                Else
                    poTagItem.Ref_No2 = ""
                End If

                If .Item("Qty").ToString IsNot Nothing Then
                    poTagItem.Qty = .Item("Qty").ToString
                Else
                    poTagItem.Qty = 0
                End If

                If .Item("Weight").ToString IsNot Nothing Then
                    poTagItem.Weight = .Item("Weight").ToString
                Else
                    poTagItem.Weight = 0
                End If

                If .Item("Volume").ToString IsNot Nothing Then
                    poTagItem.Volume = .Item("Volume").ToString
                Else
                    poTagItem.Volume = 0
                End If
            End With

            ' Replaces the PalletType_Index value copied above with the running pallet number from
            ' AutoGenTag.
            poTagItem.Pallet_No = pstrPallet_No
            ' Per-tag quantity is the package quantity, and Qty becomes the base-unit total. Both
            ' come from the shared fields rather than from this row's Qty column.
            poTagItem.Qty_per_TAG = Me._Qty
            poTagItem.Qty = Me._Total_Qty

            ' Weight and volume per tag equal the row's totals, which fits a single tag per item.
            poTagItem.Weight_per_TAG = poTagItem.Weight
            poTagItem.Volume_per_TAG = poTagItem.Volume

            poTagItem.Ref_No3 = "1/1"
            poTagItem.Ref_No4 = "NONE"
            poTagItem.Ref_No5 = ""

            Return poTagItem

        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns header and item columns for the active items of one order (status not -1) that no
    ''' active tag references yet. AutoGenTag uses this to find the items that still need a tag.
    ''' </summary>
    Private Function GetOrderItemNonTag(ByVal Order_Index As String) As DataTable
        Dim dt As DataTable

        Dim strsql As String = ""

        Try

            strsql = " Select  tb_Order.Order_No"
            strsql &= ",tb_Order.Order_Index"
            strsql &= ",tb_Order.Order_Date"
            strsql &= ",tb_Order.Order_Time"
            strsql &= ",tb_Order.Customer_Index"
            strsql &= ",tb_Order.Supplier_Index"
            strsql &= ",tb_OrderItem.OrderItem_Index"
            strsql &= ",tb_OrderItem.SKU_Index"

            strsql &= ",tb_OrderItem.Plot"
            strsql &= ",tb_OrderItem.ItemStatus_Index"
            strsql &= ",tb_OrderItem.Package_Index"
            strsql &= ",tb_OrderItem.Qty"
            strsql &= ",tb_OrderItem.Weight"
            strsql &= ",tb_OrderItem.Volume"
            strsql &= ",tb_OrderItem.PalletType_Index"
            strsql &= ",tb_OrderItem.Str1"
            strsql &= ",tb_OrderItem.Str2"

            strsql &= " FROM  tb_Order INNER JOIN tb_OrderItem ON"
            strsql &= " tb_Order.Order_Index = tb_OrderItem.Order_Index "
            strsql &= " WHERE  tb_Order.Order_Index = '" & Order_Index & "'  AND tb_Orderitem.status <> -1  "

            ' An item counts as tagged only when a tb_Tag row with Tag_Status other than -1
            ' references it.
            strsql &= " AND tb_OrderItem.OrderItem_Index Not in (SELECT OrderItem_Index FROM tb_Tag WHERE Tag_Status <> -1)"

            Me.SetSQLString = strsql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            dt = Me.GetDataTable

            Return dt
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Creates one picking withdraw for a quantity of one SKU/lot/status/ERP location on one tag.
    ''' It reserves the quantity from location balances in ascending Total_Qty order and writes a
    ''' withdraw item plus an item-location row for each balance it uses. It returns True only when
    ''' the full Total_Qty was reserved and everything was committed. It returns False after a
    ''' rollback when stock falls short or no balance rows match, and it rethrows any error after
    ''' rolling back.
    ''' </summary>
    Public Function GenPickingList(ByVal Tag_No As String _
                               , ByVal Sku_Index As String _
                                , ByVal PLot As String _
                                , ByVal ItemStatus_Index As String _
                                , ByVal Package_Index As String _
                                , ByVal Qty As String _
                                , ByVal Total_Qty As String _
                                , ByVal Ratio As String _
                                 , ByVal ERP_Location As String) As Boolean


        Dim strsql As String = ""

        ' A single connection and transaction cover the whole method. The transaction is attached
        ' to SQLServerCommand, so statements issued through that command join it.
        connectDB()
        Dim tran As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = tran

        ' Switches the thread to en-GB for the rest of the work on this thread. As a result,
        ' Doubles concatenated into the SQL text below print with a period as the decimal
        ' separator.
        Dim cultEN As New System.Globalization.CultureInfo("en-GB")
        Threading.Thread.CurrentThread.CurrentCulture = cultEN

        Dim objAuto As New Sy_AutoNumber
        Dim objDoc As New Sy_DocumentNumber
        Dim iNo As Integer = 0

        Dim DocType_Pick As String = "0010000000009"

        Dim WTH_No_Pick As String = ""
        Dim WTH_Index As String = ""

        Dim WTHItem_Index As String = ""
        Dim WTHL_Index As String = ""

        Dim Withdraw_No As String = ""

        Dim dt, dtInsert As New DataTable

        Dim cmd_ As System.Data.SqlClient.SqlCommand


        Try

            Dim Withdraw_Date, Loc_Balance_Index, Loc_Index, Ratio_Item, Item_Qty, Price, Plan_Total_Qty As String

            Dim sys_value As String = ""
            Dim sys_value1 As String = ""


            Dim strDate As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
            Dim date_pick As String = Date.Now.ToString("yyyy-MM-dd")

            Dim Customer_Index_WTH As String = "0010000000001"
            Dim Order_No As String = ""
            Dim Ref_No1 As String = ""
            Dim Ref_No2 As String = ""
            Dim Customer_Shipping_Index As String = "0000000000000"

            ' Both keys are drawn before anything is written. If the transaction is later rolled
            ' back, these numbers have still been taken.
            WTH_Index = objAuto.getSys_Value("Withdraw_Index")
            ' Document number for the picking document type set above. It becomes the withdraw's
            ' Withdraw_No and the prefix of each tagout_no.
            WTH_No_Pick = objDoc.Auto_DocumentType_Number(DocType_Pick, "", Nothing)

            Withdraw_No = Order_No

            ' The header insert is parameterised, and add_date comes from getdate() on the server.
            ' Its @Status value is taken from enuStatus.Pick_Confirmed.
            strsql = " INSERT INTO tb_Withdraw ( Withdraw_Index,Withdraw_No,Withdraw_Date,Customer_Index,Department_Index,DocumentType_Index, "
            strsql &= " Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,"
            strsql &= " Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Contact_Name,Comment, "
            strsql &= " Flo1,Flo2,Flo3,Flo4,Flo5,Status,add_date,add_by,add_branch,"
            strsql &= " Customer_Shipping_Index,Driver_Index,Round,Leave_Time,Factory_In,Factory_Out,Return_Time,SO_No,Invoice_No,ASN_No,Departure_Date,Arrival_Date,"
            strsql &= "  Vassel_Name, Flight_No, Vehicle_No, Transport_by, Origin_Port_Id, Origin_Country_Id, Destination_Port_Id, Destination_Country_Id, Terminal_Id,HandlingType_Index,ApprovedBy_Name,Checker_Name,Shipper_Index,Withdraw_Type"
            strsql &= " ) "
            strsql &= " Values "
            strsql &= "  ( @Withdraw_Index,@Withdraw_No,@Withdraw_Date,@Customer_Index,@Department_Index,@DocumentType_Index,"
            strsql &= " @Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,"
            strsql &= " @Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10, @Contact_Name,@Comment,"
            strsql &= " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Status,getdate(),@add_by,@add_branch,"
            strsql &= " @Customer_Shipping_Index,@Driver_Index,@Round,@Leave_Time,@Factory_In,@Factory_Out,@Return_Time,@SO_No,@Invoice_No,@ASN_No,@Departure_Date,@Arrival_Date,"
            strsql &= " @Vassel_Name, @Flight_No, @Vehicle_No, @Transport_by, @Origin_Port_Id, @Origin_Country_Id, @Destination_Port_Id, @Destination_Country_Id, @Terminal_Id,@HandlingType_Index,@ApprovedBy_Name,@Checker_Name,@Shipper_Index,@Withdraw_Type"
            strsql &= " ) "

            With SQLServerCommand
                ' Clears parameters left over from earlier use of the shared command before adding
                ' this statement's parameters.
                .Parameters.Clear()
                '*** Add new Parameters
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = WTH_Index
                .Parameters.Add("@Withdraw_No", SqlDbType.VarChar, 50).Value = WTH_No_Pick
                .Parameters.Add("@Withdraw_Date", SqlDbType.SmallDateTime, 4).Value = strDate
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index_WTH
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = ""
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = DocType_Pick
                .Parameters.Add("@Contact_Name", SqlDbType.NVarChar, 50).Value = ""
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = ""
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = Ref_No2
                .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = ""

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = enuStatus.Pick_Confirmed
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = 0
                ' The creating user and branch come from module-level values.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.NVarChar, 13).Value = Customer_Shipping_Index
                .Parameters.Add("@Driver_Index", SqlDbType.NVarChar, 13).Value = ""
                .Parameters.Add("@Round", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Leave_Time", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Factory_In", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Factory_Out", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Return_Time", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Vassel_Name", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Flight_No", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Vehicle_No", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Transport_by", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Origin_Port_Id", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Origin_Country_Id", SqlDbType.VarChar, 50).Value = "TH"
                .Parameters.Add("@Destination_Port_Id", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Destination_Country_Id", SqlDbType.VarChar, 50).Value = "TH"
                .Parameters.Add("@Terminal_Id", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = ""
                .Parameters.Add("@So_No", SqlDbType.VarChar, 50).Value = Order_No
                .Parameters.Add("@Invoice_No", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@ASN_No", SqlDbType.VarChar, 50).Value = ""
                .Parameters.Add("@Departure_Date", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@Arrival_Date", SqlDbType.SmallDateTime, 4).Value = date_pick
                .Parameters.Add("@ApprovedBy_Name", SqlDbType.VarChar, 100).Value = ""
                .Parameters.Add("@Checker_Name", SqlDbType.VarChar, 100).Value = ""

                .Parameters.Add("@Shipper_Index", SqlDbType.NVarChar, 13).Value = ""
                .Parameters.Add("@Withdraw_Type", SqlDbType.Bit, 1).Value = 0


            End With

            ' The header is written first. If stock later proves insufficient, the rollback
            ' removes it again.
            Me.SetSQLString = strsql

            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter

            Me.EXEC_Command()


            ' Finds balances for the exact tag, lot, SKU, ERP location and item status that still
            ' have quantity left. Quoted values have their single quotes doubled.
            strsql = " Select * "
            strsql &= " From VIEW_WithdrawReserveLocation"
            strsql &= " Where PLot = '" & Replace(PLot, "'", "''") & "' "
            strsql &= " And Sku_Index = '" & Replace(Sku_Index, "'", "''") & "'"
            strsql &= " And ERP_Location = '" & Replace(ERP_Location, "'", "''") & "'"
            strsql &= " And ItemStatus_Index  = '" & Replace(ItemStatus_Index, "'", "''") & "'"
            strsql = strsql & " And TAG_NO = '" & Replace(Tag_No, "'", "''") & "'"

            strsql &= " And QTY_BAL > 0 "
            ' Ordering by Total_Qty and then Tag_No makes the smaller balances get consumed first.
            strsql &= " Order by Total_Qty,Tag_No "

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = tran
                .CommandText = strsql
                ' A CommandTimeout of 0 lets this select run without a time limit.
                .CommandTimeout = 0
            End With

            dt = New DataTable
            ' The adapter shares the command, connection and transaction, so the select can see
            ' rows written earlier in this transaction.
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = tran
            DataAdapter.Fill(dt)


            Dim Total_Qty_Bal As Double

            dtInsert = New DataTable
            ' dtInsert gets the same columns as the query result but no rows. Only the rows chosen
            ' for reservation are imported into it below.
            dtInsert = dt.Clone

            ' Adds Total_Qty if the view does not return it, so the loop below can always write
            ' the reserved base quantity into the imported rows.
            If Not dtInsert.Columns.Contains("Total_Qty") Then
                dtInsert.Columns.Add(New DataColumn("Total_Qty", GetType(Double)))
            End If

            If dt.Rows.Count > 0 Then

                ' Total_Qty arrives as text and is converted with the en-GB culture set above.
                ' LoopFor_Qty is the quantity still to reserve, and it shrinks as balances are
                ' used.
                Dim Check_Qty As Double = CDbl(Total_Qty)

                Dim LoopFor_Qty As Double = CDbl(Total_Qty)

                For sint_row As Integer = 0 To dt.Rows.Count - 1

                    ' QTY_BAL is the quantity still free on this balance row, in base units.
                    Total_Qty_Bal = dt.Rows(sint_row).Item("QTY_BAL")

                    ' Greedy fill across the ordered rows. For example, with Total_Qty "30", Ratio
                    ' "5" and balances of 10 and 25: the first row reserves 10 (Qty 2) and 20
                    ' remain. The second row takes the branch below and reserves 20 (Qty 4), which
                    ' ends the loop.
                    If Total_Qty_Bal < LoopFor_Qty Then
                        'Update Qty in Location Balance
                        Dim TAG_Index As String
                        Dim OrderItem_Index As String
                        Dim datadaterow() As DataRow

                        TAG_Index = dt.Rows(sint_row).Item("TAG_Index")
                        OrderItem_Index = dt.Rows(sint_row).Item("OrderItem_Index")

                        ' The lookup matches the current row by its TAG_Index and OrderItem_Index.
                        ' Element 0 is the first match, and its values are overwritten before the
                        ' row is imported.
                        datadaterow = dt.Select("TAG_Index ='" & TAG_Index & "' AND OrderItem_Index ='" & OrderItem_Index & "'")
                        ' Package quantity is the reserved base quantity divided by the caller's
                        ' Ratio string, which Visual Basic converts to a number here.
                        datadaterow(0).Item("QTY") = Total_Qty_Bal / Ratio
                        datadaterow(0).Item("Total_Qty") = Total_Qty_Bal
                        datadaterow(0).Item("package_Index") = Package_Index
                        dtInsert.ImportRow(datadaterow(0))

                        Dim LocationBalance_Index As String

                        LocationBalance_Index = datadaterow(0).Item("locationBalance_Index")

                        strsql = " Update  tb_LocationBalance SET "
                        ' The whole free balance of this row is added to its ReserveQty, because
                        ' the remaining need exceeds it.
                        strsql &= " ReserveQty = ReserveQty + " & Total_Qty_Bal
                        strsql &= " Where locationBalance_Index = '" & LocationBalance_Index & "' "

                        Me.SetSQLString = strsql
                        Me.SetCommandType = enuCommandType.StoredProcedure
                        Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter
                        Me.EXEC_Command()

                        ' For example, 30 - 10 leaves 20 still to reserve from later rows.
                        LoopFor_Qty = LoopFor_Qty - Total_Qty_Bal

                    ElseIf Total_Qty_Bal >= LoopFor_Qty Then

                        ' This row can cover everything that is left, so it reserves only the
                        ' remainder and then leaves the loop.
                        Dim TAG_Index As String
                        Dim OrderItem_Index As String
                        Dim datadaterow() As DataRow
                        TAG_Index = dt.Rows(sint_row).Item("TAG_Index")
                        OrderItem_Index = dt.Rows(sint_row).Item("OrderItem_Index")
                        datadaterow = dt.Select("TAG_Index ='" & TAG_Index & "' AND OrderItem_Index ='" & OrderItem_Index & "'")
                        datadaterow(0).Item("QTY") = LoopFor_Qty / Ratio
                        datadaterow(0).Item("Total_Qty") = LoopFor_Qty
                        datadaterow(0).Item("package_Index") = Package_Index
                        dtInsert.ImportRow(datadaterow(0))

                        Dim LocationBalance_Index As String

                        LocationBalance_Index = datadaterow(0).Item("locationBalance_Index")

                        strsql = " Update  tb_LocationBalance SET "
                        ' Only the remainder is reserved here, not the row's full balance.
                        strsql &= " ReserveQty = ReserveQty + " & LoopFor_Qty
                        strsql &= " Where locationBalance_Index = '" & LocationBalance_Index & "' "

                        Me.SetSQLString = strsql
                        Me.SetCommandType = enuCommandType.StoredProcedure
                        Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter
                        Me.EXEC_Command()


                        ' Sets the remainder to zero, so the shortage check below passes when this
                        ' branch ran.
                        LoopFor_Qty = LoopFor_Qty - LoopFor_Qty
                        Exit For

                    End If


                Next

                ' A nonzero remainder means the matching balances together held less than
                ' Total_Qty. The rollback undoes the header and every ReserveQty update made so
                ' far.
                If LoopFor_Qty <> 0 Then
                    tran.Rollback()
                    Return False
                End If

                ' Also fails when no row was imported, so a successful return always carries at
                ' least one withdraw item.
                If dtInsert.Rows.Count = 0 Then
                    tran.Rollback()
                    Return False
                End If

            Else
                ' No balance rows matched, so the header is rolled back and nothing is reserved.
                tran.Rollback()
                Return False
            End If


            Dim i As Integer = 0

            ' Writes one withdraw item and one withdraw item-location row for each reserved
            ' balance. Both rows reuse that balance's Qty and Total_Qty.
            For i = 0 To dtInsert.Rows.Count - 1

                Dim Consignee_Index As String = Customer_Shipping_Index
                Dim Total_Qty_New As Double = dtInsert.Rows(i).Item("Total_Qty")
                Dim Qty_New As Double = dtInsert.Rows(i).Item("Qty")

                Dim Tag_Index As String = dtInsert.Rows(i).Item("Tag_Index").ToString

                Dim Tag_No_Item As String = dtInsert.Rows(i).Item("Tag_No").ToString

                Dim Order_Index As String = dtInsert.Rows(i).Item("Order_Index").ToString

                Dim OrderItem_Index As String = dtInsert.Rows(i).Item("OrderItem_Index").ToString

                Dim Location_Index As String = dtInsert.Rows(i).Item("Location_Index").ToString

                Loc_Balance_Index = dtInsert.Rows(i).Item("LocationBalance_Index").ToString

                ' The ratio stored on the withdraw item comes from the balance row, not from the
                ' Ratio parameter used to compute Qty.
                Ratio_Item = dtInsert.Rows(i).Item("Ratio").ToString

                ' Suffixes the row position to the picking number in two digits. For example, rows
                ' 0 and 1 become the number followed by "00" and "01".
                Dim WTH_No_Pick_Item As String = WTH_No_Pick & i.ToString("00")

                ' Each withdraw item draws its own key, which the item-location row written below
                ' references as well.
                WTHItem_Index = objAuto.getSys_Value("WithdrawItem_Index")

                ' Plan_Qty and Plan_Total_Qty equal the reserved quantities. Item keys and
                ' quantities go into the text directly, while SKU, package, lot and status go in
                ' as parameters.
                strsql = " INSERT INTO tb_WithdrawItem (WithdrawItem_Index,Withdraw_Index,Sku_Index,Package_Index,PLot,ItemStatus_Index ,Serial_No"
                strsql &= " ,Qty,Total_Qty,Plan_Qty,Ratio,Plan_Total_Qty,Weight,Volume,Str1,Str2,Str3,Str4,Str5"
                strsql &= " ,Flo1,Flo2,Flo3,Flo4,Flo5,Status,add_by,add_branch"
                strsql &= " ,Item_Qty,Price,Item_Package_Index,Declaration_No,Invoice_No,HandlingType_Index,ItemDefinition_Index,Plan_Process,DocumentPlan_No,DocumentPlanItem_Index,AssetLocationBalance_Index,DocumentPlan_Index"
                strsql &= ",Tax1,Tax2,Tax3,Tax4,Tax5 ,HS_Code,ItemDescription,Seq,Consignee_Index,Str6,Str7,Str8,Str9,Str10,OrderItem_Index)"

                strsql &= " Values "
                strsql &= "( "
                strsql &= " '" & WTHItem_Index & "'"
                strsql &= ",'" & WTH_Index & "'"
                strsql &= ",@Sku_Index"
                strsql &= ",@Package_Index"
                strsql &= " ,@PLot"
                strsql &= " ,@ItemStatus_Index"
                strsql &= " ,' '"
                ' Doubles print in the en-GB format chosen earlier. For example, 2.5 is written as
                ' 2.5 and not 2,5.
                strsql &= " ," & Qty_New & ""
                strsql &= " ," & Total_Qty_New & ""
                strsql &= " ," & Qty_New & ""
                strsql &= " ," & Ratio_Item & ""
                strsql &= " ," & Total_Qty_New & ""
                strsql &= " ," & 0 & ""

                strsql &= " ," & 0 & ""
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= "  "
                strsql &= " ,0"
                strsql &= " ,0"
                strsql &= " ,0"
                strsql &= " ,0"
                strsql &= " ,0"
                strsql &= " ,1"
                strsql &= " ,'" & W_Module.WV_UserName & "'" 'Operator_Name
                strsql &= " ,'" & W_Module.WV_Branch_ID & "'"
                strsql &= " ,0"
                strsql &= " ,0"
                strsql &= " ,@Package_Index"
                strsql &= " ,''" 'Declaration_No
                strsql &= " ,''" 'Invoice_No
                strsql &= " ,''" 'HandlingType_Index
                strsql &= " ,''" 'ItemDefinition_Index
                strsql &= " ,2" 'Plan_Process

                strsql &= " ,''" 'DocumentPlan_No
                strsql &= " ,''" 'DocumentPlanItem_Index
                strsql &= " ,''" 'AssetLocationBalance_Index
                strsql &= " ,''" 'DocumentPlan_Index
                strsql &= " "
                strsql &= " ," & 0 & ""
                strsql &= " ," & 0 & ""
                strsql &= " ," & 0 & ""
                strsql &= " ," & 0 & ""
                strsql &= " ," & 0 & ""
                strsql &= " ,''"
                strsql &= " ,''"
                ' Seq is the zero-based row position, so the first withdraw item gets 0.
                strsql &= " ," & i & ""
                strsql &= " ,'" & Consignee_Index & "'"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                strsql &= " ,''"
                ' Links the withdraw item back to the source order item taken from the balance
                ' row.
                strsql &= " ,'" + OrderItem_Index + "'"
                strsql &= ") "

                With SQLServerCommand
                    ' Parameters are rebuilt for each statement because the command object is
                    ' shared and reused on every pass.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Sku_Index", Sku_Index)
                    .Parameters.AddWithValue("@Package_Index", Package_Index)
                    .Parameters.AddWithValue("@PLot", PLot)
                    .Parameters.AddWithValue("@ItemStatus_Index", ItemStatus_Index)
                End With

                Me.SetSQLString = strsql
                Me.SetCommandType = enuCommandType.StoredProcedure
                Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter
                Me.EXEC_Command()

                WTHL_Index = objAuto.getSys_Value("WithdrawItemLocation_Index")

                ' Records which tag, balance and location supplied this item's quantity. The
                ' tagout_no column gets the suffixed picking number.
                strsql = "Insert into tb_WithdrawItemLocation "
                strsql &= " (WithdrawItemLocation_Index,Withdraw_Index,WithdrawItem_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Tag_No,LocationBalance_Index,Location_Index,Serial_No,Qty,Package_Index,Total_Qty,Weight,Volume,Status,add_by,add_date,add_branch,Pallet_Qty,Item_Qty,Price,tagout_no) "
                strsql &= "  values("
                strsql = strsql & "'" & WTHL_Index & "',"
                strsql = strsql & "'" & WTH_Index & "',"
                strsql = strsql & "'" & WTHItem_Index & "',"
                strsql = strsql & "'" & Order_Index & "',"

                strsql = strsql & "@Sku_Index,"
                strsql &= "'',"
                strsql = strsql & "@PLot,"
                strsql = strsql & "@ItemStatus_Index,"
                strsql = strsql & "'" & Tag_No_Item & "',"
                strsql = strsql & "'" & Loc_Balance_Index & "',"

                strsql = strsql & "'" & Location_Index & "' ,"

                strsql &= "'',"
                strsql = strsql & "" & Qty_New & ","
                strsql = strsql & "@Package_Index,"
                strsql = strsql & "" & Total_Qty_New & ","
                strsql &= "0,"  'Weight
                strsql &= "0,"  'Volume
                strsql &= "'-9',"
                strsql &= "'Interface',"
                strsql &= "getdate(),"
                strsql &= "1,"
                strsql &= "0,"
                strsql &= "0,"
                strsql &= "0,"
                ' The suffixed number closes the values list, linking this location row to the
                ' matching withdraw item position.
                strsql = strsql & "'" & WTH_No_Pick_Item & "')"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Sku_Index", Sku_Index)
                    .Parameters.AddWithValue("@Package_Index", Package_Index)
                    .Parameters.AddWithValue("@PLot", PLot)
                    .Parameters.AddWithValue("@ItemStatus_Index", ItemStatus_Index)
                End With

                Me.SetSQLString = strsql
                Me.SetCommandType = enuCommandType.StoredProcedure
                Me.SetEXEC_TYPE = EXEC.WITHOUT_DataAdapter
                Me.EXEC_Command()

            Next


            ' The withdraw key is published just before the commit, so callers read it only after
            ' a successful pick.
            Me.WTH_Index = WTH_Index
            ' Committing makes the header, reservations, items and locations permanent together.
            tran.Commit()
            Return True

        Catch ex As Exception
            ' Any exception undoes every statement in this method and is rethrown after the
            ' connection closes in Finally.
            tran.Rollback()
            Throw (ex)
        Finally
            ' Runs on every exit, including the early False returns, so the connection is always
            ' released.
            Me.disconnectDB()
        End Try

    End Function


End Class
