' Writes production orders and their items to SQL Server, and reads machinery and shift master
' rows for selection. The constructor chosen fixes the operation: the header-plus-items overload
' feeds SaveData's ADDNEW and UPDATE paths, and the two-index overload feeds DELETE. The search
' methods and UpdateStatus need no prior state. Each write opens the inherited connection, binds
' one SqlTransaction to the shared SQLServerCommand, clears and refills that command's parameters
' for every statement, then commits or rolls back before disconnecting. Search results are left in
' DataTable, and the last existence count in ScalarOutput.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ProductionOrderTransaction
    Inherits DBType_SQLServer

#Region "Constructor"
    ''' <summary>
    ''' Set only by the two-index constructor; together with _ProductionOrderItem_Index it selects
    ''' the single item row that Delete removes.
    ''' </summary>
    Public _ProductionOrder_Index As String
    Public _ProductionOrderItem_Index As String
    ''' <summary>
    ''' SaveData branches on ADDNEW, UPDATE and DELETE only; SEARCH, NULL and CANCEL all fall to its
    ''' Case Else.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        CANCEL = 5

    End Enum
    ''' <summary>
    ''' Replaced, not merged, by each Search method, so callers must read DataTable before running
    ''' another search.
    ''' </summary>
    Dim _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Holds the raw text of the last count(*) read by isExistID or isExistIDWork.
    ''' </summary>
    Dim _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Header to insert or update; its ProductionOrder_No may be filled in by InsertData or
    ''' UpdateData when it arrives blank.
    ''' </summary>
    Dim _objHeader As New tb_ProductionOrder
    ''' <summary>
    ''' Must be non-Nothing for ADDNEW and UPDATE, because both paths loop over it; an empty list
    ''' writes the header alone.
    ''' </summary>
    Dim _objItemCollection As List(Of tb_ProductionOrderItem)
    ''' <summary>
    ''' Reused as the For Each loop variable in InsertData and UpdateData, so after a save it refers
    ''' to the last item processed.
    ''' </summary>
    Dim _objItem As New tb_ProductionOrderItem
    ''' <summary>
    ''' Receives the result of the chosen write in SaveData, which then returns the same value.
    ''' </summary>
    Private _NewProductionOrder_Index As String
    Private Property NewProductionOrder_Index() As String
        Get
            Return _NewProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _NewProductionOrder_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Set by every constructor except the parameterless one, whose default of 0 makes SaveData
    ''' take the ADDNEW path.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Public Sub New()

    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Use this overload for ADDNEW or UPDATE; header and list are kept by reference, so InsertData
    ''' and UpdateData may change the caller's header, for example by filling ProductionOrder_No.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_ProductionOrder, ByVal objItemCollection As List(Of tb_ProductionOrderItem))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    ''' <summary>
    ''' Use this overload for DELETE; both indices are matched together when the item row is
    ''' removed.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal ProductionOrder_Index As String, ByVal ProductionOrderItem_Index As String)
        objStatus = Operation_Type
        _ProductionOrder_Index = ProductionOrder_Index
        _ProductionOrderItem_Index = ProductionOrderItem_Index
    End Sub

#End Region

