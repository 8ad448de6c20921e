' Saves, cancels and queries transport orders kept in tb_SalesOrder and tb_SalesOrderItem, whose
' lines can draw quantities from the lines of a plan order. Each database step follows one pattern
' on the inherited plumbing: set SetSQLString, the command type and the exec kind, clear and
' refill the parameters of the one shared SQLServerCommand, then call EXEC_Command. Because that
' command is shared, each step must clear the previous step's parameters before adding its own.
' SaveData sends the operation type fixed at construction to InsertData or UpdateData, and
' Cancel_SO and Delete_SalesOrderItem undo, in different ways, what InsertData did to the plan
' lines. Multi-table writes run in one SqlTransaction bound to the shared command. The check and
' report helpers open and close their own connection and leave their results in ScalarOutput or
' DataTable.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_Datalayer

''' <summary>
''' The class inherits SOTransaction_Update, and its members reached through Me, such as Connection,
''' SQLServerCommand, DataAdapter, EXEC_Command and GetScalarOutput, are used by every method here.
''' Every constructor passes its operation type on to the base constructor unchanged.
''' </summary>
Public Class TOTransaction
    Inherits SOTransaction_Update


#Region "Member"
    ''' <summary>
    ''' This starts as an empty table. Each report method (getTOHeader, getSODetail,
    ''' getSODetailIsUse) replaces it with a new table, so the DataTable property returns whatever
    ''' the most recent of those calls left.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Scratch storage for the most recent scalar read by IsExist_SalesOrderItem, CheckQTYSO,
    ''' Cancel_SO, CheckCountItemSo, CheckDataSODetailIsUSE or Delete_SalesOrderItem. ScalarOutput
    ''' returns it as it stands, so its meaning depends on which of these ran last.
    ''' </summary>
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

    ''' <summary>
    ''' After SaveData this holds the returned index, which after ADDNEW is the renumbered one.
    ''' </summary>
    Public Property newSaleOrder_Index() As String
        Get
            Return _newSaleOrder_Index
        End Get
        Set(ByVal value As String)
            _newSaleOrder_Index = value
        End Set
    End Property

#End Region

#Region "Option"
    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. The other values are still accepted by every
    ''' constructor and passed to the base class, but they make SaveData return an empty string
    ''' without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CANCEL
    End Enum
#End Region

#Region "Memeber"

    ''' <summary>
    ''' Set once by the constructor and never changed. It is the only thing SaveData branches on, so
    ''' one instance either inserts or updates, never both.
    ''' </summary>
    Private objStatus As TOTransaction.enuOperation_Type

    ''' <summary>
    ''' With the one- and two-argument constructors this stays the default instance created here.
    ''' InsertData and UpdateData then read their header values from it. Most fields are read
    ''' through CType to tb_SalesOrder, while DocumentPlanTO is read directly from the _TO type.
    ''' </summary>
    Private _objSaleOrder As New tb_SalesOrder_TO
    ''' <summary>
    ''' Holds the line currently being processed. The loops in InsertData and UpdateData assign each
    ''' element of the collection here before they build parameters from it, so after a save it
    ''' still refers to the last line handled.
    ''' </summary>
    Private _objSaleOrderItem As New WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO
    ''' <summary>
    ''' Replaced by the caller's list in the three-argument constructor. An empty list still lets
    ''' InsertData write the header and renumber it. The line renumbering and the plan-line
    ''' increments then simply have nothing to act on.
    ''' </summary>
    Private _objSaleOrderItemCollection As New List(Of WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO)
    ''' <summary>
    ''' Set by SaveData from the value InsertData or UpdateData returns. InsertData also sets it
    ''' before the commit, from the autonumber it fetches.
    ''' </summary>
    Private _newSaleOrder_Index As String

#End Region


    ''' <summary>
    ''' Suits callers that only use the cancel, delete, check or report methods. Those take their
    ''' inputs as arguments, not from the held header and lines.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As TOTransaction.enuOperation_Type)
        MyBase.New(Operation_Type)
        Me.objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As TOTransaction.enuOperation_Type, ByVal Value As String)
        MyBase.New(Operation_Type)
        Me.objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' The caller's header and list objects are kept, not copied. Whatever they hold when SaveData
    ''' runs is what gets written.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As TOTransaction.enuOperation_Type, _
               ByVal objSaleOrder As tb_SalesOrder_TO, _
               ByVal objSaleOrderItemCollection As List(Of tb_SalesOrderItem_TO))
        MyBase.New(Operation_Type)
        Me.objStatus = Operation_Type
        Me._objSaleOrder = objSaleOrder
        Me._objSaleOrderItemCollection = objSaleOrderItemCollection
    End Sub

