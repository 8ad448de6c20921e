' Reads and writes supplier-type rows of the ms_SupplierType table through the SQL Server helpers
' inherited from DBType_SQLServer. Each method follows the same order: it clears the shared
' command's parameters and binds new values. It then sets the SQL text, plus the command and
' execution type for non-query calls, connects and executes. The result is copied into DataTable
' or ScalarOutput, and Finally disconnects. The operation passed to the constructor decides
' whether SaveData inserts or updates, and deleting only sets status_id to -1, which every read
' except SearchsupplierType skips.
Imports WMS_STD_Formula

Public Class ms_SupplierType
    Inherits DBType_SQLServer

#Region "constructor"
    ''' <summary>
    ''' Chosen once in the constructor; SaveData reads it to pick insert (ADDNEW) or update
    ''' (UPDATE).
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "member variable"
    ''' <summary>
    ''' Starts as an empty table so DataTable is not Nothing before the first search; each select
    ''' method replaces it with the adapter's result.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable()
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Holds the text of the last scalar result from isChckID or isExistID, which is a row count
    ''' such as "0" or "1".
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Key that the update and soft-delete statements locate rows by; SaveData fills it from
    ''' Sy_AutoNumber on ADDNEW or from its argument on UPDATE.
    ''' </summary>
    Private _supplierType_Index As String
    Public Property supplierType_Index() As String
        Get
            Return _supplierType_Index
        End Get
        Set(ByVal value As String)
            _supplierType_Index = value
        End Set
    End Property
    Private _supplierType_Id As String
    Public Property supplierType_Id() As String
        Get
            Return _supplierType_Id
        End Get
        Set(ByVal value As String)
            _supplierType_Id = value
        End Set
    End Property
    Private _description As String
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property
    ''' <summary>
    ''' The insert and update statements take user and branch from WV_UserName and WV_Branch_ID and
    ''' the date from getdate(), not from these audit properties.
    ''' </summary>
    Private _add_by As String
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Private _add_branch As Int32
    Public Property Add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Int32)
            _add_branch = value
        End Set
    End Property
    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Private _update_branch As Int32
    Public Property Update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Int32)
            _update_branch = value
        End Set
    End Property
#End Region

#Region "Function Select"
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strTable As String = ""
        Dim strSQL As String = ""
        Try
            If ColumnName = "" Then
                strTable = " SELECT     *    FROM       ms_SupplierType where status_id != -1"
                strSQL = ""
            End If

            ' Finally closes the connection even when the query throws, so each call opens and
            ' closes its own connection.
            SetSQLString = strTable & strSQL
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
    ''' Fetches the non-deleted row whose supplierType_Id equals pFilterValue so an edit form can be
    ''' filled; a soft-deleted ID gives an empty table.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strTable As String = " SELECT     *    FROM       ms_SupplierType "
            Dim strWhere As String = ""
            strWhere &= " WHERE  ms_SupplierType.supplierType_Id = @supplierType_Id and status_id != -1"
            ' Parameters live on the shared inherited command, so bindings left from an earlier
            ' call are cleared before this one is added.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@supplierType_Id", SqlDbType.VarChar, 15).Value = pFilterValue
            SetSQLString = strTable & strWhere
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
    ''' Selects by supplierType_Index, then appends pFilterValue as raw SQL text, so a caller's
    ''' filter must be empty or start with a connector such as " and ..." to extend the WHERE
    ''' clause.
    ''' </summary>
    Public Sub SearchsupplierType(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal supplierType_Index As String)
        Dim strTable As String = ""
        Dim strSQL As String = ""
        Try
            If ColumnName = "" Then
                strTable = "SELECT     *    FROM       ms_SupplierType where supplierType_Index = @supplierType_Index "
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@supplierType_Index", SqlDbType.VarChar, 13).Value = supplierType_Index
                strSQL = pFilterValue
            End If

            SetSQLString = strTable & strSQL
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
    ''' Returns True when a non-deleted row already uses the given ID: the count comes back as text,
    ''' "0" or blank mean absent, and a count of 2 gives "2" and True.
    ''' </summary>
    Public Function isChckID(ByVal _supplierType_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_SupplierType where supplierType_Id = @supplierType_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@supplierType_Id", SqlDbType.VarChar, 15).Value = _supplierType_Id
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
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
#End Region
#Region "Update"
    ''' <summary>
    ''' Inserts the current field values as a new row and returns True once the command runs; a
    ''' failure surfaces as the rethrown exception, not as False.
    ''' </summary>
    Private Function InsertsupplierType_Master() As Boolean
        Dim strSQL As String
        Try
            ' A blank or all-space ID is filled from Sy_AutoNumber before binding, so the caller's
            ' blank value is not what gets stored.
            If Trim(_supplierType_Id) = "" Then
                Dim AutoNumber As New Sy_AutoNumber
                _supplierType_Id = AutoNumber.getSys_ID("supplierType_Id")
                AutoNumber = Nothing
            End If

            strSQL = " insert into ms_SupplierType (supplierType_Index,supplierType_Id,Description,add_by,add_date,add_branch) "
            strSQL &= " values (@supplierType_Index,@supplierType_Id ,@description,@add_by,getdate(),@add_branch)"
            strSQL = strSQL
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@supplierType_Index", SqlDbType.VarChar, 13).Value = _supplierType_Index
                .Parameters.Add("@supplierType_Id", SqlDbType.VarChar, 15).Value = _supplierType_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID

            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites ID and description of the row found by supplierType_Index and stamps update_by,
    ''' update_date and update_branch; the ID can change while the index stays fixed.
    ''' </summary>
    Private Function UpdatesupplierType_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_SupplierType set supplierType_Id=@supplierType_Id ,Description=@description"
            strSQL &= ",Update_by = @update_by" & _
                        ",update_date=getdate() " & _
                        ",update_branch= @update_branch " & _
                        " WHERE supplierType_Index=@supplierType_Index "
            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@supplierType_Id", SqlDbType.VarChar, 15).Value = _supplierType_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@supplierType_Index", SqlDbType.VarChar, 13).Value = _supplierType_Index
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes by setting status_id to -1 for the given index, which hides the row from the ID
    ''' checks and the other searches; the audit columns are left unchanged.
    ''' </summary>
    Public Function DeletesupplierType_Master(ByVal supplierType_Index As String) As Boolean
        _supplierType_Index = supplierType_Index
        Dim strSQL As String
        Try

            strSQL = "update ms_SupplierType set status_id = -1"
            strSQL &= " WHERE supplierType_Index=@supplierType_Index "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@supplierType_Index", SqlDbType.VarChar, 13).Value = _supplierType_Index
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same count query and result rule as isChckID, but with the ID bound as varchar(20); SaveData
    ''' calls this one before inserting.
    ''' </summary>
    Public Function isExistID(ByVal _supplierType_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_SupplierType where supplierType_Id = @supplierType_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@supplierType_Id", SqlDbType.VarChar, 20).Value = _supplierType_Id
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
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
    ''' Copies ID and description into the fields, settles the index, then inserts or updates
    ''' according to the constructor's operation. On ADDNEW it returns False without writing when a
    ''' non-deleted row already has this ID. For DELETE, SEARCH or NULL no branch returns, so the
    ''' function yields False, the Boolean default.
    ''' </summary>
    Public Function SaveData(ByVal _supplierType_Index As String, ByVal _supplierType_Id As String, ByVal _description As String) As Boolean
        Me._supplierType_Id = _supplierType_Id
        Me._description = _description

        ' The index is settled first because both write methods bind _supplierType_Index; on
        ' ADDNEW the caller's index argument is ignored and a new one comes from Sy_AutoNumber.
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim AutoNumber As New Sy_AutoNumber
                Me._supplierType_Index = AutoNumber.getSys_Value("supplierType_Index")
                AutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._supplierType_Index = _supplierType_Index
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' The duplicate check uses the ID as passed, while a blank ID is only replaced
                    ' later inside InsertsupplierType_Master, so at this point a blank ID is
                    ' counted as blank.
                    Dim res_Exist As Boolean = isExistID(_supplierType_Id)
                    If res_Exist = True Then
                        Return False
                    Else
                        Dim res As Boolean = InsertsupplierType_Master()
                        If res = True Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Case enuOperation_Type.UPDATE
                    Dim res As Boolean = UpdatesupplierType_Master()
                    If res = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
