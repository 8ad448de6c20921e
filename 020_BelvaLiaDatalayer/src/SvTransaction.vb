' Saves a customer's storage-fee tariff to SQL Server, deletes it, or deletes parts of it. A
' tariff is one svar_StorageFee header row plus lists of svar_StorageCharge, svar_ServiceFee and
' svar_Handling rows. A caller builds the object with an operation type and, for writes, the
' header and item lists, then calls SaveData, which picks the insert, update or delete routine.
' Each routine opens the connection, starts a transaction and attaches it to the shared
' SQLServerCommand. It then runs statement after statement by setting text, parameters and
' execution type before each EXEC_Command, and finally commits, or rolls back on an exception, and
' disconnects. Results come back as strings: the new header key, "OK", or an empty string after a
' rollback.
Imports System.Text
Imports System.Data.SqlClient
Imports WMS_STD_Formula
''' <summary>
''' Connection, command and execution helpers come from DBType_SQLServer. Every statement in this
''' class goes through the one inherited SQLServerCommand, so each step has to set its own text,
''' parameters and execution type before calling EXEC_Command, or it would run with whatever the
''' previous step left behind.
''' </summary>
Public Class SvTransaction
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Chooses what Delete removes. A value of 1 clears whole tariffs, or a single service fee when
    ''' a code is set. A value of 2 clears only storage charges. Any other value, including the
    ''' default 0, makes Delete roll back and return an empty string.
    ''' </summary>
    Public _DeleteType As Integer
    ''' <summary>
    ''' Set only by the four-argument constructor. While it is Nothing or empty, delete type 1
    ''' removes whole tariffs instead of the service fee rows for one code.
    ''' </summary>
    Private _ServiceFee_Code As String
    Public _StorageFee_Index As String
    ''' <summary>
    ''' SaveData acts on ADDNEW, UPDATE and DELETE only. SEARCH and NULL fall to its Case Else,
    ''' which touches no database.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
    ''' <summary>
    ''' Filter key for Delete. SetDeleteParameters binds it and sends an empty string when the field
    ''' is Nothing.
    ''' </summary>
    Private _ProductType_Index As String
    ''' <summary>
    ''' Filter key for Delete, bound the same way as the product type key, with Nothing sent as an
    ''' empty string.
    ''' </summary>
    Private _Customer_Index As String
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Shared by SaveData, which stores the chosen routine's result here, and by the existence
    ''' checks, which store the count they read. A check run during an update replaces it until
    ''' SaveData writes the final result over it.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Operation chosen at construction. The parameterless constructor leaves it at 0, which is
    ''' ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Header row written by the insert and the update. Its StorageFee_Index is both the insert's
    ''' return value and the update's WHERE key.
    ''' </summary>
    Private _objStorageFee As New svar_StorageFee
    ''' <summary>
    ''' Replaced by the caller's list in the five-argument constructor. If a Nothing list was
    ''' passed, the For Each over it throws and the routine rolls back.
    ''' </summary>
    Private _objItemCollectionHandling As New List(Of svar_Handling)
    Private _objItemCollectionServiceFree As New List(Of svar_ServiceFee)
    Private _objItemCollectionStorageCharge As New List(Of svar_StorageCharge)
    ''' <summary>
    ''' Used as the For Each control variable in the service fee loop, so after an insert it refers
    ''' to the last item written, or to this fresh instance if the list was empty.
    ''' </summary>
    Private _objItem As New svar_ServiceFee
    ''' <summary>
    ''' Used as the control variable of both handling loops, so after a save it refers to the last
    ''' handling item processed.
    ''' </summary>
    Private _objItemHandling As New svar_Handling
    ''' <summary>
    ''' Used as the control variable of both storage charge loops, so after a save it refers to the
    ''' last charge processed.
    ''' </summary>
    Private _objItemStorageCharge As New svar_StorageCharge
    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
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
    ''' Its backing field _Customer_Shipping_Index is read by Delete and SetDeleteParameters. The
    ''' empty default makes Delete match on customer and product type alone, across every shipping
    ''' index.
    ''' </summary>
    Public Property Customer_Shipping_Index() As String = ""
    ''' <summary>
    ''' Leaves the operation at ADDNEW and all three lists empty. SaveData on such an instance
    ''' inserts a header built from a fresh svar_StorageFee and no item rows.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Enough for Delete once the filter properties and _DeleteType are set afterwards.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Used for insert and update. The header and the three lists are kept as references to the
    ''' caller's objects. The list arguments arrive in the order storage charge, service fee,
    ''' handling, which differs from the order of the fields they fill.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objStorageFee As svar_StorageFee, ByVal objItemCollectionStorageCharge As List(Of svar_StorageCharge), ByVal objItemCollectionServiceFree As List(Of svar_ServiceFee), ByVal objItemCollectionHandling As List(Of svar_Handling))
        objStatus = Operation_Type
        _objStorageFee = objStorageFee
        _objItemCollectionServiceFree = objItemCollectionServiceFree
        _objItemCollectionStorageCharge = objItemCollectionStorageCharge
        _objItemCollectionHandling = objItemCollectionHandling
    End Sub

    ''' <summary>
    ''' Argument order is customer first, then product type. These two values feed every WHERE
    ''' clause in Delete.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Customer_Index As String, ByVal ProductType_Index As String)
        objStatus = Operation_Type
        _ProductType_Index = ProductType_Index
        _Customer_Index = Customer_Index
    End Sub

    ''' <summary>
    ''' Adds a service fee code. Delete type 1 then removes only the service fee rows carrying that
    ''' code and leaves the header and storage charges in place.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Service_Id As String, ByVal Customer_Index As String, ByVal ProductType_Index As String)
        objStatus = Operation_Type
        _ServiceFee_Code = Service_Id
        _ProductType_Index = ProductType_Index
        _Customer_Index = Customer_Index
    End Sub
    ''' <summary>
    ''' Runs the routine chosen by objStatus and keeps its result in _scalarOutput. Each branch
    ''' returns that result unchanged, except that Nothing comes back as "", because VB compares a
    ''' Nothing string as equal to "". For example, an insert returning a header key returns that
    ''' key, and a rolled-back insert returns "".
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            ' On success the result is the new header's StorageFee_Index. On failure it is "".
            Case enuOperation_Type.ADDNEW
                _scalarOutput = InsertNewSv()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If
            ' On success the result is "OK". On failure it is "".
            Case enuOperation_Type.UPDATE
                _scalarOutput = UpdateData()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If
            ' The outcome depends on _DeleteType, which must be set before this call. An instance
            ' left at 0 always returns "".
            Case enuOperation_Type.DELETE
                _scalarOutput = Delete()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If
            Case Else
                ' The Boolean True is converted to the string "True", because the function returns
                ' String.
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Writes the header, then every storage charge, then every service fee, then every handling
    ''' item, all inside one transaction. The first exception rolls back every row written so far.
    ''' Returns the header's StorageFee_Index after a commit, and "" after a rollback.
    ''' </summary>
    Private Function InsertNewSv() As String
        Dim sqlStb As New StringBuilder

        connectDB()
        Dim sqlTrans As SqlClient.SqlTransaction
        sqlTrans = Connection.BeginTransaction()
        ' The transaction is attached before any statement runs, since every EXEC_Command below
        ' goes through this command.
        SQLServerCommand.Transaction = sqlTrans
        Try
            With sqlStb
                .Append(" INSERT INTO svar_StorageFee(StorageFee_Index,Customer_Index,ProductType_Index,ServiceGroup_Id,Rate_Load,Rate_Unload,ServiceFee_Unit_Index,Load_Unit_Index,Unload_Unit_Index,BillingCycle,BillingCycle_Unit,Currency_Index,add_by,add_branch,str1,Flo1,Flo2,Customer_Shipping_Index)")
                .Append("       VALUES(@StorageFee_Index,@Customer_Index,@ProductType_Index,@ServiceGroup_Id,@Rate_Load,@Rate_Unload,@ServiceFee_Unit_Index,@Load_Unit_Index,@Unload_Unit_Index,@BillingCycle,@BillingCycle_Unit,@Currency_Index,@add_by,@add_branch,@str1,@Flo1,@Flo2,@Customer_Shipping_Index)")
            End With
            With SQLServerCommand.Parameters
                ' Cleared first because the command object is shared and may still hold parameters
                ' from an earlier call.
                .Clear()
                .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.StorageFee_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Customer_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Customer_Shipping_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.ProductType_Index
                .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = _objStorageFee.ServiceGroup_Id
                .Add("@Rate_Load", SqlDbType.Float, 15).Value = _objStorageFee.Rate_Load
                .Add("@Rate_Unload", SqlDbType.Float, 15).Value = _objStorageFee.Rate_Unload
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objStorageFee.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objStorageFee.Flo2
                .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.ServiceFee_Unit_Index
                .Add("@Load_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Load_Unit_Index
                .Add("@Unload_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Unload_Unit_Index
                ' Both billing cycle columns are always written as 0, whatever the header object
                ' holds.
                .Add("@BillingCycle", SqlDbType.Int, 10).Value = 0
                .Add("@BillingCycle_Unit", SqlDbType.Int, 10).Value = 0
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Currency_Index
                ' Audit columns take the user name and branch from W_Module, not from the header
                ' object. The same pair is written on every row of this insert.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objStorageFee.Str1
            End With
            ' Text, command type and execution mode are set before EXEC_Command. The same three
            ' assignments precede every statement in this class.
            SetSQLString = sqlStb.ToString
            SetCommandType = enuCommandType.Content
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            EXEC_Command()
            ' Each charge carries its own StorageFee_Index. The header's key is not copied onto
            ' the items here, so whatever the item holds is written. An empty list skips straight
            ' to the service fees.
            For Each _objItemStorageCharge In _objItemCollectionStorageCharge
                ' Emptying the builder is needed because Append would otherwise add this INSERT
                ' after the previous statement's text and run both again.
                sqlStb.Remove(0, sqlStb.Length)
                With SQLServerCommand.Parameters
                    .Clear()
                    sqlStb.Append(" INSERT INTO svar_StorageCharge(StorageCharge_Index,StorageFee_Index,Customer_Index,ProductType_Index,StorageChargeGroup_Id,Currency_Index,QtyStart,QtyEnd,Rate,Unit_Index,add_by,add_branch,str1,Customer_Shipping_Index,Flo1)")
                    sqlStb.Append("       VALUES(@StorageCharge_Index,@StorageFee_Index,@Customer_Index,@ProductType_Index,@StorageChargeGroup_Id,@Currency_Index,@QtyStart,@QtyEnd,@Rate,@Unit_Index,@add_by,@add_branch,@str1,@Customer_Shipping_Index,@Flo1)")
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@StorageCharge_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.StorageCharge_Index
                        .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.StorageFee_Index
                        .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Customer_Index
                        .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Customer_Shipping_Index
                        .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.ProductType_Index
                        .Add("@StorageChargeGroup_Id", SqlDbType.Int, 10).Value = _objItemStorageCharge.StorageChargeGroup_Id
                        .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Currency_Index
                        .Add("@QtyStart", SqlDbType.Float, 15).Value = _objItemStorageCharge.QtyStart
                        .Add("@QtyEnd", SqlDbType.Float, 15).Value = _objItemStorageCharge.QtyEnd
                        .Add("@Rate", SqlDbType.Float, 15).Value = _objItemStorageCharge.Rate
                        .Add("@Unit_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Unit_Index
                        .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                        .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objItemStorageCharge.Str1
                        .Add("@Flo1", SqlDbType.Float, 15).Value = _objItemStorageCharge.Flo1
                    End With
                End With
                SetSQLString = sqlStb.ToString
                SetCommandType = enuCommandType.Content
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            ' Service fee rows have no StorageFee_Index column. They are tied to the tariff
            ' through Customer_Index, ProductType_Index and Customer_Shipping_Index, the same keys
            ' Delete filters on.
            For Each _objItem In _objItemCollectionServiceFree
                sqlStb.Remove(0, sqlStb.Length)
                With SQLServerCommand.Parameters
                    .Clear()
                    sqlStb.Append(" INSERT INTO svar_ServiceFee(ServiceFee_Index,Customer_Index,ProductType_Index,ServiceGroup_Id,ServiceFee_Code,Description,Rate,ServiceFee_Unit_Index,ServiceFee_Unit_Manaul,Currency_Index,add_by,add_branch,str1,Customer_Shipping_Index)")
                    sqlStb.Append("       VALUES(@ServiceFee_Index,@Customer_Index,@ProductType_Index,@ServiceGroup_Id,@ServiceFee_Code,@Description,@Rate,@ServiceFee_Unit_Index,@ServiceFee_Unit_Manaul,@Currency_Index,@add_by,@add_branch,@str1,@Customer_Shipping_Index)")
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@ServiceFee_Index", SqlDbType.VarChar, 13).Value = _objItem.ServiceFee_Index
                        .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objItem.Customer_Index
                        .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objItem.Customer_Shipping_Index
                        .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objItem.ProductType_Index
                        .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = _objItem.ServiceGroup_Id
                        .Add("@ServiceFee_Code", SqlDbType.VarChar, 50).Value = _objItem.ServiceFee_Code
                        .Add("@Description", SqlDbType.VarChar, 1000).Value = _objItem.Description
                        .Add("@Rate", SqlDbType.Float, 15).Value = _objItem.Rate
                        .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _objItem.ServiceFee_Unit_Index
                        .Add("@ServiceFee_Unit_Manaul", SqlDbType.NVarChar, 50).Value = _objItem.ServiceFee_Unit_Manaul
                        .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItem.Currency_Index
                        .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                        .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objItem.Str1
                    End With
                End With
                SetSQLString = sqlStb.ToString
                SetCommandType = enuCommandType.Content
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            ' Only the keys, container, currency, unit, rate and minimum rate come from each
            ' handling item. Description, the Str and Flo columns and status_id are always written
            ' as empty or zero.
            For Each _objItemHandling In _objItemCollectionHandling
                sqlStb.Remove(0, sqlStb.Length)
                With SQLServerCommand.Parameters
                    .Clear()
                    sqlStb.Append(" INSERT INTO svar_Handling(Handling_Index,ServiceGroup_Id,StorageFee_Index,Customer_Index,ProductType_Index,HandlingType_Index,Container_Index,Currency_Index,ServiceFee_Unit_Index,Rate,Minimumrate,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,status_id,Customer_Shipping_Index,ServiceCharge_Index)")
                    sqlStb.Append("      VALUES(@Handling_Index,@ServiceGroup_Id,@StorageFee_Index,@Customer_Index,@ProductType_Index,@HandlingType_Index,@Container_Index,@Currency_Index,@ServiceFee_Unit_Index,@Rate,@Minimumrate,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@status_id,@Customer_Shipping_Index,@ServiceCharge_Index)")
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Handling_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Handling_Index
                        .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = _objItemHandling.ServiceGroup_Id
                        .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.StorageFee_Index
                        .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Customer_Index
                        .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Customer_Shipping_Index
                        .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.ProductType_Index
                        .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.HandlingType_Index
                        .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Container_Index
                        .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Currency_Index
                        .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.ServiceFee_Unit_Index
                        .Add("@Rate", SqlDbType.Float, 15).Value = _objItemHandling.Rate
                        .Add("@Minimumrate", SqlDbType.Float, 15).Value = _objItemHandling.Minimumrate
                        .Add("@Description", SqlDbType.NVarChar, 200).Value = ""
                        .Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                        .Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                        .Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                        .Add("@Str4", SqlDbType.NVarChar, 2000).Value = ""
                        .Add("@Str5", SqlDbType.NVarChar, 2000).Value = ""
                        .Add("@Flo1", SqlDbType.Float, 15).Value = 0
                        .Add("@Flo2", SqlDbType.Float, 15).Value = 0
                        .Add("@Flo3", SqlDbType.Float, 15).Value = 0
                        .Add("@Flo4", SqlDbType.Float, 15).Value = 0
                        .Add("@Flo5", SqlDbType.Float, 15).Value = 0
                        .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                        .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                        .Add("@status_id", SqlDbType.Int, 10).Value = 0
                        .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.ServiceCharge_Index
                    End With
                End With
                SetSQLString = sqlStb.ToString
                SetCommandType = enuCommandType.Content
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            ' Commit is reached only after all four tables have been written. Any exception before
            ' this point skips it.
            sqlTrans.Commit()
            Return _objStorageFee.StorageFee_Index
        Catch ex As Exception
            Try
                sqlTrans.Rollback()
                Return ""
            Catch e As System.Data.SqlClient.SqlException
                If Not sqlTrans.Connection Is Nothing Then
                    Throw e
                End If
            End Try
        Finally
            ' Reached on every exit from the Try, including the Return statements inside it, so
            ' disconnectDB runs after a commit, after a rollback and when an exception escapes.
            disconnectDB()
        End Try
        ' Reached only when Rollback raised a SqlException after the transaction lost its
        ' connection. The caller then receives "".
        Return ""
    End Function
    ''' <summary>
    ''' Rewrites the header by its StorageFee_Index, then writes each storage charge and handling
    ''' item. For each item an existence check decides between UPDATE and INSERT. Only these two
    ''' lists are written, and the service fee list is not read here. All steps share one
    ''' transaction. Returns "OK" after a commit and "" after a rollback.
    ''' </summary>
    Private Function UpdateData() As String
        Dim sqlStb As New StringBuilder

        connectDB()
        Dim sqlTrans As SqlClient.SqlTransaction
        Dim _isExistIDHandling As Boolean
        Dim _isExistIDCharge As Boolean
        sqlTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans
        Try
            With sqlStb
                .Append(" UPDATE svar_StorageFee")
                ' The key is also in the SET list, where it is assigned its own value, so the
                ' header key does not change. Unlike the item rows, the header has no existence
                ' check and is never inserted here.
                .Append(" SET StorageFee_Index=@StorageFee_Index,")
                .Append("     Customer_Index=@Customer_Index,")
                .Append("     Customer_Shipping_Index=@Customer_Shipping_Index,")
                .Append("     ProductType_Index=@ProductType_Index,")
                .Append("     ServiceGroup_Id=@ServiceGroup_Id,")
                .Append("     Rate_Load=@Rate_Load,")
                .Append("     Rate_Unload=@Rate_Unload,")
                .Append("     Flo1=@Flo1,")
                .Append("     Flo2=@Flo2,")
                .Append("     ServiceFee_Unit_Index=@ServiceFee_Unit_Index,")
                .Append("     Load_Unit_Index=@Load_Unit_Index,")
                .Append("     Unload_Unit_Index=@Unload_Unit_Index,")
                .Append("     BillingCycle=@BillingCycle,")
                .Append("     BillingCycle_Unit=@BillingCycle_Unit,")
                .Append("     Currency_Index=@Currency_Index,")
                .Append("     update_by=@update_by,")
                .Append("     str1=@str1,")
                .Append("     update_branch=@update_branch ")
                .Append("           WHERE          StorageFee_Index = @StorageFee_Index")
            End With
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.StorageFee_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Customer_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Customer_Shipping_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.ProductType_Index
                .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = _objStorageFee.ServiceGroup_Id
                .Add("@Rate_Load", SqlDbType.Float, 15).Value = _objStorageFee.Rate_Load
                .Add("@Rate_Unload", SqlDbType.Float, 15).Value = _objStorageFee.Rate_Unload
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objStorageFee.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objStorageFee.Flo2
                .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.ServiceFee_Unit_Index
                .Add("@Load_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Load_Unit_Index
                .Add("@Unload_Unit_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Unload_Unit_Index
                ' As on insert, an update resets both billing cycle columns to 0.
                .Add("@BillingCycle", SqlDbType.Int, 10).Value = 0
                .Add("@BillingCycle_Unit", SqlDbType.Int, 10).Value = 0
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objStorageFee.Currency_Index
                ' Only update_by and update_branch are set, so the header keeps the add_by and
                ' add_branch written when it was inserted.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objStorageFee.Str1
            End With
            SetSQLString = sqlStb.ToString
            SetCommandType = enuCommandType.Content
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            EXEC_Command()
            For Each _objItemStorageCharge In _objItemCollectionStorageCharge
                sqlStb.Remove(0, sqlStb.Length)
                ' The check runs on the same SQLServerCommand. It clears its parameters and
                ' replaces its text, so it has to happen before this row's statement and
                ' parameters are built. For example, a count of 1 for the key updates the row in
                ' place, and a count of 0 inserts it.
                _isExistIDCharge = isExistIDCharge(_objItemStorageCharge.StorageCharge_Index)
                If _isExistIDCharge = True Then
                    sqlStb.Remove(0, sqlStb.Length)
                    With sqlStb
                        .Append(" UPDATE svar_StorageCharge ")
                        .Append(" SET StorageCharge_Index=@StorageCharge_Index,")
                        .Append("     StorageFee_Index=@StorageFee_Index,")
                        .Append("     Customer_Index=@Customer_Index,")
                        .Append("     Customer_Shipping_Index=@Customer_Shipping_Index,")
                        .Append("     ProductType_Index=@ProductType_Index,")
                        .Append("     StorageChargeGroup_Id=@StorageChargeGroup_Id,")
                        .Append("     Currency_Index=@Currency_Index,")
                        .Append("     QtyStart=@QtyStart,")
                        .Append("     QtyEnd=@QtyEnd,")
                        .Append("     Rate=@Rate,")
                        .Append("     Unit_Index=@Unit_Index,")
                        .Append("     update_by=@update_by,")
                        .Append("     str1=@str1,")
                        .Append("     Flo1=@Flo1,")
                        .Append("     update_branch=@update_branch")
                        .Append("           WHERE          StorageCharge_Index = @StorageCharge_Index")
                    End With
                Else
                    sqlStb.Remove(0, sqlStb.Length)
                    With sqlStb
                        .Append(" INSERT INTO svar_StorageCharge(StorageCharge_Index,StorageFee_Index,Customer_Index,ProductType_Index,StorageChargeGroup_Id,Currency_Index,QtyStart,QtyEnd,Rate,Unit_Index,add_by,add_branch,str1,Flo1,Customer_Shipping_Index)")
                        .Append("       VALUES(@StorageCharge_Index,@StorageFee_Index,@Customer_Index,@ProductType_Index,@StorageChargeGroup_Id,@Currency_Index,@QtyStart,@QtyEnd,@Rate,@Unit_Index,@add_by,@add_branch,@str1,@Flo1,@Customer_Shipping_Index)")
                    End With

                End If

                ' One parameter set serves both statements, which is why the add and update audit
                ' pairs are both supplied. Each statement uses only the pair it names.
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@StorageCharge_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.StorageCharge_Index
                    .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.StorageFee_Index
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Customer_Index
                    .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Customer_Shipping_Index
                    .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.ProductType_Index
                    .Add("@StorageChargeGroup_Id", SqlDbType.Int, 10).Value = _objItemStorageCharge.StorageChargeGroup_Id
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Currency_Index
                    .Add("@QtyStart", SqlDbType.Float, 15).Value = _objItemStorageCharge.QtyStart
                    .Add("@QtyEnd", SqlDbType.Float, 15).Value = _objItemStorageCharge.QtyEnd
                    .Add("@Rate", SqlDbType.Float, 15).Value = _objItemStorageCharge.Rate
                    .Add("@Unit_Index", SqlDbType.VarChar, 13).Value = _objItemStorageCharge.Unit_Index
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objItemStorageCharge.Str1
                    .Add("@Flo1", SqlDbType.Float, 15).Value = _objItemStorageCharge.Flo1
                End With
                SetSQLString = sqlStb.ToString
                SetCommandType = enuCommandType.Content
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            For Each _objItemHandling In _objItemCollectionHandling
                sqlStb.Remove(0, sqlStb.Length)
                ' Same ordering rule as for charges: the existence check replaces the command's
                ' text and parameters, so it runs before the handling statement is built.
                _isExistIDHandling = isExistHadling(_objItemHandling.Handling_Index)
                If _isExistIDHandling = True Then
                    ' Updating an existing handling row also resets Description, Str1 through
                    ' Str5, Flo1 through Flo5 and status_id to empty or zero, because the shared
                    ' parameter set below always binds those values.
                    With sqlStb
                        .Append(" UPDATE svar_Handling")
                        .Append(" SET Handling_Index=@Handling_Index,")
                        .Append("     ServiceGroup_Id=@ServiceGroup_Id,")
                        .Append("     StorageFee_Index=@StorageFee_Index,")
                        .Append("     Customer_Index=@Customer_Index,")
                        .Append("     Customer_Shipping_Index=@Customer_Shipping_Index,")
                        .Append("     ProductType_Index=@ProductType_Index,")
                        .Append("     HandlingType_Index=@HandlingType_Index,")
                        .Append("     Container_Index=@Container_Index,")
                        .Append("     Currency_Index=@Currency_Index,")
                        .Append("     ServiceFee_Unit_Index=@ServiceFee_Unit_Index,")
                        .Append("     Rate=@Rate,")
                        .Append("     Minimumrate=@Minimumrate,")
                        .Append("     Description=@Description,")
                        .Append("     Str1=@Str1,")
                        .Append("     Str2=@Str2,")
                        .Append("     Str3=@Str3,")
                        .Append("     Str4=@Str4,")
                        .Append("     Str5=@Str5,")
                        .Append("     Flo1=@Flo1,")
                        .Append("     Flo2=@Flo2,")
                        .Append("     Flo3=@Flo3,")
                        .Append("     Flo4=@Flo4,")
                        .Append("     Flo5=@Flo5,")
                        .Append("     update_by=@update_by,")
                        .Append("     update_branch=@update_branch,")
                        .Append("     ServiceCharge_Index=@ServiceCharge_Index,")
                        .Append("     status_id=@status_id ")
                        .Append("           WHERE          Handling_Index = @Handling_Index")
                    End With
                Else
                    ' Handling rows inserted during an update record update_by and update_branch
                    ' instead of add_by and add_branch.
                    With sqlStb
                        .Append(" INSERT INTO svar_Handling(Handling_Index,ServiceGroup_Id,StorageFee_Index,Customer_Index,ProductType_Index,HandlingType_Index,Container_Index,Currency_Index,ServiceFee_Unit_Index,Rate,Minimumrate,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,update_by,update_branch,status_id,Customer_Shipping_Index,ServiceCharge_Index)")
                        .Append("      VALUES(@Handling_Index,@ServiceGroup_Id,@StorageFee_Index,@Customer_Index,@ProductType_Index,@HandlingType_Index,@Container_Index,@Currency_Index,@ServiceFee_Unit_Index,@Rate,@Minimumrate,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@update_by,@update_branch,@status_id,@Customer_Shipping_Index,@ServiceCharge_Index)")
                    End With
                End If
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Handling_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Handling_Index
                    .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = _objItemHandling.ServiceGroup_Id
                    .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.StorageFee_Index
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Customer_Index
                    .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Customer_Shipping_Index
                    .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.ProductType_Index
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.HandlingType_Index
                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Container_Index
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.Currency_Index
                    .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _objItemHandling.ServiceFee_Unit_Index
                    .Add("@Rate", SqlDbType.Float, 15).Value = _objItemHandling.Rate
                    .Add("@Minimumrate", SqlDbType.Float, 15).Value = _objItemHandling.Minimumrate
                    .Add("@Description", SqlDbType.NVarChar, 200).Value = ""
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                    .Add("@Str4", SqlDbType.NVarChar, 2000).Value = ""
                    .Add("@Str5", SqlDbType.NVarChar, 2000).Value = ""
                    .Add("@Flo1", SqlDbType.Float, 15).Value = 0
                    .Add("@Flo2", SqlDbType.Float, 15).Value = 0
                    .Add("@Flo3", SqlDbType.Float, 15).Value = 0
                    .Add("@Flo4", SqlDbType.Float, 15).Value = 0
                    .Add("@Flo5", SqlDbType.Float, 15).Value = 0
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@status_id", SqlDbType.Int, 10).Value = 0
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 100).Value = _objItemHandling.ServiceCharge_Index
                End With
                SetSQLString = sqlStb.ToString
                SetCommandType = enuCommandType.Content
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                EXEC_Command()
            Next
            ' Unlike the insert, success returns "OK" rather than the header key.
            sqlTrans.Commit()
            Return "OK"
        Catch ex As Exception
            Try
                sqlTrans.Rollback()
                Return ""
            Catch e As System.Data.SqlClient.SqlException
                If Not sqlTrans.Connection Is Nothing Then
                    Throw e
                End If
            End Try
        Finally
            disconnectDB()
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Counts svar_ServiceFee rows with the given key. A scalar of "0" or blank means absent, and
    ''' anything else means present. For example, a count of 1 or 2 returns True. The count also
    ''' overwrites _scalarOutput.
    ''' </summary>
    Private Function isExistID(ByVal ServiceFee_Index As String) As Boolean
        Try
            Dim strsql As String
            strsql = " select count(*) from svar_ServiceFee where ServiceFee_Index = @ServiceFee_Index  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceFee_Index", SqlDbType.VarChar, 13).Value = ServiceFee_Index

            SetSQLString = strsql
            SetCommandType = enuCommandType.Content
            SetEXEC_TYPE = EXEC.ExecuteScalarOutput
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' Rethrowing hands the error to the calling routine's Catch, which rolls back the
            ' whole transaction.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Counts svar_Handling rows with the given key. The update uses the result to choose between
    ''' UPDATE and INSERT for each handling item. A scalar of "0" or blank returns False.
    ''' </summary>
    Private Function isExistHadling(ByVal Handling_Index As String) As Boolean
        Try
            Dim strsql As String
            strsql = " select count(*) from svar_Handling where Handling_Index = @Handling_Index  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Handling_Index", SqlDbType.VarChar, 13).Value = Handling_Index
            SetSQLString = strsql
            SetCommandType = enuCommandType.Content
            SetEXEC_TYPE = EXEC.ExecuteScalarOutput
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' The error propagates into UpdateData's Catch, so a failed check rolls back the
            ' header and every row already written.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Counts svar_StorageCharge rows with the given key. The update uses the result to choose
    ''' between UPDATE and INSERT for each charge. A scalar of "0" or blank returns False, and any
    ''' other count returns True.
    ''' </summary>
    Private Function isExistIDCharge(ByVal StorageCharge_Index As String) As Boolean
        Try
            Dim strsql As String
            strsql = " select count(*) from svar_StorageCharge where StorageCharge_Index = @StorageCharge_Index  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@StorageCharge_Index", SqlDbType.VarChar, 13).Value = StorageCharge_Index

            SetSQLString = strsql
            SetCommandType = enuCommandType.Content
            SetEXEC_TYPE = EXEC.ExecuteScalarOutput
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
    ''' <summary>
    ''' Clears the shared parameter list and binds all four filters, even for queries that use fewer
    ''' of them. If(x, "") turns a Nothing field into an empty string so each parameter has a value.
    ''' For example, with only customer and product type set, the shipping index and code are bound
    ''' as "".
    ''' </summary>
    Private Sub SetDeleteParameters()
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Customer_Index", SqlDbType.VarChar).Value = If(_Customer_Index, "")
            .Add("@ProductType_Index", SqlDbType.VarChar).Value = If(_ProductType_Index, "")
            .Add("@Customer_Shipping_Index", SqlDbType.VarChar).Value = If(_Customer_Shipping_Index, "")
            .Add("@ServiceFee_Code", SqlDbType.VarChar).Value = If(_ServiceFee_Code, "")
        End With
    End Sub
    ''' <summary>
    ''' Removes rows chosen by _DeleteType, matching on customer and product type and, when set, the
    ''' shipping index and service fee code. Each branch commits and returns "OK", or rolls back and
    ''' returns "" on an exception. Being public, it can run directly as well as through SaveData.
    ''' </summary>
    Public Function Delete() As String
        Dim sqlTrans As SqlClient.SqlTransaction
        Dim sqlQuery = ""
        connectDB()
        sqlTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTrans
        Select Case _DeleteType
            Case 1
                ' This comparison is also True when the field is Nothing, which holds unless the
                ' four-argument constructor set it.
                If _ServiceFee_Code = "" Then
                    Try
                        ' An empty shipping index deletes across every shipping index for this
                        ' customer and product type. A set shipping index restricts all three
                        ' statements to it.
                        If _Customer_Shipping_Index = "" Then
                            ' Three tables are cleared in one transaction, in this order: storage
                            ' fee header, service fees, storage charges. A failure in any of them
                            ' rolls back the earlier deletes.
                            sqlQuery = " DELETE svar_StorageFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index"
                            ' Rebinding before each statement keeps the parameter list matched to
                            ' the command that is about to run.
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlQuery = " DELETE svar_ServiceFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlQuery = " DELETE svar_StorageCharge  WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlTrans.Commit()
                            ' Returning inside the Try still runs the Finally block, so the
                            ' connection is released after the commit.
                            Return "OK"
                        Else
                            sqlQuery = " DELETE svar_StorageFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND Customer_Shipping_Index=@Customer_Shipping_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlQuery = " DELETE svar_ServiceFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND Customer_Shipping_Index=@Customer_Shipping_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlQuery = " DELETE svar_StorageCharge  WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND Customer_Shipping_Index=@Customer_Shipping_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlTrans.Commit()
                            Return "OK"
                        End If
                    Catch ex As Exception
                        Try
                            sqlTrans.Rollback()
                            Return ""
                        Catch e As System.Data.SqlClient.SqlException
                            If Not sqlTrans.Connection Is Nothing Then
                                Throw e
                            End If
                        End Try
                    Finally
                        disconnectDB()
                    End Try
                    Return ""
                Else
                    ' With a code set, only the service fee rows with that code are deleted. The
                    ' storage fee and storage charge rows stay.
                    Try
                        If _Customer_Shipping_Index = "" Then
                            sqlQuery = " DELETE svar_ServiceFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND ServiceFee_Code = @ServiceFee_Code"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlTrans.Commit()
                            Return "OK"
                        Else
                            sqlQuery = " DELETE svar_ServiceFee WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND ServiceFee_Code = @ServiceFee_Code AND Customer_Shipping_Index=@Customer_Shipping_Index"
                            SetDeleteParameters()
                            SetSQLString = sqlQuery
                            SetCommandType = enuCommandType.Content
                            SetEXEC_TYPE = EXEC.ExecuteNonQuery
                            connectDB()
                            EXEC_Command()
                            sqlTrans.Commit()
                            Return "OK"
                        End If
                    Catch ex As Exception
                        Try
                            sqlTrans.Rollback()
                            Return ""
                        Catch e As System.Data.SqlClient.SqlException
                            If Not sqlTrans.Connection Is Nothing Then
                                Throw e
                            End If
                        End Try
                    Finally
                        disconnectDB()
                    End Try
                    Return ""
                End If
            Case 2
                ' Type 2 removes storage charges alone and leaves the header and the service fees
                ' in place.
                Try
                    If _Customer_Shipping_Index = "" Then
                        sqlQuery = " DELETE svar_StorageCharge  WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index"
                        SetDeleteParameters()
                        SetSQLString = sqlQuery
                        SetCommandType = enuCommandType.Content
                        SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        connectDB()
                        EXEC_Command()
                        sqlTrans.Commit()
                        Return "OK"
                    Else
                        sqlQuery = " DELETE svar_StorageCharge  WHERE Customer_Index=@Customer_Index AND ProductType_Index = @ProductType_Index AND Customer_Shipping_Index=@Customer_Shipping_Index"
                        SetDeleteParameters()
                        SetSQLString = sqlQuery
                        SetCommandType = enuCommandType.Content
                        SetEXEC_TYPE = EXEC.ExecuteNonQuery
                        connectDB()
                        EXEC_Command()
                        sqlTrans.Commit()
                        Return "OK"
                    End If

                Catch ex As Exception
                    Try
                        sqlTrans.Rollback()
                        Return ""
                    Catch e As System.Data.SqlClient.SqlException
                        If Not sqlTrans.Connection Is Nothing Then
                            Throw e
                        End If
                    End Try
                Finally
                    disconnectDB()
                End Try
                Return ""
            Case Else
                ' Any other _DeleteType, including the default 0, rolls back a transaction that
                ' ran no statements and reports "". This branch has no Try, so an exception here
                ' reaches the caller directly.
                sqlTrans.Rollback()
                disconnectDB()
                Return ""
        End Select

    End Function

End Class
