' Writes packing BOM data to SQL Server through the inherited command helpers: one tb_PackingBom
' header row and its tb_PackingBomItem rows. The constructor fixes the operation, and SaveData
' dispatches on it to InsertData, UpdateData or Delete. Each of these opens the connection and
' starts one transaction, then binds parameters on the shared SQLServerCommand and runs its
' statements. It then commits or rolls back before disconnecting. UpdateData calls isExistID for
' each item to choose between UPDATE and INSERT, and because both use the same command and
' parameter collection, the check must finish before the item's own parameters are bound.
Imports WMS_STD_Formula

Public Class PackingBomTransaction
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Operation chosen at construction and read by SaveData. Add and Remove are aliases sharing
    ''' the values of ADDNEW (0) and DELETE (2), so either name routes to the same branch.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CANCEL
        Add = ADDNEW
        Remove = DELETE
    End Enum

    Private _dataTable As New DataTable
    Private _scalarOutput As String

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
    ''' Keys used by Delete. Only the two-string constructor sets them; otherwise they stay Nothing,
    ''' which Delete turns into an empty string.
    ''' </summary>
    Public _PackingBom_Index, _PackingBomItem_Index As String

#End Region

    ''' <summary>
    ''' Set once in a constructor and the only input SaveData uses to pick an operation; the
    ''' parameterless constructor leaves it at 0, which is ADDNEW.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Header to insert or update; starts as an empty instance and is replaced only by the
    ''' header/collection constructor.
    ''' </summary>
    Private _objHeader As New tb_PackingBom
    ''' <summary>
    ''' Items for insert or update. Only the header/collection constructor sets it; with any other
    ''' constructor it stays Nothing, so the item loop throws after the header statement and the
    ''' transaction is rolled back.
    ''' </summary>
    Private _objItemCollection As List(Of tb_PackingBomItem)
    ''' <summary>
    ''' Reused as the loop variable of both item loops, so after a save it holds the last item
    ''' processed.
    ''' </summary>
    Private _objItem As New tb_PackingBomItem

    Sub New()
    End Sub

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Constructor for ADDNEW and UPDATE. The header and list references are kept, so changes the
    ''' caller makes to them before SaveData are what gets written.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_PackingBom, ByVal objItemCollection As List(Of tb_PackingBomItem))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub

    ''' <summary>
    ''' Constructor for DELETE: records which item row under which header to remove.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal PackingBom_Index As String, ByVal PackingBomItem_Index As String)
        objStatus = Operation_Type
        _PackingBom_Index = PackingBom_Index
        _PackingBomItem_Index = PackingBomItem_Index
    End Sub

    ''' <summary>
    ''' Each branch returns the callee's string, but a Nothing result comes back as "" because VB
    ''' compares Nothing equal to "". SEARCH, NULL and CANCEL fall through to Return True, which
    ''' converts to the string "True". InsertData ends the same way, so a successful ADDNEW also
    ''' yields "True" while UPDATE and DELETE yield "OK". Exceptions from the callees are rethrown
    ''' to the caller.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = InsertData()
                    If _scalarOutput <> "" Then Return _scalarOutput Else Return ""
                Case enuOperation_Type.UPDATE
                    _scalarOutput = UpdateData()
                    If _scalarOutput <> "" Then Return _scalarOutput Else Return ""
                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete()
                    If _scalarOutput <> "" Then Return _scalarOutput Else Return ""
            End Select
            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Inserts the header, then every item keyed to it, all inside one transaction so that a
    ''' failing item leaves no header row behind.
    ''' </summary>
    Private Function InsertData() As String

        Dim Trans As System.Data.SqlClient.SqlTransaction
        Dim StrSQL As String = ""

        Call connectDB()
        ' The connection must be open before BeginTransaction, and enlisting the command makes
        ' every EXEC_Command below run inside this transaction.
        Trans = Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = Trans

        Try


            '<< Insert Header >>
            StrSQL = " INSERT INTO tb_PackingBom" & _
           "(" & _
               "PackingBom_Index," & _
               "PackingBom_Id," & _
               "Sku_Index," & _
               "Package_Index," & _
               "Weight," & _
               "VolumeX," & _
               "VolumeY," & _
               "VolumeZ," & _
               "Volume," & _
               "comment," & _
               "add_by," & _
               "add_branch" & _
           ")" & _
          "       VALUES" & _
           "(" & _
               "@PackingBom_Index," & _
               "@PackingBom_Id," & _
               "@Sku_Index," & _
               "@Package_Index," & _
               "@Weight," & _
               "@VolumeX," & _
               "@VolumeY," & _
               "@VolumeZ," & _
               "@Volume," & _
               "@comment," & _
               "@add_by," & _
               "@add_branch" & _
             ")"

            ' Cleared first because the same command object still carries parameters from any
            ' earlier call. Volume is taken as supplied and is not computed here from VolumeX,
            ' VolumeY and VolumeZ.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Index
                .Add("@PackingBom_Id", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objHeader.Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objHeader.Package_Index
                .Add("@Qty", SqlDbType.Float, 15).Value = _objHeader.Qty
                .Add("@Weight", SqlDbType.Float).Value = _objHeader.Weight
                .Add("@VolumeX", SqlDbType.Float).Value = _objHeader.VolumeX
                .Add("@VolumeY", SqlDbType.Float).Value = _objHeader.VolumeY
                .Add("@VolumeZ", SqlDbType.Float).Value = _objHeader.VolumeZ
                .Add("@Volume", SqlDbType.Float).Value = _objHeader.Volume
                .Add("@comment", SqlDbType.VarChar, 100).Value = _objHeader.comment
                ' Audit columns come from WV_UserName and WV_Branch_ID, not from the header
                ' object.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            Me.SetSQLString = StrSQL
            Me.SetCommandType = enuCommandType.StoreProcedure
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.EXEC_Command()
            StrSQL = Nothing

            '<< Insert Item >>
            For Each _objItem In _objItemCollection


                ' Each item gets a freshly built statement and parameter set; an empty list
                ' inserts only the header.
                StrSQL = " INSERT INTO tb_PackingBomItem" & _
                   "(" & _
                       "PackingBomItem_Index," & _
                       "PackingBom_Index," & _
                       "Sku_Index," & _
                       "Package_Index," & _
                       "ItemStatus_Index," & _
                       "Qty," & _
                       "update_by," & _
                       "update_branch," & _
                       "comment" & _
                   ")" & _
                  "       VALUES" & _
                   "(" & _
                       "@PackingBomItem_Index," & _
                       "@PackingBom_Index," & _
                       "@Sku_Index," & _
                       "@Package_Index," & _
                       "@ItemStatus_Index," & _
                       "@Qty," & _
                       "@update_by," & _
                       "@update_branch," & _
                       "@comment" & _
                     ")"


                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = _objItem.PackingBomItem_Index
                    ' Items take the header's index rather than their own value, tying every row
                    ' to the header just inserted.
                    .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float).Value = _objItem.Qty
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment

                End With

                Me.SetSQLString = StrSQL
                Me.SetCommandType = enuCommandType.StoreProcedure
                Me.SetEXEC_TYPE = EXEC.NonQuery
                Me.EXEC_Command()

            Next
            ' Reached only after every item succeeded. On any exception the catch rolls back and
            ' rethrows, and Finally disconnects in both cases.
            Trans.Commit()

        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Updates the header by PackingBom_Index, then upserts each item: rows found by isExistID are
    ''' updated and the rest are inserted. Item rows in the table that are missing from the list are
    ''' left as they are.
    ''' </summary>
    Private Function UpdateData() As String
        Dim Trans As System.Data.SqlClient.SqlTransaction
        ' One builder serves every statement, so it is emptied with Remove before each item's SQL
        ' is built.
        Dim StrSQL As New System.Text.StringBuilder

        Call connectDB()
        Trans = Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = Trans

        Try

            '<< Update Header >>
            StrSQL.Append(" UPDATE tb_PackingBom")
            StrSQL.Append(" SET PackingBom_Index=@PackingBom_Index,")
            StrSQL.Append("     PackingBom_Id=@PackingBom_Id,")
            StrSQL.Append("     Sku_Index=@Sku_Index,")
            StrSQL.Append("     Package_Index=@Package_Index,")
            StrSQL.Append("     Weight=@Weight,")
            StrSQL.Append("     VolumeX=@VolumeX,")
            StrSQL.Append("     VolumeY=@VolumeY,")
            StrSQL.Append("     VolumeZ=@VolumeZ,")
            StrSQL.Append("     Volume=@Volume,")
            StrSQL.Append("     comment=@comment,")
            StrSQL.Append("     update_by=@update_by,")
            StrSQL.Append("     update_branch=@update_branch")
            ' The key is both set and matched, so the header keeps the same PackingBom_Index.
            StrSQL.Append("           WHERE          PackingBom_Index = @PackingBom_Index")

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Index
                .Add("@PackingBom_Id", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objHeader.Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objHeader.Package_Index
                .Add("@Weight", SqlDbType.Float).Value = _objHeader.Weight
                .Add("@VolumeX", SqlDbType.Float).Value = _objHeader.VolumeX
                .Add("@VolumeY", SqlDbType.Float).Value = _objHeader.VolumeY
                .Add("@VolumeZ", SqlDbType.Float).Value = _objHeader.VolumeZ
                .Add("@Volume", SqlDbType.Float).Value = _objHeader.Volume
                .Add("@comment", SqlDbType.VarChar, 100).Value = _objHeader.comment
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            Me.SetSQLString = StrSQL.ToString
            Me.SetCommandType = enuCommandType.StoreProcedure
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.EXEC_Command()

            ' For each item the order is: check existence, build the SQL, bind the parameters,
            ' execute.
            For Each _objItem In _objItemCollection
                ' isExistID clears the shared parameter collection and overwrites the SQL string
                ' and execution type. It must therefore run before this item's parameters and
                ' statement are set; moving the check after the binding would leave the item
                ' statement without its parameters.
                If isExistID(_objItem.PackingBomItem_Index) Then
                    StrSQL.Remove(0, StrSQL.Length)
                    StrSQL.Append(" UPDATE tb_PackingBomItem")
                    StrSQL.Append(" SET PackingBomItem_Index=@PackingBomItem_Index,")
                    StrSQL.Append("     PackingBom_Index=@PackingBom_Index,")
                    StrSQL.Append("     Sku_Index=@Sku_Index,")
                    StrSQL.Append("     Package_Index=@Package_Index,")
                    StrSQL.Append("     ItemStatus_Index=@ItemStatus_Index,")
                    StrSQL.Append("     Qty=@Qty,")
                    StrSQL.Append("     update_by=@update_by,")
                    StrSQL.Append("     update_branch=@update_branch,")
                    StrSQL.Append("     comment=@comment")
                    StrSQL.Append("           WHERE          PackingBomItem_Index = @PackingBomItem_Index")
                Else
                    StrSQL.Remove(0, StrSQL.Length)
                    StrSQL.Append(" INSERT INTO tb_PackingBomItem(PackingBomItem_Index,PackingBom_Index,Sku_Index,Package_Index,ItemStatus_Index,Qty,update_by,update_branch,comment)")
                    StrSQL.Append("       VALUES(@PackingBomItem_Index,@PackingBom_Index,@Sku_Index,@Package_Index,@ItemStatus_Index,@Qty,@update_by,@update_branch,@comment)")
                End If

                ' One parameter set serves both the UPDATE and the INSERT text built above.
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = _objItem.PackingBomItem_Index
                    .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _objHeader.PackingBom_Index
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItem.Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _objItem.ItemStatus_Index
                    .Add("@Qty", SqlDbType.Float).Value = _objItem.Qty
                    .Add("@add_by", SqlDbType.VarChar).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@comment", SqlDbType.VarChar, 100).Value = _objItem.comment
                End With

                Me.SetSQLString = StrSQL.ToString
                Me.SetCommandType = enuCommandType.StoreProcedure
                Me.SetEXEC_TYPE = EXEC.NonQuery
                Me.EXEC_Command()
            Next

            ' "OK" is returned only after the commit; failures roll back and rethrow instead.
            Trans.Commit()
            Return "OK"

        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Removes one item row matched by both keys inside a transaction; the header row and the other
    ''' items stay. It is public, unlike the other operation methods.
    ''' </summary>
    Function Delete() As String
        Dim Trans As System.Data.SqlClient.SqlTransaction
        Dim StrSQL As New System.Text.StringBuilder
        Dim _strResult As String = ""

        Call connectDB()
        Trans = Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = Trans

        Try

            _strResult = " DELETE tb_PackingBomItem WHERE PackingBom_Index=@PackingBom_Index AND PackingBomItem_Index = @PackingBomItem_Index"
            Me.SQLServerCommand.Parameters.Clear()
            ' If(x, "") sends "" whenever the index field is Nothing, so the parameter is never
            ' null. For example, an instance built without indices matches only rows whose keys
            ' are empty strings.
            Me.SQLServerCommand.Parameters.Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = If(_PackingBom_Index, "")
            Me.SQLServerCommand.Parameters.Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = If(_PackingBomItem_Index, "")

            Me.SetSQLString = _strResult
            Me.SetCommandType = enuCommandType.StoreProcedure
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Me.EXEC_Command()

            Trans.Commit()
            Return "OK"

        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Counts item rows with the given index through a scalar query. A result of "0" or blank means
    ''' absent; anything else, such as "1", means present. It runs on the same command as UpdateData
    ''' and therefore inside its transaction. It also overwrites _scalarOutput, which ScalarOutput
    ''' shows until SaveData assigns it again.
    ''' </summary>
    Private Function isExistID(ByVal PackingBomItem_Index As String) As Boolean
        Try
            Dim strSql As String
            strSql = " select count(*) from tb_PackingBomItem where PackingBomItem_Index = @PackingBomItem_Index  "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = PackingBomItem_Index

            Me.SetSQLString = strSql
            Me.SetCommandType = enuCommandType.StoreProcedure
            Me.SetEXEC_TYPE = EXEC.Readonly
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' Trim makes padded text such as " 0 " count as absent, the same as "0".
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
