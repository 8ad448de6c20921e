' Turns incoming invoice lines from a DataTable into warehouse sales orders. InterfaceSO and
' InterfaceSO_RM first log every row to tmp_InterfaceSO. They then split the rows into groups by
' invoice; InterfaceSO also splits by sales order number. Each group that CheckIV_SO finds no live
' order for goes to InsertSO. InsertSO builds one order header and one item per usable row, saves
' them through the inherited InsertData, then either confirms the order or completes it after a
' stock check and owner transfer. The queries and updates share the inherited SQLServerCommand and
' connection, so each method clears parameters and sets the command type before executing.
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.W_MOD
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.Sy_AutoNumber
Imports WMS_STD_Formula.Sy_Temp_AutoNumber
Imports WMS_STD_Master_Datalayer.ms_SKU
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_OUTB_Datalayer.SOTransaction_Update
Imports WMS_STD_OUTB_Datalayer.PICKING_Update
Imports WMS_STD_OUTB_Report
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_TMM_Report.Temp_receive_Report
Imports WMS_STD_INB_Barcode
Imports WMS_STD_TMM_BorrowReturn
Imports WMS_STD_Report.RP_Inb_Temp_receive_Report
Imports WMS_STD_INB_PO
Imports WMS_STD_INB_Receive_Datalayer.Receive_Update
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_INB_PO.PO_Transaction_Report
Imports WMS_STD_INB_PO.PO_Transaction_Update
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_INB_ASN_Datalayer.ASN_Update
Imports WMS_STD_RENLARIA_INVENTORY.INVENTORY_Update
Imports WMS_STD.SUB_FUNCTION.SubFunction
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master.MasterTransaction_Update
Imports WMS_STD_VRWareHouse.VRWarehouse_Update
Imports WMS_STD_RENLARIA_INVENTORY.INVENTORY_Report
Imports WMS_STD_OUTB_Transport
Imports System.Data.SqlClient
Imports WMS_STD_RENLARIA_Packing
Imports WMS_STD_RENLARIA_Packing.PALLET_Konica_Report
Imports WMS_STD_RENLARIA_Packing.iMediaByNo_Report
Imports WMS_STD_RENLARIA_Adjust
Imports WMS_STD_TMM_TransferStatus
Imports WMS_STD_TMM_TransferCode
Imports WMS_STD_TMM_TransferStatus.TransferOwnerTransaction_Update
Imports WMS_STD_OUTB_Report.SO4936.SO4936_Report
Imports WMS_STD_TMM_BorrowReturn.TransferBorrowTransaction_Update
Imports ThoughtWorks.QRCode
Imports WMS_STD_OUTB_Reserv_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer.Konica.Konica_Transaction
Imports BelvaLia
Imports WMS_STD_OUTB_WithDraw
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_Report.Inb_Receipt_Report