#Region "Add Edit Delete"

    ''' <summary>
    ''' Only ADDNEW and UPDATE write anything; every other operation type returns an empty string.
    ''' An empty result from UPDATE means UpdateData failed, while a failed ADDNEW throws out of
    ''' InsertData instead of returning.
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case TOTransaction.enuOperation_Type.ADDNEW
                _newSaleOrder_Index = InsertData()
                ' InsertData either returns the fetched autonumber or throws, so this else branch
                ' is reached only if that autonumber comes back empty.
                If (Not _newSaleOrder_Index = "") Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            ' On this path the stored index becomes the header's existing SalesOrder_Index, or an
            ' empty string, because UpdateData never assigns a new index.
            Case TOTransaction.enuOperation_Type.UPDATE

                _newSaleOrder_Index = UpdateData()
                If (Not _newSaleOrder_Index = "") Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            Case Else

                ' SEARCH, DELETE, CANCEL and NULL all end here. Deleting and cancelling are done
                ' through Delete_SalesOrderItem and Cancel_SO, which are called directly rather
                ' than through SaveData.
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' This writes the header and all lines, renumbers them to a fresh index, adds the withdrawn
    ''' amounts to the plan lines and restates the plan status, all in one transaction. Any failure
    ''' rolls everything back and rethrows, and the connection is closed in every case.
    ''' </summary>
    Private Function InsertData() As String
        ' One string is reused for every statement in the method. Each assignment replaces the
        ' previous text, and the result then goes to SetSQLString.
        Dim sql As String = ""
        ' The connection has to be open before BeginTransaction can be called on it, so connectDB
        ' comes first. disconnectDB in the Finally block closes it again.
        connectDB()
        ' Every statement below goes through SQLServerCommand. Binding trans here makes them
        ' commit or roll back together.
        Dim trans As SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        ' Every write below is inside this Try. The Catch rolls back and rethrows, so a caller of
        ' SaveData with ADDNEW sees an exception rather than an empty string.
        Try
            ' Status_Manifest is always inserted as 1 and add_date comes from getdate(), so
            ' neither has a parameter.
            sql = " INSERT INTO tb_SalesOrder( " & _
                  "SalesOrder_Index,SalesOrder_No,SalesOrder_Date,Carrier_Index,Expected_Delivery_Date," & _
                  "Customer_Shipping_Index,DocumentType_Index,Remark,Credit_Term," & _
                  "Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt," & _
                  "Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6," & _
                  "Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4," & _
                  "Flo5,add_date,add_by,add_branch,Status,Customer_Index,Customer_Shipping_Location_Index,Reserve_index, DistributionCenter_Index" & _
                  ",Time_ExpectedDocPickup,Time_DocPickup,Route_Index,SubRoute_Index,Salesman_Index,Process_Id,Status_Manifest     " & _
                  ",District_Index,Province_Index,VehicleType_Index,PODRemark1     " & _
                  ",PODDoc_Copy1,PODDoc_Copy2,PODDoc_Copy3,PODDoc_Copy4,PODDoc_Copy5     " & _
                  ",GRRemark1,GRDoc_Copy1,GRDoc_Copy2,GRDoc_Copy3,GRDoc_Copy4,GRDoc_Copy5,Department_Index,DocumentPlanTO" & _
                  ")        " & _
                  "VALUES(@SalesOrder_Index,@SalesOrder_No,@SalesOrder_Date,@Carrier_Index,@Expected_Delivery_Date,@Customer_Shipping_Index," & _
                  "@DocumentType_Index,@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date," & _
                  "@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6," & _
                  "@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4," & _
                  "@Flo5,getdate(),@add_by,@add_branch,@Status,@Customer_Index,@Customer_Shipping_Location_Index,@Reserve_index, @DistributionCenter_Index" & _
                  ",@Time_ExpectedDocPickup,@Time_DocPickup,@Route_Index,@SubRoute_Index,@Salesman_Index,@Process_Id,1     " & _
                  ",@District_Index,@Province_Index,@VehicleType_Index,@PODRemark1     " & _
                  ",@PODDoc_Copy1,@PODDoc_Copy2,@PODDoc_Copy3,@PODDoc_Copy4,@PODDoc_Copy5     " & _
                  ",@GRRemark1,@GRDoc_Copy1,@GRDoc_Copy2,@GRDoc_Copy3,@GRDoc_Copy4,@GRDoc_Copy5,@Department_Index,@DocumentPlanTO" & _
                  ") "

            ' A blank SalesOrder_No is replaced before the parameters are read, so the insert and
            ' the audit entry both carry the generated number.
            If (Trim(CType(_objSaleOrder, tb_SalesOrder).SalesOrder_No) = "") Then
                ' Sy_DocumentNumber supplies the next number for the SalesOrder_No column of
                ' tb_SalesOrder, using the fixed arguments shown. The number is written back onto
                ' the caller's header object, so the caller can read it after SaveData returns.
                Dim DocNo As New Sy_DocumentNumber
                CType(_objSaleOrder, tb_SalesOrder).SalesOrder_No = DocNo.getAuto_DocumentNumber("SOO", "SalesOrder_No", "tb_SalesOrder")
                ' Only drops the reference. The generated number already sits on the header.
                DocNo = Nothing
            End If
            With SQLServerCommand
                ' The shared command may still hold parameters from an earlier call on this
                ' instance. Clearing them first means only the names added below go with this
                ' insert.
                .Parameters.Clear()

                ' DocumentPlanTO links this order to the plan order it draws from. After the lines
                ' are written, the same value picks which plan order's status is recalculated.
                .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentPlanTO
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Carrier_Index

                ' When chkExpected_Delivery_Date is off, the column is written as NULL whatever
                ' Expected_Delivery_Date holds.
                If (CType(_objSaleOrder, tb_SalesOrder).chkExpected_Delivery_Date) Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If

                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = CType(_objSaleOrder, tb_SalesOrder).Remark

                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = CType(_objSaleOrder, tb_SalesOrder).Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PaymentMethod_Index
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = CType(_objSaleOrder, tb_SalesOrder).Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = CType(_objSaleOrder, tb_SalesOrder).VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrder, tb_SalesOrder).Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrder, tb_SalesOrder).Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo5
                ' The creating user and branch come from W_Module.WV_UserName and WV_Branch_ID,
                ' not from any field on the header object. The line insert below does the same.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = CType(_objSaleOrder, tb_SalesOrder).Status
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Reserve_index
                .Parameters.Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).DistributionCenter_Index

                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = CType(_objSaleOrder, tb_SalesOrder).Payment_Ref
                ' FullPaid_Date has no on/off flag, unlike the delivery date and the pickup times,
                ' so it is always sent exactly as held.
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).FullPaid_Date

                ' One flag, chkTime_DocPickup, decides both pickup times: both take their values
                ' or both become NULL.
                If (CType(_objSaleOrder, tb_SalesOrder).chkTime_DocPickup) Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Time_DocPickup
                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Department_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Salesman_Index
                .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = CType(_objSaleOrder, tb_SalesOrder).Process_Id

                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).VehicleType_Index
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy2

                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy5
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy2

                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy5

            End With

            ' The text, command type and exec kind are set just before EXEC_Command runs the
            ' shared command with the parameters filled above. The same four steps repeat for
            ' every statement in this method.
            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            'Insert Item 
            For Each _objSOItem As WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO In _objSaleOrderItemCollection
                ' Copying the loop variable into the field lets the CType casts below read the
                ' current line, the same way UpdateData does.
                _objSaleOrderItem = _objSOItem
                ' The line insert has no ERP_Location and none of the withdraw columns, so those
                ' start with whatever the table gives them. Each line keeps the SalesOrder_Index
                ' and Status it was given until the renumbering step below.
                sql = " INSERT INTO tb_SalesOrderItem(" & _
                          "SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index" & _
                          ",Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No" & _
                          ",UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason" & _
                          ",Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index,DocumentProcess" & _
                          ") VALUES(" & _
                          "@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index" & _
                          ",@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No" & _
                          ",@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason" & _
                          ",@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index,@DocumentProcess" & _
                          ")"

                With SQLServerCommand
                    .Parameters.Clear()

                    ' DocumentProcess is the SalesOrderItem_Index of the plan line this line draws
                    ' from. It is stored on the new line here and is also the key for the
                    ' increment pass later in this method.
                    .Parameters.Add("@DocumentProcess", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.DocumentProcess

                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 10).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Item_Seq
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Volume
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Serial_No
                    .Parameters.Add("@Total_Withdraw_Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Qty
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Amount
                    ' Each line's Currency_Index is taken from the header, not from the line, so
                    ' every line is stored with the header's currency.
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 1000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 1000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo5
                    ' The audit columns for each line come from the same session values as the
                    ' header's add_by and add_branch.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@Charge_Status", SqlDbType.Int, 10).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Itemstatus_index
                End With

                Me.SetSQLString = sql
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                ' One insert per line. If any of them throws, control jumps to the Catch, and the
                ' header and the lines inserted so far are rolled back.
                EXEC_Command()

                ' ERP_Location is not in the insert column list. A second statement writes it only
                ' when it is non-empty; otherwise the column keeps whatever the insert left.
                If CType(_objSaleOrderItem, tb_SalesOrderItem).ERP_location <> "" Then
                    ' EDIT ERP location
                    sql = " Update tb_SalesOrderItem Set "
                    sql = sql & " ERP_Location = @ERP_Location"
                    sql = sql & " Where SalesOrderItem_Index =@SalesOrderItem_Index"
                    With SQLServerCommand
                        .Parameters.Clear()
                        ' No size is given for this NVarChar parameter, so SqlClient works out the
                        ' size from the value assigned.
                        .Parameters.Add("@ERP_Location", SqlDbType.NVarChar).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).ERP_location
                        .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrderItem_Index
                    End With
                    Me.SetSQLString = sql
                    Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                    Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    ' This runs right after the line's insert, while the row still carries its
                    ' incoming SalesOrder_Index, and it matches the row by SalesOrderItem_Index,
                    ' which the renumbering does not change.
                    EXEC_Command()
                End If

            Next

            ' The final index is fetched only after the header and every line exist under the
            ' incoming SalesOrder_Index. Both renames below match on that incoming value, so it
            ' must not change before they run. The header is moved first, then its lines, and both
            ' end at Status=1 whatever Status was passed in.
            Dim auto As New Sy_AutoNumber
            ' Sy_AutoNumber.getSys_Value supplies the next SalesOrder_Index value. It is kept in
            ' the field so that both SaveData and the newSaleOrder_Index property report it.
            _newSaleOrder_Index = auto.getSys_Value("SalesOrder_Index")
            auto = Nothing

            ' SET takes the new index, while WHERE still matches the header object's incoming
            ' SalesOrder_Index. That object is never updated with the new value, so the two stay
            ' different.
            sql = " UPDATE tb_SalesOrder  SET  "
            sql = sql & " SalesOrder_Index=@New_SalesOrder_Index ,Status=1 "
            sql = sql & " WHERE SalesOrder_Index=@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@New_SalesOrder_Index", SqlDbType.VarChar, 13).Value = _newSaleOrder_Index
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Index
            End With
            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            ' After this statement the header row exists only under the new index. Any later
            ' statement in this method that needs the header must use _newSaleOrder_Index.
            EXEC_Command()

            ' Lines are found only by the header's incoming index. A line whose SalesOrder_Index
            ' differed from the header's at insert time is not moved to the new index.
            sql = " UPDATE tb_SalesOrderItem SET  "
            sql = sql & " SalesOrder_Index =@New_SalesOrder_Index ,Status=1 "
            sql = sql & " WHERE SalesOrder_Index=@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@New_SalesOrder_Index", SqlDbType.VarChar, 13).Value = _newSaleOrder_Index
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Index
            End With
            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            ' Only lines inserted with the header's incoming index are moved here, so that header
            ' and lines end up sharing _newSaleOrder_Index.
            EXEC_Command()

            ' The audit entry is written after renumbering, so Document_Index is the new index.
            Dim audit As New Sy_Audit_Log
            audit.Document_Index = _newSaleOrder_Index
            audit.Document_No = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_No
            audit.Ref_No1 = CType(_objSaleOrder, tb_SalesOrder).Str1
            audit.Ref_No2 = CType(_objSaleOrder, tb_SalesOrder).Str2
            ' The audit entry is created with the Create_SO log type. Its reference fields carry
            ' the header's Str1 and Str2, and its document number is the one that may have been
            ' generated above.
            audit.Insert(Sy_Audit_Log.Log_Type.Create_SO)

            ' This second pass runs after the renumbering and is not affected by it, because it
            ' updates the plan line named by DocumentProcess, not the lines just inserted.
            For Each _objSOItem As WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO In _objSaleOrderItemCollection
                ' The collection is walked a second time and each element is placed in the field
                ' again, in the same order as the insert loop.
                _objSaleOrderItem = _objSOItem

                ' A line without DocumentProcess has no plan line and adds nothing. isNULL makes a
                ' plan line with no withdrawals start from 0. Example: Qty_Withdraw NULL and this
                ' line's Qty 40 gives 40; a later order of 25 gives 65.
                If Not (_objSaleOrderItem.DocumentProcess = "") Then
                    ' Each increment is applied to the stored value inside the statement, so two
                    ' lines pointing at the same plan line both count. Example: lines of 10 and 15
                    ' against a plan line with nothing withdrawn leave Qty_Withdraw at 25.
                    sql = " UPDATE tb_SalesOrderItem SET  "
                    sql += " Total_Qty_Withdraw = isNULL(Total_Qty_Withdraw,0) + @Total_Qty"
                    sql += ",Qty_Withdraw = isNULL(Qty_Withdraw,0) +@Qty "
                    sql += ",Weight_Withdraw = isNULL(Weight_Withdraw,0) +@Weight "
                    sql += ",Volume_Withdraw = isNULL(Volume_Withdraw,0) +@Volume "
                    ' Setting isUSE back to 0 makes the plan line match the isUSE = 0 filters in
                    ' CheckCountItemSo and getSODetailIsUse again.
                    sql += ",isUSE = 0 "

                    sql += " WHERE SalesOrderItem_Index = @DocumentProcess"

                    With SQLServerCommand
                        .Parameters.Clear()

                        ' The amounts added are this line's own Total_Qty, Qty, Weight and Volume.
                        ' They are added to the plan line's Total_Qty_Withdraw, Qty_Withdraw,
                        ' Weight_Withdraw and Volume_Withdraw in that order.
                        .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Qty
                        .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Qty
                        .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Weight
                        .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Volume
                        .Parameters.Add("@DocumentProcess", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.DocumentProcess

                    End With

                    Me.SetSQLString = sql
                    Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                    Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    ' A DocumentProcess that names no existing row updates nothing, and no error
                    ' is raised.
                    EXEC_Command()
                End If
            Next
            ' count and check status completed PO and qty fully complete
            If Not String.IsNullOrEmpty(_objSaleOrder.DocumentPlanTO) Then

                ' This runs only when the header names a plan order in DocumentPlanTO. The sums
                ' cover every line of that plan order after the increments above, so this order's
                ' quantities are already counted.
                Dim _mdatatable As New DataTable
                ' The isnull inside each SUM counts a plan line with no withdrawals as 0. That way
                ' one such line does not turn the total into NULL; only a plan order with no lines
                ' at all does.
                sql = " SELECT sum(isnull(Total_Qty_Withdraw,0)) as Total_Qty_Withdraw ,sum(isnull(Total_Qty,0)) as Total_Qty from tb_SalesOrderItem "
                ' The plan order's lines are found by their SalesOrder_Index being equal to the
                ' header's DocumentPlanTO.
                sql += " WHERE SalesOrder_Index =@DocumentPlanTO"


                ' Fill uses the shared command directly rather than EXEC_Command, so the
                ' connection and the open transaction are set on it here. SqlClient rejects a
                ' command on a connection with a pending local transaction unless the command
                ' carries that transaction.
                With SQLServerCommand
                    ' Fill reads from the command itself, so it has to be given the open
                    ' connection here. Otherwise it would not run on the connection that holds the
                    ' uncommitted inserts.
                    .Connection = Me.Connection
                    .Transaction = trans
                    .CommandText = sql
                    ' 0 means this query has no time limit.
                    .CommandTimeout = 0
                    .Parameters.Clear()
                    .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentPlanTO
                End With
                ' The shared command becomes the adapter's SelectCommand, so the text and
                ' parameters set just above are what Fill runs.
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = trans
                ' The connection is already open, so Fill leaves it open afterwards and the status
                ' update below can still use it within the transaction.
                DataAdapter.Fill(_mdatatable)


                ' The plan gets Status 5 when the withdrawn total equals the planned total, and 6
                ' otherwise. Example: lines total 100 with 60 withdrawn gives 6; after another 40
                ' it gives 5. If the plan order has no lines, SUM returns NULL, CDbl throws, and
                ' the whole save rolls back.
                If CDbl(_mdatatable.Rows(0)("Total_Qty_Withdraw")) = CDbl(_mdatatable.Rows(0)("Total_Qty")) Then
                    ' updated completed
                    sql = " UPDATE tb_SalesOrder  SET  "
                    sql += " Status=5 "
                    sql = sql & " WHERE SalesOrder_Index=@DocumentPlanTO"

                Else
                    ' updated partly
                    sql = " UPDATE tb_SalesOrder  SET  "
                    sql += " Status=6 "
                    sql = sql & " WHERE SalesOrder_Index=@DocumentPlanTO"
                End If

                ' The status update reuses the shared command through EXEC_Command, with only the
                ' plan order's index as its parameter.
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentPlanTO
                End With
                Me.SetSQLString = sql
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            End If
            ' The commit happens only after the header, the lines, the renumbering, the plan-line
            ' increments and the plan status have all run, so they either all persist or none do.
            trans.Commit()
            ' The returned value is the new index, which differs from the SalesOrder_Index still
            ' held on the caller's header object.
            Return _newSaleOrder_Index
        Catch ex As Exception
            ' The rollback undoes every statement this method sent on the shared command inside
            ' the transaction, the header insert included.
            trans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' This rewrites the header, then updates each line that already exists and inserts each one
    ''' that does not. It does not change withdrawn amounts on plan lines or the plan status. It
    ''' returns the header index on success.
    ''' </summary>
    Private Function UpdateData() As String
        Dim sql As String = ""
        Dim str As String = ""
        Dim str_query As String = ""
        ' Set separately for each line. It chooses between the UPDATE and INSERT text and decides
        ' which audit parameters are added.
        Dim blnchk_SKU As Boolean = False

        ' Same open-then-begin order as InsertData. The transaction is bound to the shared command
        ' so the header update, the existence checks and the line writes all share it.
        connectDB()
        Dim trans As SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = trans
        Try
            ' SalesOrder_Index is both set and matched, so the key never changes. A header with an
            ' unknown index updates no row, but its lines are still processed.
            sql = " UPDATE tb_SalesOrder SET " & _
                    "SalesOrder_Index=@SalesOrder_Index," & _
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
                    "       Department_Index=@Department_Index" & _
                    "        WHERE SalesOrder_Index = @SalesOrder_Index"

            ' The SET list has no Status, DocumentPlanTO, Process_Id, Status_Manifest or add_*
            ' columns, so an update leaves their stored values as they were.
            With SQLServerCommand
                .Parameters.Clear()
                ' The same header value serves as both the SET value and the WHERE key.
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Carrier_Index

                ' The same flag rule as in InsertData applies: with the flag off, the stored
                ' delivery date is overwritten with NULL.
                If (CType(_objSaleOrder, tb_SalesOrder).chkExpected_Delivery_Date) Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If

                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Shipping_Index
                ' SqlClient matches parameters to the text by name, so the order they are added in
                ' need not follow the SET list.
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = CType(_objSaleOrder, tb_SalesOrder).Remark

                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = CType(_objSaleOrder, tb_SalesOrder).Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PaymentMethod_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = CType(_objSaleOrder, tb_SalesOrder).Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).FullPaid_Date
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = CType(_objSaleOrder, tb_SalesOrder).Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = CType(_objSaleOrder, tb_SalesOrder).VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrder, tb_SalesOrder).Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrder, tb_SalesOrder).Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrder, tb_SalesOrder).Str10

                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CType(_objSaleOrder, tb_SalesOrder).Flo5
                ' The updating user and branch come from W_Module's session values, and
                ' update_date is taken from the server by getdate() in the text.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Reserve_index
                .Parameters.Add("@DistributionCenter_index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).DistributionCenter_Index

                If (CType(_objSaleOrder, tb_SalesOrder).chkTime_DocPickup) Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = CType(_objSaleOrder, tb_SalesOrder).Time_DocPickup

                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = DBNull.Value
                End If

                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Salesman_Index
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).VehicleType_Index
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy2

                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).PODDoc_Copy5
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy2

                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).GRDoc_Copy5

            End With

            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            ' The header is written before any line is looked at. If this statement throws, no
            ' line is touched and the Catch returns an empty string.
            EXEC_Command()


            ' Only lines in the collection are written. Rows already stored for this order but
            ' missing from the list are left as they are; removing a line goes through
            ' Delete_SalesOrderItem.
            For Each _objSOItem_Collection As WMS_STD_OUTB_Transport_Datalayer.tb_SalesOrderItem_TO In _objSaleOrderItemCollection

                _objSaleOrderItem = _objSOItem_Collection
                ' IsExist_SalesOrderItem clears the shared command's parameters, so it must run
                ' before the parameters below are added. It runs inside this transaction because
                ' the command still carries trans.
                blnchk_SKU = IsExist_SalesOrderItem(CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrderItem_Index)

                ' The UPDATE also sets SalesOrder_Index from the line itself, so the line's own
                ' value, not the header's, decides which order the row belongs to afterwards.
                If (blnchk_SKU = True) Then
                    str = "  UPDATE tb_SalesOrderItem SET Item_Seq = @Item_Seq," & _
                                                   "SalesOrder_Index=@SalesOrder_Index," & _
                                                   "Sku_Index=@Sku_Index," & _
                                                   "Package_Index=@Package_Index," & _
                                                   "Ratio=@Ratio," & _
                                                   "Total_Qty=@Total_Qty," & _
                                                   "Qty=@Qty," & _
                                                   "Weight=@Weight"
                    str += " ,Volume =@Volume,Serial_No =@Serial_No"
                    str += " ,UnitPrice=@UnitPrice,Amount=@Amount,Currency_Index=@Currency_Index,Discount_Amt=@Discount_Amt"
                    str += ",Total_Amt=@Total_Amt,Status =@Status " & _
                           ",Remark=@Remark,Reason=@Reason,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Str1=@Str1,Str2=@Str2" & _
                           ",Str3=@Str3,Str4=@Str4,Str5=@Str5,Str6=@Str6,Str7=@Str7,Str8=@Str8,Str9=@Str9,Str10=@Str10" & _
                           ",Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_by=@update_by" & _
                           ",update_branch=@update_branch,update_date=@update_date"
                    str += ",Charge_Status=@Charge_Status"
                    str += ",PLot=@PLot"
                    str += ",ItemStatus_Index=@ItemStatus_Index"
                    str += " WHERE SalesOrderItem_Index=@SalesOrderItem_Index "

                Else
                    ' This insert has no DocumentProcess column, unlike the line insert in
                    ' InsertData. A line added through an update is stored without a plan-line
                    ' link, and no withdrawn amounts are added for it.
                    str = " INSERT INTO tb_SalesOrderItem(SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index" & _
                                            ",Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No" & _
                                            ",UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason" & _
                                            ",Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index" & _
                                            ") VALUES(" & _
                                            "@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index" & _
                                            ",@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No" & _
                                            ",@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason" & _
                                            ",@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index" & _
                                            ")"
                End If
                With SQLServerCommand
                    ' This clear comes after IsExist_SalesOrderItem has used the shared command
                    ' with its own single parameter.
                    .Parameters.Clear()

                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 4).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Item_Seq
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Volume
                    ' Serial_No is written blank on both the update and the insert path, whatever
                    ' the line holds.
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Amount
                    ' As on insert, every line takes the header's Currency_Index on both paths.
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrder, tb_SalesOrder).Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 1000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 1000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Flo5
                    ' Each statement names only its own audit columns. The insert needs add_by and
                    ' add_branch, and the update needs update_date, update_by and update_branch.
                    If blnchk_SKU = False Then

                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID

                    Else
                        ' For lines, update_date comes from the client clock. The header takes
                        ' getdate() from the server.
                        .Parameters.Add("@update_date", SqlDbType.DateTime, 23).Value = Now
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                    End If
                    .Parameters.Add("@Charge_Status", SqlDbType.Int).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).Itemstatus_index
                End With

                Me.SetSQLString = str
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                ' One statement per line, either the update or the insert chosen above, all inside
                ' the same transaction.
                EXEC_Command()

                ' The ERP location rule is the same as on insert: a non-empty value is written in
                ' a second statement, and an empty one leaves the stored column unchanged.
                If CType(_objSaleOrderItem, tb_SalesOrderItem).ERP_location <> "" Then
                    ' EDIT ERP location
                    sql = " Update tb_SalesOrderItem Set "
                    sql = sql & " ERP_Location = @ERP_Location"
                    sql = sql & " Where SalesOrderItem_Index =@SalesOrderItem_Index"
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@ERP_Location", SqlDbType.NVarChar).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).ERP_location
                        .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = CType(_objSaleOrderItem, tb_SalesOrderItem).SalesOrderItem_Index
                    End With
                    Me.SetSQLString = sql
                    Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                    Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    EXEC_Command()
                End If


            Next
            ' The commit runs only after the header and every line succeed.
            trans.Commit()
            ' The index returned is the header object's own SalesOrder_Index, which this method
            ' never changes.
            Return CType(_objSaleOrder, tb_SalesOrder).SalesOrder_Index
        Catch ex As Exception
            ' Any failure here surfaces only as an empty string, which SaveData passes on to its
            ' caller.
            Return ""

        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' This returns True when a row with this line index exists; an empty or "0" count means the
    ''' row is absent.
    ''' </summary>
    Private Function IsExist_SalesOrderItem(ByVal SalesOrderItem_Index As String) As Boolean
        Dim sql As String
        Try
            ' count(*) always gives one number, even when nothing matches, so a missing row shows
            ' up as "0".
            sql = "SELECT count(*) FROM tb_SalesOrderItem " & _
                    "WHERE SalesOrderItem_Index = @SalesOrderItem_Index  "


            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = SalesOrderItem_Index

            End With

            ' There is no connectDB here. The method relies on UpdateData having opened the
            ' connection and bound the transaction to the shared command beforehand.
            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()

            ' The count is also kept in _scalarOutput, so ScalarOutput shows it until the next
            ' scalar call.
            _scalarOutput = Me.GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ' When called from UpdateData, this rethrow lands in UpdateData's Catch, which turns
            ' it into an empty string.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one row with SalesOrderItem_Index equal to pindex passes the
    ''' quantity test built below. It runs on its own connection, with no transaction begun here.
    ''' </summary>
    Public Function CheckQTYSO(ByVal pindex As String, ByVal pQTY As Double, ByVal SalesOrder_Index As String) As Boolean
        Dim sql As String = ""
        Dim arrstr() As String

        Try
            ' The count is of matching line rows, so the result is 0 when the index is unknown or
            ' the quantity test fails.
            sql = " SELECT Count(SalesOrderItem_Index) from tb_SalesOrderItem "


            ' Qty_Withdraw is not wrapped in isNULL here. A line never withdrawn gives a NULL
            ' comparison, so it is not counted and the check returns False.
            sql = sql & " WHERE SalesOrderItem_Index = @SalesOrderItem_Index "
            ' With no SalesOrder_Index, the remaining quantity must cover pQTY. Example: Qty 100,
            ' Qty_Withdraw 80, pQTY 30 gives 20 >= 30, which is False.
            If SalesOrder_Index = "" Then
                sql = sql & " AND (Qty - Qty_Withdraw) >= @Qty"
            Else
                ' With a SalesOrder_Index, pQTY is added back to the remainder before the
                ' comparison, as if it were already inside Qty_Withdraw. Same numbers: 100 - 80 +
                ' 30 = 50 >= 30, which is True. The one @Qty parameter fills both places.
                arrstr = New String(4) {}
                ' New String(4) makes five slots, 0 to 4. String.Concat joins them into one clause
                ' that uses @Qty twice.
                arrstr(0) = sql
                arrstr(1) = "   AND (Qty - Qty_Withdraw + "
                arrstr(2) = "@Qty"
                arrstr(3) = ") >= "
                arrstr(4) = "@Qty"
                sql = String.Concat(arrstr)
            End If
            SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            ' The connection is opened here and closed in the Finally block.
            Me.connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = pindex
                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = pQTY
            End With
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

            ' CDbl turns the scalar into a number. An empty or non-numeric scalar makes CDbl
            ' throw, and that error is rethrown to the caller.
            If CDbl(_scalarOutput) = 0 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' This marks the order and all its lines -1, then returns their quantities to the plan order
    ''' they came from. It returns True on commit and False after a rollback.
    ''' </summary>
    Public Function Cancel_SO(ByVal oSaleOrder As tb_SalesOrder) As Boolean
        ' One string holds each statement in turn, in the same way as InsertData.
        Dim _strSql As String = ""

        Dim trans As SqlClient.SqlTransaction

        ' Open, begin and bind happen in the same order as in the save methods, so every statement
        ' below shares one transaction.
        connectDB()
        trans = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = trans
        Try
            ' The lines are cancelled before the header. Both get status -1, the cancelling user
            ' and branch, and a server-side cancel_date.
            _strSql = "UPDATE tb_SalesOrderItem "
            _strSql += " SET status =-1  ,cancel_date=getdate(),cancel_by=@cancel_by,cancel_branch=@cancel_branch "
            _strSql += " WHERE SalesOrder_Index =@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@cancel_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = oSaleOrder.SalesOrder_Index
            End With
            Me.SetSQLString = _strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            ' Lines are matched by SalesOrder_Index, so every line under this order is cancelled,
            ' whatever status it had.
            Me.EXEC_Command()

            _strSql = "UPDATE tb_SalesOrder "
            _strSql += " SET status =-1, "
            _strSql += " cancel_date=getdate(), cancel_by=@cancel_by, "
            _strSql += " cancel_branch=@cancel_branch "

            _strSql += " WHERE SalesOrder_Index =@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@cancel_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = oSaleOrder.SalesOrder_Index
            End With
            Me.SetSQLString = _strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.EXEC_Command()

            ' The audit entry uses the Cancel_SO log type and is written after both status
            ' updates, inside the open transaction's try block.
            Dim audit As New Sy_Audit_Log
            audit.Document_Index = oSaleOrder.SalesOrder_Index
            audit.Document_No = oSaleOrder.SalesOrder_No
            audit.Insert(Sy_Audit_Log.Log_Type.Cancel_SO)

            ' count and check status completed PO and qty fully complete
            Dim _index As String = ""
            ' Holds the cancelled order's lines read back later in this method. It is a separate
            ' table from the one used for the plan totals.
            Dim _mdatatable As New DataTable
            ' DocumentPlanTO is read from the database, not from oSaleOrder. Only SalesOrder_Index
            ' and SalesOrder_No are used from the argument.
            _strSql = " SELECT DocumentPlanTO from tb_SalesOrder "
            _strSql = _strSql & " WHERE SalesOrder_Index =@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = oSaleOrder.SalesOrder_Index
            End With

            ' Read as a scalar through EXEC_Command, so it runs on the same connection and
            ' transaction as the updates above.
            SetSQLString = _strSql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A blank DocumentPlanTO leaves _index empty, and the whole reversal block below is
            ' skipped, so only the status changes above are committed.
            If _scalarOutput.Trim = "" Then
                _index = ""

            Else
                _index = _scalarOutput
            End If

            ' This runs only when the cancelled order points at a plan order. Each of its lines is
            ' subtracted from the plan line named in DocumentProcess, and only then is the plan
            ' status worked out, so the status sees the reduced totals.
            If Not _index = "" Then

                ' The quantities to give back are read from the stored lines, not from any object
                ' in memory, so they are the values actually saved.
                _strSql = " SELECT SalesOrderItem_Index,DocumentProcess,Total_Qty, Qty, Weight, Volume from tb_SalesOrderItem "
                _strSql = _strSql & " WHERE SalesOrder_Index =@SalesOrder_Index "
                With Me.SQLServerCommand
                    .Connection = Me.Connection
                    .Transaction = trans
                    .CommandText = _strSql
                    ' As in InsertData, 0 lifts the time limit for this read.
                    .CommandTimeout = 0
                    .Parameters.Clear()
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = oSaleOrder.SalesOrder_Index
                End With
                Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                Me.DataAdapter.SelectCommand.Transaction = trans
                ' Filling a local table frees the shared command, so the loop below can reuse it
                ' for each update while still walking the rows.
                Me.DataAdapter.Fill(_mdatatable)
                ' The lines are read after being set to -1, so the status change does not drop any
                ' of them from the reversal.
                For Each dr As DataRow In _mdatatable.Rows
                    ' DBNull.ToString gives an empty string, so a line with no DocumentProcess,
                    ' such as one added through UpdateData, gives nothing back.
                    If dr("DocumentProcess").ToString <> "" Then
                        _strSql = " UPDATE tb_SalesOrderItem SET  "
                        ' Example: a plan line with Qty_Withdraw 65 and a cancelled line of Qty 25
                        ' ends at 40.
                        _strSql += " Total_Qty_Withdraw = isNULL(Total_Qty_Withdraw,0) - @Total_Qty"
                        _strSql += ",Qty_Withdraw = isNULL(Qty_Withdraw,0) -@Qty "
                        _strSql += ",Weight_Withdraw = isNULL(Weight_Withdraw,0) -@Weight "
                        _strSql += ",Volume_Withdraw = isNULL(Volume_Withdraw,0) -@Volume "
                        _strSql += " WHERE SalesOrderItem_Index = @DocumentProcess"

                        With SQLServerCommand
                            .Parameters.Clear()
                            ' The subtractions use the values of the row as stored, in the same
                            ' column order as the increments InsertData applied.
                            .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = dr("Total_Qty")
                            .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = dr("Qty")
                            .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = dr("Weight")
                            .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = dr("Volume")
                            .Parameters.Add("@DocumentProcess", SqlDbType.VarChar, 13).Value = dr("DocumentProcess")
                        End With
                        Me.SetSQLString = _strSql
                        Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                        Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                        ' Each plan line is reduced by its own statement. Two cancelled lines
                        ' pointing at the same plan line reduce it twice.
                        EXEC_Command()
                    End If
                Next
                ' A second local table is needed because the first one is still being read by the
                ' finished loop's scope and holds different columns.
                Dim _mdatatable1 As New DataTable
                ' This SUM has no isnull. NULL withdrawals are skipped, and a plan whose values
                ' are all NULL, or that has no lines, gives NULL. CDbl then throws, and the cancel
                ' rolls back and returns False.
                _strSql = " SELECT sum(Total_Qty_Withdraw) as Total_Qty_Withdraw ,sum(Total_Qty) as Total_Qty from tb_SalesOrderItem "
                _strSql = _strSql & " WHERE SalesOrder_Index =@DocumentPlanTO"
                ' As in InsertData, Fill uses the shared command directly, so the connection and
                ' transaction are set on it again here.
                With Me.SQLServerCommand
                    .Connection = Me.Connection
                    .Transaction = trans
                    .CommandText = _strSql
                    .CommandTimeout = 0
                    .Parameters.Clear()
                    .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _index
                End With
                Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                Me.DataAdapter.SelectCommand.Transaction = trans
                ' The totals come from the plan order's lines after every reduction above, so they
                ' reflect this cancellation.
                Me.DataAdapter.Fill(_mdatatable1)

                ' The plan gets Status 2 when nothing of it remains withdrawn, and 6 otherwise.
                ' Example: a plan with 60 withdrawn, all by this order, drops to 0 and gets 2; if
                ' another order still holds 40, it gets 6.
                If CDbl(_mdatatable1.Rows(0)("Total_Qty_Withdraw")) = 0 Then
                    ' updated completed
                    _strSql = " UPDATE tb_SalesOrder  SET  "
                    _strSql += " Status=2 "
                    _strSql = _strSql & " WHERE SalesOrder_Index=@DocumentPlanTO"

                Else
                    ' updated partly
                    _strSql = " UPDATE tb_SalesOrder  SET  "
                    _strSql += " Status=6 "
                    _strSql = _strSql & " WHERE SalesOrder_Index=@DocumentPlanTO"
                End If

                ' The plan order is identified by the DocumentPlanTO value read earlier, not by
                ' anything passed in.
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@DocumentPlanTO", SqlDbType.VarChar, 13).Value = _index
                End With
                Me.SetSQLString = _strSql
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            End If
            ' The commit covers the cancel statuses, the audit call's place in the sequence, the
            ' reductions and the plan status together.
            trans.Commit()
            Return True
        Catch ex As Exception
            ' Every error ends in a rollback and False. If the rollback itself raises a
            ' SqlException, that is rethrown only while the transaction still has a connection;
            ' otherwise the function still returns False.
            Try
                trans.Rollback()
                Return False
            Catch exSql As SqlClient.SqlException
                If Not trans.Connection Is Nothing Then
                    Throw exSql
                End If
            End Try
        Finally
            ' Runs after every path, including a rethrown rollback error, so the connection is
            ' always closed.
            disconnectDB()
        End Try
    End Function
  
    ''' <summary>
    ''' pintStatus is written to isUSE as text. This returns True or throws.
    ''' </summary>
    Public Function SetItemSOisUSETO(ByVal pIndex As String, ByVal pintStatus As String) As Boolean
        ' This runs on its own connection with no transaction, so the change is kept as soon as
        ' the statement completes.
        Dim sql As String = ""
        Try
            ' An index that matches no row changes nothing, and the method still returns True.
            sql = " UPDATE tb_SalesOrderItem SET isUSE = @isUSE WHERE SalesOrderItem_Index = @SalesOrderItem_Index "
            connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@isUSE", SqlDbType.VarChar, 10).Value = pintStatus
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = pIndex
            End With
            SetSQLString = sql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' True is returned whenever the statement runs without an exception, whatever number
            ' of rows it affected.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the order's SalesOrder_No, or whatever DBExeQuery_Scalar gives when no row matches.
    ''' There is no connectDB or disconnectDB here, unlike the parameterised helpers.
    ''' </summary>
    Public Function getSONO(ByVal pSO_Index As String) As String

        ' Single quotes in the index are doubled so the value stays one string literal.
        getSONO = DBExeQuery_Scalar("select SalesOrder_No from tb_SalesOrder where SalesOrder_Index='" & Replace(pSO_Index, "'", "''") & "'", DBType_SQLServer.eCommandType.Text)
    End Function

    ''' <summary>
    ''' The argument is matched against Withdraw_Index in tb_Withdraw, and the Withdraw_No found is
    ''' returned.
    ''' </summary>
    Public Function getWTHNO(ByVal pSO_Index As String) As String

        ' The same quote doubling as getSONO keeps the argument inside one string literal.
        getWTHNO = DBExeQuery_Scalar("select  Withdraw_No from tb_Withdraw where Withdraw_Index='" & Replace(pSO_Index, "'", "''") & "'", DBType_SQLServer.eCommandType.Text)
    End Function

    ''' <summary>
    ''' This returns True when the order has at least one line with isUSE = 0.
    ''' </summary>
    Public Function CheckCountItemSo(ByVal pIndexSO As String) As Boolean
        Dim sql As String = ""
        Try
            ' A line whose isUSE is NULL does not satisfy isUSE = 0, so it is not counted.
            sql = " SELECT count(SalesOrderItem_Index)from tb_SalesOrderItem  WHERE SalesOrder_Index = @SalesOrder_Index  and isUSE = 0 "
            SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            ' The connection is opened after the text is set and before the parameters are filled,
            ' and it is closed in Finally.
            Me.connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = pIndexSO
            End With
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' An empty scalar is treated the same as a zero count, so the method returns False.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' This returns False only when isUSE reads exactly "1". A missing line, which gives an empty
    ''' result, or any other value returns True.
    ''' </summary>
    Public Function CheckDataSODetailIsUSE(ByVal pIndexSO As String) As Boolean
        ' Despite its name, the argument is matched against SalesOrderItem_Index, so it identifies
        ' one line, not an order.
        Dim sql As String = ""
        Try
            sql = " SELECT isUSE from tb_SalesOrderItem  WHERE SalesOrderItem_Index = @SalesOrderItem_Index"
            SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = pIndexSO
            End With
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Trim removes surrounding spaces first, so " 1" also counts as "1" and returns False.
            If _scalarOutput.Trim = "1" Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

