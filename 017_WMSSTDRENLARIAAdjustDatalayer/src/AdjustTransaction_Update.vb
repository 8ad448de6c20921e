' Saves stock-adjustment documents to SQL Server: a tb_Adjust header with its
' tb_AdjustItemLocation item rows. It also applies a confirmed adjustment to location stock. A
' caller builds the object with an operation type, and for saves also a header and an item list,
' then calls SaveData, which routes to the transactional InsertData or UpdateData. The other
' public methods are standalone reads and status updates that take their inputs as arguments, call
' connectDB, and call disconnectDB in their Finally block. Every statement runs on the one
' SQLServerCommand inherited from DBType_SQLServer, so each method restages that command's text
' and parameters before running it. Read results land in _dataTable, which the DataTable property
' exposes. SaveAdjust_Confirm compares each item's counted quantity with its tb_LocationBalance
' row, moves the difference, and writes a tb_Transaction ledger row, all inside one transaction.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer

Public Class AdjustTransaction_Update
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Chooses what SaveData does. Only ADDNEW and UPDATE are acted on; every other value makes
    ''' SaveData return an empty string. The later names are aliases: ADD_ADJUST equals ADDNEW (0);
    ''' UPDATE_ADJUST and Edit equal UPDATE (1); Display, GetAdjustItemDetail,
    ''' GetAdjustItemForConfirm and dml_sql equal SEARCH (3). A Case on ADDNEW therefore also
    ''' matches ADD_ADJUST. NULL takes 4 and CONFIRM_ADJUST takes 5.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CONFIRM_ADJUST
        ADD_ADJUST = ADDNEW
        UPDATE_ADJUST = UPDATE
        Edit = UPDATE
        Display = SEARCH
        GetAdjustItemDetail = SEARCH
        GetAdjustItemForConfirm = SEARCH
        dml_sql = SEARCH
    End Enum

#Region "Member Variables"
    ''' <summary>
    ''' Holds the result of the most recent read method, such as getAdjustView, getAdjustHeader or
    ''' the check functions. Each of those calls replaces it, so a caller must read DataTable before
    ''' making the next call on the same instance.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable

#End Region


    Private _scalarOutput As String
    ''' <summary>
    ''' Operation chosen at construction. SaveData switches on it and no other member changes it.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Private _NewAdjustView_Index As String
    ''' <summary>
    ''' Header written by InsertData and UpdateData. InsertData may fill in its Adjust_No. Its
    ''' Adjust_Index is the key both methods use to find the header row, and in InsertData it is
    ''' also the key the rename step moves items away from.
    ''' </summary>
    Private _objHeader As New tb_Adjust
    ''' <summary>
    ''' Item rows for SaveData. Only the four-argument constructor assigns this list, and both
    ''' InsertData and UpdateData loop over it. After any other constructor the loop meets Nothing
    ''' and throws, and the open transaction is rolled back before the exception reaches the caller.
    ''' </summary>
    Private _objItemCollection As List(Of tb_AdjustItemLocation)
    ''' <summary>
    ''' Shared loop variable for the For Each loops in InsertData and UpdateData. After a save it
    ''' refers to the last item processed.
    ''' </summary>
    Private _objItemLocation As New tb_AdjustItemLocation
    ''' <summary>
    ''' Key drawn by InsertData for the new header and returned from it. SaveData also stores
    ''' UpdateData's result here, so after an update it holds the existing header index.
    ''' </summary>
    Private _NewAdjust_Index As String


