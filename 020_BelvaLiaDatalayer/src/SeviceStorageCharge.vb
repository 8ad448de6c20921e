' Writes and deletes a customer's charge settings in SQL Server: storage-charge tiers, location
' service charges, handling charges and SKU no-charge rows. Each Sub builds a parameterised SQL
' string, loads its parameters onto the inherited SQLServerCommand, passes the text and command
' type through the inherited SetSQLString, SetCommandType and SetEXEC_TYPE setters, and then runs
' EXEC_Command between connectDB and disconnectDB. The save methods loop over a caller's list on
' one open connection and one reused command, and get new row keys from Sy_AutoNumber. Audit
' columns come from W_Module's user name and branch and from the server clock. Only
' SAVEHANDLINGCHARGE and DELETE_HANDLINGCHARGE_BY_Handling_Collection wrap their loop in a
' transaction; the other list methods commit row by row. Errors raised inside the Try blocks are
' rethrown after disconnectDB runs in Finally.
Imports WMS_STD_Formula

Public Class SeviceStorageCharge
    Inherits DBType_SQLServer
    Private _objItemStorageCharge As New svar_StorageCharge
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _Customer_Index As String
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

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Inserts one svar_StorageCharge row per list item and gives each row a fresh
    ''' StorageCharge_Index. There is no transaction, so each INSERT stands on its own. If the third
    ''' of five items fails, the first two rows stay in the table and the exception reaches the
    ''' caller. An empty list opens and closes the connection without running any SQL.
    ''' </summary>
    Public Sub SAVESTORAGECHARGE(ByVal objItemCollectionStorageCharge As List(Of svar_StorageCharge))
        Dim strsql As New System.Text.StringBuilder
        Dim strstoragecharge_Index As String
        Dim strCommand As String
        Dim c_AtoNo As New Sy_AutoNumber

        strCommand = ""
        Try
            ' The connection is opened once, before the loop, so every item in the list is written
            ' over the same connection.
            connectDB()
            For Each m_Storage As svar_StorageCharge In objItemCollectionStorageCharge
                ' The string is reassigned rather than appended at the start of each pass, so the
                ' previous item's SQL is discarded and the text never grows across iterations.
                strCommand = " INSERT  "
                strCommand = strCommand & " INTO svar_StorageCharge("
                strCommand = strCommand & "       StorageCharge_Index,   "
                strCommand = strCommand & "      StorageFee_Index,   "
                strCommand = strCommand & "      Customer_Index,   "
                strCommand = strCommand & "      ProductType_Index,   "
                strCommand = strCommand & "      StorageChargeGroup_Id,   "
                strCommand = strCommand & "      Currency_Index,   "
                strCommand = strCommand & "      Description,   "
                strCommand = strCommand & "      QtyStart,   "
                strCommand = strCommand & "      QtyEnd,  "
                strCommand = strCommand & "      QtyMax,   "
                strCommand = strCommand & "      Rate,   "
                strCommand = strCommand & "      Minimumrate,   "
                strCommand = strCommand & "      ServiceFee_Unit_Index,   "
                strCommand = strCommand & "      Unit_Index,   "
                strCommand = strCommand & "      ServiceCharge_Index,   "
                ' Columns and VALUES placeholders pair by position, so adding or removing a column
                ' here needs the matching placeholder at the same spot in the VALUES list.
                strCommand = strCommand & "     Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10,FreeDay,"
                strCommand = strCommand & "      add_by,add_date,add_branch,status_id"
                strCommand = strCommand & "                 )"
                strCommand = strCommand & " VALUES( "
                strCommand = strCommand & "       @StorageCharge_Index,"
                strCommand = strCommand & "       @StorageFee_Index,"
                strCommand = strCommand & "       @Customer_Index,"
                strCommand = strCommand & "       @ProductType_Index,"
                strCommand = strCommand & "       @StorageChargeGroup_Id,"
                strCommand = strCommand & "       @Currency_Index,"
                strCommand = strCommand & "       @Description,"
                strCommand = strCommand & "       @QtyStart,"
                strCommand = strCommand & "       @QtyEnd,"
                strCommand = strCommand & "       @QtyMax,"
                strCommand = strCommand & "       @Rate,"
                strCommand = strCommand & "       @Minimumrate,"
                strCommand = strCommand & "       @ServiceFee_Unit_Index,"
                strCommand = strCommand & "       @Unit_Index,"
                strCommand = strCommand & "       @ServiceCharge_Index,"
                strCommand = strCommand & "       @Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10,@FreeDay,"
                ' add_date comes from getdate(), which is the database server's clock and not the
                ' client's.
                strCommand = strCommand & "       @add_by,getdate(),@add_branch,@status_id "
                strCommand = strCommand & "       )"

                With SQLServerCommand.Parameters
                    ' The same command object serves every item, so clearing first stops the
                    ' previous item's parameters from being sent again under the same names.
                    .Clear()
                    ' The key is requested from Sy_AutoNumber on each pass under the name
                    ' StorageCharge_Index, so every inserted row gets its own value. Nothing on
                    ' m_Storage supplies this key.
                    strstoragecharge_Index = c_AtoNo.getSys_Value("StorageCharge_Index")
                    .Add("@StorageCharge_Index", SqlDbType.VarChar, 13).Value = strstoragecharge_Index
                    .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = m_Storage.StorageFee_Index
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = m_Storage.Customer_Index
                    .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = m_Storage.ProductType_Index
                    .Add("@StorageChargeGroup_Id", SqlDbType.Int, 10).Value = m_Storage.StorageChargeGroup_Id
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = m_Storage.Currency_Index
                    .Add("@Description", SqlDbType.NVarChar, 100).Value = m_Storage.Description
                    .Add("@QtyStart", SqlDbType.Float, 15).Value = m_Storage.QtyStart
                    .Add("@QtyEnd", SqlDbType.Float, 15).Value = m_Storage.QtyEnd
                    .Add("@Rate", SqlDbType.Float, 15).Value = m_Storage.Rate
                    .Add("@ServiceFee_Unit_Index", SqlDbType.Int, 13).Value = m_Storage.ServiceFee_Unit_Index
                    .Add("@Unit_Index", SqlDbType.Int, 13).Value = m_Storage.ServiceFee_Unit_Index
                    ' SqlClient binds parameters by name to the @ placeholders, not by position.
                    ' That is why @QtyMax can be added after @Rate here although its column comes
                    ' before Rate in the INSERT list.
                    .Add("@QtyMax", SqlDbType.Float, 15).Value = m_Storage.QtyMax
                    .Add("@Minimumrate", SqlDbType.Float, 15).Value = m_Storage.Minimumrate
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = m_Storage.ServiceCharge_Index
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = m_Storage.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = m_Storage.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = m_Storage.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 2000).Value = m_Storage.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 2000).Value = m_Storage.Str5
                    .Add("@Str6", SqlDbType.NVarChar, 2000).Value = m_Storage.Str6
                    .Add("@Str7", SqlDbType.NVarChar, 2000).Value = m_Storage.Str7
                    .Add("@Str8", SqlDbType.NVarChar, 2000).Value = m_Storage.Str8
                    .Add("@Str9", SqlDbType.NVarChar, 2000).Value = m_Storage.Str9
                    .Add("@Str10", SqlDbType.NVarChar, 2000).Value = m_Storage.Str10
                    .Add("@Flo1", SqlDbType.Float, 15).Value = m_Storage.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = m_Storage.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = m_Storage.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = m_Storage.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = m_Storage.Flo5
                    .Add("@Flo6", SqlDbType.Float, 15).Value = m_Storage.Flo6
                    .Add("@Flo7", SqlDbType.Float, 15).Value = m_Storage.Flo7
                    .Add("@Flo8", SqlDbType.Float, 15).Value = m_Storage.Flo8
                    .Add("@Flo9", SqlDbType.Float, 15).Value = m_Storage.Flo9
                    .Add("@Flo10", SqlDbType.Float, 15).Value = m_Storage.Flo10
                    .Add("@FreeDay", SqlDbType.Float, 15).Value = m_Storage.FreeDay
                    ' add_by and add_branch are read from shared W_Module values at insert time,
                    ' so those values must already be set by the application before this runs.
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    ' New storage-charge rows are written with status_id 0, while the location and
                    ' handling inserts below write 1.
                    .Add("@status_id", SqlDbType.Int, 10).Value = 0
                End With
                ' The SQL text and execution mode are handed to the base class. EXEC_Command then
                ' runs the command with the parameters just loaded.
                SetSQLString = strCommand
                SetCommandType = enuCommandType.SqlString
                SetEXEC_TYPE = EXEC.SqlString
                EXEC_Command()
            Next

        Catch ex As Exception
            ' The exception is passed on to the caller. Any rows already inserted earlier in the
            ' loop stay committed.
            Throw ex
        Finally
            ' The connection is closed whether the loop finished or failed partway.
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Inserts one ms_LocationServiceCharge row per list item, each with a new
    ''' LocationServiceCharge_Index from Sy_AutoNumber. As in SAVESTORAGECHARGE, rows are committed
    ''' one at a time, so a failure leaves the earlier items saved.
    ''' </summary>
    Public Sub SAVELOCATIONCHARGE(ByVal objItemCollection As List(Of ms_LocationServiceCharge))
        Dim strCommand As String
        Dim c_AtoNo As New Sy_AutoNumber

        strCommand = ""

        Try
            connectDB()
            For Each m_service As ms_LocationServiceCharge In objItemCollection

                strCommand = " INSERT INTO ms_LocationServiceCharge("
                strCommand = strCommand & "                     LocationServiceCharge_Index,"
                strCommand = strCommand & "                     ServiceCharge_Index,"
                strCommand = strCommand & "                     Location_Index,"
                strCommand = strCommand & "                     Customer_Index,"
                strCommand = strCommand & "                     Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,"
                strCommand = strCommand & "                     add_date,add_branch,Status_Id,ServiceChargeGroup_Index)"
                strCommand = strCommand & " VALUES("
                strCommand = strCommand & "                     @LocationServiceCharge_Index,"
                strCommand = strCommand & "                     @ServiceCharge_Index,"
                strCommand = strCommand & "                     @Location_Index,"
                strCommand = strCommand & "                     @Customer_Index,"
                strCommand = strCommand & "                     @Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,"
                strCommand = strCommand & "                     @add_by,getdate(),@add_branch,@Status_Id,@ServiceChargeGroup_Index) "

                With SQLServerCommand.Parameters
                    .Clear()
                    ' The key is generated inline for each item, so two items with identical data
                    ' still get two rows with different keys.
                    .Add("@LocationServiceCharge_Index", SqlDbType.VarChar, 13).Value = c_AtoNo.getSys_Value("LocationServiceCharge_Index")
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = m_service.ServiceCharge_Index
                    .Add("@Location_Index", SqlDbType.VarChar, 13).Value = m_service.Location_Index
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = m_service.Customer_Index
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = m_service.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = m_service.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = m_service.Str3
                    ' Str4 and Str5 are declared with length 100 here, whereas the storage and
                    ' handling inserts use 2000 for these fields.
                    .Add("@Str4", SqlDbType.NVarChar, 100).Value = m_service.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 100).Value = m_service.Str5
                    .Add("@Flo1", SqlDbType.Float, 15).Value = m_service.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = m_service.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = m_service.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = m_service.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = m_service.Flo5
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    ' Location charges are inserted as Status_Id 1.
                    .Add("@Status_Id", SqlDbType.Int, 10).Value = 1
                    ' ServiceChargeGroup_Index is the value that DELETE_LOCATIONCHARGE can later
                    ' filter on when it removes a customer's rows for one group.
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = m_service.ServiceChargeGroup_Index
                End With

                SetSQLString = strCommand
                SetCommandType = DBType_SQLServer.enuCommandType.SqlString
                SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString
                EXEC_Command()

            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Inserts one svar_Handling row per list item inside a single SQL transaction, so the list is
    ''' saved as a whole or not at all. Items that arrive with an empty Handling_Index get a
    ''' generated key, and that key is written back onto the caller's object.
    ''' </summary>
    Public Sub SAVEHANDLINGCHARGE(ByVal objItemCollection As List(Of svar_Handling))
        Dim strCommand As String = ""
        Dim SQLSTrans As SqlClient.SqlTransaction
        ' The connection is opened and the transaction begun before the Try. Assigning the
        ' transaction to the shared command makes every EXEC_Command in the loop run inside it. A
        ' failure in these lines is not handled by the Rollback or disconnectDB below.
        connectDB()
        SQLSTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLSTrans
        Dim c_AtoNo As New Sy_AutoNumber
        Try
            For Each m_service As svar_Handling In objItemCollection
                strCommand = " INSERT  "
                strCommand = strCommand & " INTO svar_Handling("
                strCommand = strCommand & "                 Handling_Index,"
                strCommand = strCommand & "                 StorageFee_Index,"
                strCommand = strCommand & "                 ServiceCharge_Index,"
                strCommand = strCommand & "                 Customer_Index,"
                strCommand = strCommand & "                 DocumentType_Index,"
                strCommand = strCommand & "                 Process_Id,"
                strCommand = strCommand & "                 Rate,"
                strCommand = strCommand & "                 Minimumrate,"
                strCommand = strCommand & "                 Description,"
                strCommand = strCommand & "                 Container_Index,"
                strCommand = strCommand & "                 VehicleType_Index,"
                strCommand = strCommand & "                 DocumentRef,"
                strCommand = strCommand & "                 ServiceFee_Unit_Index,"
                strCommand = strCommand & "                 Currency_Index,"
                strCommand = strCommand & "                 ProductType_Index,"
                strCommand = strCommand & "                 HandlingType_Index,"
                strCommand = strCommand & "                 ServiceGroup_Id,"
                strCommand = strCommand & "                 Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,"
                strCommand = strCommand & "                 add_by,add_date,add_branch,status_id,Type,Type_Index,ServiceChargeGroup_Index,"
                strCommand = strCommand & "                 IsAuto,IsActive,IsOverflow,IsFraction,IsHandlingType)"
                strCommand = strCommand & " VALUES( "
                strCommand = strCommand & "       @Handling_Index,"
                strCommand = strCommand & "       @StorageFee_Index,"
                strCommand = strCommand & "       @ServiceCharge_Index,"
                strCommand = strCommand & "       @Customer_Index,"
                strCommand = strCommand & "       @DocumentType_Index,"
                strCommand = strCommand & "       @Process_Id,"
                strCommand = strCommand & "       @Rate,"
                strCommand = strCommand & "       @Minimumrate,"
                strCommand = strCommand & "       @Description,"
                strCommand = strCommand & "       @Container_Index,"
                strCommand = strCommand & "       @VehicleType_Index,"
                strCommand = strCommand & "       @DocumentRef,"
                strCommand = strCommand & "       @ServiceFee_Unit_Index,"
                strCommand = strCommand & "       @Currency_Index,"
                strCommand = strCommand & "       @ProductType_Index,"
                strCommand = strCommand & "       @HandlingType_Index,"
                strCommand = strCommand & "       @ServiceGroup_Id,"
                strCommand = strCommand & "       @Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,"
                strCommand = strCommand & "       @add_by,getdate(),@add_branch,@status_id ,@Type,@Type_Index,@ServiceChargeGroup_Index,"
                strCommand = strCommand & "       @IsAuto,@IsActive,@IsOverflow,@IsFraction,@IsHandlingType)"

                With SQLServerCommand.Parameters
                    .Clear()
                    ' In VB a string compared with "" by = is also true when it is Nothing. An
                    ' item with Handling_Index Nothing therefore gets a generated key as well,
                    ' while an item that already has a key keeps it.
                    If m_service.Handling_Index = "" Then
                        m_service.Handling_Index = c_AtoNo.getSys_Value("Handling_Index")
                    End If
                    ' These names have no leading @. SqlClient still matches them to the
                    ' @Handling_Index and other placeholders in the SQL text.
                    .Add("Handling_Index", SqlDbType.VarChar, 13).Value = m_service.Handling_Index
                    .Add("StorageFee_Index", SqlDbType.VarChar, 13).Value = m_service.StorageFee_Index
                    .Add("ServiceCharge_Index", SqlDbType.VarChar, 13).Value = m_service.ServiceCharge_Index
                    .Add("Customer_Index", SqlDbType.VarChar, 13).Value = m_service.Customer_Index
                    .Add("DocumentType_Index", SqlDbType.VarChar, 13).Value = m_service.DocumentType_Index
                    .Add("Process_Id", SqlDbType.Int, 10).Value = m_service.Process_id
                    .Add("Rate", SqlDbType.Float, 15).Value = m_service.Rate
                    .Add("Minimumrate", SqlDbType.Float, 15).Value = m_service.Minimumrate
                    .Add("Description", SqlDbType.NVarChar, 200).Value = m_service.Description
                    .Add("Container_Index", SqlDbType.VarChar, 13).Value = m_service.Container_Index
                    .Add("VehicleType_Index", SqlDbType.VarChar, 13).Value = m_service.VehicleType_Index
                    .Add("DocumentRef", SqlDbType.VarChar, 13).Value = m_service.DocumentRef
                    .Add("ServiceFee_Unit_Index", SqlDbType.Int, 10).Value = m_service.ServiceFee_Unit_Index
                    .Add("Currency_Index", SqlDbType.VarChar, 13).Value = m_service.Currency_Index
                    .Add("ServiceGroup_Id", SqlDbType.Int, 10).Value = m_service.ServiceGroup_Id
                    .Add("ProductType_Index", SqlDbType.VarChar, 13).Value = m_service.ProductType_Index
                    .Add("HandlingType_Index", SqlDbType.VarChar, 13).Value = m_service.HandlingType_Index
                    .Add("Str1", SqlDbType.NVarChar, 100).Value = m_service.Str1
                    .Add("Str2", SqlDbType.NVarChar, 100).Value = m_service.Str2
                    .Add("Str3", SqlDbType.NVarChar, 100).Value = m_service.Str3
                    .Add("Str4", SqlDbType.NVarChar, 2000).Value = m_service.Str4
                    .Add("Str5", SqlDbType.NVarChar, 2000).Value = m_service.Str5
                    .Add("Flo1", SqlDbType.Float, 15).Value = m_service.Flo1
                    .Add("Flo2", SqlDbType.Float, 15).Value = m_service.Flo2
                    .Add("Flo3", SqlDbType.Float, 15).Value = m_service.Flo3
                    .Add("Flo4", SqlDbType.Float, 15).Value = m_service.Flo4
                    .Add("Flo5", SqlDbType.Float, 15).Value = m_service.Flo5
                    .Add("add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    ' Handling rows are inserted with status_id 1.
                    .Add("status_id", SqlDbType.Int, 10).Value = 1
                    .Add("Type", SqlDbType.VarChar, 100).Value = m_service.Type
                    .Add("Type_Index", SqlDbType.VarChar, 13).Value = m_service.Type_Index
                    .Add("ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = m_service.ServiceChargeGroup_Index
                    ' The five flag columns are sent as Bit from the item's IsAuto, IsActive,
                    ' IsOverflow, IsFraction and IsHandlingType values.
                    .Add("IsAuto", SqlDbType.Bit, 1).Value = m_service.IsAuto
                    .Add("IsActive", SqlDbType.Bit, 1).Value = m_service.IsActive
                    .Add("IsOverflow", SqlDbType.Bit, 1).Value = m_service.IsOverflow
                    .Add("IsFraction", SqlDbType.Bit, 1).Value = m_service.IsFraction
                    .Add("IsHandlingType", SqlDbType.Bit, 1).Value = m_service.IsHandlingType
                End With
                SetSQLString = strCommand
                SetCommandType = DBType_SQLServer.enuCommandType.SqlString
                SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString
                EXEC_Command()
            Next


            ' The commit happens only after every row has been executed. With three items where
            ' the third fails, none of the three rows remains in the table.
            SQLSTrans.Commit()
        Catch ex As Exception
            ' The rollback undoes the database rows, but keys generated in memory at the
            ' Handling_Index check stay on the earlier items. A retry with the same list therefore
            ' reuses those keys instead of drawing new ones.
            SQLSTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Rewrites existing svar_Handling rows, matched by each item's Handling_Index, one UPDATE per
    ''' item without a transaction. Type, Type_Index, ServiceChargeGroup_Index, the Is flags and
    ''' add_date are not in the SET list, so they keep their stored values. An item whose key
    ''' matches no row makes its UPDATE change zero rows.
    ''' </summary>
    Public Sub UPDATEHANDLINGCHARGE(ByVal objItemCollection As List(Of svar_Handling))
        Dim strCommand As String = " "
        Dim c_AtoNo As New Sy_AutoNumber

        Try
            ' One connection serves the whole loop. An exception on a later item leaves the
            ' earlier updates already applied.
            connectDB()
            For Each m_service As svar_Handling In objItemCollection
                strCommand = " UPDATE svar_Handling"
                strCommand = strCommand & " SET StorageFee_Index=@StorageFee_Index,"
                strCommand = strCommand & "     ServiceCharge_Index=@ServiceCharge_Index,"
                strCommand = strCommand & "     Customer_Index=@Customer_Index,"
                strCommand = strCommand & "     DocumentType_Index=@DocumentType_Index,"
                strCommand = strCommand & "     Process_Id=@Process_Id,"
                strCommand = strCommand & "     Rate=@Rate,"
                strCommand = strCommand & "     Minimumrate=@Minimumrate,"
                strCommand = strCommand & "     Description=@Description,"
                strCommand = strCommand & "     Container_Index=@Container_Index,"
                strCommand = strCommand & "     VehicleType_Index=@VehicleType_Index,"
                strCommand = strCommand & "     DocumentRef=@DocumentRef,"
                strCommand = strCommand & "     ServiceFee_Unit_Index=@ServiceFee_Unit_Index,"
                strCommand = strCommand & "     Currency_Index=@Currency_Index,"
                strCommand = strCommand & "     ServiceGroup_Id=@ServiceGroup_Id,"
                strCommand = strCommand & "     ProductType_Index=@ProductType_Index,"
                strCommand = strCommand & "     HandlingType_Index=@HandlingType_Index,"
                strCommand = strCommand & "     Str1=@Str1,"
                strCommand = strCommand & "     Str2=@Str2,"
                strCommand = strCommand & "     Str3=@Str3,"
                strCommand = strCommand & "     Str4=@Str4,"
                strCommand = strCommand & "     Str5=@Str5,"
                strCommand = strCommand & "     Flo1=@Flo1,"
                strCommand = strCommand & "     Flo2=@Flo2,"
                strCommand = strCommand & "     Flo3=@Flo3,"
                strCommand = strCommand & "     Flo4=@Flo4,"
                strCommand = strCommand & "     Flo5=@Flo5,"
                ' add_by and add_branch are overwritten with the current W_Module user and branch,
                ' so after an update they record who last saved the row.
                strCommand = strCommand & "     add_by=@add_by,"
                strCommand = strCommand & "     add_branch=@add_branch,"
                strCommand = strCommand & "     status_id=@status_id "
                ' Only the row with this exact Handling_Index is changed. The key itself is never
                ' updated.
                strCommand = strCommand & "     WHERE     "
                strCommand = strCommand & "     Handling_Index = @Handling_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Handling_Index", SqlDbType.VarChar, 13).Value = m_service.Handling_Index
                    .Add("@StorageFee_Index", SqlDbType.VarChar, 13).Value = m_service.StorageFee_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = m_service.ServiceCharge_Index
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = m_service.Customer_Index
                    .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = m_service.DocumentType_Index
                    .Add("@Process_Id", SqlDbType.Int, 10).Value = m_service.Process_id
                    .Add("@Rate", SqlDbType.Float, 15).Value = m_service.Rate
                    .Add("@Minimumrate", SqlDbType.Float, 15).Value = m_service.Minimumrate
                    .Add("@Description", SqlDbType.NVarChar, 200).Value = m_service.Description
                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = m_service.Container_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = m_service.VehicleType_Index
                    .Add("@DocumentRef", SqlDbType.VarChar, 13).Value = m_service.DocumentRef
                    .Add("@ServiceFee_Unit_Index", SqlDbType.Int, 10).Value = m_service.ServiceFee_Unit_Index
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = m_service.Currency_Index
                    .Add("@ServiceGroup_Id", SqlDbType.Int, 10).Value = m_service.ServiceGroup_Id
                    .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = m_service.ProductType_Index
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = m_service.HandlingType_Index
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = m_service.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = m_service.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = m_service.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 2000).Value = m_service.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 2000).Value = m_service.Str5
                    .Add("@Flo1", SqlDbType.Float, 15).Value = m_service.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = m_service.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = m_service.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = m_service.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = m_service.Flo5
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    ' An update resets status_id to 0, even for rows that SAVEHANDLINGCHARGE
                    ' inserted with 1.
                    .Add("@status_id", SqlDbType.Int, 10).Value = 0

                End With

                SetSQLString = strCommand
                SetCommandType = DBType_SQLServer.enuCommandType.SqlString
                SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString
                EXEC_Command()
            Next


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every svar_StorageCharge row for the customer whose Str2 column equals the second
    ''' argument. The group value is compared with Str2, not with a ServiceChargeGroup_Index column.
    ''' </summary>
    Public Sub DELETE_STORAGECHARGE(ByVal _Customer_Index As String, ByVal _ServiceChargeGroup_index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_StorageCharge "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            _sSQL = _sSQL & " and Str2=@Str2"
            With SQLServerCommand.Parameters
                .Clear()
                ' If(x, "") turns a Nothing argument into an empty string. A call with Nothing
                ' therefore deletes only rows whose column holds "", not every row.
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(_Customer_Index, "")
                .Add("@Str2", SqlDbType.NVarChar).Value = If(_ServiceChargeGroup_index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            ' The command is fully prepared before the connection is opened. connectDB and
            ' EXEC_Command are the only steps here that touch the database.
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the single svar_StorageCharge row with the given StorageCharge_Index. Passing
    ''' Nothing deletes only a row whose key is the empty string.
    ''' </summary>
    Public Sub DELETE_STORAGECHARGEITEM(ByVal pstrStorageCharge_Index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_StorageCharge "
            _sSQL = _sSQL & " WHERE  StorageCharge_Index=@StorageCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@StorageCharge_Index", SqlDbType.VarChar).Value = If(pstrStorageCharge_Index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every svar_StorageCharge row for one customer and one ServiceCharge_Index in a
    ''' single statement. Both conditions must match, so a row for the same customer under another
    ''' service charge is kept.
    ''' </summary>
    Public Sub DELETE_STORAGECHARGE_ALL(ByVal pstrCustomer_Index As String, ByVal pstrServiceCharge_Index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_StorageCharge "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            _sSQL = _sSQL & " and ServiceCharge_Index=@ServiceCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(pstrCustomer_Index, "")
                .Add("@ServiceCharge_Index", SqlDbType.VarChar).Value = If(pstrServiceCharge_Index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes ms_LocationServiceCharge rows for a customer, narrowed by location and group only
    ''' when those arguments are non-empty. For example, ("C1", "G1", "") removes all of C1's rows
    ''' in group G1 at every location, and ("C1", "", "") removes all of C1's location charges.
    ''' </summary>
    Public Sub DELETE_LOCATIONCHARGE(ByVal _cus_index As String, ByVal ServiceChargeGroup_Index As String, Optional ByVal _Location_Index As String = "")
        Dim _sSQL As String
        _sSQL = ""
        Try
            ' Parameters are cleared before any are added because the number added below depends
            ' on which filters apply.
            SQLServerCommand.Parameters.Clear()
            _sSQL = " Delete ms_LocationServiceCharge "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = If(_cus_index, "")
            ' An empty location adds no condition, which widens the delete to all locations for
            ' the customer.
            If _Location_Index <> "" Then
                _sSQL = _sSQL & " and Location_Index=@Location_Index"
                SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar).Value = _Location_Index
            End If
            ' In VB, Nothing <> "" is False, so a Nothing group behaves like an empty one and adds
            ' no group filter.
            If ServiceChargeGroup_Index <> "" Then
                _sSQL = _sSQL & " and ServiceChargeGroup_Index=@ServiceChargeGroup_Index"
                SQLServerCommand.Parameters.Add("@ServiceChargeGroup_Index", SqlDbType.VarChar).Value = ServiceChargeGroup_Index
            End If
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes a customer's svar_Handling rows in one ServiceChargeGroup_Index, except rows whose
    ''' ServiceFee_Unit_Index is 8.
    ''' </summary>
    Public Sub DELETE_HANDLINGGROUPCHARGE(ByVal _cus_index As String, ByVal _ServiceChargeGroup_index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_Handling "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            _sSQL = _sSQL & " and ServiceChargeGroup_Index=@ServiceChargeGroup_Index"

            ' Rows whose ServiceFee_Unit_Index is 8 survive this delete. Under SQL three-valued
            ' logic, rows where ServiceFee_Unit_Index is NULL also survive, because NULL NOT IN
            ' (8) is not true.
            _sSQL = _sSQL & " and  ServiceFee_Unit_Index not in(8)"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(_cus_index, "")
                .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar).Value = If(_ServiceChargeGroup_index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every svar_Handling row for one customer and one ServiceCharge_Index. Unlike
    ''' DELETE_HANDLINGGROUPCHARGE, this has no exception for a particular ServiceFee_Unit_Index.
    ''' </summary>
    Public Sub DELETE_HANDLINGCHARGE_ALL(ByVal pstrCustomer_Index As String, ByVal pstrServiceCharge_Index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_Handling "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            _sSQL = _sSQL & " and ServiceCharge_Index=@ServiceCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(pstrCustomer_Index, "")
                .Add("@ServiceCharge_Index", SqlDbType.VarChar).Value = If(pstrServiceCharge_Index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the single svar_Handling row with this Handling_Index. A Nothing argument becomes ""
    ''' and matches only a row with an empty key.
    ''' </summary>
    Public Sub DELETE_HANDLINGCHARGE_BY_Handling_index(ByVal _Handling_index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete svar_Handling "
            _sSQL = _sSQL & " WHERE  Handling_Index=@Handling_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Handling_Index", SqlDbType.VarChar).Value = If(_Handling_index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the svar_Handling rows named by the items' Handling_Index values inside one
    ''' transaction, so either all listed rows go or none do. An empty list commits an empty
    ''' transaction.
    ''' </summary>
    Public Sub DELETE_HANDLINGCHARGE_BY_Handling_Collection(ByVal pobjCollectionHandling As List(Of svar_Handling))
        Dim _sSQL As String
        _sSQL = ""
        Dim SQLSTrans As SqlClient.SqlTransaction
        connectDB()
        ' As in SAVEHANDLINGCHARGE, the transaction is attached to the shared command before the
        ' loop, so each per-item DELETE joins it. These setup lines sit outside the Try.
        SQLSTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLSTrans

        Try
            For Each OBJITEm As svar_Handling In pobjCollectionHandling
                _sSQL = " Delete svar_Handling "
                _sSQL = _sSQL & " WHERE  Handling_Index=@Handling_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    ' An item with Handling_Index Nothing is sent as "", so it removes only a row
                    ' whose key is empty. A key that matches no row simply deletes nothing.
                    .Add("@Handling_Index", SqlDbType.VarChar).Value = If(OBJITEm.Handling_Index, "")
                End With

                SetSQLString = _sSQL
                SetCommandType = DBType_SQLServer.enuCommandType.SqlString
                SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

                EXEC_Command()
            Next
            ' The commit is reached only after every item's DELETE has run without an exception.
            SQLSTrans.Commit()


        Catch ex As Exception
            ' Any failure rolls back the deletes already run for earlier items, so the table is
            ' left as it was before the call.
            SQLSTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Deletes every ms_SkuServiceNoCharge row for a customer and service charge pair, using the
    ''' same null-to-empty conversion as the other delete methods.
    ''' </summary>
    Public Sub DELETE_SKUCHARGE(ByVal _cus_index As String, ByVal _sv_index As String)
        Dim _sSQL As String
        _sSQL = ""
        Try
            _sSQL = " Delete ms_SkuServiceNoCharge "
            _sSQL = _sSQL & " WHERE  Customer_Index=@Customer_Index"
            _sSQL = _sSQL & " and ServiceCharge_Index=@ServiceCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(_cus_index, "")
                .Add("@ServiceCharge_Index", SqlDbType.VarChar).Value = If(_sv_index, "")
            End With
            SetSQLString = _sSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SqlString
            SetEXEC_TYPE = DBType_SQLServer.EXEC.SqlString

            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
