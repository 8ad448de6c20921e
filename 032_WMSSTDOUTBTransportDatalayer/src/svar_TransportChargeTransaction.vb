' Saves or removes a transport charge header row and its per-drop rate rows in SQL Server,
' choosing the action from the operation type given to the constructor. SaveData sends ADDNEW and
' UPDATE to InsertData and CANCEL to DeleteData. InsertData first checks whether the header
' exists, then updates or inserts it, deletes every per-drop row for that index, and re-inserts
' one row per item in the collection, all under one transaction. Every statement runs through the
' inherited command by setting the SQL text, command type and execution type, then calling
' EXEC_Command. Outcomes come back as the string "PASS" or as an exception message rather than as
' a thrown error.
Imports System.Data.SqlClient
Public Class svar_TransportChargeTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Set by every constructor and read only by SaveData to pick the branch.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Supplies every header parameter in InsertData. It is replaced only by the three-argument
    ''' constructor, so ADDNEW or UPDATE built with the other constructors save a freshly created
    ''' default header.
    ''' </summary>
    Private _objTransportCharge As New svar_TransportCharge
    Private _objTransportChargePerDropItem As New svar_TransportChargePerDropItem
    ''' <summary>
    ''' Iterated by InsertData after the existing per-drop rows are deleted, so an empty list leaves
    ''' the header with no per-drop rows once the save commits.
    ''' </summary>
    Private _objTransportChargePerDropItemCollection As New List(Of svar_TransportChargePerDropItem)
    ''' <summary>
    ''' Key used only by DeleteData. InsertData reads the key from _objTransportCharge instead, so a
    ''' CANCEL caller must set this property before calling SaveData.
    ''' </summary>
    Private _TransportCharge_Index As String = ""
    Public Property TransportCharge_Index As String
        Get
            Return _TransportCharge_Index
        End Get
        Set(ByVal pstrValue As String)
            _TransportCharge_Index = pstrValue
        End Set
    End Property
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        SEARCH
        CANCEL
    End Enum
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Keeps only the operation type. A CANCEL object built here still needs TransportCharge_Index
    ''' set separately.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Constructor for ADDNEW and UPDATE, since it is the only one that fills the header and the
    ''' item collection InsertData reads.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objTransportCharge As svar_TransportCharge, ByVal objTransportChargePerDropItemCollection As List(Of svar_TransportChargePerDropItem))
        objStatus = Operation_Type
        _objTransportCharge = objTransportCharge
        _objTransportChargePerDropItemCollection = objTransportChargePerDropItemCollection
    End Sub
    ''' <summary>
    ''' InsertData and DeleteData catch their own errors and return the message. Exceptions reaching
    ''' this Catch are only those raised before their Try blocks, such as from connectDB, and they
    ''' are rethrown.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Return InsertData()
                Case enuOperation_Type.UPDATE
                    ' UPDATE shares InsertData with ADDNEW because InsertData decides UPDATE
                    ' versus INSERT from the database, not from objStatus.
                    Return InsertData()
                Case enuOperation_Type.CANCEL
                    Return DeleteData()
                ' SEARCH falls here and does nothing, returning an empty string rather than
                ' "PASS".
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Function InsertData() As String
        Dim strQuery As String = ""
        Dim dbTransaction As SqlTransaction

        connectDB()
        ' Attaching the transaction to the shared command before the existence check puts the
        ' check and every write below in the same transaction.
        dbTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = dbTransaction
        Try
            ' Because this check decides the statement, ADDNEW on an index that already exists
            ' updates that row instead of failing on a duplicate.
            Dim isDataExist As Boolean = IsExist_TransportCharge(_objTransportCharge.TransportCharge_Index)
            If isDataExist Then
                ' UPDATE leaves add_by, add_date, add_branch and status_id as they were.
                ' update_date comes from the server clock through getdate().
                strQuery = " UPDATE svar_TransportCharge " & _
                                " SET  " & _
                                "   Customer_Index=@Customer_Index, " & _
                                "    TransportRegion_Index=@TransportRegion_Index, " & _
                                "    TransportJobType_Index=@TransportJobType_Index, " & _
                                "    Currency_Index=@Currency_Index, " & _
                                "    TransportChargeGroup_Id=@TransportChargeGroup_Id, " & _
                                "    RateTransportPerTrip=@RateTransportPerTrip, " & _
                                "    Percent_TransportChargeTopUp=@Percent_TransportChargeTopUp,Minimum_Drop=@Minimum_Drop,Minimum_Rate=@Minimum_Rate, " & _
                                "    Description=@Description, " & _
                                "    Str1=@Str1, " & _
                                "    Str2=@Str2, " & _
                                "    Str3=@Str3, " & _
                                "    Str4=@Str4, " & _
                                "    Str5=@Str5, " & _
                                "    Flo1=@Flo1, " & _
                                "    Flo2=@Flo2, " & _
                                "    Flo3=@Flo3, " & _
                                "    Flo4=@Flo4, " & _
                                "    Flo5=@Flo5, " & _
                                "    update_by=@update_by, " & _
                                "    update_date=getdate(), " & _
                                "    update_branch=@update_branch " & _
                                "          WHERE " & _
                                "         TransportCharge_Index = @TransportCharge_Index"

            Else
                ' A new header always gets status_id 1, and add_date comes from the server clock.
                strQuery = " INSERT INTO svar_TransportCharge" & _
                                 "(TransportCharge_Index,Customer_Index,TransportRegion_Index,TransportJobType_Index,Currency_Index,TransportChargeGroup_Id,RateTransportPerTrip,Percent_TransportChargeTopUp,Minimum_Drop,Minimum_Rate,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,status_id) " & _
                                 "      VALUES(@TransportCharge_Index,@Customer_Index,@TransportRegion_Index,@TransportJobType_Index,@Currency_Index,@TransportChargeGroup_Id,@RateTransportPerTrip,@Percent_TransportChargeTopUp,@Minimum_Drop,@Minimum_Rate,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@status_id)"
            End If

            ' One parameter set serves both statements. For UPDATE, @add_by, @add_branch and
            ' @status_id are added but not referenced, and for INSERT the two @update_ parameters
            ' are unused.
            With SQLServerCommand.Parameters
                ' Clearing is required because the same command object still holds the parameter
                ' from IsExist_TransportCharge.
                .Clear()
                .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.TransportCharge_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.Customer_Index
                .Add("@TransportRegion_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.TransportRegion_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.Currency_Index
                .Add("@TransportChargeGroup_Id", SqlDbType.Int, 10).Value = _objTransportCharge.TransportChargeGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _objTransportCharge.RateTransportPerTrip
                .Add("@Percent_TransportChargeTopUp", SqlDbType.Float, 15).Value = _objTransportCharge.Percent_TransportChargeTopUp
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _objTransportCharge.Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _objTransportCharge.Minimum_Rate
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _objTransportCharge.Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objTransportCharge.Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _objTransportCharge.Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _objTransportCharge.Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _objTransportCharge.Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _objTransportCharge.Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objTransportCharge.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objTransportCharge.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objTransportCharge.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objTransportCharge.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objTransportCharge.Flo5
                ' The header's user and branch come from the module-level session values, while
                ' per-drop rows take add_by and add_branch from each item.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

                .Add("@status_id", SqlDbType.Int, 10).Value = 1
            End With

            SetSQLString = strQuery
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' Delete-then-reinsert makes the collection the complete replacement set. Any stored
            ' row for this index that is missing from the list is gone after commit. If a later
            ' insert fails, the rollback restores the old rows.
            strQuery = " DELETE svar_TransportChargePerDropItem WHERE TransportCharge_Index=@TransportCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = _objTransportCharge.TransportCharge_Index
            End With
            SetSQLString = strQuery
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' Rows are inserted one statement per item, in list order, each with its parameters
            ' rebuilt from scratch.
            For Each objTransportChargePerDropItem As svar_TransportChargePerDropItem In _objTransportChargePerDropItemCollection

                strQuery = " INSERT INTO svar_TransportChargePerDropItem" & _
                                                 "(TransportChargePerDropItem_Index,TransportCharge_Index,QtyDropStart,QtyDropEnd,QtyDropMax,RateTransportPerDrop,isOverflow,OverflowPerDrop,OverflowPerDropUnit,OverflowRate,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,status_id) " & _
                                                 "      VALUES(@TransportChargePerDropItem_Index,@TransportCharge_Index,@QtyDropStart,@QtyDropEnd,@QtyDropMax,@RateTransportPerDrop,@isOverflow,@OverflowPerDrop,@OverflowPerDropUnit,@OverflowRate,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@status_id)"

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@TransportChargePerDropItem_Index", SqlDbType.VarChar, 13).Value = objTransportChargePerDropItem.TransportChargePerDropItem_Index
                    ' The foreign key comes from the item, not the header. Items must carry the
                    ' header's TransportCharge_Index, or their rows attach to a different header
                    ' while this header's rows stay deleted.
                    .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = objTransportChargePerDropItem.TransportCharge_Index
                    .Add("@QtyDropStart", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.QtyDropStart
                    .Add("@QtyDropEnd", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.QtyDropEnd
                    .Add("@QtyDropMax", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.QtyDropMax
                    .Add("@RateTransportPerDrop", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.RateTransportPerDrop
                    .Add("@isOverflow", SqlDbType.Bit, 1).Value = objTransportChargePerDropItem.isOverflow
                    .Add("@OverflowPerDrop", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.OverflowPerDrop
                    .Add("@OverflowPerDropUnit", SqlDbType.Int, 10).Value = objTransportChargePerDropItem.OverflowPerDropUnit
                    .Add("@OverflowRate", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.OverflowRate
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = objTransportChargePerDropItem.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = objTransportChargePerDropItem.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = objTransportChargePerDropItem.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 2000).Value = objTransportChargePerDropItem.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 2000).Value = objTransportChargePerDropItem.Str5
                    .Add("@Flo1", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objTransportChargePerDropItem.Flo5
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = objTransportChargePerDropItem.add_by
                    .Add("@add_branch", SqlDbType.Int, 10).Value = objTransportChargePerDropItem.add_branch
                    .Add("@status_id", SqlDbType.Int, 10).Value = 1
                End With

                SetSQLString = strQuery
                SetCommandType = enuCommandType.SQLCommand
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

            Next
            ' Commit happens only after the header write, the delete and every item insert
            ' succeed. Callers test the result against "PASS".
            dbTransaction.Commit()
            Return "PASS"
        Catch ex As Exception
            ' Rollback discards the header change and the per-drop delete and inserts together.
            ' The failure is reported as the returned message, not thrown.
            dbTransaction.Rollback()
            Return ex.Message.ToString
        Finally
            ' Runs on both the success and failure paths, so the connection opened at the start is
            ' always released.
            disconnectDB()
        End Try
    End Function
    Private Function DeleteData() As String
        Dim strQuery As String = ""
        Dim dbTransaction As SqlTransaction

        connectDB()
        dbTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = dbTransaction
        Try
            ' Both DELETE statements are concatenated into one batch sharing a single parameter.
            ' The header and its per-drop rows are removed in one EXEC_Command inside the
            ' transaction.
            strQuery = " DELETE svar_TransportCharge WHERE TransportCharge_Index=@TransportCharge_Index"
            strQuery &= " DELETE svar_TransportChargePerDropItem WHERE TransportCharge_Index=@TransportCharge_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = _TransportCharge_Index
            End With

            SetSQLString = strQuery
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            dbTransaction.Commit()
            Return "PASS"
        Catch ex As Exception
            dbTransaction.Rollback()
            Return ex.Message.ToString
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Opens no connection itself. It relies on the connection and transaction InsertData has
    ''' already set on the shared command.
    ''' </summary>
    Private Function IsExist_TransportCharge(ByVal pstrTransportCharge_Index As String) As Boolean
        Dim strQuery As String


        Try
            strQuery = "SELECT count(*) FROM svar_TransportCharge WHERE TransportCharge_Index = @TransportCharge_Index  "

            ' Clears leftovers from any previous statement so only the single key parameter is
            ' sent.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = pstrTransportCharge_Index

            SetSQLString = strQuery
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            ' A count of 0, or an empty or missing scalar, gives False. Any other count, for
            ' example 1, falls through and gives True.
            Select Case GetScalarOutput
                Case Nothing
                    Return False
                Case "", "0"
                    Return False
            End Select

            Return True
        Catch ex As Exception
            ' Rethrowing sends the error to InsertData's Catch, which rolls back and returns the
            ' message.
            Throw ex
        End Try

    End Function

End Class