#Region "Public Properties"

    ''' <summary>
    ''' Read-only view of _dataTable, refreshed by each read method rather than kept in sync with
    ''' the database.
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

    Property NewAdjustView_Index() As String
        Get
            Return _NewAdjustView_Index
        End Get
        Set(ByVal value As String)
            _NewAdjustView_Index = value
        End Set
    End Property

#End Region

#Region " Constructors "
    Private Property NewAdjust_Index() As String
        Get
            Return _NewAdjust_Index
        End Get
        Set(ByVal value As String)
            _NewAdjust_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Fits the read, check and status methods, which take their inputs as parameters. SaveData
    ''' after this constructor has no header data beyond a new empty tb_Adjust and no item list.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Supplies a header only. SaveData with ADDNEW or UPDATE would still reach the item loop with
    ''' no list.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust)
        objStatus = Operation_Type
        _objHeader = objHeader
    End Sub

    ''' <summary>
    ''' The only constructor that supplies both header and items, which SaveData with ADDNEW or
    ''' UPDATE requires. The objects are stored as given, so the caller should not change them
    ''' between construction and SaveData.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust, ByVal objItemCollection As List(Of tb_AdjustItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
#End Region


#Region " Public Methods "

    ''' <summary>
    ''' Runs InsertData for ADDNEW or UpdateData for UPDATE and returns the header's Adjust_Index.
    ''' After an insert that is the newly drawn index; after an update it is the existing one. Any
    ''' other operation type leaves the Select Case without a return and reaches the final
    ''' empty-string return. Errors from either path arrive here only after those methods have
    ''' rolled back their own transactions, and are rethrown.
    ''' </summary>
    Public Function SaveData() As String

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _NewAdjust_Index = InsertData()

                    ' An empty index is passed on as an empty string, so callers can test the
                    ' result against empty to detect that no key came back.
                    If _NewAdjust_Index <> "" Then
                        Return _NewAdjust_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    _NewAdjust_Index = UpdateData()
                    ' Same pass-through as the insert branch. The value is the header's existing
                    ' Adjust_Index unchanged.
                    If _NewAdjust_Index <> "" Then
                        Return _NewAdjust_Index
                    Else
                        Return ""
                    End If
            End Select


        Catch ex As Exception
            Throw ex
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Writes a whole new document in one transaction. The steps run in this order: fill in a
    ''' document number if missing, insert each item row, insert the header row, draw a new
    ''' Adjust_Index, then rename header and items from the caller-supplied index to the new one
    ''' with Status 1. Commit happens only after every statement succeeds. Any exception rolls all
    ''' of it back and is rethrown, and the connection is closed in every case.
    ''' </summary>
    Private Function InsertData() As String
        Dim Ret As String = ""
        Dim sqlTrans As SqlTransaction
        connectDB()
        ' Binding the transaction to the shared command puts every later statement run on
        ' SQLServerCommand in this method into the same unit of work. That includes the item loop,
        ' the header insert and both renames.
        sqlTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans

        Try
            ' A blank or all-space Adjust_No, which Trim turns into an empty string, is replaced
            ' with a number generated for the ADJ prefix against tb_Adjust.Adjust_No. A non-blank
            ' number supplied by the caller is kept as it is.
            If Trim(_objHeader.Adjust_No) = "" Then 'Insert new doc. no. if not have
                Dim cDocNumber As New WMS_STD_Formula.Sy_DocumentNumber
                _objHeader.Adjust_No = cDocNumber.getAuto_DocumentNumber("ADJ", "Adjust_No", "tb_Adjust")
                cDocNumber = Nothing
            End If


            ' Items are inserted before the header. Each keeps the Adjust_Index it already
            ' carries, and that value must equal the header's Adjust_Index. Otherwise the rename
            ' UPDATE near the end does not reach these rows and they stay under the old key.
            For Each _objItemLocation In _objItemCollection

                Dim sCmd As SqlCommand
                ' The column list and the VALUES list pair up by position, so a column added to
                ' one must be added at the same place in the other. The parameter names below must
                ' match the placeholders here.
                Ret = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,LocationBalance_Index,Mfg_date,Exp_Date)"
                Ret = Ret & " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@LocationBalance_Index,@Mfg_date,@Exp_Date)"

                Dim Gen_Ctrl As New WMS_STD_Formula.Sy_AutoNumber

                ' Each item gets a fresh AdjustItemLocation_Index from Sy_AutoNumber, replacing
                ' whatever the caller set. UpdateData, Update_Adjust_QTY, Update_Adjust_Quantity
                ' and the check functions all locate an item row by this key.
                _objItemLocation.AdjustItemLocation_Index = Gen_Ctrl.getSys_Value("AdjustItemLocation_Index")
                Gen_Ctrl = Nothing

                With _objItemLocation
                    Ret = Ret

                    ' sCmd is only another name for the inherited SQLServerCommand. Parameters
                    ' staged through it are the ones EXEC_Command runs with.
                    sCmd = SQLServerCommand
                    ' Clearing is required because the same command object is reused for every
                    ' item. Without it, the previous item's parameters would still be attached
                    ' when the next set is added.
                    sCmd.Parameters.Clear()
                    sCmd.Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = .AdjustItemLocation_Index
                    sCmd.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index
                    sCmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = .Tag_No
                    sCmd.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = .Location_Index
                    sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = .Order_Index
                    sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = .Sku_Index
                    sCmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = .Lot_No
                    sCmd.Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = .Plot
                    sCmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = .ItemStatus_Index
                    sCmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = .Serial_No
                    sCmd.Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = .ItemComment
                    sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = .Str1
                    sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = .Str2
                    sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = .Str3
                    sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = .Str4
                    sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = .Str5
                    ' Item Status is fixed at 1 on insert, and the item object's own status is not
                    ' read.
                    sCmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1 'Default status
                    sCmd.Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = .Qty_Bal
                    sCmd.Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = .Weight_Bal
                    sCmd.Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = .Volume_Bal
                    sCmd.Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = .Qty_1st_Count
                    sCmd.Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = .Qty_2nd_Count
                    sCmd.Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = .Qty_3rd_Count
                    sCmd.Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = .Weight_1st_Count
                    sCmd.Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = .Weight_2nd_Count
                    sCmd.Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = .Weight_3rd_Count
                    sCmd.Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = .Volume_1st_Count
                    sCmd.Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = .Volume_2nd_Count
                    sCmd.Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = .Volume_3rd_Count
                    sCmd.Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = .Adjust_Qty
                    sCmd.Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = .Adjust_Weight
                    sCmd.Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = .Adjust_Volume
                    sCmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = .Flo1
                    sCmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = .Flo2
                    sCmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = .Flo3
                    sCmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = .Flo4
                    sCmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = .Flo5
                    ' The audit columns come from the inherited WV_UserName and WV_Branch_ID, not
                    ' from the item object.
                    sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    sCmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    sCmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = .LocationBalance_Index
                    ' Both dates go as SmallDateTime, which SQL Server stores to the minute, so
                    ' seconds in Mfg_date or Exp_date are rounded off.
                    sCmd.Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = .Mfg_date
                    sCmd.Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = .Exp_date
                    ' Setting the local to Nothing only drops this reference. The shared command
                    ' keeps the parameters, which EXEC_Command then uses.
                    sCmd = Nothing


                    ' SetSQLString, SetCommandType and SetEXEC_TYPE are assigned before every
                    ' EXEC_Command call in this class. The statement's placeholders bind to the
                    ' parameters just staged on SQLServerCommand.
                    SetSQLString = Ret
                    SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    EXEC_Command()

                    Ret = Nothing
                End With

            Next

            ' Header insert. Status is not in the column list, so the header receives Status 1
            ' only from the rename UPDATE below.
            Ret = " INSERT INTO tb_Adjust( Adjust_Index,Adjust_No,Adjust_Date,Adjust_Time,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Customer_Index,Comment,Str1,"
            Ret = Ret & "Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,Count_Amount,add_by,add_branch,DocumentType_Index) "
            Ret = Ret & " Values "
            Ret = Ret & "  ( @Adjust_Index,@Adjust_No,@Adjust_Date,@Adjust_Time,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Customer_Index,@Comment,@Str1,@Str2,@Str3,@Str4,@Str5,"
            Ret = Ret & "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Count_Amount,@add_by,@add_branch,@DocumentType_Index) "

            With _objHeader
                ' The header parameters replace the last item's parameters on the same shared
                ' command, hence the Clear first.
                Dim sCmd As SqlCommand = SQLServerCommand
                sCmd.Parameters.Clear()
                sCmd.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index
                sCmd.Parameters.Add("@Adjust_No", SqlDbType.VarChar, 50).Value = .Adjust_No
                sCmd.Parameters.Add("@Adjust_Date", SqlDbType.SmallDateTime, 4).Value = .Adjust_Date
                sCmd.Parameters.Add("@Adjust_Time", SqlDbType.NVarChar, 50).Value = .Adjust_Time
                sCmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = .Customer_Index
                sCmd.Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = .Ref_No1
                sCmd.Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = .Ref_No2
                sCmd.Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = .Ref_No3
                sCmd.Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = .Ref_No4
                sCmd.Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = .Ref_No5
                sCmd.Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = .Comment
                sCmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1 'Default status
                sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = .Str1
                sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = .Str2
                sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = .Str3
                sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = .Str4
                sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = .Str5
                sCmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = .Flo1
                sCmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = .Flo2
                sCmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = .Flo3
                sCmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = .Flo4
                sCmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = .Flo5
                sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                sCmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                ' A new document always starts with Count_Amount 0. UpdateData raises it by one on
                ' each later save.
                sCmd.Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = 0
                sCmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = .DocumentType_Index
                sCmd = Nothing

                SetSQLString = Ret
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

                ' The permanent header key is drawn only after the header row exists. It is then
                ' written over the caller-supplied index by the next two statements.
                Dim Gen_Ctrl As New WMS_STD_Formula.Sy_AutoNumber
                _NewAdjust_Index = Gen_Ctrl.getSys_Value("Adjust_Index")
                Gen_Ctrl = Nothing

                ' Renames the header from the caller-supplied index to the drawn one and sets
                ' Status 1. @Adjust_Index holds the old value from .Adjust_Index, which is what
                ' the WHERE must match.
                Ret = " UPDATE tb_Adjust SET  "
                Ret = Ret & " Adjust_Index=@NewAdjust_Index ,Status=1 "
                Ret = Ret & " WHERE Adjust_Index=@Adjust_Index"

                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@NewAdjust_Index", SqlDbType.VarChar, 13).Value = _NewAdjust_Index
                SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index

                SetSQLString = Ret
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

                ' Applies the same rename to the items inserted above. Example: header and items
                ' are inserted under X and Y is drawn; both UPDATEs move every row from X to Y,
                ' and the function returns Y.
                Ret = " UPDATE tb_AdjustItemLocation SET  "
                Ret = Ret & " Adjust_Index=@NewAdjust_Index ,Status=1 "
                Ret = Ret & " WHERE Adjust_Index=@Adjust_Index"

                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@NewAdjust_Index", SqlDbType.VarChar, 13).Value = _NewAdjust_Index
                SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index

                SetSQLString = Ret
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            End With
            ' Committing last means a failure in any item, header or rename statement leaves no
            ' partial document in the tables.
            sqlTrans.Commit()


            Return _NewAdjust_Index

        Catch ex As Exception
            ' Rollback undoes the item and header rows already inserted in this call, then the
            ' exception goes to SaveData.
            sqlTrans.Rollback()
            Throw ex


        Finally
            ' Runs after the commit or the rollback, on success and failure alike.
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the header and each item by key in one transaction and returns the header's
    ''' existing Adjust_Index. No index is drawn and no rows are added or removed. An item whose
    ''' AdjustItemLocation_Index is not in the table makes its UPDATE affect no row, and no error is
    ''' raised.
    ''' </summary>
    Private Function UpdateData() As String
        Dim Ret As String = ""
        connectDB()

        ' As in InsertData, binding the transaction to the shared command puts the header update
        ' and every item update into one commit or rollback.
        Dim sqlTrans As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans
        Try


            Ret = " UPDATE tb_Adjust "
            ' Customer_Index is not among the columns set, so an update never changes the header's
            ' customer. Status is not set either, so a saved edit keeps its current status.
            Ret = Ret & " SET  Adjust_No=@Adjust_No,Adjust_Date=@Adjust_Date,Adjust_Time=@Adjust_Time, "
            Ret = Ret & " Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Ref_No3=@Ref_No3,Ref_No4=@Ref_No4,Ref_No5=@Ref_No5, "
            Ret = Ret & " Comment=@Comment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            ' update_date is taken from the server clock through getdate(), not from the client.
            Ret = Ret & " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,Count_Amount=@Count_Amount,update_by=@update_by,update_date=getdate(),update_branch=@update_branch ,DocumentType_Index=@DocumentType_Index"
            Ret = Ret & " WHERE Adjust_Index=@Adjust_Index "

            With _objHeader
                Dim sCmd As SqlCommand = SQLServerCommand
                sCmd.Parameters.Clear()
                sCmd.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index
                sCmd.Parameters.Add("@Adjust_No", SqlDbType.VarChar, 50).Value = .Adjust_No
                sCmd.Parameters.Add("@Adjust_Date", SqlDbType.SmallDateTime, 4).Value = .Adjust_Date
                sCmd.Parameters.Add("@Adjust_Time", SqlDbType.NVarChar, 50).Value = .Adjust_Time
                sCmd.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = .Customer_Index
                sCmd.Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = .Ref_No1
                sCmd.Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = .Ref_No2
                sCmd.Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = .Ref_No3
                sCmd.Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = .Ref_No4
                sCmd.Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = .Ref_No5
                sCmd.Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = .Comment
                sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = .Str1
                sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = .Str2
                sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = .Str3
                sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = .Str4
                sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = .Str5
                sCmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = .Flo1
                sCmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = .Flo2
                sCmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = .Flo3
                sCmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = .Flo4
                sCmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = .Flo5
                sCmd.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                sCmd.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                ' Count_Amount is written as the header object's value plus one. Example: a header
                ' loaded with Count_Amount 2 is stored as 3. The object itself still holds 2, so
                ' saving twice with the same object stores 3 both times.
                sCmd.Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = .Count_Amount + 1
                sCmd.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = .DocumentType_Index
                sCmd = Nothing

                SetSQLString = Ret
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            End With

            ' Each item row is found only by AdjustItemLocation_Index. Its Adjust_Index is
            ' overwritten from the item as well, so the item's value must match the header being
            ' saved.
            For Each _objItemLocation In _objItemCollection
                Ret = " UPDATE tb_AdjustItemLocation "
                Ret = Ret & " SET "
                Ret = Ret & " Adjust_Index=@Adjust_Index,Tag_No=@Tag_No,Location_Index=@Location_Index, "
                Ret = Ret & " Order_Index=@Order_Index,Sku_Index=@Sku_Index,Lot_No=@Lot_No,Plot=@Plot,ItemStatus_Index=@ItemStatus_Index,"
                Ret = Ret & " Serial_No=@Serial_No,ItemComment=@ItemComment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
                Ret = Ret & " Qty_Bal=@Qty_Bal,Weight_Bal=@Weight_Bal,Volume_Bal=@Volume_Bal, "
                Ret = Ret & " Qty_1st_Count=@Qty_1st_Count,Qty_2nd_Count=@Qty_2nd_Count,Qty_3rd_Count=@Qty_3rd_Count, "
                Ret = Ret & " Weight_1st_Count=@Weight_1st_Count,Weight_2nd_Count=@Weight_2nd_Count,Weight_3rd_Count=@Weight_3rd_Count, "
                Ret = Ret & " Volume_1st_Count=@Volume_1st_Count,Volume_2nd_Count=@Volume_2nd_Count,Volume_3rd_Count=@Volume_3rd_Count, "
                Ret = Ret & " Adjust_Qty=@Adjust_Qty,Adjust_Weight=@Adjust_Weight,Adjust_Volume=@Adjust_Volume,"
                Ret = Ret & " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,LocationBalance_Index=@LocationBalance_Index"
                Ret = Ret & " ,Mfg_Date=@Mfg_Date,Exp_Date=@Exp_Date"
                Ret = Ret & " WHERE AdjustItemLocation_Index =@AdjustItemLocation_Index"

                With _objItemLocation
                    Ret = Ret

                    ' The shared command is cleared per item so the header parameters, and then
                    ' each previous item's parameters, do not remain attached.
                    Dim sCmd As SqlCommand = SQLServerCommand
                    sCmd.Parameters.Clear()
                    sCmd.Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = .AdjustItemLocation_Index
                    sCmd.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = .Adjust_Index
                    sCmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = .Tag_No
                    sCmd.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = .Location_Index
                    sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = .Order_Index
                    sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = .Sku_Index
                    sCmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = .Lot_No
                    sCmd.Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = .Plot
                    sCmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = .ItemStatus_Index
                    sCmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = .Serial_No
                    sCmd.Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = .ItemComment
                    sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = .Str1
                    sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = .Str2
                    sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = .Str3
                    sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = .Str4
                    sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = .Str5
                    sCmd.Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = .Qty_Bal
                    sCmd.Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = .Weight_Bal
                    sCmd.Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = .Volume_Bal
                    sCmd.Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = .Qty_1st_Count
                    sCmd.Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = .Qty_2nd_Count
                    sCmd.Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = .Qty_3rd_Count
                    sCmd.Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = .Weight_1st_Count
                    sCmd.Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = .Weight_2nd_Count
                    sCmd.Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = .Weight_3rd_Count
                    sCmd.Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = .Volume_1st_Count
                    sCmd.Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = .Volume_2nd_Count
                    sCmd.Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = .Volume_3rd_Count
                    sCmd.Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = .Adjust_Qty
                    sCmd.Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = .Adjust_Weight
                    sCmd.Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = .Adjust_Volume
                    sCmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = .Flo1
                    sCmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = .Flo2
                    sCmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = .Flo3
                    sCmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = .Flo4
                    sCmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = .Flo5
                    sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    sCmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    sCmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = .LocationBalance_Index
                    sCmd.Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = .Mfg_date
                    sCmd.Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = .Exp_date
                    sCmd = Nothing

                    SetSQLString = Ret
                    SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    EXEC_Command()

                End With

            Next

            ' One commit covers the header and all item updates. A failure in any of them leaves
            ' the document as it was before the call.
            sqlTrans.Commit()

            ' SaveData returns this value to the caller as the document key.
            Return _objHeader.Adjust_Index
        Catch ex As Exception
            sqlTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Writes pstrUser into the header's Ref_No5 and stamps update_by, update_date and
    ''' update_branch. It returns True on success; a database error is rethrown, so False is never
    ''' returned.
    ''' </summary>
    Public Function Update_Use(ByVal pstrUser As String, ByVal pstrAdjust_index As String) As Boolean
        Try
            Dim pstrSql As String = ""

            pstrSql = "UPDATE tb_Adjust  "
            pstrSql = pstrSql & " SET Ref_No5 =@Ref_No5,"
            pstrSql = pstrSql & "update_by=@update_by,"
            pstrSql = pstrSql & "update_date=getdate(),"
            pstrSql = pstrSql & "update_branch =@update_branch"
            pstrSql = pstrSql & " WHERE  Adjust_Index=@Adjust_Index "

            ' Parameters are staged on the shared command before connectDB runs. The statement has
            ' only named placeholders, so their order does not matter.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = pstrUser
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            SQLServerCommand.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdjust_index

            SetSQLString = pstrSql
            connectDB()
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sets one item's Adjust_Qty to the whole number pQTY and stamps the update audit columns.
    ''' Update_Adjust_Quantity is the Double-based variant that also sets weight, volume, first
    ''' count and status.
    ''' </summary>
    Public Function Update_Adjust_QTY(ByVal pstrAdjustItem_index As String, ByVal pQTY As Integer) As Boolean
        Try
            Dim pstrSql As String = ""

            pstrSql = "UPDATE tb_AdjustItemLocation  "
            pstrSql = pstrSql & " SET Adjust_Qty =@Adjust_Qty,"
            pstrSql = pstrSql & "update_by=@update_by,"
            pstrSql = pstrSql & "update_date=getdate(),"
            pstrSql = pstrSql & "update_branch =@update_branch"
            pstrSql = pstrSql & " WHERE  AdjustItemLocation_Index=@AdjustItemLocation_Index "

            SQLServerCommand.Parameters.Clear()
            ' Adjust_Qty is sent as Int here, whereas the insert and update paths send it as
            ' Float. A caller holding a fractional count needs Update_Adjust_Quantity instead.
            SQLServerCommand.Parameters.Add("@Adjust_Qty", SqlDbType.Int, 4).Value = pQTY
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            SQLServerCommand.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            SQLServerCommand.Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = pstrAdjustItem_index

            SetSQLString = pstrSql
            connectDB()
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    Public Function Update_Adjust_Status(ByVal pstrAdjust_index As String, ByVal pstrStatus As String) As Boolean
        Try
            Dim pstrSql As String = ""

            pstrSql = "UPDATE tb_Adjust  "
            pstrSql = pstrSql & " SET status =@Status,"
            pstrSql = pstrSql & "update_by=@update_by,"
            pstrSql = pstrSql & "update_date=getdate(),"
            pstrSql = pstrSql & "update_branch =@update_branch"
            pstrSql = pstrSql & " WHERE  Adjust_Index=@Adjust_Index "
            ' The item update has no condition on the header status, so the items become -9
            ' whatever value pstrStatus carries.
            pstrSql = pstrSql & " UPDATE tb_AdjustItemLocation SET Status =-9 WHERE Adjust_Index=@Adjust_Index "

            SQLServerCommand.Parameters.Clear()
            ' pstrStatus goes into an Int parameter, so it must be integer text such as "2".
            ' SqlClient converts it when the command runs and throws for any other text.
            SQLServerCommand.Parameters.Add("@Status", SqlDbType.Int, 4).Value = pstrStatus
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            SQLServerCommand.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdjust_index

            SetSQLString = pstrSql
            connectDB()
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Records a count result for one item. Its Adjust_Qty, Adjust_Weight, Adjust_Volume and
    ''' Qty_1st_Count are replaced, and both the item and its header (adjust_index) are set to
    ''' Status 2. The two UPDATEs run as separate commands, with no transaction opened in this
    ''' method.
    ''' </summary>
    Public Sub Update_Adjust_Quantity(ByVal AdjustItemLocation_Index As String, ByVal Adjust_Qty As Double, ByVal Adjust_Weight As Double, ByVal Adjust_Volume As Double, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double)
        Dim Ret As String = ""
        Dim Ret2 As String = ""

        Try

            Ret = " UPDATE tb_AdjustItemLocation SET "
            Ret = Ret & " Adjust_Qty=@Adjust_Qty,Adjust_Weight=@Adjust_Weight,Adjust_Volume =@Adjust_Volume, "
            Ret = Ret & " update_by=@update_by,update_date=getdate(),update_branch=@update_branch,Status=@Status,Qty_1st_Count=@Qty_1st_Count"
            Ret = Ret & " WHERE AdjustItemLocation_Index=@AdjustItemLocation_Index "

            Dim sCmd As SqlCommand = SQLServerCommand
            sCmd.Parameters.Clear()
            sCmd.Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = AdjustItemLocation_Index
            sCmd.Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = Adjust_Qty
            sCmd.Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = Adjust_Weight
            sCmd.Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = Adjust_Volume
            sCmd.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
            sCmd.Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            sCmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
            ' Count_1st_Total_Qty replaces Qty_1st_Count outright; it is not added to the stored
            ' value. Example: a stored 5 and a passed 8 leave 8.
            sCmd.Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = Count_1st_Total_Qty
            sCmd = Nothing


            SetSQLString = Ret
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Ret2 = " UPDATE tb_Adjust SET "
            Ret2 = Ret2 & " Status=@Status "
            Ret2 = Ret2 & "  WHERE Adjust_Index=@Adjust_Index "

            ' sCmd2 is the same shared command object as sCmd. Clearing it here removes the item
            ' parameters before the header parameters are added.
            Dim sCmd2 As SqlCommand = SQLServerCommand
            sCmd2.Parameters.Clear()
            sCmd2.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = adjust_index
            ' The header receives the same Status 2 as the item, regardless of how many of its
            ' other items have been counted.
            sCmd2.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
            sCmd2 = Nothing

            SetSQLString = Ret2
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()



        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Ret = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Adds a single item row outside any transaction, with a freshly drawn
    ''' AdjustItemLocation_Index, Status -9 and add_date from the server. Unlike InsertData, it does
    ''' not write LocationBalance_Index, Mfg_date or Exp_Date. Such a row therefore has no balance
    ''' link for SaveAdjust_Confirm to follow.
    ''' </summary>
    Public Sub Insert_tb_AdjustItemLocation(ByVal objItemLocation As tb_AdjustItemLocation)
        Dim Ret As String

        Try
            Ret = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No" _
                                       & ",ItemComment,Str1,Str2,Str3,Str4,Str5,Status" _
                                       & ",Qty_Bal,Weight_Bal,Volume_Bal" _
                                       & ",Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count" _
                                       & ",Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count" _
                                       & ",Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count" _
                                       & ",Adjust_Qty,Adjust_Weight,Adjust_Volume" _
                                       & ",Flo1,Flo2,Flo3,Flo4,Flo5" _
                                       & ",add_by,add_date,add_branch) "
            Ret = Ret & " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No" _
                                       & ",@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status" _
                                       & ",@Qty_Bal,@Weight_Bal,@Volume_Bal" _
                                       & ",@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count" _
                                       & ",@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count" _
                                       & ",@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count" _
                                       & ",@Adjust_Qty,@Adjust_Weight,@Adjust_Volume" _
                                       & ",@Flo1,@Flo2,@Flo3,@Flo4,@Flo5" _
                                       & ",@add_by,getdate(),@add_branch) "

            Dim Gen_Ctrl As New WMS_STD_Formula.Sy_AutoNumber

            ' The key is drawn before any parameter is staged, because @AdjustItemLocation_Index
            ' reads it back from objItemLocation.
            objItemLocation.AdjustItemLocation_Index = Gen_Ctrl.getSys_Value("AdjustItemLocation_Index")
            Gen_Ctrl = Nothing

            With objItemLocation

                Ret = Ret

                Dim sCmd As SqlCommand = SQLServerCommand
                sCmd.Parameters.Clear()
                sCmd.Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = objItemLocation.AdjustItemLocation_Index
                sCmd.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Adjust_Index
                sCmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItemLocation.Tag_No
                sCmd.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Location_Index
                sCmd.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Order_Index
                sCmd.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Sku_Index
                sCmd.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItemLocation.Lot_No
                sCmd.Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItemLocation.Plot
                sCmd.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItemLocation.ItemStatus_Index
                sCmd.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItemLocation.Serial_No
                sCmd.Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = objItemLocation.ItemComment
                sCmd.Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objItemLocation.Str1
                sCmd.Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objItemLocation.Str2
                sCmd.Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objItemLocation.Str3
                sCmd.Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objItemLocation.Str4
                sCmd.Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objItemLocation.Str5
                ' -9 is the status CheckStatusAdjust tests for, so an item added here makes that
                ' check return True until its status is changed.
                sCmd.Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                sCmd.Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = objItemLocation.Qty_Bal
                sCmd.Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = objItemLocation.Weight_Bal
                sCmd.Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = objItemLocation.Volume_Bal
                sCmd.Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_1st_Count
                sCmd.Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_2nd_Count
                sCmd.Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_3rd_Count
                sCmd.Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_1st_Count
                sCmd.Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_2nd_Count
                sCmd.Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_3rd_Count
                sCmd.Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_1st_Count
                sCmd.Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_2nd_Count
                sCmd.Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_3rd_Count
                sCmd.Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Qty
                sCmd.Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Weight
                sCmd.Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Volume
                sCmd.Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objItemLocation.Flo1
                sCmd.Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objItemLocation.Flo2
                sCmd.Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objItemLocation.Flo3
                sCmd.Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objItemLocation.Flo4
                sCmd.Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objItemLocation.Flo5
                sCmd.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                sCmd.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                sCmd = Nothing


                SetSQLString = Ret
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                connectDB()
                EXEC_Command()

            End With


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Ret = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Applies a counted adjustment to stock inside one transaction. It loads every item of the
    ''' document and, for each, compares the counted Adjust_Qty with Qty_Bal on its
    ''' tb_LocationBalance row. A lower count moves the difference out, a higher count moves it in,
    ''' and equal counts change nothing. Each move updates the balance and ms_Location.Current_Qty,
    ''' calls CalculateBalance, and inserts a tb_Transaction row. All items and the header are then
    ''' set to Status 3 and the index is returned.
    ''' </summary>
    Public Function SaveAdjust_Confirm(ByVal pstrAdjust_Index As String) As String

        Dim strSqlString As String = ""
        Dim Adj_No As String
        Dim ValADJ_QTY As Double
        Dim ValADJ_WEIGHT As Double
        Dim ValADJ_VOLUME As Double
        Dim ValStockBal_Qty As Double
        Dim ValStockBal_Weight As Double
        Dim ValStockBal_Volume As Double
        Dim LocationBalance_Index As String
        Dim ValNewQty_Skubal As Double
        Dim ValNewQty_PLotbal As Double
        Dim ValNewQty_Itemstatusbal As Double
        Dim ValNewWeight_Skubal As Double
        Dim ValNewWeight_PLotbal As Double
        Dim ValNewWeight_Itemstatusbal As Double
        Dim ValNewVolume_Skubal As Double
        Dim ValNewVolume_PLotbal As Double
        Dim ValNewVolume_Itemstatusbal As Double
        Dim Sku_Index As String
        Dim Customer_Index As String
        Dim Tag_No As String
        Dim Location_Index As String
        Dim ItemStatus_Index As String
        Dim Plot As String
        Dim Qty_Sku_Location_Bal As Double = 0
        Dim Qty_PLot_Location_Bal As Double = 0
        Dim Qty_ItemStatus_Location_Bal As Double = 0
        Dim i As Integer

        Dim sqlTrans As SqlTransaction = Nothing
        connectDB()
        ' The transaction opens before the first read. The item list, the balance reads and all
        ' writes then share one connection state and are undone together on failure.
        sqlTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans

        Try

            '--------------------------------------------------------
            strSqlString = "  SELECT     AIL.AdjustItemLocation_Index, AIL.LocationBalance_Index, AIL.Adjust_Index, AIL.Tag_No, AIL.Location_Index, AIL.Order_Index, AIL.Sku_Index, "
            strSqlString = strSqlString & "         AIL.Lot_No, AIL.Plot, AIL.ItemStatus_Index, AIL.Serial_No, AIL.ItemComment, AIL.Str1, AIL.Str2, AIL.Str3, AIL.Str4, AIL.Str5, AIL.Qty_Bal, AIL.Weight_Bal, "
            strSqlString = strSqlString & "     AIL.Volume_Bal, AIL.Qty_1st_Count, AIL.Qty_2nd_Count, AIL.Qty_3rd_Count, AIL.Weight_1st_Count, AIL.Weight_2nd_Count, AIL.Weight_3rd_Count, "
            strSqlString = strSqlString & "   AIL.Volume_1st_Count, AIL.Volume_2nd_Count, AIL.Volume_3rd_Count, AIL.Adjust_Qty, AIL.Adjust_Weight, AIL.Adjust_Volume, AIL.Flo1, AIL.Flo2, "
            strSqlString = strSqlString & "   AIL.Flo3, AIL.Flo4, AIL.Flo5, O.Customer_Index, O.DocumentType_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, O.Order_Date, "
            strSqlString = strSqlString & "   tb_LocationBalance.OrderItem_Index, ms_Product.ProductType_Index, ms_Location.Location_Alias"
            ' INNER JOINs to tb_Order, ms_Customer and tb_Adjust drop any item whose order,
            ' customer or header row is missing, so such items are never adjusted. The location,
            ' SKU, product and location-balance joins are outer, so missing rows there only leave
            ' NULL columns such as Location_Alias or OrderItem_Index.
            strSqlString = strSqlString & "  FROM         ms_Location RIGHT OUTER JOIN "
            strSqlString = strSqlString & "   tb_AdjustItemLocation AIL INNER JOIN "
            strSqlString = strSqlString & "  tb_Order O ON AIL.Order_Index = O.Order_Index INNER JOIN"
            strSqlString = strSqlString & "  ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
            strSqlString = strSqlString & "  tb_Adjust ON tb_Adjust.Adjust_Index = AIL.Adjust_Index ON ms_Location.Location_Index = AIL.Location_Index LEFT OUTER JOIN"
            strSqlString = strSqlString & "  ms_Product RIGHT OUTER JOIN"
            strSqlString = strSqlString & "  ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index ON AIL.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN"
            strSqlString = strSqlString & "  tb_LocationBalance  ON AIL.LocationBalance_Index = tb_LocationBalance .LocationBalance_Index"
            strSqlString = strSqlString & "  WHERE AIL.Adjust_Index =@Adjust_Index "


            Dim cmd As SqlCommand = SQLServerCommand
            With cmd
                .Connection = Me.Connection
                .Transaction = sqlTrans
                .CommandText = strSqlString
                ' A CommandTimeout of 0 lets the query run without a time limit. The same setting
                ' is repeated for each per-item balance read.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdjust_Index
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = sqlTrans
            ' A new DataSet is created on each call. Table AIL holds the items, and table LB is
            ' filled and emptied once per item below.
            DS = New DataSet
            DataAdapter.Fill(DS, "AIL")


            '-----------------------------------------------------------------
            If DS.Tables("AIL").Rows.Count <> 0 Then
                ' When the document has no items, the loop and both Status 3 updates are skipped.
                ' The transaction still commits and the index is returned, with nothing changed.
                For i = 0 To DS.Tables("AIL").Rows.Count - 1
                    Tag_No = DS.Tables("AIL").Rows(i)("Tag_No").ToString

                    Location_Index = DS.Tables("AIL").Rows(i)("Location_Index").ToString
                    LocationBalance_Index = DS.Tables("AIL").Rows(i)("LocationBalance_Index").ToString
                    Customer_Index = DS.Tables("AIL").Rows(i)("Customer_Index").ToString
                    Plot = DS.Tables("AIL").Rows(i)("Plot").ToString
                    ItemStatus_Index = DS.Tables("AIL").Rows(i)("ItemStatus_Index").ToString
                    Sku_Index = DS.Tables("AIL").Rows(i)("Sku_Index").ToString
                    ' Val reads the leading number of the text and gives 0 for an empty string. A
                    ' NULL Adjust_Qty, whose ToString is empty, therefore counts as 0. Example: a
                    ' stock of 10 with no count would take all 10 out.
                    ValADJ_QTY = Val(DS.Tables("AIL").Rows(i)("Adjust_Qty").ToString)
                    ValADJ_WEIGHT = Val(DS.Tables("AIL").Rows(i)("Adjust_Weight").ToString)
                    ValADJ_VOLUME = Val(DS.Tables("AIL").Rows(i)("Adjust_Volume").ToString)
                    ' Adj_No is read per item, but the ledger row below takes Adjust_No straight
                    ' from the AIL row.
                    Adj_No = DS.Tables("AIL").Rows(i)("Adjust_No").ToString

                    ' Looks up the one balance row the item points to, matching tag, location and
                    ' balance key together. If any of the three differs, no row is found and
                    ' nothing is written for this item.
                    strSqlString = "   SELECT  * "
                    strSqlString = strSqlString & "   FROM  tb_LocationBalance   "
                    strSqlString = strSqlString & "  WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index "
                    strSqlString = strSqlString & "  AND  LocationBalance_Index =@LocationBalance_Index"


                    ' cmd, SQLServerCommand and the adapter's SelectCommand are the same object,
                    ' so this per-item query replaces the item query's text and parameters.
                    cmd.Connection = Me.Connection
                    cmd.Transaction = sqlTrans
                    cmd.CommandText = strSqlString
                    cmd.CommandTimeout = 0
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                    cmd.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index
                    cmd.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = LocationBalance_Index

                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = sqlTrans
                    ' Fill appends to the existing LB table, which is why the table is cleared at
                    ' the end of each pass. Without that, Rows(0) would keep returning the first
                    ' item's balance.
                    DataAdapter.Fill(DS, "LB")


                    '----------------------------ตรวจสอบQtyใน Location balanace-------------------------
                    If DS.Tables("LB").Rows.Count <> 0 Then
                        ' Only Qty_Bal decides the direction. Weight and volume balances are read
                        ' but neither compared nor updated.
                        ValStockBal_Qty = Val(DS.Tables("LB").Rows(0)("Qty_Bal").ToString)
                        ValStockBal_Weight = Val(DS.Tables("LB").Rows(0)("Weight_Bal").ToString)
                        ValStockBal_Volume = Val(DS.Tables("LB").Rows(0)("Volume_Bal").ToString)

                        'ปรับลดจำนวน
                        If ValADJ_QTY < ValStockBal_Qty Then
                            ' Count below stock: ValADJ is the shortfall. Example: Qty_Bal 10 and
                            ' Adjust_Qty 7 give ValADJ 3. Qty_Bal then becomes 7, Current_Qty
                            ' drops by 3, and the ledger row gets Qty_Out 3.
                            Dim ValADJ As Double
                            ValADJ = ValStockBal_Qty - ValADJ_QTY
                            'UPDATE QTY tb_LocationBalance
                            strSqlString = " UPDATE tb_LocationBalance  SET  "
                            ' Qty_Bal is changed relative to its stored value rather than set to
                            ' Adjust_Qty, so the result equals the count only if Qty_Bal still
                            ' holds the value read above.
                            strSqlString = strSqlString & " Qty_Bal=Qty_Bal-" & ValADJ & " "
                            strSqlString = strSqlString & " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index"

                            SQLServerCommand.Parameters.Clear()
                            SQLServerCommand.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                            SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index
                            SQLServerCommand.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = LocationBalance_Index

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            'UPDATE SPACEตาม Location
                            strSqlString = " UPDATE ms_Location  SET  "
                            ' The location's Current_Qty moves by the same ValADJ as the balance,
                            ' keeping the two in step.
                            strSqlString = strSqlString & " Current_Qty=Current_Qty-" & ValADJ & ""
                            strSqlString = strSqlString & " WHERE  Location_Index =@Location_Index "

                            SQLServerCommand.Parameters.Clear()
                            SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            ' Once Current_Qty is zero or below, Space_Used is reset to 0. A
                            ' location that still holds stock keeps its flag.
                            strSqlString = "UPDATE ms_Location "
                            strSqlString = strSqlString & " SET Space_Used =0 "
                            strSqlString = strSqlString & " WHERE  Current_Qty <=0 AND Location_Index =@Location_Index "

                            SQLServerCommand.Parameters.Clear()
                            SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()


                            Dim ObjStock As New WMS_STD_Master_Datalayer.CalculateBalance
                            ' Runs after the balance update, on the same connection and
                            ' transaction, so its work commits or rolls back with the rest of the
                            ' confirmation.
                            ObjStock.setQty_Recieve_Package(Connection, sqlTrans, DS.Tables("LB").Rows(0)("LocationBalance_Index").ToString)
                            ObjStock = Nothing


                            '---------------------------บันทึก Transaction---------------------------------------
                            ValNewQty_Skubal = 0
                            ValNewQty_PLotbal = 0
                            ValNewQty_Itemstatusbal = 0

                            ValNewWeight_Skubal = 0
                            ValNewWeight_PLotbal = 0
                            ValNewWeight_Itemstatusbal = 0
                            ValNewVolume_Skubal = 0
                            ValNewVolume_PLotbal = 0
                            ValNewVolume_Itemstatusbal = 0

                            Dim ObjTransaction As New WMS_STD_Master_Datalayer.CalculateBalance

                            ' SKU, lot and item-status totals are read after the stock update,
                            ' through the transaction's connection. They are then stored on the
                            ' ledger row.
                            ValNewQty_Skubal = ObjTransaction.getQty_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewQty_PLotbal = ObjTransaction.getQty_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewQty_Itemstatusbal = ObjTransaction.getQty_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)

                            ValNewWeight_Skubal = ObjTransaction.getWeight_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewWeight_PLotbal = ObjTransaction.getWeight_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewWeight_Itemstatusbal = ObjTransaction.getWeight_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)
                            ValNewVolume_Skubal = ObjTransaction.getVolume_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewVolume_PLotbal = ObjTransaction.getVolume_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewVolume_Itemstatusbal = ObjTransaction.getVolume_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)

                            ObjTransaction = Nothing

                            ' The out row fills the Qty_Out, Weight_Out and Volume_Out columns.
                            ' The in branch below uses the matching In columns with the same
                            ' remaining columns.
                            strSqlString = " INSERT INTO tb_Transaction    "
                            strSqlString = strSqlString & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            strSqlString = strSqlString & " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"


                            Dim sCmdHD As SqlCommand = SQLServerCommand
                            sCmdHD.Parameters.Clear()

                            '--------------------------------------------------

                            Dim gen_In As New WMS_STD_Formula.Sy_AutoNumber

                            ' Each ledger row gets its own Transaction_Index from Sy_AutoNumber.
                            ' Transaction_Id carries the document's Adjust_No, which links ledger
                            ' rows back to the adjustment.
                            sCmdHD.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = gen_In.getSys_Value("Transaction_Index")
                            gen_In = Nothing

                            '----------------------------------------
                            sCmdHD.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Adjust_No").ToString
                            sCmdHD.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Sku_Index").ToString
                            sCmdHD.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Lot_No").ToString
                            ' From and To location are the same, and so are the two alias columns,
                            ' because the adjustment changes quantity in place.
                            sCmdHD.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Location_Index").ToString
                            sCmdHD.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Location_Index").ToString
                            sCmdHD.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Tag_No").ToString
                            sCmdHD.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Plot").ToString
                            sCmdHD.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ItemStatus_Index").ToString
                            ' Only quantity is recorded: Weight_Out and Volume_Out are written as
                            ' 0.
                            sCmdHD.Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = ValADJ
                            sCmdHD.Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = 0
                            sCmdHD.Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = 0
                            sCmdHD.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Serial_No").ToString
                            sCmdHD.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                            sCmdHD.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            sCmdHD.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

                            '--------------------------------------------------------------------------
                            sCmdHD.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i)("Adjust_Date").ToString
                            ' Process_Id is the same value 4 that getAdjustView and
                            ' getProcessStatus filter on.
                            sCmdHD.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4
                            sCmdHD.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ValNewQty_Skubal
                            sCmdHD.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ValNewQty_PLotbal
                            sCmdHD.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewQty_Itemstatusbal
                            sCmdHD.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ValNewWeight_Skubal
                            sCmdHD.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ValNewWeight_PLotbal
                            sCmdHD.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewWeight_Itemstatusbal
                            sCmdHD.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ValNewVolume_Skubal
                            sCmdHD.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ValNewVolume_PLotbal
                            sCmdHD.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewVolume_Itemstatusbal
                            sCmdHD.Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = -ValADJ
                            sCmdHD.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = ""
                            sCmdHD.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Customer_Index").ToString
                            sCmdHD.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("DocumentType_Index").ToString 'Document_Type
                            ' The item's Str1 and Str2 become the ledger's Referent_1 and
                            ' Referent_2.
                            sCmdHD.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i)("str1").ToString
                            sCmdHD.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i)("str2").ToString
                            sCmdHD.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Order_Index").ToString
                            ' Dates are passed as their text form and converted to SmallDateTime
                            ' when the command runs. A NULL Order_Date gives an empty string here.
                            sCmdHD.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i)("Order_Date").ToString
                            sCmdHD.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("OrderItem_Index").ToString
                            sCmdHD.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ProductType_Index").ToString
                            sCmdHD.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ItemStatus_Index").ToString
                            sCmdHD.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Location_Alias").ToString
                            sCmdHD.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Location_Alias").ToString
                            sCmdHD.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_Sku_Location_Bal
                            sCmdHD.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_Location_Bal
                            sCmdHD.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_Location_Bal
                            sCmdHD = Nothing

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()

                        End If

                        '----------------------------ตรวจสอบQtyใน Location balanace-------------------------

                        If ValADJ_QTY > ValStockBal_Qty Then
                            ' Count above stock: ValADJ is the surplus. Example: Qty_Bal 10 and
                            ' Adjust_Qty 12 give ValADJ 2. Qty_Bal then becomes 12, Current_Qty
                            ' rises by 2, Space_Used is set to 1, and the ledger row gets Qty_In
                            ' 2. When the quantities are equal, neither branch runs and no ledger
                            ' row is written.
                            Dim ValADJ As Double
                            ValADJ = ValADJ_QTY - ValStockBal_Qty

                            'UPDATE QTY tb_LocationBalance
                            strSqlString = " UPDATE tb_LocationBalance  SET  "
                            strSqlString = strSqlString & " Qty_Bal=Qty_Bal+" & ValADJ & " "
                            strSqlString = strSqlString & " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index "

                            SQLServerCommand.Parameters.Clear()
                            SQLServerCommand.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
                            SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index
                            SQLServerCommand.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = LocationBalance_Index

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            'UPDATE SPACEตาม Location
                            strSqlString = " UPDATE ms_Location  SET  "
                            ' Adding stock always sets Space_Used to 1. This complements the reset
                            ' to 0 that the decrease branch applies at zero quantity.
                            strSqlString = strSqlString & " Space_Used=1,Current_Qty=Current_Qty+" & ValADJ & ""
                            strSqlString = strSqlString & " WHERE  Location_Index =@Location_Index "

                            SQLServerCommand.Parameters.Clear()
                            SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Location_Index

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            Dim ObjStock As New WMS_STD_Master_Datalayer.CalculateBalance
                            ' Unlike the decrease branch, this passes the index read from the item
                            ' row rather than from the LB row. The WHERE above makes the two
                            ' equal.
                            ObjStock.setQty_Recieve_Package(Connection, sqlTrans, LocationBalance_Index)
                            ObjStock = Nothing

                            '---------------------------บันทึก Transaction---------------------------------------
                            ValNewQty_Skubal = 0
                            ValNewQty_PLotbal = 0
                            ValNewQty_Itemstatusbal = 0

                            ValNewWeight_Skubal = 0
                            ValNewWeight_PLotbal = 0
                            ValNewWeight_Itemstatusbal = 0
                            ValNewVolume_Skubal = 0
                            ValNewVolume_PLotbal = 0
                            ValNewVolume_Itemstatusbal = 0

                            Dim ObjTransaction As New WMS_STD_Master_Datalayer.CalculateBalance

                            ValNewQty_Skubal = ObjTransaction.getQty_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewQty_PLotbal = ObjTransaction.getQty_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewQty_Itemstatusbal = ObjTransaction.getQty_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)

                            ValNewWeight_Skubal = ObjTransaction.getWeight_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewWeight_PLotbal = ObjTransaction.getWeight_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewWeight_Itemstatusbal = ObjTransaction.getWeight_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)
                            ValNewVolume_Skubal = ObjTransaction.getVolume_Sku_Bal(Connection, sqlTrans, Customer_Index, Sku_Index)
                            ValNewVolume_PLotbal = ObjTransaction.getVolume_PLot_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot)
                            ValNewVolume_Itemstatusbal = ObjTransaction.getVolume_ItemStatus_Bal(Connection, sqlTrans, Customer_Index, Sku_Index, Plot, ItemStatus_Index)

                            ObjTransaction = Nothing

                            strSqlString = " INSERT INTO tb_Transaction    "
                            strSqlString = strSqlString & " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_In,Weight_In,Volume_In,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            strSqlString = strSqlString & " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"

                            Dim sCmdHD As SqlCommand = SQLServerCommand
                            sCmdHD.Parameters.Clear()

                            '--------------------------------------------------

                            Dim gen_In As New WMS_STD_Formula.Sy_AutoNumber

                            sCmdHD.Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = gen_In.getSys_Value("Transaction_Index")
                            gen_In = Nothing

                            '----------------------------------------
                            sCmdHD.Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Adjust_No").ToString
                            sCmdHD.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Sku_Index").ToString
                            sCmdHD.Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Lot_No").ToString
                            sCmdHD.Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Location_Index").ToString
                            sCmdHD.Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Location_Index").ToString
                            sCmdHD.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Tag_No").ToString
                            sCmdHD.Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Plot").ToString
                            sCmdHD.Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ItemStatus_Index").ToString
                            ' As in the out row, only quantity is recorded, here in the In
                            ' columns. Weight_In and Volume_In are 0.
                            sCmdHD.Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = ValADJ
                            sCmdHD.Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = 0
                            sCmdHD.Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = 0
                            sCmdHD.Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Serial_No").ToString
                            sCmdHD.Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                            sCmdHD.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            sCmdHD.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

                            '--------------------------------------------------------------------------
                            sCmdHD.Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i)("Adjust_Date").ToString
                            sCmdHD.Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4
                            sCmdHD.Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = ValNewQty_Skubal
                            sCmdHD.Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = ValNewQty_PLotbal
                            sCmdHD.Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewQty_Itemstatusbal
                            sCmdHD.Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = ValNewWeight_Skubal
                            sCmdHD.Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = ValNewWeight_PLotbal
                            sCmdHD.Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewWeight_Itemstatusbal
                            sCmdHD.Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = ValNewVolume_Skubal
                            sCmdHD.Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = ValNewVolume_PLotbal
                            sCmdHD.Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = ValNewVolume_Itemstatusbal
                            sCmdHD.Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = ValADJ
                            sCmdHD.Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            sCmdHD.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Customer_Index").ToString
                            sCmdHD.Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("DocumentType_Index").ToString 'Document_Type
                            sCmdHD.Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i)("str1").ToString
                            sCmdHD.Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i)("str2").ToString
                            sCmdHD.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("Order_Index").ToString
                            sCmdHD.Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i)("Order_Date").ToString
                            sCmdHD.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("OrderItem_Index").ToString
                            sCmdHD.Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ProductType_Index").ToString
                            sCmdHD.Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i)("ItemStatus_Index").ToString
                            sCmdHD.Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Location_Alias").ToString
                            sCmdHD.Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i)("Location_Alias").ToString
                            sCmdHD.Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = Qty_Sku_Location_Bal
                            sCmdHD.Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = Qty_PLot_Location_Bal
                            sCmdHD.Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = Qty_ItemStatus_Location_Bal
                            sCmdHD = Nothing

                            SetSQLString = strSqlString
                            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()


                        End If
                    End If
                    ''=========Clear ค่าทุก 1 samples=========
                    DS.Tables("LB").Clear()




                Next

                ' After all items are processed, every item of the document and then the header
                ' are set to Status 3 in the same transaction. This includes items skipped because
                ' they had no balance row or equal counts.
                strSqlString = "UPDATE tb_AdjustItemLocation  "
                strSqlString = strSqlString & " SET Status=3 "
                strSqlString = strSqlString & " WHERE  Adjust_Index=@Adjust_Index "

                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdjust_Index

                SetSQLString = strSqlString
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

                strSqlString = "UPDATE tb_Adjust  "
                strSqlString = strSqlString & " SET Status=3 "
                strSqlString = strSqlString & " WHERE  Adjust_Index=@Adjust_Index "

                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdjust_Index

                SetSQLString = strSqlString
                SetCommandType = DBType_SQLServer.enuCommandType.CommandText
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()


            End If
            '----------------------------------------------------
            sqlTrans.Commit()
            ' Returns the index that was passed in, whether or not any stock moved.
            Return pstrAdjust_Index

        Catch ex As Exception
            ' A failure at any step, including in CalculateBalance, rolls back every balance,
            ' location and ledger change made on this transaction for earlier items.
            sqlTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns the rows of VIEW_AdjustItem_Print_Excel and keeps them in _dataTable. strWhere is
    ''' appended after Where 1=1, so it must be empty or begin with AND, for example " AND
    ''' Adjust_Index='X'".
    ''' </summary>
    Public Function getAdjustItemExcel(ByVal strWhere As String) As DataTable
        Dim StrSQL As String = ""

        Try
            StrSQL = " Select * from VIEW_AdjustItem_Print_Excel Where 1=1 "
            SetSQLString = StrSQL & strWhere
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

    ''' <summary>
    ''' Loads rows of VIEW_AdjustView with Process_Id 4 into _dataTable, ordered by date ascending
    ''' and, within a date, by Adjust_No descending. Each row gets a Location column spanning its
    ''' items' aliases; items at A-01, B-05 and C-09 give "[A-01] [C-09]". It also gets the user of
    ''' any tb_AssignJob with plan_Process 4 for that document. The left joins keep documents
    ''' without an assignment, whose UserName comes back NULL.
    ''' </summary>
    Public Sub getAdjustView(ByVal WhereString As String)
        Dim strSql As String = ""
        Try
            ' A document with no rows in the item view gets NULL from MIN and MAX. Under SQL
            ' Server's default null concatenation, the whole Location value is then NULL.
            strSql = strSql & " SELECT Location = '[' + (select min(VADJ.Location_Alias)"
            strSql = strSql & " 		     from VIEW_AdjustItemLocation_Update VADJ"
            strSql = strSql & " 		     WHERE VIEW_AdjustView.Adjust_Index=VADJ.Adjust_Index)"
            strSql = strSql & " 		+'] [' + (select Max(VADJ.Location_Alias)"
            strSql = strSql & " 		     from VIEW_AdjustItemLocation_Update VADJ"
            strSql = strSql & " 		     WHERE VIEW_AdjustView.Adjust_Index=VADJ.Adjust_Index) + ']'"
            strSql = strSql & " ,*"
            strSql = strSql & " ,se_user.UserName,AssignJob_Index "
            strSql = strSql & " FROM VIEW_AdjustView Left Join tb_AssignJob AssignJob ON "
            strSql = strSql & "              AssignJob.DocumentPlan_Index = Adjust_Index and AssignJob.plan_Process=4 Left Join se_user ON"
            strSql = strSql & "             AssignJob.user_Index = se_User.User_index"
            strSql = strSql & "             WHERE VIEW_AdjustView.Process_Id = 4 "

            ' WhereString is inserted before ORDER BY, so it must be empty or begin with AND.
            SetSQLString = strSql & WhereString & " ORDER BY VIEW_AdjustView.Adjust_Date asc,VIEW_AdjustView.Adjust_No desc"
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
    ''' Loads the status rows for Process_Id 4 that have Show=1 from VIEW_ProcessStatus, in Seq
    ''' order, into _dataTable.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSql As String = ""
        Try

            strSql = "  SELECT * "
            strSql = strSql & " FROM     VIEW_ProcessStatus "
            strSql = strSql & " WHERE Process_Id= 4  AND Show=1  "
            strSql = strSql & " ORDER BY Seq ASC "
            SetSQLString = strSql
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
    ''' Loads the single header row for Adjust_Index, with customer and document-type text, into
    ''' _dataTable. Because of the inner join to ms_Customer, a header without a matching customer
    ''' gives an empty table. A missing document type only leaves DocumentType NULL.
    ''' </summary>
    Public Sub getAdjustHeader(ByVal Adjust_Index As String)
        Dim strSql As String = ""
        Dim WhereString As String = ""
        Try

            strSql = " SELECT tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Adjust_Time, tb_Adjust.Ref_No1, tb_Adjust.Ref_No2, tb_Adjust.Ref_No3, "
            strSql = strSql & "       tb_Adjust.Ref_No5, tb_Adjust.Ref_No4,tb_Adjust.Customer_Index,  "
            strSql = strSql & "       tb_Adjust.Status, tb_Adjust.Str1, tb_Adjust.Comment, tb_Adjust.Str2, tb_Adjust.Str3, tb_Adjust.Str4, tb_Adjust.Str5, "
            strSql = strSql & "        tb_Adjust.Flo1, tb_Adjust.Flo2, tb_Adjust.Flo3, tb_Adjust.Flo4, tb_Adjust.Flo5, "
            strSql = strSql & "       tb_Adjust.add_by, ms_Customer.Title, ms_Customer.Customer_Name,tb_Adjust.Count_Amount, ms_Customer.Customer_Id ,"
            strSql = strSql & "       ms_DocumentType.DocumentType_Index,ms_DocumentType.Description as DocumentType"

            strSql = strSql & " FROM  tb_Adjust INNER JOIN "
            strSql = strSql & "       ms_Customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN "
            strSql = strSql & "        ms_DocumentType on tb_Adjust.DocumentType_Index = ms_DocumentType.DocumentType_Index "


            WhereString = " WHERE tb_Adjust.Adjust_Index =@Adjust_Index "
            strSql = strSql & WhereString
            SetSQLString = strSql


            connectDB()
            ' The query runs through GetParameterizedTable, which binds @Adjust_Index on the
            ' shared command and returns a fresh table.
            _dataTable = GetParameterizedTable(strSql, New SqlParameter("@Adjust_Index", SqlDbType.VarChar, 13) With {.Value = Adjust_Index})

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads every item of the document from VIEW_AdjustItemLocation_Update, ordered by
    ''' Location_Alias, into _dataTable. Each row gets chkSelect=1, whereas getAdjustItemShowSelect
    ''' marks its rows 0.
    ''' </summary>
    Public Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim strSql As String = ""
        Dim WhereString As String = ""
        Try

            strSql = " SELECT  *,chkSelect=1 "
            strSql = strSql & " FROM VIEW_AdjustItemLocation_Update "
            strSql = strSql & " WHERE Adjust_Index=@Adjust_Index"
            ' WhereString is empty in this method, so the query text is just the fixed filter and
            ' ordering.
            strSql = strSql & WhereString
            strSql = strSql & " ORDER BY Location_Alias "
            strSql = strSql & WhereString
            SetSQLString = strSql
            connectDB()
            _dataTable = GetParameterizedTable(strSql, New SqlParameter("@Adjust_Index", SqlDbType.VarChar, 13) With {.Value = Adjust_Index})

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Sets Status -1 on the header and on all its items in one transaction. It returns True after
    ''' the commit, or rolls back and rethrows.
    ''' </summary>
    Public Function Cancel_AdjustView(ByVal Adjust_Index As String) As Boolean
        Dim ret As String = ""
        connectDB()
        Dim sqlTrans As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans
        Try
            ret = "  SELECT       tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Ref_No1, tb_Adjust.add_by,"
            ret = ret & "              ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name, "
            ret = ret & "               ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription "
            ret = ret & " FROM         tb_Adjust INNER JOIN "
            ret = ret & "               ms_customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index INNER JOIN "
            ret = ret & "                 ms_ProcessStatus ON tb_Adjust.Status = ms_ProcessStatus.Status "
            ret = ret & "  WHERE        ms_ProcessStatus.Process_Id =4 and tb_Adjust.Adjust_Index =@Adjust_Index"

            ' @Adjust_Index is added once here. cmd2 and cmd3 are the same shared command, so both
            ' UPDATEs reuse that parameter without clearing it.
            Dim cmd As SqlCommand = SQLServerCommand
            With cmd
                .Connection = Me.Connection
                .Transaction = sqlTrans
                .CommandText = ret
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = Adjust_Index
            End With

            ret = "UPDATE tb_Adjust "
            ret = ret & " SET status =-1 "
            ret = ret & " WHERE Adjust_Index =@Adjust_Index"
            Dim cmd2 As SqlCommand = SQLServerCommand
            With cmd2
                .CommandText = ret
                .ExecuteNonQuery()
            End With

            ret = "UPDATE tb_AdjustItemLocation "
            ret = ret & " SET status =-1 "
            ret = ret & " WHERE Adjust_Index =@Adjust_Index"
            Dim cmd3 As SqlCommand = SQLServerCommand
            With cmd3
                .CommandText = ret
                .ExecuteNonQuery()
            End With

            ' Both status changes commit together, so a document is never left cancelled in only
            ' one of the two tables.
            sqlTrans.Commit()
            Return True
        Catch ex As Exception
            sqlTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns True when at least one ms_Location row has lock equal to pstrLock. The matching rows
    ''' also stay in _dataTable.
    ''' </summary>
    Public Function fnChkHaveLockLocation(ByVal pstrLock As String) As Boolean
        Dim LocationToal As String = ""
        Dim Ret As String = ""
        Try

            Ret = " SELECT  * "
            Ret = Ret & " FROM  ms_location  "
            Ret = Ret & " WHERE  lock =@lock"
            Ret = Ret

            SetSQLString = Ret
            connectDB()
            _dataTable = GetParameterizedTable(Ret, New SqlParameter("@lock", SqlDbType.VarChar) With {.Value = pstrLock})

            If _dataTable.Rows.Count > 0 Then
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
    ''' Sets action_id on every location that any item of the document uses, found through the
    ''' subquery on tb_AdjustItemLocation. Locations shared by several items are updated once.
    ''' Returns "OK" or rethrows.
    ''' </summary>
    Public Function CancelAction_Id(ByVal pstrAdj_Index As String, ByVal Action_Id As Integer) As String
        Try
            Dim strSqlString As String = ""
            Dim Ret As String = ""
            '---------------------Update --------------------------
            strSqlString = " update ms_location set "
            ' Action_Id is an Integer, so its text in the SQL holds only digits and an optional
            ' minus sign.
            strSqlString = strSqlString & "            action_id = " & Action_Id
            strSqlString = strSqlString & " where location_Index in "
            strSqlString = strSqlString & "             (select  location_index from tb_AdjustItemLocation where Adjust_Index =@Adjust_Index)"
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = pstrAdj_Index
            SetSQLString = strSqlString
            connectDB()
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Ret = "OK"
            Return Ret
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sets Action_id on the one location given. An unknown location_index updates no row, and "OK"
    ''' is still returned.
    ''' </summary>
    Public Function Update_Action_Id(ByVal action_id As Integer, ByVal location_index As String) As String
        Try
            Dim Ret As String = ""
            Dim _sql As String = ""

            _sql = " Update ms_location Set"
            _sql = _sql & " Action_id = " & action_id
            _sql = _sql & " Where location_Index =@location_Index"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@location_Index", SqlDbType.VarChar, 13).Value = location_index

            SetSQLString = _sql
            connectDB()
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Ret = "OK"
            Return Ret
        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns False when the item exists with Str3 equal to '2', and True otherwise, including
    ''' when no item has that index.
    ''' </summary>
    Public Function CheckAutoAdjust(ByVal AdjustItem_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT  *  "
            strSQL = strSQL & " FROM tb_AdjustItemLocation "
            strSQL = strSQL & " WHERE AdjustItemLocation_Index=@AdjustItemLocation_Index And Str3 ='2'"
            strSQL = strSQL
            SetSQLString = strSQL

            connectDB()
            _dataTable = GetParameterizedTable(strSQL, New SqlParameter("@AdjustItemLocation_Index", SqlDbType.VarChar, 13) With {.Value = AdjustItem_Index})

            If _dataTable.Rows.Count > 0 Then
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
    ''' Reads VIEW_ADJUST_SHOWALL with chkSelect=0 on every row into a new table that replaces
    ''' _dataTable. StrWhere follows WHERE 1=1 and must begin with AND. strOrderBy is appended as
    ''' given, so it must include the ORDER BY keyword itself.
    ''' </summary>
    Public Sub getAdjustItemShowSelect(ByVal StrWhere As String, Optional ByVal strOrderBy As String = "")
        Dim sdr As SqlDataReader
        Dim ret As String = ""
        Dim tmpDatatable As New DataTable
        Try

            ret = " SELECT  *,chkSelect=0  "
            ret = ret & " FROM VIEW_ADJUST_SHOWALL "
            ret = ret & " WHERE 1=1 " & StrWhere
            ret = ret & strOrderBy
            connectDB()

            Dim cmd As SqlCommand = SQLServerCommand
            With cmd
                .Connection = Connection
                .CommandText = ret
                ' The 3600-second timeout lets this read run for up to an hour, unlike the
                ' unlimited timeout used during confirmation.
                .CommandTimeout = 3600

            End With

            ' The parameters on the shared command are not cleared here; the query text has no
            ' placeholders for them to bind to.
            sdr = SQLServerCommand.ExecuteReader()
            tmpDatatable.Load(sdr)
            _dataTable = tmpDatatable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the item exists with Status -9, the value set by
    ''' Insert_tb_AdjustItemLocation and Update_Adjust_Status, and False otherwise.
    ''' </summary>
    Public Function CheckStatusAdjust(ByVal AdjustItem_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT  *  "
            strSQL = strSQL & " FROM tb_AdjustItemLocation "
            strSQL = strSQL & " WHERE AdjustItemLocation_Index=@AdjustItemLocation_Index And Status = -9"
            strSQL = strSQL
            SetSQLString = strSQL

            connectDB()
            _dataTable = GetParameterizedTable(strSQL, New SqlParameter("@AdjustItemLocation_Index", SqlDbType.VarChar, 13) With {.Value = AdjustItem_Index})

            If _dataTable.Rows.Count > 0 Then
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
#End Region
#Region " Sub RunningNO"
    ''' <summary>
    ''' Loads the VIEW_PurchaseOrderHeader row for PurchaseOrder_Index into _dataTable, by the same
    ''' parameterised path as the other header reads.
    ''' </summary>
    Public Sub getPurchaseOrderHeader(ByVal PurchaseOrder_Index As String)
        Dim strSql As String = ""
        Try
            strSql = "SELECT * FROM VIEW_PurchaseOrderHeader"
            strSql = strSql & " WHERE PurchaseOrder_Index =@PurchaseOrder_Index "
            strSql = strSql
            SetSQLString = strSql
            connectDB()

            _dataTable = GetParameterizedTable(strSql, New SqlParameter("@PurchaseOrder_Index", SqlDbType.VarChar, 13) With {.Value = PurchaseOrder_Index})
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a parameterised SELECT on the shared command and returns the rows as a new DataTable.
    ''' It clears the command's parameters before adding params, so leftovers from earlier
    ''' statements cannot bind. Each caller runs connectDB first, because the command uses the
    ''' current Connection.
    ''' </summary>
    Private Function GetParameterizedTable(ByVal strSql As String, ByVal ParamArray params As SqlParameter()) As DataTable
        Dim tmpDatatable As New DataTable
        Dim cmd As SqlCommand = SQLServerCommand
        With cmd
            .Connection = Connection
            .CommandText = strSql
            .Parameters.Clear()
            .Parameters.AddRange(params)
        End With
        ' The Using block closes the reader once DataTable.Load has consumed it, so the connection
        ' is free for the next command or for disconnectDB.
        Using sdr As SqlDataReader = cmd.ExecuteReader()
            tmpDatatable.Load(sdr)
        End Using
        Return tmpDatatable
    End Function

#End Region

End Class