Public Class interface_SOTrasaction
    Inherits SOTransaction_Update
    ''' <summary>
    ''' Filled by GetSku_Package and read by InsertSO right after the call, together with
    ''' _Package_Index; an empty string means the row's SKU ID gave no usable index.
    ''' </summary>
    Private _Sku_Index As String
    Private _Package_Index As String
    ''' <summary>
    ''' Set by InsertSO to the header's customer index and passed to TransferOwner. It lives on the
    ''' instance across calls, so InsertSO resets it for each header it builds.
    ''' </summary>
    Private strCustomer_Index As String = ""
    Private strCustomer_IndexBal As String = ""

    ''' <summary>
    ''' The operation type is only handed on to SOTransaction_Update.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)
    End Sub
    ''' <summary>
    ''' Groups rows by invoice only and creates at most one order per invoice. Returns False only
    ''' for an empty table. Any error is rethrown, possibly after rows were already logged or orders
    ''' inserted.
    ''' </summary>
    Public Function InterfaceSO_RM(ByVal dt As DataTable) As Boolean
        Try
            ' An empty table returns before anything is logged.
            If dt.Rows.Count = 0 Then Return False
            ' Logging runs before any check, so rows later skipped (existing order, unknown SKU,
            ' bad quantity) are still recorded.
            Call InsertLogSO(dt)
            Dim lstGroupByInvoice As New List(Of String)
            Dim isHasDup As Boolean = False
            ' Collects distinct Invoice_No values in first-seen order; e.g. rows for invoices A,
            ' B, A give the list A, B, so each invoice is processed once.
            For Each dtrowSO As DataRow In dt.Rows
                If lstGroupByInvoice IsNot Nothing Then
                    If lstGroupByInvoice.Count > 0 Then
                        For Each item As String In lstGroupByInvoice
                            If item = dtrowSO("Invoice_No") Then
                                isHasDup = True
                                Exit For
                            End If
                        Next
                        If isHasDup = True Then
                            isHasDup = False
                        Else
                            lstGroupByInvoice.Add(dtrowSO("Invoice_No"))
                        End If
                    Else
                        lstGroupByInvoice.Add(dtrowSO("Invoice_No"))
                    End If
                End If
            Next
            Dim lstCheckSOinInvoice As New List(Of String)
            Dim isDupSOInInvoice As Boolean = False
            For Each strInvoiceNo As String In lstGroupByInvoice
                lstCheckSOinInvoice = New List(Of String)
                ' The inner list here is keyed on Invoice_No again. Since the selected rows share
                ' strInvoiceNo, it normally ends with a single entry, and the else branch below
                ' handles the whole invoice as one group.
                Dim dtr() As DataRow = dt.Select(String.Format("Invoice_No='{0}'", strInvoiceNo))
                If dtr.Length > 0 Then
                    For Each drr In dtr
                        If lstCheckSOinInvoice IsNot Nothing Then
                            If lstGroupByInvoice.Count > 0 Then
                                For Each item As String In lstCheckSOinInvoice
                                    If item = drr("Invoice_No") Then
                                        isDupSOInInvoice = True
                                        Exit For
                                    End If
                                Next
                                If isDupSOInInvoice = True Then
                                    isDupSOInInvoice = False
                                Else
                                    lstCheckSOinInvoice.Add(drr("Invoice_No"))
                                End If
                            Else
                                lstCheckSOinInvoice.Add(drr("Invoice_No"))
                            End If
                        End If
                    Next
                End If
                If lstCheckSOinInvoice.Count > 1 Then
                    For Each slsoNo As String In lstCheckSOinInvoice
                        Dim dtrIV_SO() As DataRow = dt.Select(String.Format("Invoice_No = '{0}' AND Invoice_No = '{1}'", strInvoiceNo, slsoNo))
                        If dtrIV_SO.Length > 0 Then
                            If CheckIV_SO(strInvoiceNo, slsoNo) Then
                                Call InsertSO(dtrIV_SO)
                            End If

                        End If
                    Next
                Else
                    Dim dtrIV_SO() As DataRow = dt.Select(String.Format("Invoice_No = '{0}'", strInvoiceNo))
                    If dtrIV_SO.Length > 0 Then
                        ' Both arguments are the invoice number, matching InsertSO, which stores
                        ' it in both Str1 and Str2.
                        If CheckIV_SO(strInvoiceNo, dtrIV_SO(0)("Invoice_No")) Then
                            Call InsertSO(dtrIV_SO)
                        End If

                    End If
                End If
            Next
            ' True means the table was processed, not that an order was made. Groups rejected by
            ' CheckIV_SO or with no usable rows leave only their log rows.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same flow as InterfaceSO_RM, but rows of one invoice are split by Sales_Order_No. An invoice
    ''' with rows for SO1 and SO2 becomes two InsertSO calls, each making its own order; an invoice
    ''' with one sales order number becomes a single call with all its rows.
    ''' </summary>
    Public Function InterfaceSO(ByVal dt As DataTable) As Boolean
        Try
            If dt.Rows.Count = 0 Then Return False
            Call InsertLogSO(dt)
            Dim lstGroupByInvoice As New List(Of String)
            Dim isHasDup As Boolean = False
            For Each dtrowSO As DataRow In dt.Rows
                If lstGroupByInvoice IsNot Nothing Then
                    If lstGroupByInvoice.Count > 0 Then
                        For Each item As String In lstGroupByInvoice
                            If item = dtrowSO("Invoice_No") Then
                                isHasDup = True
                                Exit For
                            End If
                        Next
                        If isHasDup = True Then
                            isHasDup = False
                        Else
                            lstGroupByInvoice.Add(dtrowSO("Invoice_No"))
                        End If
                    Else
                        lstGroupByInvoice.Add(dtrowSO("Invoice_No"))
                    End If
                End If
            Next
            Dim lstCheckSOinInvoice As New List(Of String)
            Dim isDupSOInInvoice As Boolean = False
            For Each strInvoiceNo As String In lstGroupByInvoice
                ' Recreated for each invoice so sales order numbers of one invoice do not carry
                ' into the next.
                lstCheckSOinInvoice = New List(Of String)
                Dim dtr() As DataRow = dt.Select(String.Format("Invoice_No='{0}'", strInvoiceNo))
                If dtr.Length > 0 Then
                    ' Collects the distinct Sales_Order_No values among this invoice's rows, in
                    ' first-seen order.
                    For Each drr In dtr
                        If lstCheckSOinInvoice IsNot Nothing Then
                            If lstGroupByInvoice.Count > 0 Then
                                For Each item As String In lstCheckSOinInvoice
                                    If item = drr("Sales_Order_No") Then
                                        isDupSOInInvoice = True
                                        Exit For
                                    End If
                                Next
                                If isDupSOInInvoice = True Then
                                    isDupSOInInvoice = False
                                Else
                                    lstCheckSOinInvoice.Add(drr("Sales_Order_No"))
                                End If
                            Else
                                lstCheckSOinInvoice.Add(drr("Sales_Order_No"))
                            End If
                        End If
                    Next
                End If
                If lstCheckSOinInvoice.Count > 1 Then
                    For Each slsoNo As String In lstCheckSOinInvoice
                        ' Both conditions must hold, so rows with the same sales order number
                        ' under another invoice stay out of this group.
                        Dim dtrIV_SO() As DataRow = dt.Select(String.Format("Invoice_No = '{0}' AND Sales_Order_No = '{1}'", strInvoiceNo, slsoNo))
                        If dtrIV_SO.Length > 0 Then
                            ' Groups that already match an order with status other than -1 are
                            ' skipped. InsertSO keeps no sales order number (Str2 holds the
                            ' invoice number), so a group fed again is not matched here.
                            If CheckIV_SO(strInvoiceNo, slsoNo) Then
                                Call InsertSO(dtrIV_SO)
                            End If

                        End If
                    Next
                Else
                    Dim dtrIV_SO() As DataRow = dt.Select(String.Format("Invoice_No = '{0}'", strInvoiceNo))
                    If dtrIV_SO.Length > 0 Then
                        ' The list has exactly one entry here, so the whole invoice is one group.
                        ' InsertSO keeps the invoice number in Str2, so that is what is looked for.
                        If CheckIV_SO(strInvoiceNo, strInvoiceNo) Then
                            Call InsertSO(dtrIV_SO)
                        End If

                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns True, meaning a new order may be made, when the count is null, missing or zero. The
    ''' count covers tb_SalesOrder rows whose Str1 equals the invoice and whose Str2 equals the
    ''' second argument. Orders with status -1 never block. The connection is opened here and closed
    ''' in Finally, even when the query fails.
    ''' </summary>
    Function CheckIV_SO(ByVal pInvoice_No As String, ByVal pSales_Order_No As String) As Boolean
        Try
            SetSQLString = "select COUNT(SalesOrder_Index) as [Result] from tb_SalesOrder where str2 = @str2 and Str1 = @Str1 and status <> -1"
            ' Clears parameters left on the shared command by earlier calls before adding this
            ' query's two.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@str2", SqlDbType.VarChar, 50).Value = pSales_Order_No
            SQLServerCommand.Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = pInvoice_No
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            Call connectDB()
            Call EXEC_Command()
            If IsDBNull(GetScalarOutput) Then Return True
            If GetScalarOutput Is Nothing Then Return True
            If GetScalarOutput = 0 Then Return True
            Return False
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Turns one group of rows into one sales order. The header and items go into the inherited
    ''' objSaleOrder and objSaleOrderItemCollection. Both are filled before InsertData is called and
    ''' are read again afterwards by the stock check and TransferOwner.
    ''' </summary>
    Public Function InsertSO(ByVal drr() As DataRow) As List(Of String)
        Try
            Dim lst As New List(Of String)
            Dim isHasDup As Boolean = False
            Dim strSO As String = ""
            Dim count As Integer = 0
            objSaleOrderItemCollection = New List(Of tb_SalesOrderItem)
            For Each row As DataRow In drr
                ' The header is built while count is still 0, and count rises only when a row
                ' becomes an item. If the first rows are skipped, the header is rebuilt from the
                ' next row with a fresh index and document number. The saved header therefore
                ' comes from the first row that yields an item.
                If count = 0 Then
                    objSaleOrder = New tb_SalesOrder
                    Dim objAutoNumber As New Sy_Temp_AutoNumber
                    ' The header index comes from Sy_Temp_AutoNumber, while item indexes below
                    ' come from Sy_AutoNumber.
                    objSaleOrder.SalesOrder_Index = objAutoNumber.getSys_Value("SalesOrder_Index")
                    objAutoNumber = Nothing

                    Dim ObjDoc As New Sy_DocumentNumber
                    objSaleOrder.DocumentType_Index = "0010000000018"
                    objSaleOrder.SalesOrder_No = ObjDoc.Auto_DocumentType_Number("0010000000049", "", Nothing)
                    objSaleOrder.SalesOrder_Date = Now.ToString("yyyy/MM/dd")
                    objSaleOrder.Carrier_Index = ""
                    objSaleOrder.Customer_Shipping_Index = "0010000000000"
                    Dim erp_location As String = "ไม่ระบุ"
                    Dim Delivery_Name As String
                    Delivery_Name = "ไม่ระบุ"
                    objSaleOrder.Customer_Shipping_Location_Index = "0010000000000"
                    objSaleOrder.Remark = String.Format("IV by :{0} ", row("Creator_By"))
                    objSaleOrder.Str10 = validateisNull_txt(row("Owner_ID"))
                    objSaleOrder.Str6 = ""
                    objSaleOrder.Str7 = ""

                    ' The invoice number goes into both Str1 and Str2. CheckIV_SO, the customer
                    ' lookup and the stock-check filter all match on these fields.
                    objSaleOrder.Str1 = validateisNull_txt(row("Invoice_No"))
                    objSaleOrder.Str2 = validateisNull_txt(row("Invoice_No"))
                    objSaleOrder.Str3 = ""
                    objSaleOrder.Str9 = Delivery_Name
                    objSaleOrder.Str4 = ""
                    objSaleOrder.Str5 = ""
                    ' A fixed default customer. It is replaced when a customer's Contact_Person
                    ' equals the first two characters of the invoice number; e.g. invoice 'AB123'
                    ' looks for Contact_Person 'AB', and the first matching row wins.
                    objSaleOrder.Customer_Index = "0010000000001"
                    If Not String.IsNullOrEmpty(objSaleOrder.Str2) Then
                        Dim msCustomer As ms_Customer
                        msCustomer = New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
                        msCustomer.GetCustomer(String.Format(" AND Contact_Person = '{0}' ", Replace(Left(objSaleOrder.Str2, 2), "'", "''")))
                        If msCustomer.DataTable IsNot Nothing AndAlso msCustomer.DataTable.Rows.Count > 0 Then
                            objSaleOrder.Customer_Index = msCustomer.DataTable.Rows(0)("Customer_Index").ToString
                        End If
                    End If
                    objSaleOrder.DistributionCenter_Index = ""
                    objSaleOrder.SubRoute_Index = ""
                    objSaleOrder.Route_Index = ""
                    objSaleOrder.Time_ExpectedDocPickup = Now
                    objSaleOrder.Time_DocPickup = Now
                    objSaleOrder.Expected_Delivery_Date = row("dateinvoiced")
                    objSaleOrder.Process_Id = 10
                    objSaleOrder.Reserve_index = ""
                    objSaleOrder.chkTime_DocPickup = False
                    objSaleOrder.chkExpected_Delivery_Date = True
                    objSaleOrder.District_Index = ""
                    objSaleOrder.Province_Index = ""
                    objSaleOrder.VehicleType_Index = ""
                    objSaleOrder.PODRemark1 = ""
                    objSaleOrder.PODDoc_Copy1 = ""
                    objSaleOrder.PODDoc_Copy2 = ""
                    objSaleOrder.PODDoc_Copy3 = ""
                    objSaleOrder.PODDoc_Copy4 = ""
                    objSaleOrder.PODDoc_Copy5 = ""
                    objSaleOrder.GRRemark1 = ""
                    objSaleOrder.GRDoc_Copy1 = ""
                    objSaleOrder.GRDoc_Copy2 = ""
                    objSaleOrder.GRDoc_Copy3 = ""
                    objSaleOrder.GRDoc_Copy4 = ""
                    objSaleOrder.GRDoc_Copy5 = ""

                    Dim ObjSOTransactionCheckCus As New interface_SOTrasaction(enuOperation_Type.SEARCH)
                    Dim strShip_TO_ID As String = ""
                    strCustomer_Index = ""
                    strCustomer_IndexBal = ""
                    If IsDBNull(row("Ship_To_ID")) Then
                        strShip_TO_ID = ""
                    Else
                        strShip_TO_ID = row("Ship_To_ID")
                    End If
                    If strShip_TO_ID.Length >= 6 Then
                        strShip_TO_ID = strShip_TO_ID.Substring(0, 6)
                    End If
                    ' isHasDup becomes True when the header has a non-empty customer index. That
                    ' sends the saved order through the stock check and owner transfer; False
                    ' sends it to Confirm_SO. Only the value from the last header build counts.
                    strCustomer_Index = objSaleOrder.Customer_Index
                    isHasDup = False
                    If strCustomer_Index <> "" Then
                        isHasDup = True
                    End If

                End If

                objSaleOrderItem = New tb_SalesOrderItem
                Dim numitem As New Sy_AutoNumber
                objSaleOrderItem.SalesOrderItem_Index = numitem.getSys_Value("SalesOrderItem_Index")
                numitem = Nothing
                objSaleOrderItem.SalesOrder_Index = objSaleOrder.SalesOrder_Index

                ' Sets _Sku_Index and _Package_Index for this row's SKU ID. A row whose SKU or
                ' package is not found gets no item and does not advance count.
                Call GetSku_Package(row("SKU_ID"))
                If Not _Sku_Index = "" And Not _Package_Index = "" Then
                    objSaleOrderItem.Sku_Index = _Sku_Index
                    objSaleOrderItem.Package_Index = _Package_Index
                Else
                    Continue For
                End If
                ' A Qty that is not numeric, or is zero or less, only skips this row.
                If IsNumeric(row("Qty")) Then
                    If CDbl(row("Qty")) > 0 Then
                        objSaleOrderItem.Qty = CDbl(row("Qty"))
                        objSaleOrderItem.Total_Qty = CDbl(row("Qty"))
                    Else
                        Continue For
                    End If
                Else
                    Continue For
                End If
                ' count counts accepted items, so Item_Seq runs 1, 2, 3 over the kept rows even
                ' when rows between them are skipped.
                objSaleOrderItem.Item_Seq = count + 1
                ' Unit price, amount and total are fixed at 1, and discount, weight and volume at
                ' 0, for every item.
                objSaleOrderItem.UnitPrice = 1
                objSaleOrderItem.Amount = 1
                objSaleOrderItem.Discount_Amt = 0
                objSaleOrderItem.Total_Amt = 1
                objSaleOrderItem.Weight = 0
                objSaleOrderItem.Volume = 0
                objSaleOrderItem.Remark = row("Remark").ToString
                Dim objSKUDL As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
                ' Ratio comes from ms_SKU for the SKU and package pair found above.
                objSaleOrderItem.Ratio = objSKUDL.getRatio(objSaleOrderItem.Sku_Index, objSaleOrderItem.Package_Index)
                objSKUDL = Nothing
                objSaleOrderItem.Itemstatus_index = "0010000000001"
                objSaleOrderItem.Plot = ""
                ' ERP_location carries the invoice number, the same value the stock check below
                ' filters balance rows on.
                objSaleOrderItem.ERP_location = row("Invoice_No").ToString
                objSaleOrderItem.Withdraw_Qty = 0
                objSaleOrderItem.Total_Withdraw_Qty = 0
                objSaleOrderItemCollection.Add(objSaleOrderItem)
                count += 1
            Next
            ' When no row produced an item, nothing is saved and no status step runs.
            If objSaleOrderItemCollection.Count > 0 Then
                strSO = InsertData()
                ' An empty result from InsertData ends processing. Otherwise the result is passed
                ' on, and Complete_SO uses it as the SalesOrder_Index to update.
                If strSO <> "" Then
                    If isHasDup Then

                        Dim isPlanOK As Boolean = True
                        'Check_Stock
                        Dim objTransferPicking As New PICKING_Update(enmPicking_Type.CUSTOM)
                        For Each objItem As tb_SalesOrderItem In objSaleOrderItemCollection
                            ' Each item is checked on its own with a FIFO picking query for its
                            ' SKU, package and quantity. The query is limited to balance rows with
                            ' Qty_Bal above zero, ERP_Location equal to this invoice and one of
                            ' two fixed customer indexes. The first item that fails stops the
                            ' loop.
                            objTransferPicking = New PICKING_Update(enmPicking_Type.FIFO, objItem.Sku_Index, objItem.Package_Index, objItem.Qty, String.Format(" AND Qty_Bal > 0 AND ERP_Location ='{0}' and Customer_index In ('{1}','{2}') ", Replace(objSaleOrder.Str2, "'", "''"), "0010000000001", "0010000000003"), "0010000000043")
                            If objTransferPicking.CHEK_QTY_BALANCE() = False Then
                                isPlanOK = False
                                Exit For
                            End If
                        Next
                        ' When stock is short or TransferOwner returns an empty string, the order
                        ' stays saved but is neither completed nor confirmed.
                        If isPlanOK Then
                            Dim objTran1 As New interface_TransferOwnerTransaction
                            If objTran1.TransferOwner(objSaleOrderItemCollection, objSaleOrder.Str2, objSaleOrder.SalesOrder_No, strCustomer_Index) <> "" Then
                                Call Complete_SO(strSO)
                            End If
                        End If

                    Else
                        Call Confirm_SO(strSO)
                    End If
                End If
            End If
            Return lst
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets status 2 on all items and then the header of one order, stamping update time, user and
    ''' branch. Both updates run inside one SqlTransaction on the shared command, so they commit
    ''' together. On any error both are rolled back and the error is rethrown. The connection is
    ''' closed in Finally either way.
    ''' </summary>
    Public Sub Complete_SO(ByVal pSalesOrder_Index As String)
        Dim tran As SqlTransaction = Nothing
        Try
            Dim strQuery As String = ""
            Call connectDB()
            tran = Connection.BeginTransaction()
            ' The command must be enlisted in the transaction before executing, because SqlClient
            ' rejects commands on a connection with a pending local transaction that are not
            ' attached to it.
            SQLServerCommand.Transaction = tran

            strQuery = "UPDATE tb_SalesOrderItem "
            strQuery += " SET status =2 "
            strQuery += " , Update_date =getdate() "
            strQuery += " , Update_by = @Update_by "
            strQuery += " , Update_branch = @Update_branch "
            strQuery += " WHERE SalesOrder_Index = @SalesOrder_Index "
            SetSQLString = strQuery
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            SQLServerCommand.Parameters.Add("@Update_branch", SqlDbType.VarChar, 50).Value = CStr(WV_Branch_ID)
            SQLServerCommand.Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 50).Value = pSalesOrder_Index
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.EXEC_NonQuery
            Call EXEC_Command()

            strQuery = "UPDATE tb_SalesOrder "
            strQuery += " SET status =2 "
            strQuery += " , Update_date =getdate() "
            strQuery += " , Update_by = @Update_by "
            strQuery += " , Update_branch = @Update_branch "
            strQuery += " WHERE SalesOrder_Index = @SalesOrder_Index "
            SetSQLString = strQuery
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            SQLServerCommand.Parameters.Add("@Update_branch", SqlDbType.VarChar, 50).Value = CStr(WV_Branch_ID)
            SQLServerCommand.Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 50).Value = pSalesOrder_Index
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.EXEC_NonQuery
            Call EXEC_Command()
            tran.Commit()
        Catch ex As Exception
            If tran IsNot Nothing Then tran.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first ms_SKU row whose Sku_Id matches, with single quotes in the inlined ID
    ''' doubled. ISNULL turns null columns into empty strings, so to InsertSO a SKU with no package
    ''' looks the same as no match.
    ''' </summary>
    Public Sub GetSku_Package(ByVal pSku_ID As String)
        Try
            Dim dt As New DataTable
            SetSQLString = String.Format("select TOP 1 isnull(sku_index,'') as [sku_index],isnull(Package_Index,'') as [Package_Index] from ms_SKU where Sku_Id = '{0}' ", Replace(pSku_ID, "'", "''"))
            EXEC_DataAdapter()
            dt = GetDataTable
            If dt.Rows.Count > 0 Then
                _Sku_Index = dt.Rows(0)("sku_index").ToString
                _Package_Index = dt.Rows(0)("Package_Index").ToString
            Else
                _Sku_Index = ""
                _Package_Index = ""
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes one tmp_InterfaceSO row per input row over a single open connection with no
    ''' transaction. An error midway leaves the earlier rows logged, then is rethrown.
    ''' </summary>
    Private Sub InsertLogSO(ByVal dt As DataTable)
        Try
            If dt.Rows.Count > 0 Then
                Call connectDB()
                For Each dtr As DataRow In dt.Rows
                    SetSQLString = " INSERT INTO tmp_InterfaceSO (Document_Type_ID,Owner_ID,Invoice_No,Sales_Order_No,Sales_Order_Date,Delivery_Date,  Sold_To_ID,Sold_To_Name,Ship_To_ID,Ship_To_Name,Ship_To_Address,Remark,SKU_ID,Qty,Lot,Creator_By,add_By)VALUES(@Document_Type_ID,@Owner_ID,@Invoice_No,@Sales_Order_No,@Sales_Order_Date,@Delivery_Date,  @Sold_To_ID,@Sold_To_Name,@Ship_To_ID,@Ship_To_Name,@Ship_To_Address,@Remark,@SKU_ID,@Qty,@Lot,@Creator_By,@add_By)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Document_Type_ID", SqlDbType.VarChar, 50).Value = "SO001"
                        .Add("@Owner_ID", SqlDbType.VarChar, 50).Value = dtr("Owner_ID")
                        .Add("@Invoice_No", SqlDbType.VarChar, 50).Value = dtr("Invoice_No")
                        ' Sales_Order_No is logged with the invoice number, and both dates below
                        ' with dateinvoiced. Sold-to, ship-to and lot get fixed placeholder
                        ' values.
                        .Add("@Sales_Order_No", SqlDbType.VarChar, 50).Value = dtr("Invoice_No")
                        .Add("@Sales_Order_Date", SqlDbType.VarChar, 50).Value = dtr("dateinvoiced")
                        .Add("@Delivery_Date", SqlDbType.VarChar, 50).Value = dtr("dateinvoiced")
                        .Add("@Sold_To_ID", SqlDbType.VarChar, 50).Value = "00000"
                        .Add("@Sold_To_Name", SqlDbType.VarChar, 50).Value = "N/A"
                        .Add("@Ship_To_ID", SqlDbType.VarChar, 50).Value = "00000"
                        .Add("@Ship_To_Name", SqlDbType.VarChar, 50).Value = "N/A"
                        .Add("@Ship_To_Address", SqlDbType.VarChar, 1000).Value = "N/A"
                        .Add("@Remark", SqlDbType.VarChar, 200).Value = dtr("Remark")

                        .Add("@SKU_ID", SqlDbType.VarChar, 50).Value = dtr("SKU_ID")
                        .Add("@Qty", SqlDbType.VarChar, 50).Value = dtr("Qty")
                        .Add("@Lot", SqlDbType.VarChar, 50).Value = ""
                        .Add("@Creator_By", SqlDbType.VarChar, 50).Value = dtr("Creator_By")

                        ' add_By records the current user, while Creator_By keeps the value sent
                        ' in the row.
                        .Add("@add_By", SqlDbType.VarChar, 50).Value = WV_UserName
                    End With
                    SetCommandType = enuCommandType.CommandType_Text
                    SetEXEC_TYPE = EXEC.EXEC_NonQuery
                    Call EXEC_Command()
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the customer index of the first shipping location whose ID starts with the given
    ''' value, compared on six characters; e.g. '123456' matches '123456-01'. Returns an empty
    ''' string when no row is found or the value is null or empty.
    ''' </summary>
    Public Function GetCustomerIndex_ByShipToID(ByVal strShip_TO_ID As String) As String
        Dim strReturn As String = ""
        strReturn = DBExeQuery_Scalar(String.Format(" SELECT TOP 1 isnull(Customer_Index,'') FROM ms_Customer_Shipping_Location Where LEFT(Customer_Shipping_Location_Id,6) = '{0}'", Replace(strShip_TO_ID, "'", "''")), eCommandType.Text)
        If strReturn Is Nothing Then Return ""
        If IsDBNull(strReturn) Then Return ""
        If strReturn = "" Then Return ""
        Return strReturn
    End Function
    ''' <summary>
    ''' Same lookup as GetCustomerIndex_ByShipToID, but returns the location's str4 column, with the
    ''' same empty-string result when nothing usable is found.
    ''' </summary>
    Public Function GetCustomerIndexBal_ByShipToID(ByVal strShip_TO_ID As String) As String
        Dim strReturn As String = ""
        strReturn = DBExeQuery_Scalar(String.Format(" SELECT TOP 1 isnull(str4,'') FROM ms_Customer_Shipping_Location Where LEFT(Customer_Shipping_Location_Id,6) = '{0}'", Replace(strShip_TO_ID, "'", "''")), eCommandType.Text)
        If strReturn Is Nothing Then Return ""
        If IsDBNull(strReturn) Then Return ""
        If strReturn = "" Then Return ""
        Return strReturn
    End Function
End Class
