' Saves or removes one transport payment header row in svar_TransportPayment and its per-drop rate
' rows in svar_TransportPaymentPerDropItem, using the connection and command helpers inherited
' from DBType_SQLServer. A caller picks the operation through a constructor and then calls
' SaveData, which sends ADDNEW and UPDATE to InsertData and CANCEL to DeleteData. InsertData asks
' IsExist_TransportPayment whether the header exists, then updates or inserts it, deletes all drop
' rows of that header and inserts the supplied list, all in one transaction on the shared command.
' Both write paths return "PASS" on commit, or the exception message after a rollback.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports Microsoft.VisualBasic.CompilerServices
Public Class svar_TransportPaymentTransaction

    Inherits DBType_SQLServer


    ''' <summary>
    ''' Chooses what SaveData does. SEARCH has no branch in SaveData, so it makes SaveData return an
    ''' empty string without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        SEARCH
        CANCEL
        ''' <summary>
        ''' Save_Master is an alias with the same value as ADDNEW, so it takes the ADDNEW branch in
        ''' SaveData.
        ''' </summary>
        Save_Master = ADDNEW
    End Enum
    ''' <summary>
    ''' Set only by the constructors and read only by SaveData. The operation cannot be changed
    ''' after construction.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Starts as an empty object, so the one- and two-argument constructors leave a non-null header
    ''' that InsertData could still read.
    ''' </summary>
    Dim _objTransportPayment As New svar_TransportPayment
    Dim _objTransportPaymentPerDropItem As New svar_TransportPaymentPerDropItem
    Dim _objTransportPaymentPerDropItemCollection As New List(Of svar_TransportPaymentPerDropItem)
    ''' <summary>
    ''' DeleteData reads only this index. InsertData ignores it and uses the header object's own
    ''' TransportPayment_Index instead.
    ''' </summary>
    Dim _TransportPayment_Index As String = ""
    Public Property TransportPayment_Index() As String
        Get
            Return _TransportPayment_Index
        End Get
        Set(ByVal value As String)
            _TransportPayment_Index = value
        End Set
    End Property
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Use this constructor for CANCEL. DeleteData reads the index from Value, and the header
    ''' object stays empty.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
        _TransportPayment_Index = Value
    End Sub

    ''' <summary>
    ''' Use this constructor for ADDNEW and UPDATE. The list becomes the complete set of drop rows
    ''' for the header, so an empty list leaves the header with no drop rows after saving.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objTransportPayment As svar_TransportPayment, ByVal objTransportPaymentPerDropItemCollection As List(Of svar_TransportPaymentPerDropItem))
        objStatus = Operation_Type
        _objTransportPayment = objTransportPayment
        _objTransportPaymentPerDropItemCollection = objTransportPaymentPerDropItemCollection
    End Sub

    ''' <summary>
    ''' Returns "PASS" on success, or the database error text on failure. Callers must compare the
    ''' result to "PASS" because write errors are not thrown.
    ''' </summary>
    Public Function SaveData() As String 'for ADD,UPDATE,CANCEL Status
        Try
            ' ADDNEW and UPDATE both call InsertData, which decides between INSERT and UPDATE by
            ' checking the database. Either status therefore works for a new or an existing
            ' header.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Return InsertData()
                Case enuOperation_Type.UPDATE
                    Return InsertData()
                Case enuOperation_Type.CANCEL
                    Return DeleteData()
            End Select
            ' Reached only for SEARCH, because the enum has no other values that lack a branch.
            Return ""

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function InsertData() As String
        Dim execStr As String = ""
        Dim rslt As String
        connectDB()
        Dim tran As SqlClient.SqlTransaction
        ' The transaction is attached to the shared command, so the existence check and every
        ' statement below run inside it until the commit or rollback.
        tran = Connection.BeginTransaction
        SQLServerCommand.Transaction = tran
        Try

            Dim IsExist_TransportPaymentIndex As Boolean
            ' This check clears the command's parameters, so it must run before the parameter
            ' block below. Running it later would wipe the header values. If it throws, the Catch
            ' rolls back and the error text is returned.
            IsExist_TransportPaymentIndex = Me.IsExist_TransportPayment(_objTransportPayment.TransportPayment_Index)
            If IsExist_TransportPaymentIndex Then
                ' Rewrites every editable column and stamps update_by, update_date and
                ' update_branch. The add_* columns and status_id are left alone, so the creation
                ' details survive an update.
                execStr = " UPDATE svar_TransportPayment " & _
                           " SET " & _
                           "   Customer_Index=@Customer_Index," & _
                           "   Carrier_Index=@Carrier_Index," & _
                           "   TransportRegion_Index=@TransportRegion_Index," & _
                           "   TransportJobType_Index=@TransportJobType_Index," & _
                           "   Currency_Index=@Currency_Index," & _
                           "   TransportPaymentGroup_Id=@TransportPaymentGroup_Id," & _
                           "   RateTransportPerTrip=@RateTransportPerTrip," & _
                           "   Minimum_Drop=@Minimum_Drop,Minimum_Rate=@Minimum_Rate," & _
                           "   Description=@Description," & _
                           "   Str1=@Str1," & _
                           "   Str2=@Str2," & _
                           "   Str3=@Str3," & _
                           "   Str4=@Str4," & _
                           "   Str5=@Str5," & _
                           "   Flo1=@Flo1," & _
                           "   Flo2=@Flo2," & _
                           "   Flo3=@Flo3," & _
                           "   Flo4=@Flo4," & _
                           "   Flo5=@Flo5," & _
                           "   update_by=@update_by," & _
                           "   update_date=getdate()," & _
                           "   update_branch=@update_branch        " & _
                           "   WHERE       " & _
                           "   TransportPayment_Index = @TransportPayment_Index"

            Else
                ' A new row gets status_id 1, the server's current date as add_date, and the
                ' current user and branch.
                execStr = " INSERT INTO svar_TransportPayment(TransportPayment_Index,Customer_Index,Carrier_Index,TransportRegion_Index,TransportJobType_Index,Currency_Index,TransportPaymentGroup_Id,RateTransportPerTrip,Minimum_Drop,Minimum_Rate,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,status_id)" & _
                 "       VALUES(@TransportPayment_Index,@Customer_Index,@Carrier_Index,@TransportRegion_Index,@TransportJobType_Index,@Currency_Index,@TransportPaymentGroup_Id,@RateTransportPerTrip,@Minimum_Drop,@Minimum_Rate,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@status_id)"

            End If
            ' One parameter set serves both the UPDATE and the INSERT. Each statement uses only
            ' the names it contains, which is why add_*, update_* and status_id are all supplied
            ' together.
            With SQLServerCommand.Parameters
                .Clear()
                '-------------------------
                .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.TransportPayment_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.Customer_Index
                .Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.Carrier_Index
                .Add("@TransportRegion_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.TransportRegion_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.Currency_Index
                .Add("@TransportPaymentGroup_Id", SqlDbType.Int, 10).Value = _objTransportPayment.TransportPaymentGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _objTransportPayment.RateTransportPerTrip
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _objTransportPayment.Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _objTransportPayment.Minimum_Rate
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _objTransportPayment.Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _objTransportPayment.Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _objTransportPayment.Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _objTransportPayment.Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _objTransportPayment.Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _objTransportPayment.Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _objTransportPayment.Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _objTransportPayment.Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _objTransportPayment.Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _objTransportPayment.Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _objTransportPayment.Flo5
                ' The audit user and branch come from the WV_UserName and WV_Branch_ID globals,
                ' not from the header object.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@status_id", SqlDbType.Int, 10).Value = 1
            End With
            '-------------------------

            SetSQLString = execStr
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Replaces rather than merges the drop rows. For example, a header that has 3 stored
            ' rows and is saved with a list of 2 ends with exactly those 2 rows.
            execStr = " DELETE svar_TransportPaymentPerDropItem WHERE TransportPayment_Index=@TransportPayment_Index"

            '-------------------------
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = _objTransportPayment.TransportPayment_Index
            End With
            '-------------------------
            SetSQLString = execStr
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Each item is inserted as it stands. Nothing here assigns
            ' TransportPaymentPerDropItem_Index or checks for duplicates, so the caller must
            ' supply unique item indexes.
            For Each objTransportPaymentPerDropItem As svar_TransportPaymentPerDropItem In _objTransportPaymentPerDropItemCollection


                execStr = " INSERT INTO svar_TransportPaymentPerDropItem(TransportPaymentPerDropItem_Index,TransportPayment_Index,QtyDropStart,QtyDropEnd,QtyDropMax,RateTransportPerDrop,isOverflow,OverflowPerDrop,OverflowPerDropUnit,OverflowRate,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,status_id)" & _
                              "       VALUES(@TransportPaymentPerDropItem_Index,@TransportPayment_Index,@QtyDropStart,@QtyDropEnd,@QtyDropMax,@RateTransportPerDrop,@isOverflow,@OverflowPerDrop,@OverflowPerDropUnit,@OverflowRate,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@status_id)"


                '-------------------------
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@TransportPaymentPerDropItem_Index", SqlDbType.VarChar, 13).Value = objTransportPaymentPerDropItem.TransportPaymentPerDropItem_Index
                    ' The child's link comes from the item, not from the header. Items must carry
                    ' the header's index to be found by the delete step on the next save.
                    .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = objTransportPaymentPerDropItem.TransportPayment_Index
                    .Add("@QtyDropStart", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.QtyDropStart
                    .Add("@QtyDropEnd", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.QtyDropEnd
                    .Add("@QtyDropMax", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.QtyDropMax
                    .Add("@RateTransportPerDrop", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.RateTransportPerDrop
                    .Add("@isOverflow", SqlDbType.Bit, 1).Value = objTransportPaymentPerDropItem.isOverflow
                    .Add("@OverflowPerDrop", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.OverflowPerDrop
                    .Add("@OverflowPerDropUnit", SqlDbType.Int, 10).Value = objTransportPaymentPerDropItem.OverflowPerDropUnit
                    .Add("@OverflowRate", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.OverflowRate
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = objTransportPaymentPerDropItem.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = objTransportPaymentPerDropItem.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = objTransportPaymentPerDropItem.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 2000).Value = objTransportPaymentPerDropItem.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 2000).Value = objTransportPaymentPerDropItem.Str5
                    .Add("@Flo1", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 15).Value = objTransportPaymentPerDropItem.Flo5
                    ' Unlike the header, the drop row's audit user and branch come from the item
                    ' itself rather than from the WV_ globals.
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = objTransportPaymentPerDropItem.add_by
                    .Add("@add_branch", SqlDbType.Int, 10).Value = objTransportPaymentPerDropItem.add_branch
                    .Add("@status_id", SqlDbType.Int, 10).Value = 1
                End With
                '-------------------------

                SetSQLString = execStr
                SetCommandType = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next

            ' Commits only after the header and every drop row have been written. Any failure
            ' before this point takes the Catch and undoes all of them.
            tran.Commit()
            rslt = "PASS"
        Catch ex As Exception
            tran.Rollback()
            rslt = ex.Message.ToString
        Finally
            ' Runs after both the commit and the rollback paths, so the connection is closed on
            ' every outcome of this method.
            disconnectDB()

        End Try
        Return rslt
    End Function

    ''' <summary>
    ''' Deletes the header and all of its drop rows in one transaction. Deleting an index that has
    ''' no rows still commits and returns "PASS".
    ''' </summary>
    Private Function DeleteData() As String

        Dim execStr As String = ""
        Dim rslt As String
        connectDB()
        Dim tran As SqlClient.SqlTransaction
        tran = Connection.BeginTransaction
        SQLServerCommand.Transaction = tran
        Try

            execStr = " DELETE svar_TransportPayment WHERE TransportPayment_Index=@TransportPayment_Index"

            ' Appends the second DELETE to the same batch, so both statements run in one
            ' EXEC_Command call and share the single parameter below.
            execStr = execStr & " DELETE svar_TransportPaymentPerDropItem WHERE TransportPayment_Index=@TransportPayment_Index"

            '-------------------------
            With SQLServerCommand.Parameters
                .Clear()
                ' Uses _TransportPayment_Index from the two-argument constructor. With any other
                ' constructor this value stays empty.
                .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = _TransportPayment_Index
            End With
            '-------------------------

            SetSQLString = execStr
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            tran.Commit()
            rslt = "PASS"
        Catch ex As Exception
            tran.Rollback()
            rslt = ex.Message.ToString
        Finally
            disconnectDB()
        End Try
        Return rslt
    End Function

    ''' <summary>
    ''' Returns True when at least one header row has this index. For example, a count of 1 returns
    ''' True, and a count of 0 comes back as "0" and returns False.
    ''' </summary>
    Private Function IsExist_TransportPayment(ByVal pstrTransportPayment_Index As String) As Boolean
        Dim strExec As String

        Try

            strExec = "SELECT count(*) FROM svar_TransportPayment" _
                            & " WHERE TransportPayment_Index = @TransportPayment_Index  "

            SQLServerCommand.Parameters.Clear()
            ' Replaces whatever parameters the shared command held, so the caller has to add its
            ' own parameters after this call.
            SQLServerCommand.Parameters.Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = pstrTransportPayment_Index

            SetSQLString = strExec
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            ' Uses a scalar call, which makes the count available as a string through
            ' GetScalarOutput.
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()

            Dim strScalarOutput As String = GetScalarOutput

            ' In Visual Basic, comparing a String with = Nothing is also true for an empty string,
            ' so this line and the empty check on the next line overlap.
            If strScalarOutput = Nothing Then Return False
            If strScalarOutput = "" OrElse strScalarOutput = "0" Then Return False
            Return True

        Catch ex As Exception
            ' Rethrows so that InsertData's Catch can roll back its transaction and return the
            ' message.
            Throw (ex)
        End Try
    End Function

End Class
