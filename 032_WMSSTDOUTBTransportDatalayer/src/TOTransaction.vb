' Writes transport-order records into the shared sales-order tables (tb_SalesOrder and
' tb_SalesOrderItem) and answers quantity and usage queries about them, using the connection,
' command and data adapter it inherits from SOTransaction. A caller picks an operation type in the
' constructor, passes a header and an item list through the third constructor, and calls SaveData,
' which routes to InsertData or UpdateData. Each of those opens a connection, starts one
' SqlTransaction, attaches it to the shared SQLServerCommand and runs all of its statements
' through that command before committing. An item that names a source item through DocumentProcess
' adds to that source item's *_Withdraw columns on insert and subtracts from them on cancel. After
' that, the plan order named by DocumentPlanTO has its Status recomputed from the summed totals,
' while the other public methods open and close their own connection and leave query results in
' ScalarOutput or the DataTable property.
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer

''' <summary>
''' Most statements follow one pattern: clear and refill SQLServerCommand.Parameters, assign
''' SetSQLString, SetCommandType and SetEXEC_TYPE, then call EXEC_Command. Because a single command
''' object is reused, Parameters.Clear() has to come before each new parameter set, so that one
''' statement's values are not carried into the next.
''' </summary>
Public Class TOTransaction
    Inherits SOTransaction

    ''' <summary>
    ''' Result holder for getTOHeader, getSODetail and getSODetailIsUse. Each of them replaces it
    ''' with the table from GetDataTable, so DataTable reflects only the most recent of those calls.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the last scalar read by IsExist_SalesOrderItem, CheckQTYSO, Cancel_SO,
    ''' CheckCountItemSo, CheckDataSODetailIsUSE or Delete_SalesOrderItem, and is overwritten by
    ''' whichever of them ran last.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Selects the branch SaveData takes. The trailing names are aliases that share values, so
    ''' TO_Save behaves exactly like ADDNEW and TO_Update behaves exactly like UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CANCEL
        TO_Save = ADDNEW
        TO_Update = UPDATE
        ''' <summary>
        ''' View, Transaction and CheckCount all equal SEARCH. Passing any of them to SaveData
        ''' therefore falls into Case Else and returns an empty string without touching the
        ''' database.
        ''' </summary>
        View = SEARCH
        Transaction = SEARCH
        CheckCount = SEARCH
    End Enum
    ''' <summary>
    ''' Every constructor sets this once, and only SaveData reads it, to choose between insert and
    ''' update.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' The first two constructors leave this as a fresh, empty instance, so only the third
    ''' constructor supplies real header data for SaveData to write.
    ''' </summary>
    Private _objSaleOrder As New tb_SalesOrder_TO
    ''' <summary>
    ''' Serves as the For Each loop variable in InsertData and UpdateData. After a save it is left
    ''' referring to the last item of the collection, or unchanged if the collection was empty.
    ''' </summary>
    Private _objSaleOrderItem As New tb_SalesOrderItem_TO
    ''' <summary>
    ''' Each item is expected to carry the same SalesOrder_Index as the header; otherwise
    ''' InsertData's re-keying UPDATE does not move it to the newly allocated index.
    ''' </summary>
    Private _objSaleOrderItemCollection As New List(Of tb_SalesOrderItem_TO)
    ''' <summary>
    ''' Holds the result of the last SaveData. InsertData puts the newly allocated index here,
    ''' UpdateData puts the header's existing index, and a failed UpdateData leaves an empty string.
    ''' </summary>
    Private _newSaleOrder_Index As String
    ''' <summary>
    ''' Returns the internal table object itself, so callers see the result of whichever get* method
    ''' ran last.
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
    ''' Callers may set this, but SaveData overwrites it on both the insert and the update path.
    ''' </summary>
    Public Property newSaleOrder_Index() As String
        Get
            Return _newSaleOrder_Index
        End Get
        Set(ByVal value As String)
            _newSaleOrder_Index = value
        End Set
    End Property

    ''' <summary>
    ''' The operation type is passed to the base constructor and is also kept in objStatus for
    ''' SaveData.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        MyBase.New(Operation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' This is the only constructor that supplies a header and items. The list is kept by
    ''' reference, so any changes the caller makes to it before SaveData are included in the save.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objSaleOrder As tb_SalesOrder_TO, ByVal objSaleOrderItemCollection As List(Of tb_SalesOrderItem_TO))
        MyBase.New(Operation_Type)
        objStatus = Operation_Type
        _objSaleOrder = objSaleOrder
        _objSaleOrderItemCollection = objSaleOrderItemCollection
    End Sub

    ''' <summary>
    ''' Entry point for writes. ADDNEW (or TO_Save) inserts, UPDATE (or TO_Update) updates, and any
    ''' other type returns an empty string. On the update path an empty string signals failure,
    ''' while insert failures reach the caller as exceptions thrown from InsertData.
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _newSaleOrder_Index = InsertData()
                ' A Nothing result also falls into the Else branch, because VB compares Nothing as
                ' equal to an empty string here.
                If _newSaleOrder_Index <> "" Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            ' UpdateData never throws to this point; it reports any failure as an empty string,
            ' which is stored in _newSaleOrder_Index and returned.
            Case enuOperation_Type.UPDATE
                _newSaleOrder_Index = UpdateData()
                If _newSaleOrder_Index <> "" Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Runs the whole save inside one transaction. It inserts the header and all items under the
    ''' caller's SalesOrder_Index, allocates the permanent index and re-keys both tables to it,
    ''' books the withdrawn quantities against the source items, and refreshes the plan order's
    ''' status. It returns the new index.
    ''' </summary>
    Private Function InsertData() As String
        Dim SQL As String = ""
        connectDB()
        ' Attaching the transaction to SQLServerCommand puts every later EXEC_Command in this
        ' method inside it. The inserts, re-key, withdraw and status updates therefore commit or
        ' roll back together.
        Dim comTrans As System.Data.SqlClient.SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = comTrans
        Try

            ' Status_Manifest is fixed at 1, and add_date comes from the server clock through
            ' getdate(). The Status column receives @Status here, but the re-keying UPDATE further
            ' down overwrites it with 1.
            SQL = " INSERT INTO tb_SalesOrder(SalesOrder_Index,SalesOrder_No,SalesOrder_Date,Carrier_Index,Expected_Delivery_Date,Customer_Shipping_Index,DocumentType_Index,Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_date,add_by,add_branch,Status,Customer_Index,Customer_Shipping_Location_Index,Reserve_index, DistributionCenter_Index,Time_ExpectedDocPickup,Time_DocPickup,Route_Index,SubRoute_Index,Salesman_Index,Process_Id,Status_Manifest     " & _
                ",District_Index,Province_Index,VehicleType_Index,PODRemark1     " & _
                 ",PODDoc_Copy1,PODDoc_Copy2,PODDoc_Copy3,PODDoc_Copy4,PODDoc_Copy5     " & _
                ",GRRemark1,GRDoc_Copy1,GRDoc_Copy2,GRDoc_Copy3,GRDoc_Copy4,GRDoc_Copy5,Department_Index,DocumentPlanTO)        VALUES(@SalesOrder_Index,@SalesOrder_No,@SalesOrder_Date,@Carrier_Index,@Expected_Delivery_Date,@Customer_Shipping_Index,@DocumentType_Index,@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,getdate(),@add_by,@add_branch,@Status,@Customer_Index,@Customer_Shipping_Location_Index,@Reserve_index, @DistributionCenter_Index,@Time_ExpectedDocPickup,@Time_DocPickup,@Route_Index,@SubRoute_Index,@Salesman_Index,@Process_Id,1     " & _
                ",@District_Index,@Province_Index,@VehicleType_Index,@PODRemark1     " & _
                ",@PODDoc_Copy1,@PODDoc_Copy2,@PODDoc_Copy3,@PODDoc_Copy4,@PODDoc_Copy5     " & _
                ",@GRRemark1,@GRDoc_Copy1,@GRDoc_Copy2,@GRDoc_Copy3,@GRDoc_Copy4,@GRDoc_Copy5,@Department_Index,@DocumentPlanTO) "
            With SQLServerCommand
                ' Trim turns Nothing into an empty string, so a missing or blank number triggers
                ' generation from Sy_DocumentNumber. The generated number is written back into the
                ' header object, so the caller's object and the audit log both carry it.
                If Trim(_objSaleOrder.SalesOrder_No) = "" Then
                    Dim obj As New Sy_DocumentNumber
                    _objSaleOrder.SalesOrder_No = obj.getAuto_DocumentNumber("SOO", "SalesOrder_No", "tb_SalesOrder")
                    obj = Nothing
                End If
                ' Clearing is needed because the shared command still holds parameters from
                ' whatever statement used it before.
                .Parameters.Clear()
                .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentPlanTO
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = _objSaleOrder.SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Carrier_Index
                ' When chkExpected_Delivery_Date is False, the stored date is ignored and the
                ' column receives NULL. UpdateData repeats the same flag test.
                If _objSaleOrder.chkExpected_Delivery_Date = True Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _objSaleOrder.Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _objSaleOrder.Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _objSaleOrder.Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objSaleOrder.PaymentMethod_Index
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrder.Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _objSaleOrder.VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objSaleOrder.Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objSaleOrder.Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrder.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrder.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrder.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrder.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrder.Flo5
                ' add_by and add_branch come from W_Module's WV_UserName and WV_Branch_ID, not
                ' from the header object.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _objSaleOrder.Status
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Reserve_index
                .Parameters.Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DistributionCenter_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _objSaleOrder.Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.FullPaid_Date
                ' One flag, chkTime_DocPickup, governs both pickup times: either both values are
                ' written or both columns become NULL.
                If _objSaleOrder.chkTime_DocPickup = True Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_DocPickup
                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Department_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Salesman_Index
                .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = _objSaleOrder.Process_Id
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = _objSaleOrder.VehicleType_Index
                '---Add Remark Carrier-----
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy5
                '------------------------
                '---Add Remark Customer-----
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy5
                '------------------------
            End With
            ' The parameters are attached before SetSQLString is assigned, so these Set calls must
            ' leave the command's parameter collection as it is. EXEC_Command then runs the text
            ' as a non-query.
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Runs one INSERT per item. An empty collection inserts no items, but the header still
            ' goes through the re-keying, audit and plan-status steps.
            For Each _objSaleOrderItem In _objSaleOrderItemCollection
                ' Unlike the insert in UpdateData, this statement also fills DocumentProcess. That
                ' column links the item to the source item whose withdraw totals are increased
                ' later in this method.
                SQL = " INSERT INTO tb_SalesOrderItem(SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index,Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No,UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason,Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index,DocumentProcess) VALUES(@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index,@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No,@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason,@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index,@DocumentProcess)"
                With SQLServerCommand
                    .Parameters.Clear()
                    '---- update column DocumentProcess from Doc so ref. by return tracking
                    .Parameters.Add("@DocumentProcess", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.DocumentProcess
                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 10).Value = _objSaleOrderItem.Item_Seq
                    ' The item's own SalesOrder_Index is written here, not the header's. It must
                    ' equal the header's temporary index, or the re-keying UPDATE below will not
                    ' move the item.
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = _objSaleOrderItem.Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objSaleOrderItem.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objSaleOrderItem.Volume
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Serial_No
                    .Parameters.Add("@Total_Withdraw_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = _objSaleOrderItem.UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrderItem.Amount
                    ' The currency is taken from the header, so all items of one order share the
                    ' header's Currency_Index.
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 1000).Value = _objSaleOrderItem.Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 1000).Value = _objSaleOrderItem.Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@Charge_Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _objSaleOrderItem.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Itemstatus_index
                End With
                SetSQLString = SQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
                ' ERP_Location is written by a separate UPDATE, and only for a non-empty value.
                ' Nothing compares equal to an empty string in VB, so a Nothing value is skipped
                ' as well. Both the value and the key are embedded as literals with their single
                ' quotes doubled.
                If _objSaleOrderItem.ERP_location <> "" Then
                    SQL = " Update tb_SalesOrderItem Set "
                    SQL = SQL & " ERP_Location = '" & Replace(_objSaleOrderItem.ERP_location, "'", "''") & "'"
                    SQL = SQL & " Where SalesOrderItem_Index ='" & Replace(_objSaleOrderItem.SalesOrderItem_Index, "'", "''") & "'"
                    SetSQLString = SQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If
            Next
            ' The permanent index is drawn from Sy_AutoNumber only after the header and items
            ' exist under the caller's index. The next two UPDATEs then replace that temporary
            ' index with the new one.
            Dim objAuto As New Sy_AutoNumber
            _newSaleOrder_Index = objAuto.getSys_Value("SalesOrder_Index")
            objAuto = Nothing

            SQL = " UPDATE tb_SalesOrder  SET  "
            ' The header is forced to Status 1 here, whatever @Status was inserted above. Its key
            ' is matched by the caller's original SalesOrder_Index.
            SQL = SQL & " SalesOrder_Index='" & Replace(_newSaleOrder_Index, "'", "''") & "' ,Status=1 "
            SQL = SQL & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.SalesOrder_Index, "'", "''") & "'"
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The items are also set to Status 1. Only items whose SalesOrder_Index equals the
            ' caller's original header index are moved; any item inserted with a different index
            ' keeps it.
            SQL = " UPDATE tb_SalesOrderItem SET  "
            SQL = SQL & " SalesOrder_Index ='" & Replace(_newSaleOrder_Index, "'", "''") & "' ,Status=1 "
            SQL = SQL & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.SalesOrder_Index, "'", "''") & "'"
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The audit entry records the new index, so it must come after the re-key. Str1 and
            ' Str2 of the header are passed as its reference numbers.
            Dim objLog As New Sy_Audit_Log
            objLog.Document_Index = _newSaleOrder_Index
            objLog.Document_No = _objSaleOrder.SalesOrder_No
            objLog.Ref_No1 = _objSaleOrder.Str1
            objLog.Ref_No2 = _objSaleOrder.Str2
            objLog.Insert(Sy_Audit_Log.Log_Type.Create_SO)
            'ตัดยอดเอกสาร ตอน Save So เอง ตัดยอดตอน Save Wr
            For Each _objSaleOrderItem In _objSaleOrderItemCollection
                If _objSaleOrderItem.DocumentProcess <> "" Then
                    SQL = " UPDATE tb_SalesOrderItem SET  "
                    SQL = SQL & " Total_Qty_Withdraw = isNULL(Total_Qty_Withdraw,0) + @Total_Qty"
                    SQL = SQL & ",Qty_Withdraw = isNULL(Qty_Withdraw,0) +@Qty "
                    SQL = SQL & ",Weight_Withdraw = isNULL(Weight_Withdraw,0) +@Weight "
                    SQL = SQL & ",Volume_Withdraw = isNULL(Volume_Withdraw,0) +@Volume "
                    ' The source item's isUSE is reset to 0 here. CheckCountItemSo and
                    ' getSODetailIsUse both filter on isUSE = 0.
                    SQL = SQL & ",isUSE = 0 "
                    ' The source is matched by SalesOrderItem_Index, so DocumentProcess has to
                    ' hold an item index, not an order index.
                    SQL = SQL & " WHERE SalesOrderItem_Index = '" & Replace(_objSaleOrderItem.DocumentProcess, "'", "''") & "'"

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                        .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Qty
                        .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objSaleOrderItem.Weight
                        .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objSaleOrderItem.Volume
                    End With
                    SetSQLString = SQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If
            Next


            ' Only an order raised against a plan order (DocumentPlanTO not empty) refreshes that
            ' plan's status. Other orders skip straight to the commit.
            If Not String.IsNullOrEmpty(_objSaleOrder.DocumentPlanTO) Then
                Dim dataTable1 As New DataTable
                ' Sums over all items of the plan order. ISNULL inside SUM makes a column whose
                ' values are all NULL sum to 0 instead of NULL.
                SQL = " SELECT sum(isnull(Total_Qty_Withdraw,0)) as Total_Qty_Withdraw ,sum(isnull(Total_Qty,0)) as Total_Qty from tb_SalesOrderItem "
                SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(_objSaleOrder.DocumentPlanTO, "'", "''") & "'"
                ' comm is only a second reference to SQLServerCommand. Setting it to Nothing drops
                ' that reference, but the shared command keeps the connection, transaction, text
                ' and the timeout of 0 (no limit) assigned here.
                Dim comm As System.Data.SqlClient.SqlCommand = SQLServerCommand
                comm.Connection = Connection
                comm.Transaction = comTrans
                comm.CommandText = SQL
                comm.CommandTimeout = 0
                comm = Nothing

                ' The SELECT runs through DataAdapter on the same command and transaction, so it
                ' already sees the uncommitted withdraw updates made above.
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = comTrans
                DataAdapter.Fill(dataTable1)
                ' An aggregate without GROUP BY returns exactly one row, so Rows(0) exists. If the
                ' plan order has no items, the sums are NULL, CDbl throws, and the whole insert
                ' rolls back. Example: Total_Qty 100 with Total_Qty_Withdraw 100 sets Status 5,
                ' while 60 of 100 sets Status 6.
                If CDbl(dataTable1.Rows(0)("Total_Qty_Withdraw")) = CDbl(dataTable1.Rows(0)("Total_Qty")) Then
                    SQL = " UPDATE tb_SalesOrder  SET  "
                    SQL = SQL & " Status=5 "
                    SQL = SQL & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.DocumentPlanTO, "'", "''") & "'"
                Else
                    SQL = " UPDATE tb_SalesOrder  SET  "
                    SQL = SQL & " Status=6 "
                    SQL = SQL & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.DocumentPlanTO, "'", "''") & "'"
                End If

                SetSQLString = SQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            End If
            ' The commit is reached only after every step has succeeded. The returned index is the
            ' one from Sy_AutoNumber, not the caller's temporary one.
            comTrans.Commit()
            Return _newSaleOrder_Index
        Catch ex As Exception
            ' Rollback undoes the header, items, re-key, withdraw and status changes together
            ' before the exception is rethrown. disconnectDB runs in Finally on both paths.
            comTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()

        End Try

    End Function

    ''' <summary>
    ''' Rewrites the header's editable columns and upserts each item, all in one transaction. It
    ''' returns the header's SalesOrder_Index, or an empty string if anything throws. Withdraw
    ''' totals and the header's Status, Process_Id, DocumentPlanTO and Status_Manifest are not
    ''' written here.
    ''' </summary>
    Private Function UpdateData() As String
        Dim SQL As String = ""
        Dim SQLItem As String = ""
        Dim Status As String = ""
        Dim _result As Boolean = False
        connectDB()
        Dim comTrans As System.Data.SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = comTrans

        Try
            ' @SalesOrder_Index is both assigned and used as the WHERE key, so this statement
            ' cannot change a header's index. A header whose index is not in the table affects
            ' zero rows without raising an error.
            SQL = " UPDATE tb_SalesOrder SET SalesOrder_Index=@SalesOrder_Index," & _
                "     SalesOrder_No=@SalesOrder_No," & _
                "     SalesOrder_Date=@SalesOrder_Date," & _
                "     Carrier_Index=@Carrier_Index," & _
                "     Expected_Delivery_Date=@Expected_Delivery_Date," & _
                "     Customer_Shipping_Index=@Customer_Shipping_Index," & _
                "     DocumentType_Index=@DocumentType_Index," & _
                "     Remark=@Remark," & _
                "     Credit_Term=@Credit_Term," & _
                "     Currency_Index=@Currency_Index," & _
                "     Exchange_Rate=@Exchange_Rate," & _
                "     PaymentMethod_Index=@PaymentMethod_Index," & _
                "     Payment_Ref=@Payment_Ref," & _
                "     FullPaid_Date=@FullPaid_Date," & _
                "     Amount=@Amount," & _
                "     Discount_Percent=@Discount_Percent," & _
                "     Discount_Amt=@Discount_Amt," & _
                "     Deposit_Amt=@Deposit_Amt," & _
                "     Total_Amt=@Total_Amt," & _
                "     VAT_Percent=@VAT_Percent," & _
                "     VAT=@VAT," & _
                "     Net_Amt=@Net_Amt," & _
                "     Str1=@Str1," & _
                "     Str2=@Str2," & _
                "     Str3=@Str3," & _
                "     Str4=@Str4," & _
                "     Str5=@Str5," & _
                "     Str6=@Str6," & _
                "     Str7=@Str7," & _
                "     Str8=@Str8," & _
                "     Str9=@Str9," & _
                "     Str10=@Str10," & _
                "     Flo1=@Flo1," & _
                "     Flo2=@Flo2," & _
                "     Flo3=@Flo3," & _
                "     Flo4=@Flo4," & _
                "     Flo5=@Flo5," & _
                "     update_by=@update_by," & _
                "     update_date=getdate()," & _
                "     update_branch=@update_branch," & _
                "     Customer_Index=@Customer_Index," & _
                "     Reserve_index=@Reserve_index," & _
                "     DistributionCenter_index=@DistributionCenter_index," & _
                "     Customer_Shipping_Location_Index=@Customer_Shipping_Location_Index, " & _
                "     Time_ExpectedDocPickup=@Time_ExpectedDocPickup, " & _
                "     Time_DocPickup=@Time_DocPickup ," & _
                "     Route_Index=@Route_Index," & _
                "     SubRoute_Index=@SubRoute_Index ," & _
                "     Salesman_Index=@Salesman_Index , " & _
                "     District_Index=@District_Index , " & _
                "     Province_Index=@Province_Index , " & _
                "     VehicleType_Index=@VehicleType_Index , " & _
                "     PODRemark1=@PODRemark1 , " & _
                "     PODDoc_Copy1=@PODDoc_Copy1 , " & _
                "     PODDoc_Copy2=@PODDoc_Copy2 , " & _
                "     PODDoc_Copy3=@PODDoc_Copy3  ," & _
                "     PODDoc_Copy4=@PODDoc_Copy4 , " & _
                "     PODDoc_Copy5=@PODDoc_Copy5 , " & _
                "     GRRemark1=@GRRemark1 , " & _
                "     GRDoc_Copy1=@GRDoc_Copy1 , " & _
                "     GRDoc_Copy2=@GRDoc_Copy2  ," & _
                "     GRDoc_Copy3=@GRDoc_Copy3  ," & _
                "     GRDoc_Copy4=@GRDoc_Copy4  ," & _
                "     GRDoc_Copy5=@GRDoc_Copy5  ," & _
                "       Department_Index=@Department_Index        WHERE SalesOrder_Index = @SalesOrder_Index"

            ' The Add calls do not follow the order of the SQL text; SqlClient binds parameters by
            ' name, so their order does not matter.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = _objSaleOrder.SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Carrier_Index
                If _objSaleOrder.chkExpected_Delivery_Date = True Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _objSaleOrder.Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _objSaleOrder.Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _objSaleOrder.Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objSaleOrder.PaymentMethod_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _objSaleOrder.Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.FullPaid_Date
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrder.Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _objSaleOrder.VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objSaleOrder.Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objSaleOrder.Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrder.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrder.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrder.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrder.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrder.Flo5
                ' update_by and update_branch come from W_Module, while update_date is taken from
                ' the server's getdate() inside the statement itself.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Reserve_index
                .Parameters.Add("@DistributionCenter_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DistributionCenter_Index

                If _objSaleOrder.chkTime_DocPickup = True Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_DocPickup
                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Salesman_Index
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = _objSaleOrder.VehicleType_Index
                '---Add Remark Carrier-----
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 13).Value = _objSaleOrder.PODDoc_Copy5
                '------------------------
                '---Add Remark Customer-----
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 13).Value = _objSaleOrder.GRDoc_Copy5
                '------------------------
            End With
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Each item is looked up by SalesOrderItem_Index: an existing row is updated in place
            ' and an unknown one is inserted. Rows missing from the collection stay in the table
            ' untouched.
            For Each _objSaleOrderItem In _objSaleOrderItemCollection
                ' IsExist_SalesOrderItem clears the command's parameters itself, so it must run
                ' before this item's parameters are added below.
                _result = IsExist_SalesOrderItem(_objSaleOrderItem.SalesOrderItem_Index)
                If _result Then
                    SQLItem = "  UPDATE tb_SalesOrderItem SET Item_Seq = @Item_Seq,SalesOrder_Index=@SalesOrder_Index,Sku_Index=@Sku_Index,Package_Index=@Package_Index,Ratio=@Ratio,Total_Qty=@Total_Qty,Qty=@Qty,Weight=@Weight"
                    SQLItem = SQLItem + " ,Volume =@Volume,Serial_No =@Serial_No"
                    SQLItem = SQLItem + " ,UnitPrice=@UnitPrice,Amount=@Amount,Currency_Index=@Currency_Index,Discount_Amt=@Discount_Amt"
                    SQLItem = SQLItem + ",Total_Amt=@Total_Amt,Status =@Status ,Remark=@Remark,Reason=@Reason,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,Str6=@Str6,Str7=@Str7,Str8=@Str8,Str9=@Str9,Str10=@Str10,Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_by=@update_by,update_branch=@update_branch,update_date=@update_date"
                    SQLItem = SQLItem & ",Charge_Status=@Charge_Status"
                    SQLItem = SQLItem & ",PLot=@PLot"
                    SQLItem = SQLItem & ",ItemStatus_Index=@ItemStatus_Index"
                    ' The WHERE key is embedded as a literal, while the SET values come from the
                    ' parameter block shared by both branches below.
                    SQLItem = SQLItem + " WHERE SalesOrderItem_Index='" & Replace(_objSaleOrderItem.SalesOrderItem_Index, "'", "''") & "' "
                Else
                    ' This INSERT has no DocumentProcess column, so items added during an update
                    ' carry no source link and are not booked against any source item.
                    SQLItem = " INSERT INTO tb_SalesOrderItem(SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index,Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No,UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason,Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index) VALUES(@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index,@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No,@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason,@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index)"
                End If
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 4).Value = _objSaleOrderItem.Item_Seq
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = _objSaleOrderItem.Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objSaleOrderItem.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objSaleOrderItem.Volume
                    ' Serial_No is written as an empty string on both the update and the insert
                    ' path, whatever value the item holds.
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = _objSaleOrderItem.UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrderItem.Amount
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 1000).Value = _objSaleOrderItem.Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 1000).Value = _objSaleOrderItem.Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo5

                    ' The audit parameters differ by branch: an insert needs add_by and
                    ' add_branch, and an update needs update_date, update_by and update_branch.
                    ' The item's update_date is the client clock (Now), unlike the header's
                    ' server-side getdate().
                    If Not _result Then
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                    Else
                        .Parameters.Add("@update_date", SqlDbType.DateTime, 23).Value = Now
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    End If
                    .Parameters.Add("@Charge_Status", SqlDbType.Int).Value = _objSaleOrderItem.Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Itemstatus_index
                End With
                SetSQLString = SQLItem
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' Same optional ERP_Location step as in InsertData. It runs after the item row
                ' exists, whichever branch created or updated it.
                If _objSaleOrderItem.ERP_location <> "" Then
                    SQL = " Update tb_SalesOrderItem Set "
                    SQL = SQL & " ERP_Location = '" & Replace(_objSaleOrderItem.ERP_location, "'", "''") & "'"
                    SQL = SQL & " Where SalesOrderItem_Index ='" & Replace(_objSaleOrderItem.SalesOrderItem_Index, "'", "''") & "'"
                    SetSQLString = SQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NonQuery
                    EXEC_Command()
                End If

            Next

            ' Returns the header's own index, which SaveData then stores as newSaleOrder_Index.
            comTrans.Commit()
            Return _objSaleOrder.SalesOrder_Index
        Catch ex As Exception
            ' Any exception ends the method with an empty string and is not propagated. Commit has
            ' not been reached at that point, and disconnectDB still runs in Finally.
            Return ""

        Finally

            disconnectDB()

        End Try

    End Function

    ''' <summary>
    ''' Returns True when at least one tb_SalesOrderItem row has the given index. It does not call
    ''' connectDB or disconnectDB, so it runs on the connection and transaction that UpdateData has
    ''' already set up.
    ''' </summary>
    Private Function IsExist_SalesOrderItem(ByVal SalesOrderItem_Index As String) As Boolean
        Try
            Dim sql As String = "SELECT count(*) FROM tb_SalesOrderItem WHERE SalesOrderItem_Index = @SalesOrderItem_Index  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = SalesOrderItem_Index
            SetSQLString = sql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A count of "0" or an empty scalar both mean the item is absent; any other value,
            ' such as "1", means it is present.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Checks whether item pindex still has at least pQTY of Qty left unwithdrawn. Only the
    ''' emptiness of SalesOrder_Index is tested: an empty value uses the plain check, and a
    ''' non-empty one uses the editing variant.
    ''' </summary>
    Public Function CheckQTYSO(ByVal pindex As String, ByVal pQTY As Double, ByVal SalesOrder_Index As String) As Boolean
        Dim SQL As String = ""
        Try

            ' pQTY is concatenated into the SQL text in its string form. A NULL Qty_Withdraw makes
            ' the comparison NULL, so that row is not counted and the method returns False.
            SQL = " SELECT Count(SalesOrderItem_Index) from tb_SalesOrderItem "
            SQL = SQL & " WHERE SalesOrderItem_Index = '" & Replace(pindex, "'", "''") & "' "

            If SalesOrder_Index = "" Then
                ' Example: Qty 10 with 7 already withdrawn passes a request of 3 (3 >= 3) and
                ' fails a request of 4.
                SQL = SQL & " AND (Qty - Qty_Withdraw) >= " & pQTY
            Else
                ' Adding pQTY to the left side adds back what this order already holds. Example:
                ' Qty 10, withdrawn 7 and pQTY 4 gives 7 >= 4, so the check passes.
                SQL = SQL & "   AND (Qty - Qty_Withdraw + " & pQTY & ") >= " & pQTY 'update
            End If
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            ' The connection is opened only after the SQL has been prepared, and Finally closes it
            ' even when the query throws.
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count is compared as a number: 0 means the item is missing or lacks enough
            ' quantity, and any other count means there is enough.
            If _scalarOutput = 0 Then Return False
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Marks the order and all its items cancelled (status -1 with cancel date, user and branch)
    ''' and writes a Cancel_SO audit entry. If the order was raised against a plan order, it also
    ''' subtracts each linked item's quantities from its source item and recomputes the plan's
    ''' status. It returns True after the commit and False after a rollback.
    ''' </summary>
    Public Function Cancel_SO(ByVal oSaleOrder As tb_SalesOrder) As Boolean
        Dim SQL As String = ""
        connectDB()
        Dim comTrans As System.Data.SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = comTrans

        Dim DocPlanTo As String
        Try
            SQL = "UPDATE tb_SalesOrderItem "
            ' Items are cancelled before the header. User and branch are embedded as literals, and
            ' all items of the order are matched by SalesOrder_Index.
            SQL = SQL & " SET status =-1  ,cancel_date=getdate(),cancel_by='" & Replace(W_Module.WV_UserName, "'", "''") & "',cancel_branch='" & W_Module.WV_Branch_ID & "' "
            SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            SQL = "UPDATE tb_SalesOrder "
            SQL = SQL & " SET status =-1, "
            SQL = SQL & " cancel_date=getdate(), cancel_by='" & Replace(W_Module.WV_UserName, "'", "''") & "', "
            SQL = SQL & " cancel_branch='" & W_Module.WV_Branch_ID & "' "
            SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The audit entry is written inside the method after both cancel updates and before
            ' any plan-order reversal.
            Dim objLog As New Sy_Audit_Log
            objLog.Document_Index = oSaleOrder.SalesOrder_Index
            objLog.Document_No = oSaleOrder.SalesOrder_No
            objLog.Insert(Sy_Audit_Log.Log_Type.Cancel_SO)
            DocPlanTo = ""
            Dim dataTable1 As New DataTable
            ' DocumentPlanTO is read back from the table, inside the same transaction, rather than
            ' taken from oSaleOrder.
            SQL = " SELECT DocumentPlanTO from tb_SalesOrder "
            SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "'"
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A blank scalar means there is no plan order. That skips the whole reversal block,
            ' even when items carry DocumentProcess links.
            If _scalarOutput.Trim = "" Then
                DocPlanTo = ""
            Else
                DocPlanTo = _scalarOutput
            End If

            If DocPlanTo <> "" Then
                ' The items are loaded after their status was set to -1; status does not filter
                ' them here, so every item of the order is reversed.
                SQL = " SELECT SalesOrderItem_Index,DocumentProcess,Total_Qty, Qty, Weight, Volume from tb_SalesOrderItem "
                SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "' "
                Dim comm As System.Data.SqlClient.SqlCommand = SQLServerCommand
                comm.Connection = Connection
                comm.Transaction = comTrans
                comm.CommandText = SQL
                comm.CommandTimeout = 0
                comm = Nothing

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = comTrans
                DataAdapter.Fill(dataTable1)
                ' Reverses the booking made by InsertData: each linked item's Total_Qty, Qty,
                ' Weight and Volume are subtracted from its source's *_Withdraw columns. Example:
                ' a source with Qty_Withdraw 7 and an item with Qty 4 drops to 3. The quantities
                ' come from the stored rows, and the source's isUSE is not changed.
                For Each dr As DataRow In dataTable1.Rows
                    If dr("DocumentProcess").ToString <> "" Then
                        SQL = " UPDATE tb_SalesOrderItem SET  "
                        SQL = SQL & " Total_Qty_Withdraw = isNULL(Total_Qty_Withdraw,0) - @Total_Qty"
                        SQL = SQL & ",Qty_Withdraw = isNULL(Qty_Withdraw,0) -@Qty "
                        SQL = SQL & ",Weight_Withdraw = isNULL(Weight_Withdraw,0) -@Weight "
                        SQL = SQL & ",Volume_Withdraw = isNULL(Volume_Withdraw,0) -@Volume "
                        SQL = SQL & " WHERE SalesOrderItem_Index = '" & Replace(dr("DocumentProcess").ToString, "'", "''") & "'"
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dr("Total_Qty")
                            .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = dr("Qty")
                            .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dr("Weight")
                            .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dr("Volume")
                        End With
                        SetSQLString = SQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.NonQuery
                        EXEC_Command()

                    End If
                Next
                Dim dataTable3 As New DataTable
                ' Unlike InsertData, this SUM has no ISNULL around its columns. A plan whose
                ' withdraw columns are all NULL, or that has no items, yields NULL; CDbl then
                ' throws, the cancel rolls back, and the method returns False.
                SQL = " SELECT sum(Total_Qty_Withdraw) as Total_Qty_Withdraw ,sum(Total_Qty) as Total_Qty from tb_SalesOrderItem "
                SQL = SQL & " WHERE SalesOrder_Index ='" & Replace(DocPlanTo, "'", "''") & "'"
                Dim comm3 As System.Data.SqlClient.SqlCommand = SQLServerCommand
                comm3.Connection = Connection
                comm3.Transaction = comTrans
                comm3.CommandText = SQL
                comm3.CommandTimeout = 0
                comm3 = Nothing

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = comTrans
                DataAdapter.Fill(dataTable3)
                ' If nothing remains withdrawn against the plan, Status becomes 2; otherwise it
                ' becomes 6. Example: 40 of 100 still withdrawn by other orders gives 6.
                If CDbl(dataTable3.Rows(0)("Total_Qty_Withdraw")) = 0 Then
                    SQL = " UPDATE tb_SalesOrder  SET  "
                    SQL = SQL & " Status=2 "
                    SQL = SQL & " WHERE SalesOrder_Index='" & Replace(DocPlanTo, "'", "''") & "'"
                Else
                    SQL = " UPDATE tb_SalesOrder  SET  "
                    SQL = SQL & " Status=6 "
                    SQL = SQL & " WHERE SalesOrder_Index='" & Replace(DocPlanTo, "'", "''") & "'"
                End If

                SetSQLString = SQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            End If
            comTrans.Commit()
            Return True
        Catch ex As Exception
            ' If the rollback itself throws a SqlException, it is rethrown only while the
            ' transaction still has a connection. Otherwise it is swallowed and the function ends
            ' with its default result, False.
            Try
                comTrans.Rollback()
                Return False
            Catch exRollback As SqlClient.SqlException
                If Not comTrans.Connection Is Nothing Then
                    Throw exRollback
                End If
            End Try
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets isUSE of one item to pintStatus, which is embedded in the SQL as a quoted literal. It
    ''' returns True whenever the statement runs without throwing, even if no row matched.
    ''' </summary>
    Public Function SetItemSOisUSETO(ByVal pIndex As String, ByVal pintStatus As String) As Boolean
        Dim SQL As String = ""
        Try
            SQL = " UPDATE tb_SalesOrderItem SET isUSE = '" & Replace(pintStatus, "'", "''") & "' WHERE SalesOrderItem_Index = '" & Replace(pIndex, "'", "''") & "' "
            connectDB()
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception

            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Function CheckCountItemSo(ByVal pIndexSO As String) As Boolean
        Dim SQL As String = ""
        Try
            ' Counts only items whose isUSE is 0; a NULL isUSE does not satisfy the comparison, so
            ' such items are not counted.
            SQL = " SELECT count(SalesOrderItem_Index)from tb_SalesOrderItem  WHERE SalesOrder_Index = '" & Replace(pIndexSO, "'", "''") & "'  and isUSE = 0 "
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Returns True when at least one item of the order has isUSE = 0, and False for a zero
            ' count or an empty scalar.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns False only when the item's isUSE is exactly "1" after trimming; 0, any other value,
    ''' or an empty result returns True.
    ''' </summary>
    Public Function CheckDataSODetailIsUSE(ByVal pIndexSO As String) As Boolean
        Dim SQL As String = ""
        Try
            SQL = " SELECT isUSE from tb_SalesOrderItem  WHERE SalesOrderItem_Index = '" & Replace(pIndexSO, "'", "''") & "'"
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "1" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads the VIEW_TO_Header rows for one order into DataTable. Only SetSQLString is assigned
    ''' before EXEC_DataAdapter, and the result replaces _dataTable even when no rows match.
    ''' </summary>
    Public Sub getTOHeader(ByVal SalesOrder_Index As String)
        Dim sql As String = ""
        Try
            sql = "SELECT * FROM VIEW_TO_Header"
            sql = sql & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "
            sql = sql

            SetSQLString = sql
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
    ''' Loads every VIEW_RPT_SODetail row of the order, without the isUSE or remaining-quantity
    ''' filters that getSODetailIsUse applies.
    ''' </summary>
    Public Sub getSODetail(ByVal SalesOrder_Index As String)
        Dim sql As String = ""
        Try
            sql = "SELECT * FROM VIEW_RPT_SODetail"
            sql = sql & " WHERE  SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "
            sql = sql

            SetSQLString = sql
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
    ''' Lists only items with isUSE = 0 and something left to withdraw. Example: Total_Qty 10 with
    ''' Total_Qty_Withdraw 10 is excluded, and 10 with 6 is kept. A NULL in either column makes the
    ''' difference NULL, so that row is excluded as well.
    ''' </summary>
    Public Sub getSODetailIsUse(ByVal SalesOrder_Index As String)
        Dim sql As String = ""
        Try
            sql = "SELECT * FROM VIEW_RPT_SODetail"
            sql = sql & " WHERE  SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' AND isUSE = 0 AND  (Total_Qty - Total_Qty_Withdraw) <> 0 "
            sql = sql

            SetSQLString = sql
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
    ''' Deletes one item after releasing its source item, all in one transaction, and rolls back and
    ''' rethrows on failure. Unlike Cancel_SO, it leaves the source item's *_Withdraw totals as they
    ''' are.
    ''' </summary>
    Public Function Delete_SalesOrderItem(ByVal pstrSalesOrderItem_Index As String) As Boolean
        Dim SQL As String = ""
        connectDB()
        Dim comTrans As System.Data.SqlClient.SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = comTrans
        Dim strDocumentProcess As String = ""
        Try

            SQL = " SELECT DocumentProcess from tb_SalesOrderItem "
            SQL = SQL & " WHERE SalesOrderItem_Index ='" & Replace(pstrSalesOrderItem_Index, "'", "''") & "' "
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Without a source link the key becomes an empty string, so the following UPDATE
            ' matches only items whose index is empty.
            If _scalarOutput.Trim = "" Then
                strDocumentProcess = ""
            Else
                strDocumentProcess = _scalarOutput
            End If

            ' The source item gets isUSE 0 plus update date, user and branch, which makes it count
            ' again in CheckCountItemSo.
            SQL = " UPDATE  tb_SalesOrderItem "
            SQL = SQL & " SET isUSE = 0 ,update_date=getdate(),update_by='" & Replace(W_Module.WV_UserName, "'", "''") & "',update_branch='" & W_Module.WV_Branch_ID & "' "
            SQL = SQL & " WHERE SalesOrderItem_Index ='" & Replace(strDocumentProcess, "'", "''") & "' "

            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' Deletion comes last because DocumentProcess has to be read from this row before it
            ' is removed.
            SQL = "DELETE FROM tb_SalesOrderItem "
            SQL = SQL & " WHERE SalesOrderItem_Index ='" & Replace(pstrSalesOrderItem_Index, "'", "''") & "' "
            SetSQLString = SQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            comTrans.Commit()
            Return True
        Catch ex As Exception
            comTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()

        End Try

    End Function

End Class
