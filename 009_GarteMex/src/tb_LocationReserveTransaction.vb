' Saves a location-reservation document, one tb_LocationReserve header plus its
' tb_LocationReserveitem rows, and marks the reserved locations in ms_location. Each public method
' opens a connection, begins a transaction on the inherited SQLServerCommand and runs
' parameterised statements through EXEC_Command. It then commits, or rolls back and rethrows on
' any exception. InsertData and UpdateData read the header and item list held in the fields, so
' they depend on the two-argument constructor. Reserving an item sets its location's action_Id to
' 2, while releasing sets action_Id to 1 for items whose status is not 2 or -1 and deletes those
' items.
Imports BELLENEX_Formula
Public Class tb_LocationReserveTransaction
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Header values written by InsertData and UpdateData; a blank LocationReserve_Index or
    ''' LocationReserve_No is filled in on this field during a save, and the number is what both
    ''' methods return.
    ''' </summary>
    Private _objHeader As New tb_LocationReserve
    ''' <summary>
    ''' Item rows to insert. The parameterless constructor leaves this Nothing, so the For Each in
    ''' InsertData or UpdateData throws after earlier statements have run, and the transaction is
    ''' rolled back. An empty list writes no item rows.
    ''' </summary>
    Private _objItemCollection As List(Of tb_LocationReserveitem)

    ''' <summary>
    ''' Leaves the header as a fresh tb_LocationReserve and the item list as Nothing, so only
    ''' ClearReserveLocation, which takes its index as an argument, works without further setup.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Stores the passed header and list without validation; the list field holds a reference to
    ''' the caller's List, so items added to it before a save are inserted too.
    ''' </summary>
    Sub New(ByVal objHeader As tb_LocationReserve, ByVal objItemCollection As List(Of tb_LocationReserveitem))
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    ''' <summary>
    ''' Inserts the header, then for each item inserts its row and sets action_Id to 2 on its
    ''' location, all in one transaction. Returns the header's LocationReserve_No, which may have
    ''' been generated here; with an empty item list only the header row is written.
    ''' </summary>
    Public Function InsertData() As String
        Dim strSql As String = ""
        ' connectDB, Connection and SQLServerCommand come from the DBType_SQLServer base class.
        connectDB()
        Dim objTransac As SqlClient.SqlTransaction
        objTransac = Connection.BeginTransaction
        ' The transaction is attached to the shared command before any statement runs, so every
        ' statement below executes inside it and is undone together on rollback.
        SQLServerCommand.Transaction = objTransac
        Try
            ' A blank index, after Trim, is replaced by a value from Sy_AutoNumber under the key
            ' "LocationReserve_Index"; a non-blank one supplied by the caller is kept as is.
            If Trim(_objHeader.LocationReserve_Index) = "" Then
                Dim objAutoNumber As New Sy_AutoNumber
                _objHeader.LocationReserve_Index = objAutoNumber.getSys_Value("LocationReserve_Index")
                objAutoNumber = Nothing
            End If

            ' Likewise a blank document number is obtained from Sy_DocumentNumber with the
            ' arguments "LR", the column name and the table name; an existing number is kept.
            If Trim(_objHeader.LocationReserve_No) = "" Then
                Dim objDocNo As New Sy_DocumentNumber
                _objHeader.LocationReserve_No = objDocNo.getAuto_DocumentNumber("LR", "LocationReserve_No", "tb_LocationReserve")
                objDocNo = Nothing
            End If

            'Insert Header
            strSql = " INSERT INTO tb_LocationReserve" & _
                     "(LocationReserve_Index,LocationReserve_No,LocationReserve_Date,Customer_Index,DocumentType_Index,sku_index,PLot,Remark,Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch)" & _
                     "       VALUES(@LocationReserve_Index,@LocationReserve_No,@LocationReserve_Date,@Customer_Index,@DocumentType_Index,@sku_index,@PLot,@Remark,@Status,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch)"
            With SQLServerCommand.Parameters
                ' Parameters are cleared first because the same SQLServerCommand is reused for
                ' every statement in this method, and leftovers from the previous statement would
                ' otherwise be sent with this one.
                .Clear()
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
                .Add("@LocationReserve_No", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_No
                ' SmallDateTime stores only whole minutes, so any seconds in LocationReserve_Date
                ' are rounded on the server; a date outside the SmallDateTime range fails the
                ' insert and triggers the rollback.
                .Add("@LocationReserve_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.LocationReserve_Date
                .Add("@Customer_Index", SqlDbType.VarChar, 50).Value = _objHeader.Customer_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 20).Value = _objHeader.DocumentType_Index
                .Add("@sku_index", SqlDbType.VarChar, 50).Value = _objHeader.sku_index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = _objHeader.PLot
                .Add("@Remark", SqlDbType.VarChar, 2000).Value = _objHeader.Remark
                .Add("@Status", SqlDbType.Int, 10).Value = _objHeader.Status
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No5
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _objHeader.Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _objHeader.Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _objHeader.Str8
                ' Str9 and Str10 take up to 2000 characters, while Str1 to Str8 take 100; all ten
                ' are NVarChar, unlike the item str fields below.
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objHeader.Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objHeader.Str10
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objHeader.Flo5
                ' add_by and add_branch come from the W_Module globals rather than the header,
                ' while add_date is taken from the server clock by getdate() in the SQL text.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
            End With

            ' The inherited Set properties configure a text, non-query execution before
            ' EXEC_Command runs it; the same four-step pattern follows every parameter block in
            ' this class.
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            'Insert Item
            For Each objItem In _objItemCollection
                ' Each item with a blank index gets one from Sy_AutoNumber under the key
                ' "ReserveLocation_Index", a different key from the header's.
                If Trim(objItem.LocationReserveitem_Index) = "" Then
                    Dim objAutoNumber As New Sy_AutoNumber
                    objItem.LocationReserveitem_Index = objAutoNumber.getSys_Value("ReserveLocation_Index")
                    objAutoNumber = Nothing
                End If

                'Insert Detail
                strSql = " INSERT INTO tb_LocationReserveitem" & _
                        "(LocationReserveitem_Index,LocationReserve_Index,Location_Index,Sku_Index,PLot,Reserve_Date,Putaway_Date,Status,str1,str2,str3,str4,str5,str6,str7,str8,str9,str10,flo1,flo2,flo3,flo4,flo5,add_by,add_date,add_branch)" & _
                        "       VALUES(@LocationReserveitem_Index,@LocationReserve_Index,@Location_Index,@Sku_Index,@PLot,@Reserve_Date,@Putaway_Date,@Status,@str1,@str2,@str3,@str4,@str5,@str6,@str7,@str8,@str9,@str10,@flo1,@flo2,@flo3,@flo4,@flo5,@add_by,getdate(),@add_branch)"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@LocationReserveitem_Index", SqlDbType.VarChar, 50).Value = objItem.LocationReserveitem_Index
                    ' The header's index, possibly assigned above, is written into every item so
                    ' each row points at the header inserted earlier in this same transaction.
                    .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
                    .Add("@Location_Index", SqlDbType.VarChar, 50).Value = objItem.Location_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 50).Value = objItem.Sku_Index
                    .Add("@PLot", SqlDbType.VarChar, 50).Value = objItem.PLot
                    ' Reserve_Date and Putaway_Date are SmallDateTime too, so the same minute
                    ' rounding and range apply.
                    .Add("@Reserve_Date", SqlDbType.SmallDateTime, 16).Value = objItem.Reserve_Date
                    .Add("@Putaway_Date", SqlDbType.SmallDateTime, 16).Value = objItem.Putaway_Date
                    .Add("@Status", SqlDbType.Int, 10).Value = objItem.Status
                    ' Item str1 to str10 are all VarChar of 50, narrower and non-Unicode compared
                    ' with the header's Str fields.
                    .Add("@str1", SqlDbType.VarChar, 50).Value = objItem.str1
                    .Add("@str2", SqlDbType.VarChar, 50).Value = objItem.str2
                    .Add("@str3", SqlDbType.VarChar, 50).Value = objItem.str3
                    .Add("@str4", SqlDbType.VarChar, 50).Value = objItem.str4
                    .Add("@str5", SqlDbType.VarChar, 50).Value = objItem.str5
                    .Add("@str6", SqlDbType.VarChar, 50).Value = objItem.str6
                    .Add("@str7", SqlDbType.VarChar, 50).Value = objItem.str7
                    .Add("@str8", SqlDbType.VarChar, 50).Value = objItem.str8
                    .Add("@str9", SqlDbType.VarChar, 50).Value = objItem.str9
                    .Add("@str10", SqlDbType.VarChar, 50).Value = objItem.str10
                    .Add("@flo1", SqlDbType.Float, 15).Value = objItem.flo1
                    .Add("@flo2", SqlDbType.Float, 15).Value = objItem.flo2
                    .Add("@flo3", SqlDbType.Float, 15).Value = objItem.flo3
                    .Add("@flo4", SqlDbType.Float, 15).Value = objItem.flo4
                    .Add("@flo5", SqlDbType.Float, 15).Value = objItem.flo5
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                End With

                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
                ' After each item insert, its location gets action_Id 2; a location that appears
                ' in two items is simply updated twice, with the same result.
                strSql = " Update ms_location set "
                strSql &= " action_Id=2 "
                strSql &= " where location_index=@Location_Index "

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Location_Index", SqlDbType.VarChar, 13).Value = objItem.Location_Index
                End With
                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next

            ' Commits only after the header, every item and every location update have succeeded;
            ' any exception in between reaches the rollback below instead.
            objTransac.Commit()
            ' Returns the document number, either the caller's or the one generated above.
            Return _objHeader.LocationReserve_No
        Catch ex As Exception
            ' Rolls back so no partial reservation remains, then rethrows the caught exception to
            ' the caller; disconnectDB in Finally runs after both commit and rollback.
            objTransac.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Releases a reservation by index and returns True when both statements succeed; a failure
    ''' rethrows rather than returning False. Items with status 2 or -1, and their location flags,
    ''' are left alone, and the header row is not touched. Example: items with statuses 0, 2 and -1
    ''' leave only the status-0 item's location reset to action_Id 1 and only that item deleted.
    ''' </summary>
    Public Function ClearReserveLocation(ByVal strLocationReserve_Index As String) As Boolean
        Dim strSql As String = ""
        connectDB()
        Dim objTransac As SqlClient.SqlTransaction
        objTransac = Connection.BeginTransaction
        SQLServerCommand.Transaction = objTransac
        Try
            'Clear Reserve

            strSql = " Update ms_location set "
            ' The location reset must run before the delete below, because its subquery finds the
            ' locations through the very item rows the delete removes; in the other order nothing
            ' would be reset.
            strSql &= " action_Id=1 "
            strSql &= "   where location_index in (SELECT  location_index "
            strSql &= "   FROM  tb_LocationReserveitem   "
            strSql &= "  WHERE  LocationReserve_Index = @LocationReserve_Index AND status not in (2,-1) )"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = strLocationReserve_Index
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            'Delete tb_LocationReserveitem
            strSql = " delete tb_LocationReserveitem WHERE LocationReserve_Index=@LocationReserve_Index AND status not in (2,-1) "
            ' The delete uses the same status filter as the reset, so exactly the items whose
            ' locations were reset are removed.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = strLocationReserve_Index
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Commits the reset and delete together; an index with no matching items still commits
            ' and returns True.
            objTransac.Commit()
            Return True
        Catch ex As Exception
            objTransac.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds an existing reservation in one transaction. It releases and deletes the items not
    ''' in status 2 or -1, updates the header, then inserts every item in the list and marks each
    ''' location with action_Id 2. Returns LocationReserve_No; items in status 2 or -1 stay in place
    ''' alongside the newly inserted ones.
    ''' </summary>
    Public Function UpdateData() As String
        Dim strSql As String = ""
        connectDB()
        Dim objTransac As SqlClient.SqlTransaction
        objTransac = Connection.BeginTransaction
        SQLServerCommand.Transaction = objTransac
        Try
            'Clear Reserve
            strSql = " Update ms_location set "
            ' Same release as ClearReserveLocation, keyed on the header's index as it stood on
            ' entry; the reset again has to precede the delete.
            strSql &= " action_Id=1 "
            strSql &= "   where location_index in (SELECT  location_index "
            strSql &= "   FROM  tb_LocationReserveitem   "
            strSql &= "  WHERE  LocationReserve_Index = @LocationReserve_Index AND status not in (2,-1) )"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            'Delete tb_LocationReserveitem
            strSql = " delete tb_LocationReserveitem WHERE LocationReserve_Index=@LocationReserve_Index AND status not in (2,-1) "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Index and number are filled in only after the release step, so the release
            ' statements above used the index as it was before any generation.
            If Trim(_objHeader.LocationReserve_Index) = "" Then
                Dim objAutoNumber As New Sy_AutoNumber
                _objHeader.LocationReserve_Index = objAutoNumber.getSys_Value("LocationReserve_Index")
                objAutoNumber = Nothing
            End If

            ' Same document numbering as InsertData; an existing number is kept.
            If Trim(_objHeader.LocationReserve_No) = "" Then
                Dim objDocNo As New Sy_DocumentNumber
                _objHeader.LocationReserve_No = objDocNo.getAuto_DocumentNumber("LR", "LocationReserve_No", "tb_LocationReserve")
                objDocNo = Nothing
            End If

            'Update Header
            strSql = " UPDATE tb_LocationReserve SET " _
                     & "LocationReserve_Index=@LocationReserve_Index, " _
                     & "    LocationReserve_No=@LocationReserve_No, " _
                     & "    LocationReserve_Date=@LocationReserve_Date, " _
                     & "    Customer_Index=@Customer_Index, " _
                     & "    DocumentType_Index=@DocumentType_Index, " _
                     & "    sku_index=@sku_index, " _
                     & "    PLot=@PLot, " _
                     & "    Remark=@Remark, " _
                     & "    Status=@Status, " _
                     & "    Ref_No1=@Ref_No1, " _
                     & "    Ref_No2=@Ref_No2, " _
                     & "    Ref_No3=@Ref_No3, " _
                     & "    Ref_No4=@Ref_No4, " _
                     & "    Ref_No5=@Ref_No5, " _
                     & "    Str1=@Str1, " _
                     & "    Str2=@Str2, " _
                     & "    Str3=@Str3, " _
                     & "    Str4=@Str4, " _
                     & "    Str5=@Str5, " _
                     & "    Str6=@Str6, " _
                     & "    Str7=@Str7, " _
                     & "    Str8=@Str8, " _
                     & "    Str9=@Str9, " _
                     & "    Str10=@Str10, " _
                     & "    Flo1=@Flo1, " _
                     & "    Flo2=@Flo2, " _
                     & "    Flo3=@Flo3, " _
                     & "    Flo4=@Flo4, " _
                     & "    Flo5=@Flo5, " _
                     & "    update_by=@update_by, " _
                     & "    update_date=getdate(), " _
                     & "    update_branch=@update_branch      " _
                     & "      WHERE          LocationReserve_Index = @LocationReserve_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' The header row is matched by LocationReserve_Index in the WHERE clause, and the
                ' SET also writes that index to itself; the add columns keep their insert values
                ' while the update columns are written.
                .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
                .Add("@LocationReserve_No", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_No
                .Add("@LocationReserve_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.LocationReserve_Date
                .Add("@Customer_Index", SqlDbType.VarChar, 50).Value = _objHeader.Customer_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 20).Value = _objHeader.DocumentType_Index
                .Add("@sku_index", SqlDbType.VarChar, 50).Value = _objHeader.sku_index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = _objHeader.PLot
                .Add("@Remark", SqlDbType.VarChar, 2000).Value = _objHeader.Remark
                .Add("@Status", SqlDbType.Int, 10).Value = _objHeader.Status
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No5
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _objHeader.Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _objHeader.Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _objHeader.Str8
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _objHeader.Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _objHeader.Str10
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objHeader.Flo5
                ' The audit user and branch come from the W_Module globals, and update_date from
                ' getdate() on the server.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            'Insert Item
            For Each objItem In _objItemCollection
                ' Item numbering and insert mirror InsertData: every item in the list becomes a
                ' new row, whether or not it arrived with an index.
                If Trim(objItem.LocationReserveitem_Index) = "" Then
                    Dim objAutoNumber As New Sy_AutoNumber
                    objItem.LocationReserveitem_Index = objAutoNumber.getSys_Value("ReserveLocation_Index")
                    objAutoNumber = Nothing
                End If
                'Insert Detail

                strSql = " INSERT INTO tb_LocationReserveitem" & _
                     "(LocationReserveitem_Index,LocationReserve_Index,Location_Index,Sku_Index,PLot,Reserve_Date,Putaway_Date,Status,str1,str2,str3,str4,str5,str6,str7,str8,str9,str10,flo1,flo2,flo3,flo4,flo5,add_by,add_date,add_branch)" & _
                     "       VALUES(@LocationReserveitem_Index,@LocationReserve_Index,@Location_Index,@Sku_Index,@PLot,@Reserve_Date,@Putaway_Date,@Status,@str1,@str2,@str3,@str4,@str5,@str6,@str7,@str8,@str9,@str10,@flo1,@flo2,@flo3,@flo4,@flo5,@add_by,getdate(),@add_branch)"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@LocationReserveitem_Index", SqlDbType.VarChar, 50).Value = objItem.LocationReserveitem_Index
                    ' Links each re-inserted item to this header's index, the same one the release
                    ' step used.
                    .Add("@LocationReserve_Index", SqlDbType.VarChar, 50).Value = _objHeader.LocationReserve_Index
                    .Add("@Location_Index", SqlDbType.VarChar, 50).Value = objItem.Location_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 50).Value = objItem.Sku_Index
                    .Add("@PLot", SqlDbType.VarChar, 50).Value = objItem.PLot
                    .Add("@Reserve_Date", SqlDbType.SmallDateTime, 16).Value = objItem.Reserve_Date
                    .Add("@Putaway_Date", SqlDbType.SmallDateTime, 16).Value = objItem.Putaway_Date
                    .Add("@Status", SqlDbType.Int, 10).Value = objItem.Status
                    .Add("@str1", SqlDbType.VarChar, 50).Value = objItem.str1
                    .Add("@str2", SqlDbType.VarChar, 50).Value = objItem.str2
                    .Add("@str3", SqlDbType.VarChar, 50).Value = objItem.str3
                    .Add("@str4", SqlDbType.VarChar, 50).Value = objItem.str4
                    .Add("@str5", SqlDbType.VarChar, 50).Value = objItem.str5
                    .Add("@str6", SqlDbType.VarChar, 50).Value = objItem.str6
                    .Add("@str7", SqlDbType.VarChar, 50).Value = objItem.str7
                    .Add("@str8", SqlDbType.VarChar, 50).Value = objItem.str8
                    .Add("@str9", SqlDbType.VarChar, 50).Value = objItem.str9
                    .Add("@str10", SqlDbType.VarChar, 50).Value = objItem.str10
                    .Add("@flo1", SqlDbType.Float, 15).Value = objItem.flo1
                    .Add("@flo2", SqlDbType.Float, 15).Value = objItem.flo2
                    .Add("@flo3", SqlDbType.Float, 15).Value = objItem.flo3
                    .Add("@flo4", SqlDbType.Float, 15).Value = objItem.flo4
                    .Add("@flo5", SqlDbType.Float, 15).Value = objItem.flo5
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                End With

                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' Marks each re-inserted item's location with action_Id 2, as InsertData does,
                ' after the release step above has reset the old ones to 1.
                strSql = " Update ms_location set "
                strSql &= " action_Id=2 "
                strSql &= " where location_index=@Location_Index "

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Location_Index", SqlDbType.VarChar, 13).Value = objItem.Location_Index
                End With
                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next
            ' A single commit covers the release, header update and re-insert, so a failure on any
            ' item restores the old items and location flags.
            objTransac.Commit()
            Return _objHeader.LocationReserve_No
        Catch ex As Exception
            ' Rolls back everything from the release onward and rethrows; the connection is closed
            ' in Finally.
            objTransac.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