#Region "Report"
    ''' <summary>
    ''' The result goes into DataTable; callers read it from that property.
    ''' </summary>
    Public Sub getTOHeader(ByVal SalesOrder_Index As String)
        ' The view name and the quote-doubled index are joined into the text. No parameters are
        ' used for this query.
        Dim _strSql As String = ""
        Try
            _strSql = "SELECT * FROM VIEW_TO_Header"
            _strSql = _strSql & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "
            _strSql = _strSql
            SetSQLString = _strSql
            Me.connectDB()
            ' EXEC_DataAdapter runs the text set just above, and GetDataTable hands back the
            ' result, which replaces _dataTable.
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataTable with every row of VIEW_RPT_SODetail for the order, with none of the isUSE or
    ''' remainder filters that getSODetailIsUse applies.
    ''' </summary>
    Public Sub getSODetail(ByVal SalesOrder_Index As String)
        Dim _strSql As String = ""
        Try
            _strSql = "SELECT * FROM VIEW_RPT_SODetail"
            _strSql = _strSql & " WHERE  SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "
            _strSql = _strSql
            SetSQLString = _strSql
            Me.connectDB()
            ' Same fill and replace as getTOHeader, so an earlier header result in DataTable is
            ' lost.
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' This keeps lines with isUSE = 0 and a remainder other than 0, so a negative remainder still
    ''' passes. A NULL Total_Qty_Withdraw makes the remainder NULL, and that line is left out.
    ''' </summary>
    Public Sub getSODetailIsUse(ByVal SalesOrder_Index As String)
        Dim _strSql As String = ""
        Try
            ' Same view as getSODetail, narrowed by the isUSE and remainder conditions on the next
            ' line.
            _strSql = "SELECT * FROM VIEW_RPT_SODetail"
            _strSql = _strSql & " WHERE  SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' AND isUSE = 0 AND  (Total_Qty - Total_Qty_Withdraw) <> 0 "
            _strSql = _strSql
            SetSQLString = _strSql
            Me.connectDB()
            EXEC_DataAdapter()
            ' The filtered rows replace DataTable, just as the other report methods do.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Function Save Withdraw Detail"

    ''' <summary>
    ''' This clears isUSE on the plan line this line came from, then deletes the line, in one
    ''' transaction. Any failure rolls back and rethrows.
    ''' </summary>
    Public Function Delete_SalesOrderItem _
        (ByVal pstrSalesOrderItem_Index As String) As Boolean

        ' The statement text is reused for the read, the plan-line update and the delete, in that
        ' order.
        Dim sql As String = ""
        Dim trans As SqlClient.SqlTransaction

        connectDB()
        trans = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = trans

        ' Holds the DocumentProcess of the line being deleted, which is the index of the plan line
        ' to release.
        Dim strPO_item_index As String = ""

        Try
            ' DocumentProcess has to be read before the DELETE, because the row is gone
            ' afterwards.
            sql = " SELECT DocumentProcess from tb_SalesOrderItem "
            sql = sql & " WHERE SalesOrderItem_Index =@SalesOrderItem_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = pstrSalesOrderItem_Index
            End With
            SetSQLString = sql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' An empty scalar, from a missing line or one with no DocumentProcess, leaves
            ' strPO_item_index empty.
            If _scalarOutput.Trim = "" Then
                strPO_item_index = ""

            Else
                strPO_item_index = _scalarOutput
            End If
            ' This only resets isUSE and stamps the plan line's update fields. Unlike Cancel_SO,
            ' it does not subtract the deleted line's quantities from the withdrawn amounts.
            sql = " UPDATE  tb_SalesOrderItem "
            sql += " SET isUSE = 0 ,update_date=getdate(),update_by=@update_by,update_branch=@update_branch "
            sql = sql & " WHERE SalesOrderItem_Index =@DocumentProcess "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@DocumentProcess", SqlDbType.VarChar, 13).Value = strPO_item_index
            End With

            SetSQLString = sql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' The delete runs after the plan line is released, inside the same transaction, so a
            ' failed delete also undoes the isUSE change.
            sql = "DELETE FROM tb_SalesOrderItem "
            sql = sql & " WHERE SalesOrderItem_Index =@SalesOrderItem_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = pstrSalesOrderItem_Index
            End With
            SetSQLString = sql
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            ' The commit runs only after the read, the plan-line update and the delete all
            ' succeed.
            trans.Commit()
            Return True
        Catch ex As Exception
            trans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

#End Region
    ''' <summary>
    ''' This splits dt into one table per distinct Route_Index, each with dt's columns and named
    ''' after its route.
    ''' </summary>
    Public Function GroupDTByRoute(ByVal dt As DataTable) As List(Of DataTable)
        Dim dri As DataRow
        Dim rows() As DataRow
        Dim dtR As DataTable
        Dim lt As New List(Of DataTable)
        Try
            ' ToTable on DefaultView respects any RowFilter already set on the view, so the
            ' distinct routes come only from visible rows. dt.Select below, however, searches the
            ' whole table.
            Dim dv As DataView = dt.DefaultView


            ' Passing True asks for distinct rows, one per Route_Index value. Example: routes A,
            ' B, A give two tables, A with two rows and B with one.
            Dim DTdistinct As DataTable = dv.ToTable(True, New String() {"Route_Index"})
            dtR = New DataTable
            For Each dri In DTdistinct.Rows
                ' Clone copies only the columns. Rows are added from ItemArray because a DataRow
                ' cannot belong to two tables.
                dtR = dt.Clone
                ' The route value is placed inside quotes in the filter text, so a route
                ' containing a quote makes Select throw, and the catch returns the tables built so
                ' far. A DBNull route gives a table named with an empty string, and the filter
                ' does not fill it with the null rows.
                rows = dt.Select("Route_Index = '" & dri("Route_Index").ToString & "'")
                For Each row1 As DataRow In rows
                    ' The values are copied into new rows of the cloned table, so dt itself is
                    ' left unchanged.
                    dtR.Rows.Add(row1.ItemArray)
                Next
                ' Naming each table after its route lets callers tell the tables apart without
                ' reading their rows.
                dtR.TableName = dri("Route_Index").ToString
                lt.Add(dtR)
            Next
            ' An empty dt gives an empty list, since DTdistinct then has no rows.
            Return lt
        Catch ex As Exception
            Return lt
        End Try
    End Function

    ''' <summary>
    ''' This returns True when any manifest line not at status -1 refers to the order.
    ''' </summary>
    Public Function CheckSOinTM(ByVal strSO_Index As String) As Boolean
        Dim _strSql As String = ""
        Dim _scalar As String = ""

        Try
            ' Any manifest line for the order counts, whatever manifest it belongs to.
            _strSql = " SELECT SalesOrder_Index from tb_TransportManifestItem "


            ' A manifest line with a NULL status fails status <> -1 and is ignored, the same as a
            ' line at -1.
            _strSql = _strSql & " WHERE SalesOrder_Index ='" & Replace(strSO_Index, "'", "''") & "' and status <> -1 "

            connectDB()
            ' EXEC_Scalar takes the finished text directly. The connection opened just before is
            ' closed in Finally.
            _scalar = EXEC_Scalar(_strSql)
            ' When a matching row exists, the scalar is its SalesOrder_Index, which is non-empty.
            If Not _scalar = "" Then


                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()

        End Try

    End Function

    ''' <summary>
    ''' This returns True when the order is not at status -1 and its Route_Index reads non-empty.
    ''' </summary>
    Public Function CheckRouteInSo(ByVal strSO_Index As String) As Boolean
        Dim _strSql As String = ""
        Dim _scalar As String = ""

        Try
            _strSql = " SELECT Route_Index from tb_SalesOrder "


            ' A header whose status is NULL fails status <> -1 and is treated as not found, so the
            ' method returns False.
            _strSql = _strSql & " WHERE SalesOrder_Index ='" & Replace(strSO_Index, "'", "''") & "' and status <> -1 "

            connectDB()
            ' The check is on the returned text only, so whether a route is present depends on the
            ' Route_Index value reading as non-empty.
            _scalar = EXEC_Scalar(_strSql)
            If Not _scalar = "" Then


                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()

        End Try
    End Function
End Class
