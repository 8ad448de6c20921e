' Saves a packing document and its child rows to SQL Server: a header in tb_Packing, item lines in
' tb_PackingItem and labour rows in tb_Packing_WorkTime. A caller picks the operation through a
' constructor, then calls SaveData, which routes to InsertData, UpdateData or Delete; UpdateStatus
' and Delete can also be called directly. Each write method opens the connection inherited from
' DBType_SQLServer and attaches one transaction to the shared SQLServerCommand. It reuses that
' command for every statement by clearing and refilling its parameters, and commits only after all
' rows succeed, otherwise rolling back and rethrowing. UpdateData's existence checks run on the
' same command, so they see rows written earlier in the open transaction.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient

''' <summary>
''' The base class supplies connectDB, Connection, SQLServerCommand and the SetSQLString,
''' SetCommandType, SetEXEC_TYPE and EXEC_Command members used below; every method here works
''' through that single command object.
''' </summary>
Public Class PackingTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Key pair read only by Delete, which removes the item line matching both values; it is set by
    ''' the three-argument constructor or directly, since the fields are public.
    ''' </summary>
    Public _Packing_Index As String
    Public _PackingItem_Index As String
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the last count text read by isExistID or isExistIDWork and is exposed through
    ''' ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Header written by InsertData and UpdateData; the four-argument constructor replaces it with
    ''' the caller's object.
    ''' </summary>
    Private _objHeader As tb_Packing = New tb_Packing
    ''' <summary>
    ''' Stays Nothing unless the four-argument constructor sets it. InsertData and UpdateData loop
    ''' over it with For Each, which throws on Nothing, so ADDNEW and UPDATE need that constructor.
    ''' An empty list is accepted and writes no work rows.
    ''' </summary>
    Private _objWorkCollection As List(Of tb_Packing_WorkTime)
    ''' <summary>
    ''' Current work row inside the loops, reassigned for each element before its parameters are
    ''' filled.
    ''' </summary>
    Private _objPackingWork As tb_Packing_WorkTime = New tb_Packing_WorkTime
    ''' <summary>
    ''' Same rule as the work list: Nothing unless the four-argument constructor sets it, and an
    ''' empty list writes no item rows.
    ''' </summary>
    Private _objItemCollection As List(Of tb_PackingItem)
    Private _objItem As tb_PackingItem = New tb_PackingItem
    ''' <summary>
    ''' Receives whatever InsertData, UpdateData or Delete returned when SaveData dispatched to it.
    ''' </summary>
    Dim _NewPacking_Index As String

    ''' <summary>
    ''' SaveData writes only for ADDNEW, UPDATE and DELETE; SEARCH, NULL and CANCEL take its Case
    ''' Else branch and touch no table.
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
    ''' Read only by SaveData. The parameterless constructor leaves it at 0, so SaveData then takes
    ''' the ADDNEW path.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Private Property NewPacking_Index() As String
        Get
            Return _NewPacking_Index
        End Get
        Set(ByVal Value As String)
            _NewPacking_Index = Value
        End Set
    End Property
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Text of the most recent count taken by an existence check during UpdateData.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Sets only the operation; header, collections and delete keys keep their defaults.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Supplies everything InsertData and UpdateData need. The header and lists are kept by
    ''' reference, so a Packing_No generated during the save is also visible in the caller's header
    ''' object.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Packing, ByVal objItemCollection As List(Of tb_PackingItem), ByVal objWorkCollection As List(Of tb_Packing_WorkTime))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
        _objWorkCollection = objWorkCollection
    End Sub
    ''' <summary>
    ''' Sets the key pair that Delete uses to remove a single item line.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Packing_Index As String, ByVal PackingItem_Index As String)
        objStatus = Operation_Type
        _Packing_Index = Packing_Index
        _PackingItem_Index = PackingItem_Index
    End Sub
    ''' <summary>
    ''' Dispatches on objStatus. For ADDNEW and UPDATE it returns the header's Packing_Index, and
    ''' for DELETE it returns "OK"; an empty result is passed back as empty. Other operation types
    ''' return True, which VB converts to the string "True". Errors reach the caller after the
    ''' called method has rolled back.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _NewPacking_Index = InsertData()
                    If _NewPacking_Index <> "" Then
                        Return _NewPacking_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    _NewPacking_Index = UpdateData()
                    If _NewPacking_Index <> "" Then
                        Return _NewPacking_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.DELETE
                    _NewPacking_Index = Delete()
                    If _NewPacking_Index <> "" Then
                        Return _NewPacking_Index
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
    ''' Writes the header first, then each item row, then each work row, then the audit entry, and
    ''' commits only at the end. A failure at any step, such as a duplicate PackingItem_Index,
    ''' therefore rolls back the header as well. Packing_Index must already be set in the header: it
    ''' is inserted as given and returned.
    ''' </summary>
    Private Function InsertData() As String
        Dim strSql As String = ""
        connectDB()
        ' The transaction is attached to the shared command before any statement, so every
        ' EXEC_Command below runs inside it.
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction

        SQLServerCommand.Transaction = sqlTran
        Try

            ' Trim turns Nothing into "", so a missing, empty or spaces-only Packing_No is
            ' replaced by one from Sy_DocumentNumber, given the prefix "PAK" with the column and
            ' table to number. The new number is written back into the header object.
            If Trim(_objHeader.Packing_No) = "" Then
                Dim _obj As New Sy_DocumentNumber
                _objHeader.Packing_No = _obj.getAuto_DocumentNumber("PAK", "Packing_No", "tb_Packing")
                _obj = Nothing
            End If

            ' Every new header gets Process_Id 7 and status 1 regardless of the header object;
            ' UpdateStatus changes status afterwards.
            strSql = " INSERT INTO tb_Packing(Packing_Index,Packing_No,Packing_date,Process_Id,Sku_Index,Package_Index,status,DocumentType_Index,Customer_Index,"
            strSql += "comment,Qty_Product,Weight,Weight_Sum,VolumeX,VolumeY,VolumeZ,Volume,Cost,Str1,Ref_No1,Ref_No2,add_by,add_branch,Qty_Work,Type_Work,Cost_Perwork,Cost_Worktotal,House_Total,Employee_Total,House_Peremployee_Total,"
            strSql += "Product_Value,Plot,ItemStatus_index,Mfg_date,Exp_date,Order_index,OrderItem_index,currency_index,Cost_Time_Total)"
            strSql += "       VALUES(@Packing_Index,@Packing_No,@Packing_date,@Process_Id,@Sku_Index,@Package_Index,@status,@DocumentType_Index,@Customer_Index,"
            strSql += "@comment,@Qty_Product,@Weight,@Weight_Sum,@VolumeX,@VolumeY,@VolumeZ,@Volume,@Cost,@Str1,@Ref_No1,@Ref_No2,@add_by,@add_branch,@Qty_Work,@Type_Work,@Cost_Perwork,@Cost_Worktotal,@House_Total,@Employee_Total,@House_Peremployee_Total,"
            strSql += "@product_value,@plot,@itmeStatus_index,@Mfg_date,@Exp_date,@Order_Index,@OrderItem_Index,@currency_index,@Cost_Time_Total)"

            With SQLServerCommand.Parameters
                ' Parameters are cleared first because the same command object carries every
                ' statement; values left from an earlier statement would otherwise be sent again.
                .Clear()

                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                .Add("@Packing_No", SqlDbType.VarChar, 50).Value = _objHeader.Packing_No
                .Add("@Packing_date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Packing_date
                .Add("@Process_Id", SqlDbType.Int, 10).Value = 7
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
                ' Cost is sent as a Bit, so it acts as a yes/no flag, while the cost amounts go
                ' through the Float fields below.
                .Add("@Cost", SqlDbType.Bit, 1).Value = _objHeader.Cost
                .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                ' The audit columns come from WV_UserName and WV_Branch_ID, not from the header
                ' object.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _objHeader.Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 200).Value = _objHeader.Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _objHeader.Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _objHeader.Cost_Worktotal
                .Add("@House_Total", SqlDbType.Float, 15).Value = _objHeader.House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _objHeader.Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _objHeader.House_Peremployee_Total
                .Add("@product_value", SqlDbType.Float, 15).Value = _objHeader.ProductValue
                .Add("@plot", SqlDbType.NVarChar, 15).Value = _objHeader.Plot
                .Add("@itmeStatus_index", SqlDbType.VarChar, 15).Value = _objHeader.ItemStatus_Index
                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _objHeader.Cost_Time_Total
                .Add("@Mfg_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.MfgDate
                .Add("@Exp_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.ExpDate
                ' Parameters bind by name, so the order in which they are added need not follow
                ' the column list in the statement.
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderIndex
                .Add("@currency_index", SqlDbType.VarChar, 13).Value = _objHeader.CurrencyIndex
                .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderItemIndex
            End With
            SetSQLString = strSql
            ' SQL text, plain command type and NonQuery mode are all set before each execution
            ' because the command is shared by every statement in this class.
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            strSql = Nothing

            ' Every item is written with the header's Packing_Index, so each line belongs to the
            ' packing being inserted.
            For Each objItem In _objItemCollection
                _objItem = objItem

                strSql = " INSERT INTO tb_PackingItem(PackingItem_Index,Packing_Index,Sku_Index,Package_Index,"
                strSql += "ItemStatus_Index,Qty,add_by,add_branch,comment)"
                strSql += "       VALUES(@PackingItem_Index,@Packing_Index,@Sku_Index,@Package_Index,"
                strSql += "@ItemStatus_Index,@Qty,@add_by,@add_branch,@comment)"

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@PackingItem_Index", SqlDbType.VarChar, 13).Value = _objItem.PackingItem_Index
                    .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment

                End With

                SetSQLString = strSql
                SetCommandType = DBType_SQLServer.enuCommandType.SQL
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next

            ' Work rows are linked to the header the same way, through _objHeader.Packing_Index,
            ' and are inserted after all items.
            For Each objWork In _objWorkCollection
                _objPackingWork = objWork

                strSql = " INSERT INTO tb_Packing_WorkTime(Packing_WorkTime_Index,Packing_WorkTime_No,Packing_Index,Work_round,Work_house,Employee_num,House_perEmployee,ServiceRate,add_by,add_branch)"
                strSql += "       VALUES(@Packing_WorkTime_Index,@Packing_WorkTime_No,@Packing_Index,@Work_round,@Work_house,@Employee_num,@House_perEmployee,@ServiceRate,@add_by,@add_branch)"

                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = _objPackingWork.Packing_WorkTime_Index
                    .Add("@Packing_WorkTime_No", SqlDbType.VarChar, 50).Value = _objPackingWork.Packing_WorkTime_No
                    .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                    .Add("@Work_round", SqlDbType.Int, 10).Value = _objPackingWork.Work_Round
                    .Add("@Work_house", SqlDbType.Float, 15).Value = _objPackingWork.Work_house
                    .Add("@Employee_num", SqlDbType.Int, 10).Value = _objPackingWork.Employee_num
                    .Add("@House_perEmployee", SqlDbType.Float, 15).Value = _objPackingWork.House_perEmployee
                    .Add("@ServiceRate", SqlDbType.Float, 15).Value = _objPackingWork.ServiceRate
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                End With
                SetSQLString = strSql
                SetCommandType = DBType_SQLServer.enuCommandType.SQL
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next

            ' The audit entry uses the possibly generated Packing_No and is written before Commit,
            ' so an exception from it still reaches the Catch and rolls back the packing rows.
            Dim _auditLog As New Sy_Audit_Log
            _auditLog.Document_Index = _objHeader.Packing_Index
            _auditLog.Document_No = _objHeader.Packing_No
            _auditLog.Ref_No1 = _objHeader.Ref_No1
            _auditLog.Ref_No2 = _objHeader.Ref_No2
            _auditLog.Insert(Sy_Audit_Log.Log_Type.Create_Packing)

            sqlTran.Commit()
            Return _objHeader.Packing_Index
        Catch ex As Exception
            ' The rollback undoes every row written so far before the exception is rethrown;
            ' Finally then disconnects whether the save succeeded or failed.
            sqlTran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the header row matched by Packing_Index, then upserts each item and work row by its
    ''' own index, all in one transaction. Rows already stored but missing from the collections are
    ''' left in place, because this method never deletes. Unlike InsertData, it leaves status
    ''' unchanged and writes no audit entry.
    ''' </summary>
    Private Function UpdateData() As String
        Dim strSql As String = ""

        connectDB()
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction

        SQLServerCommand.Transaction = sqlTran
        Try

            ' A blank number is filled here too, so a header stored without a number receives one
            ' on its next update.
            If Trim(_objHeader.Packing_No) = "" Then
                Dim _obj As New Sy_DocumentNumber
                _objHeader.Packing_No = _obj.getAuto_DocumentNumber("PAK", "Packing_No", "tb_Packing")
                _obj = Nothing
            End If

            ' Packing_Index is set to the same value it is matched on, so the key never changes.
            ' If no row has that index, the statement affects nothing and the child rows are still
            ' written. Process_Id is reset to 7.
            strSql = " UPDATE tb_Packing SET Packing_Index=@Packing_Index, "
            strSql += "    Packing_No=@Packing_No, "
            strSql += "    Packing_date=@Packing_date, "
            strSql += "    Process_Id=@Process_Id, "
            strSql += "    Sku_Index=@Sku_Index, "
            strSql += "    Package_Index=@Package_Index, "
            strSql += "    DocumentType_Index=@DocumentType_Index, "
            strSql += "    Customer_Index=@Customer_Index, "
            strSql += "    comment=@comment, "
            strSql += "    Qty_Product=@Qty_Product, "
            strSql += "    Weight=@Weight, "
            strSql += "    Weight_Sum=@Weight_Sum, "
            strSql += "    VolumeX=@VolumeX, "
            strSql += "    VolumeY=@VolumeY, "
            strSql += "    VolumeZ=@VolumeZ, "
            strSql += "    Volume=@Volume, "
            strSql += "    Cost=@Cost, "
            strSql += "    Str1=@Str1, "
            strSql += "    Ref_No1=@Ref_No1, "
            strSql += "    Ref_No2=@Ref_No2, "
            strSql += "    update_by=@update_by, "
            strSql += "    update_branch=@update_branch, "
            strSql += "    Qty_Work=@Qty_Work, "
            strSql += "    Type_Work=@Type_Work, "
            strSql += "    Cost_Perwork=@Cost_Perwork, "
            strSql += "    Cost_Worktotal=@Cost_Worktotal,  "
            strSql += "    House_Total=@House_Total, "
            strSql += "    Employee_Total=@Employee_Total, "
            strSql += "    House_Peremployee_Total=@House_Peremployee_Total, "
            strSql += "    Cost_Time_Total=@Cost_Time_Total,  "
            strSql += "    product_value=@product_value,  "
            strSql += "    plot=@plot,  "
            strSql += "    ItemStatus_Index=@ItemStatus_Index,  "
            strSql += "    Mfg_date=@Mfg_date,  "
            strSql += "    Exp_date=@Exp_date,  "
            strSql += "    Order_Index=@Order_Index,  "
            strSql += "    currency_index=@currency_index,  "
            strSql += "    OrderItem_Index=@OrderItem_Index        "
            strSql += "    WHERE          Packing_Index = @Packing_Index"

            With SQLServerCommand.Parameters
                .Clear()

                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                .Add("@Packing_No", SqlDbType.VarChar, 50).Value = _objHeader.Packing_No
                .Add("@Packing_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.Packing_date
                .Add("@Process_Id", SqlDbType.Int, 10).Value = 7
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objHeader.Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objHeader.Package_Index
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
                .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Add("update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _objHeader.Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 200).Value = _objHeader.Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _objHeader.Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _objHeader.Cost_Worktotal
                .Add("@House_Total", SqlDbType.Float, 15).Value = _objHeader.House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _objHeader.Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _objHeader.House_Peremployee_Total
                .Add("@product_value", SqlDbType.Float, 15).Value = _objHeader.ProductValue
                .Add("@plot", SqlDbType.NVarChar, 100).Value = _objHeader.Plot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 15).Value = _objHeader.ItemStatus_Index
                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _objHeader.Cost_Time_Total
                .Add("@Mfg_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.MfgDate
                .Add("@Exp_date", SqlDbType.SmallDateTime, 15).Value = _objHeader.ExpDate
                .Add("@currency_index", SqlDbType.VarChar, 13).Value = _objHeader.CurrencyIndex
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderIndex
                .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objHeader.OrderItemIndex
            End With
            SetSQLString = strSql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            strSql = Nothing


            ' isExistID runs on the shared command inside the open transaction and clears its
            ' parameters, so the check must come before the parameter block below. Example: an
            ' item whose index already has one row returns the count "1" and takes the UPDATE; a
            ' new index returns "0" and is inserted.
            For Each objItem In _objItemCollection
                _objItem = objItem

                If isExistID(_objItem.PackingItem_Index) = True Then
                    strSql = "  UPDATE tb_PackingItem "
                    strSql += "  SET "
                    strSql += "     PackingItem_Index=@PackingItem_Index,Packing_Index=@Packing_Index,Sku_Index=@Sku_Index,Package_Index=@Package_Index,"
                    strSql += "     ItemStatus_Index=@ItemStatus_Index,Qty=@Qty, "
                    strSql += "     update_by=@update_by,update_branch=@update_branch,comment=@comment"
                    strSql += "     WHERE PackingItem_Index=@PackingItem_Index "
                Else
                    strSql = " INSERT INTO tb_PackingItem(PackingItem_Index,Packing_Index,Sku_Index,Package_Index,"
                    strSql += "ItemStatus_Index,Qty,add_by,add_branch,comment)"
                    strSql += "       VALUES(@PackingItem_Index,@Packing_Index,@Sku_Index,@Package_Index,"
                    strSql += "@ItemStatus_Index,@Qty,@add_by,@add_branch,@comment)"

                End If

                ' Both the add_ and the update_ parameters are added so that one block serves
                ' whichever statement was chosen; SQL Server ignores the pair the statement does
                ' not name.
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@PackingItem_Index", SqlDbType.VarChar, 13).Value = _objItem.PackingItem_Index
                    .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment

                End With

                ' SQL text, command type and NonQuery mode are set again on every pass because
                ' isExistID has just switched the shared command to its own count query in Scalar
                ' mode.
                SetSQLString = strSql
                SetCommandType = DBType_SQLServer.enuCommandType.SQL
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next


            ' Work rows follow the same check-then-write order as items, keyed by
            ' Packing_WorkTime_Index, and are always linked to the header's Packing_Index.
            For Each objWork In _objWorkCollection
                _objPackingWork = objWork

                ' isExistIDWork also clears the shared parameters, which is why the block below
                ' refills all of them after the check.
                If isExistIDWork(_objPackingWork.Packing_WorkTime_Index) = True Then
                    strSql = "  UPDATE tb_Packing_WorkTime "
                    strSql += "  SET "
                    strSql += "     Packing_WorkTime_Index=@Packing_WorkTime_Index,Packing_WorkTime_No=@Packing_WorkTime_No,Packing_Index=@Packing_Index,"
                    strSql += "     Work_round=@Work_round,Work_house=@Work_house,Employee_num=@Employee_num, "
                    strSql += "     House_perEmployee=@House_perEmployee,ServiceRate=@ServiceRate,update_by=@update_by,update_branch=@update_branch"
                    strSql += "     WHERE Packing_WorkTime_Index=@Packing_WorkTime_Index "
                Else
                    strSql = " INSERT INTO tb_Packing_WorkTime(Packing_WorkTime_Index,Packing_WorkTime_No,Packing_Index,Work_round,Work_house,Employee_num,House_perEmployee,ServiceRate,add_by,add_branch)"
                    strSql += "       VALUES(@Packing_WorkTime_Index,@Packing_WorkTime_No,@Packing_Index,@Work_round,@Work_house,@Employee_num,@House_perEmployee,@ServiceRate,@add_by,@add_branch)"
                End If

                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = _objPackingWork.Packing_WorkTime_Index
                    .Add("@Packing_WorkTime_No", SqlDbType.VarChar, 50).Value = _objPackingWork.Packing_WorkTime_No
                    .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _objHeader.Packing_Index
                    .Add("@Work_round", SqlDbType.Int, 10).Value = _objPackingWork.Work_Round
                    .Add("@Work_house", SqlDbType.Float, 15).Value = _objPackingWork.Work_house
                    .Add("@Employee_num", SqlDbType.Int, 10).Value = _objPackingWork.Employee_num
                    .Add("@House_perEmployee", SqlDbType.Float, 15).Value = _objPackingWork.House_perEmployee
                    .Add("@ServiceRate", SqlDbType.Float, 15).Value = _objPackingWork.ServiceRate
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                End With
                SetSQLString = strSql
                SetCommandType = DBType_SQLServer.enuCommandType.SQL
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next

            ' Commit happens only after the header and every child row succeed; any earlier
            ' exception leaves nothing of this update in the database.
            sqlTran.Commit()
            Return _objHeader.Packing_Index
        Catch ex As Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sets only the status of the packing whose Packing_Index matches pOPaking, in its own
    ''' transaction and independently of objStatus and SaveData. Status 2 adds a Confirm_Packing
    ''' audit entry and -1 adds a Cancel_Packing entry; any other value changes the row without an
    ''' audit entry. It returns True on success, and errors are rolled back and rethrown.
    ''' </summary>
    Public Function UpdateStatus(ByVal pOPaking As tb_Packing, ByVal Status As Integer) As Boolean
        Dim strSql As String = ""
        connectDB()
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction

        SQLServerCommand.Transaction = sqlTran
        Try
            strSql = " UPDATE tb_Packing SET Packing_Index=@Packing_Index, "
            strSql += "    status=@status  "
            strSql += "     "
            strSql += "    WHERE          Packing_Index = @Packing_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Only Packing_Index is used for the write and only Packing_Index and Packing_No
                ' for the audit entry; the other fields of pOPaking are not read.
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = pOPaking.Packing_Index
                .Add("@status", SqlDbType.Int, 10).Value = Status
            End With
            SetSQLString = strSql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            Dim _auditLog As New Sy_Audit_Log
            _auditLog.Document_Index = pOPaking.Packing_Index
            _auditLog.Document_No = pOPaking.Packing_No
            Select Case Status
                Case 2
                    _auditLog.Insert(Sy_Audit_Log.Log_Type.Confirm_Packing)
                Case -1
                    _auditLog.Insert(Sy_Audit_Log.Log_Type.Cancel_Packing)
            End Select

            sqlTran.Commit()
            Return True
        Catch ex As System.Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Removes the single tb_PackingItem row that matches both _Packing_Index and
    ''' _PackingItem_Index, leaving the header and work rows untouched. The number of affected rows
    ''' is not read, so "OK" is returned even when nothing matched.
    ''' </summary>
    Public Function Delete() As String
        Dim strSql As String = ""
        Dim sb As New System.Text.StringBuilder
        connectDB()
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction

        SQLServerCommand.Transaction = sqlTran
        Try
            strSql = " DELETE tb_PackingItem WHERE Packing_Index=@Packing_Index AND PackingItem_Index = @PackingItem_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Without a size, the provider sizes each parameter from its value. A Nothing key
                ' is sent as "", which matches only a row stored with an empty key.
                .Add("@Packing_Index", SqlDbType.VarChar).Value = If(_Packing_Index, "")
                .Add("@PackingItem_Index", SqlDbType.VarChar).Value = If(_PackingItem_Index, "")
            End With

            SetSQLString = strSql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()
            sqlTran.Commit()
            Return "OK"
        Catch ex As Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Counts tb_PackingItem rows with the given index. It opens no connection of its own and
    ''' relies on the one UpdateData holds. It also overwrites the shared command's parameters, SQL
    ''' text and execution mode, so callers must set all three again before their next statement.
    ''' </summary>
    Private Function isExistID(ByVal PackingItem_Index As String) As Boolean
        Try
            Dim sqlStr As String
            sqlStr = " select count(*) from tb_PackingItem where PackingItem_Index = @PackingItem_Index  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@PackingItem_Index", SqlDbType.VarChar, 13).Value = PackingItem_Index
            SetSQLString = sqlStr
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count arrives as text. A trimmed "0" or an empty result means no row; any other
            ' value, such as "1" or "2", counts as existing.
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
    ''' Same check as isExistID but against tb_Packing_WorkTime by Packing_WorkTime_Index, with the
    ''' same effects on the shared command and the same reading of "0" or empty as not found.
    ''' </summary>
    Private Function isExistIDWork(ByVal Packing_WorkTime_Index As String) As Boolean
        Try
            Dim sqlStr As String
            sqlStr = " select count(*) from tb_Packing_WorkTime where Packing_WorkTime_Index = @Packing_WorkTime_Index  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Packing_WorkTime_Index", SqlDbType.VarChar, 13).Value = Packing_WorkTime_Index
            SetSQLString = sqlStr
            SetCommandType = DBType_SQLServer.enuCommandType.SQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