#Region "Data Access"
    ''' <summary>
    ''' Dispatches on the operation given to the constructor. Each write path returns the order
    ''' index it wrote, or "" when that index is blank. For DELETE it returns "OK", and any other
    ''' status returns True, which VB converts to the string "True". Exceptions from the writers
    ''' propagate after their own rollback.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _NewProductionOrder_Index = InsertData()
                    If _NewProductionOrder_Index <> "" Then
                        Return _NewProductionOrder_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    _NewProductionOrder_Index = UpdateData()
                    If _NewProductionOrder_Index <> "" Then
                        Return _NewProductionOrder_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.DELETE
                    _NewProductionOrder_Index = Delete()
                    If _NewProductionOrder_Index <> "" Then
                        Return _NewProductionOrder_Index
                    Else
                        Return ""
                    End If
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' pstrWhere is appended verbatim after the status filter, so it must be empty or begin with a
    ''' connector. For example, " AND Plant_Index = 'P1'" yields "... WHERE status_id &lt;&gt; -1
    ''' AND Plant_Index = 'P1'". Rows whose status_id is -1 are never returned.
    ''' </summary>
    Public Sub SearchData_Machinery(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim strWhere As String = pstrWhere
        Try
            strSQL = "SELECT * FROM ms_Machinery WHERE status_id <> -1 "
            Me.SetSQLString = strSQL & strWhere
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub SearchData_Machinery_FilterBy_ProductionLine(ByVal pIndex As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim Index As String = pIndex
        Try
            ' Single quotes in the index are doubled before it is embedded in the literal, so an
            ' index such as A'1 is sent as 'A''1'.
            strWhere = "SELECT * FROM ms_Machinery WHERE status_id <> -1 " & _
                        " AND ProductionLine_Index = '" & Replace(Index, "'", "''") & "'"
            Me.SetSQLString = strWhere
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same contract as SearchData_Machinery: pstrWhere is concatenated raw after the status
    ''' filter, and the result replaces DataTable.
    ''' </summary>
    Public Sub SearchData_Shift(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim strWhere As String = pstrWhere
        Try
            strSQL = "SELECT * FROM ms_Shift WHERE status_id <> -1 "
            Me.SetSQLString = strSQL & strWhere
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the header, then one row per item, then an audit entry, all inside one transaction,
    ''' so any failure rolls back every insert. Returns the header's ProductionOrder_Index exactly
    ''' as supplied; this method does not generate it.
    ''' </summary>
    Private Function InsertData() As String
        Dim strSQL As String = ""
        Call connectDB()
        ' The transaction is attached to the shared command, so every statement issued through
        ' SQLServerCommand below runs inside it until Commit or Rollback.
        Dim oTrans As SqlTransaction = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = oTrans
        Try
            ' A blank or whitespace-only number is replaced before the insert. A supplied number
            ' is kept unchanged.
            If Trim(_objHeader.ProductionOrder_No) = "" Then
                Dim objAuto As New Sy_AutoyyyyMM_PrintPallet
                ' Receives the open connection and transaction rather than opening its own, and
                ' uses the document type and order date to build the number.
                _objHeader.ProductionOrder_No = objAuto.Auto_DocumentType_Number(Me.Connection, oTrans, _objHeader.DocumentType_Index, _objHeader.ProductionOrder_date, "")
                objAuto = Nothing
            End If
            'insert tb_productionOrder
            strSQL = " INSERT INTO tb_ProductionOrder(ProductionOrder_Index,ProductionOrder_No,ProductionOrder_date,Process_Id,Sku_Index,Package_Index,status,DocumentType_Index,Customer_Index,"
            strSQL &= "comment,Qty_Product,Weight,Weight_Sum,VolumeX,VolumeY,VolumeZ,Volume,Cost,Str1,Ref_No1,Ref_No2,add_by,add_branch,Qty_Work,Type_Work,Cost_Perwork,Cost_Worktotal,House_Total,Employee_Total,House_Peremployee_Total,"
            strSQL &= "Product_Value,Plot,ItemStatus_index,Mfg_date,Exp_date,Order_index,OrderItem_index,currency_index,Cost_Time_Total,Plant_Index,Machinery_Index,Shift_Index,ProductionLine_Index)"
            strSQL &= "       VALUES(@ProductionOrder_Index,@ProductionOrder_No,@ProductionOrder_date,@Process_Id,@Sku_Index,@Package_Index,@status,@DocumentType_Index,@Customer_Index,"
            strSQL &= "@comment,@Qty_Product,@Weight,@Weight_Sum,@VolumeX,@VolumeY,@VolumeZ,@Volume,@Cost,@Str1,@Ref_No1,@Ref_No2,@add_by,@add_branch,@Qty_Work,@Type_Work,@Cost_Perwork,@Cost_Worktotal,@House_Total,@Employee_Total,@House_Peremployee_Total,"
            strSQL &= "@product_value,@plot,@itmeStatus_index,@Mfg_date,@Exp_date,@Order_Index,@OrderItem_Index,@currency_index,@Cost_Time_Total,@Plant_Index,@Machinery_Index,@Shift_Index,@ProductionLine_Index)"

            With Me.SQLServerCommand.Parameters
                ' Parameters must be cleared because the same command object carries the previous
                ' statement's parameters.
                .Clear()
                .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionOrder_Index
                .Add("@ProductionOrder_No", SqlDbType.VarChar, 50).Value = _objHeader.ProductionOrder_No
                .Add("@ProductionOrder_date", SqlDbType.SmallDateTime, 16).Value = _objHeader.ProductionOrder_date
                ' Process_Id is always written as 202, and status as 1, whatever the header holds.
                .Add("@Process_Id", SqlDbType.Int, 10).Value = 202
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objHeader.Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objHeader.Package_Index
                .Add("@status", SqlDbType.Int, 10).Value = 1
                .Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _objHeader.DocumentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Add("@comment", SqlDbType.NVarChar, 200).Value = _objHeader.comment
                .Add("@Qty_Product", SqlDbType.Float, 15).Value = _objHeader.Qty_Product
                .Add("@Weight", SqlDbType.Float, 15).Value = _objHeader.Weight
                .Add("@Weight_Sum", SqlDbType.Float, 15).Value = _objHeader.Weight_Sum
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _objHeader.VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _objHeader.VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _objHeader.VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _objHeader.Volume
                .Add("@Cost", SqlDbType.Bit, 1).Value = _objHeader.Cost
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                ' The creator columns come from the module-level user and branch values, not from
                ' the header object.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _objHeader.Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 200).Value = _objHeader.Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _objHeader.Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _objHeader.Cost_Worktotal

                .Add("@House_Total", SqlDbType.Float, 15).Value = _objHeader.House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _objHeader.Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _objHeader.House_Peremployee_Total

                .Add("@product_value", SqlDbType.Float, 15).Value = _objHeader.ProductValue
                .Add("@plot", SqlDbType.NVarChar, 100).Value = _objHeader.Plot
                .Add("@itmeStatus_index", SqlDbType.VarChar, 15).Value = _objHeader.ItemStatus_Index

                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _objHeader.Cost_Time_Total

                .Add("@Mfg_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.MfgDate
                .Add("@Exp_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.ExpDate
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderIndex
                .Add("@currency_index", SqlDbType.VarChar, 13).Value = _objHeader.CurrencyIndex
                .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderItemIndex

                .Add("@Plant_Index", SqlDbType.VarChar, 13).Value = _objHeader.Plant_Index
                .Add("@Machinery_Index", SqlDbType.VarChar, 13).Value = _objHeader.Machinery_Index
                .Add("@Shift_Index", SqlDbType.VarChar, 13).Value = _objHeader.Shift_Index
                .Add("@ProductionLine_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionLine_Index


            End With
            ' The statement and execution mode are set on the base class before EXEC_Command,
            ' which runs them on the shared command.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()
            strSQL = Nothing

            'insert item
            For Each _objItem In _objItemCollection

                ' Each item is linked by the header's ProductionOrder_Index, not by any index the
                ' item itself carries.
                strSQL = " INSERT INTO tb_ProductionOrderItem(ProductionOrderItem_Index,ProductionOrder_Index,Sku_Index,Package_Index,"
                strSQL &= "ItemStatus_Index,Qty,add_by,add_branch,comment)"
                strSQL &= "       VALUES(@ProductionOrderItem_Index,@ProductionOrder_Index,@Sku_Index,@Package_Index,"
                strSQL &= "@ItemStatus_Index,@Qty,@add_by,@add_branch,@comment)"

                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = _objItem.ProductionOrderItem_Index
                    .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionOrder_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment

                End With
                Me.SetSQLString = strSQL
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()
            Next

            ' The audit entry is written before Commit, so an exception raised here still rolls
            ' back the header and item inserts.
            Dim objAuditLo As New Sy_Audit_Log
            objAuditLo.Document_Index = _objHeader.ProductionOrder_Index
            objAuditLo.Document_No = _objHeader.ProductionOrder_No
            objAuditLo.Ref_No1 = _objHeader.Ref_No1
            objAuditLo.Ref_No2 = _objHeader.Ref_No2
            objAuditLo.Insert(Sy_Audit_Log.Log_Type.Create_ProductionOrder)
            oTrans.Commit()
            ' Returned only after a successful commit; SaveData treats "" here as no result.
            Return _objHeader.ProductionOrder_Index
        Catch ex As Exception
            oTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the header row with the current header values, then upserts each item in the
    ''' list. Items stored in the database but missing from the list are left untouched. Status is
    ''' not changed here; use UpdateStatus for that.
    ''' </summary>
    Private Function UpdateData() As String
        Dim strSQL As String = ""
        Call connectDB()
        Dim oTrans As SqlTransaction = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = oTrans
        Try
            ' As in InsertData, a blank number is generated inside the open transaction before the
            ' update statement uses it.
            If Trim(_objHeader.ProductionOrder_No) = "" Then
                Dim objAuto As New Sy_AutoyyyyMM_PrintPallet
                _objHeader.ProductionOrder_No = objAuto.Auto_DocumentType_Number(Me.Connection, oTrans, _objHeader.DocumentType_Index, _objHeader.ProductionOrder_date, "")
                objAuto = Nothing
            End If
            ' The WHERE clause matches on the header's own index, so a header whose index is not
            ' in the table updates nothing and raises no error.
            strSQL = " UPDATE tb_ProductionOrder SET ProductionOrder_Index=@ProductionOrder_Index, " & _
                "    ProductionOrder_No=@ProductionOrder_No, " & _
                "    ProductionOrder_date=@ProductionOrder_date, " & _
                "    Process_Id=@Process_Id, " & _
                "    Sku_Index=@Sku_Index, " & _
                "    Package_Index=@Package_Index, " & _
                "    DocumentType_Index=@DocumentType_Index, " & _
                "    Customer_Index=@Customer_Index, " & _
                "    comment=@comment, " & _
                "    Qty_Product=@Qty_Product, " & _
                "    Weight=@Weight, " & _
                "    Weight_Sum=@Weight_Sum, " & _
                "    VolumeX=@VolumeX, " & _
                "    VolumeY=@VolumeY, " & _
                "    VolumeZ=@VolumeZ, " & _
                "    Volume=@Volume, " & _
                "    Cost=@Cost, " & _
                "    Str1=@Str1, " & _
                "    Ref_No1=@Ref_No1, " & _
                "    Ref_No2=@Ref_No2, " & _
                "    update_by=@update_by, " & _
                "    update_branch=@update_branch, " & _
                "    Qty_Work=@Qty_Work, " & _
                "    Type_Work=@Type_Work, " & _
                "    Cost_Perwork=@Cost_Perwork, " & _
                "    Cost_Worktotal=@Cost_Worktotal, " & _
                "     House_Total=@House_Total, " & _
                "    Employee_Total=@Employee_Total, " & _
                "    House_Peremployee_Total=@House_Peremployee_Total, " & _
                "    Cost_Time_Total=@Cost_Time_Total, " & _
                "     product_value=@product_value, " & _
                "     plot=@plot, " & _
                "     ItemStatus_Index=@ItemStatus_Index, " & _
                "     Mfg_date=@Mfg_date, " & _
                "     Exp_date=@Exp_date, " & _
                "     Order_Index=@Order_Index, " & _
                "     currency_index=@currency_index, " & _
                "     OrderItem_Index=@OrderItem_Index, " & _
                "     Plant_Index=@Plant_Index, " & _
                "     Machinery_Index=@Machinery_Index, " & _
                "     Shift_Index=@Shift_Index, " & _
                "     ProductionLine_Index=@ProductionLine_Index " & _
                    "        WHERE " & _
                    "         ProductionOrder_Index = @ProductionOrder_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionOrder_Index
                .Add("@ProductionOrder_No", SqlDbType.VarChar, 50).Value = _objHeader.ProductionOrder_No
                .Add("@ProductionOrder_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.ProductionOrder_date
                .Add("@Process_Id", SqlDbType.Int, 10).Value = 202
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objHeader.Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objHeader.Package_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _objHeader.DocumentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Add("@comment", SqlDbType.NVarChar, 100).Value = _objHeader.comment
                .Add("@Qty_Product", SqlDbType.Float, 15).Value = _objHeader.Qty_Product
                .Add("@Weight", SqlDbType.Float, 15).Value = _objHeader.Weight
                .Add("@Weight_Sum", SqlDbType.Float, 15).Value = _objHeader.Weight_Sum
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _objHeader.VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _objHeader.VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _objHeader.VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _objHeader.Volume
                .Add("@Cost", SqlDbType.Bit, 1).Value = _objHeader.Cost
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Add("update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _objHeader.Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 100).Value = _objHeader.Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _objHeader.Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _objHeader.Cost_Worktotal

                .Add("@House_Total", SqlDbType.Float, 15).Value = _objHeader.House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _objHeader.Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _objHeader.House_Peremployee_Total

                .Add("@product_value", SqlDbType.Float, 15).Value = _objHeader.ProductValue
                .Add("@plot", SqlDbType.NVarChar, 15).Value = _objHeader.Plot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 15).Value = _objHeader.ItemStatus_Index
                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _objHeader.Cost_Time_Total
                .Add("@Mfg_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.MfgDate
                .Add("@Exp_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.ExpDate
                .Add("@currency_index", SqlDbType.VarChar, 13).Value = _objHeader.CurrencyIndex
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderIndex
                .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderItemIndex

                .Add("@Plant_Index", SqlDbType.VarChar, 13).Value = _objHeader.Plant_Index
                .Add("@Machinery_Index", SqlDbType.VarChar, 13).Value = _objHeader.Machinery_Index
                .Add("@Shift_Index", SqlDbType.VarChar, 13).Value = _objHeader.Shift_Index
                .Add("@ProductionLine_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionLine_Index

            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()
            strSQL = Nothing
            ' Each item is checked and written in turn, so earlier items are already written
            ' inside the transaction when a later one fails, and the rollback discards them all.
            For Each _objItem In _objItemCollection
                ' isExistID clears the shared command's parameters, so it must run before this
                ' item's parameters are added below. It looks up only the item index, across all
                ' orders.
                If isExistID(_objItem.ProductionOrderItem_Index) = True Then
                    strSQL = "  UPDATE tb_ProductionOrderItem "
                    strSQL &= "  SET "
                    strSQL &= "     ProductionOrderItem_Index=@ProductionOrderItem_Index,ProductionOrder_Index=@ProductionOrder_Index,Sku_Index=@Sku_Index,Package_Index=@Package_Index,"
                    strSQL &= "     ItemStatus_Index=@ItemStatus_Index,Qty=@Qty, "
                    strSQL &= "     update_by=@update_by,update_branch=@update_branch,comment=@comment"
                    strSQL &= "     WHERE ProductionOrderItem_Index=@ProductionOrderItem_Index "
                Else
                    strSQL = " INSERT INTO tb_ProductionOrderItem(ProductionOrderItem_Index,ProductionOrder_Index,Sku_Index,Package_Index,"
                    strSQL &= "ItemStatus_Index,Qty,add_by,add_branch,comment)"
                    strSQL &= "       VALUES(@ProductionOrderItem_Index,@ProductionOrder_Index,@Sku_Index,@Package_Index,"
                    strSQL &= "@ItemStatus_Index,@Qty,@add_by,@add_branch,@comment)"
                End If


                ' Both the add_* and update_* values are supplied, so one parameter list serves
                ' whichever statement was chosen: the insert reads add_by and add_branch, the
                ' update reads update_by and update_branch.
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = _objItem.ProductionOrderItem_Index
                    .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _objHeader.ProductionOrder_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment
                End With
                Me.SetSQLString = strSQL
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()

            Next

            ' Commit happens only after the header and every item have been written; there is no
            ' audit entry on this path.
            oTrans.Commit()


            Return _objHeader.ProductionOrder_Index
        Catch ex As Exception

            oTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets the header's status column and writes an audit entry for two values only. Status 2 logs
    ''' a confirmation and -1 logs a cancellation; any other value changes the row without an audit
    ''' record. Returns True on commit and rethrows after rollback.
    ''' </summary>
    Public Function UpdateStatus(ByVal pOPaking As tb_ProductionOrder, ByVal Status As Integer) As Boolean
        Dim strSQL As String = ""
        Call connectDB()
        Dim oTrans As SqlTransaction = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = oTrans
        Try
            ' Only the index and status are taken from pOPaking; its ProductionOrder_No is used
            ' solely for the audit entry.
            strSQL = " UPDATE tb_ProductionOrder SET ProductionOrder_Index=@ProductionOrder_Index, " & _
                "    status=@status          " & _
                    " WHERE " & _
                    "         ProductionOrder_Index = @ProductionOrder_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = pOPaking.ProductionOrder_Index
                .Add("@status", SqlDbType.Int, 10).Value = Status

            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()


            Dim objAuditLog As New Sy_Audit_Log
            objAuditLog.Document_Index = pOPaking.ProductionOrder_Index
            objAuditLog.Document_No = pOPaking.ProductionOrder_No
            ' The audit insert sits inside the transaction's Try, so a failure here rolls back the
            ' status change.
            Select Case Status
                Case 2
                    objAuditLog.Insert(Sy_Audit_Log.Log_Type.Confirm_ProductionOrder)

                Case -1
                    objAuditLog.Insert(Sy_Audit_Log.Log_Type.Cancel_ProductionOrder)
            End Select

            oTrans.Commit()
            Return True
        Catch ex As Exception
            oTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Removes one item row matched by both stored indices; the header row and the order's other
    ''' items stay. It returns "OK" even when no row matched.
    ''' </summary>
    Public Function Delete() As String
        Dim strSQL As String = ""
        Dim strTmp As New System.Text.StringBuilder
        Call connectDB()
        Dim oTrans As SqlTransaction = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = oTrans
        Try
            ' Both indices are quote-doubled and embedded as literals instead of being passed as
            ' parameters, so their values must be set through the two-index constructor
            ' beforehand.
            strSQL = " DELETE tb_ProductionOrderItem" & _
                     " WHERE ProductionOrder_Index='" & Replace(_ProductionOrder_Index, "'", "''") & "'" & _
                     " AND ProductionOrderItem_Index = '" & Replace(_ProductionOrderItem_Index, "'", "''") & "'"

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            Call connectDB()
            Me.EXEC_Command()
            oTrans.Commit()
            Return "OK"
        Catch ex As Exception
            oTrans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

#End Region

#Region "Support Function"
    ''' <summary>
    ''' Runs a count(*) on the shared command, which in UpdateData still carries the open
    ''' transaction. The result is read back as text: "0" or "" gives False, and any other count,
    ''' such as "1", gives True.
    ''' </summary>
    Private Function isExistID(ByVal ProductionOrderItem_Index As String) As Boolean
        Dim StrSQL As String
        Try
            StrSQL = " select count(*) from tb_ProductionOrderItem where ProductionOrderItem_Index = @ProductionOrderItem_Index  "
            ' Clearing here discards whatever parameters the caller had already added, which is
            ' why callers set their own parameters only after this returns.
            Me.SQLServerCommand.Parameters.Clear()
            With Me.SQLServerCommand.Parameters
                .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = ProductionOrderItem_Index
            End With
            Me.SetSQLString = StrSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            ' The count is compared as trimmed text rather than parsed, so any non-zero result
            ' counts as existing.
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
    ''' Same count-as-text test as isExistID, against the work-time table keyed by
    ''' ProductionOrder_WorkTime_Index; it also clears the shared command's parameters.
    ''' </summary>
    Private Function isExistIDWork(ByVal ProductionOrder_WorkTime_Index As String) As Boolean
        Dim StrSQL As String
        Try
            StrSQL = " select count(*) from tb_ProductionOrder_WorkTime where ProductionOrder_WorkTime_Index = @ProductionOrder_WorkTime_Index  "
            Me.SQLServerCommand.Parameters.Clear()
            With Me.SQLServerCommand.Parameters
                .Add("@ProductionOrder_WorkTime_Index", SqlDbType.VarChar, 13).Value = ProductionOrder_WorkTime_Index
            End With
            Me.SetSQLString = StrSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region



End Class
