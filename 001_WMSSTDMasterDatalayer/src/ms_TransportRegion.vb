' Reads and writes rows of the ms_TransportRegion table through the SQL Server helper inherited
' from DBType_SQLServer. Each method follows the same order: set the SQL text (and, for commands,
' the command and execution type), connect, execute, keep the result in _dataTable or
' _scalarOutput, then disconnect in a Finally block so the connection is released even when the
' query throws. The operation type given to the constructor decides whether SaveData inserts a new
' region or updates an existing one. Rows are not physically deleted: status_id = -1 marks them as
' removed, and most queries filter those rows out.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ms_TransportRegion
    Inherits DBType_SQLServer

    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. For any other value no Case matches, so SaveData
    ''' returns False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        OpenLOV = 100
        UseForWCF = 101
    End Enum

    ''' <summary>
    ''' Replaced by each search method; callers read it through DataTable after the call.
    ''' </summary>
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Raw text of the last scalar query as returned by GetScalarOutput; the ID checks compare it
    ''' with "0" and with blank.
    ''' </summary>
    Dim _scalarOutput As String
    Dim _TransportRegion_Index As String
    Dim _TransportRegion_Id As String
    Dim _description As String
    Dim _add_by As String
    Dim _add_date As DateTime
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As DateTime
    Dim _update_branch As Integer

    ''' <summary>
    ''' Assigned only in the constructor, so one instance performs one kind of save for its whole
    ''' life.
    ''' </summary>
    Private objStatus As enuOperation_Type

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

    Public Property TransportRegion_Index() As String
        Get
            Return _TransportRegion_Index
        End Get
        Set(ByVal Value As String)
            _TransportRegion_Index = Value
        End Set
    End Property

    Public Property TransportRegion_Id() As String
        Get
            Return _TransportRegion_Id
        End Get
        Set(ByVal Value As String)
            _TransportRegion_Id = Value
        End Set
    End Property
   
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Returns True when at least one non-deleted row already uses the given Id. The count comes
    ''' back as text: "0" or blank gives False, and anything else, such as "2", gives True.
    ''' Parameters are cleared first because SQLServerCommand is reused by every parameterized call
    ''' in this class.
    ''' </summary>
    Function isChckID(ByVal _TransportRegion_Id As String) As Boolean

        Try
            Dim Str_chk As String = " select count(*) from ms_TransportRegion where TransportRegion_Id = @TransportRegion_Id And status_id  <> -1 "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportRegion_Id", SqlDbType.VarChar, 50).Value = _TransportRegion_Id

            SetSQLString() = Str_chk

            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.ExecuteScalar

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
    ''' Loads rows matching one TransportRegion_Index, including deleted ones. Only an empty
    ''' ColumnName builds the query. pFilterValue is appended verbatim after the index condition, so
    ''' it must be empty or begin with its own AND/OR clause. Quotes in the index are doubled (a'b
    ''' becomes a''b) so the index stays a single literal.
    ''' </summary>
    Sub Searchms_TransportRegion(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal TransportRegion_Index As String)

        Dim SQLstring As String = ""
        Dim strCondition As String = ""

        Try

            If ColumnName = "" Then
                SQLstring = "SELECT     *    FROM       ms_TransportRegion where TransportRegion_Index ='" & Replace(TransportRegion_Index, "'", "''") & "'"
                strCondition = pFilterValue
            Else

            End If


            SetSQLString() = SQLstring & strCondition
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
    ''' Loads every row whose status_id is not -1, with no extra filter.
    ''' </summary>
    Public Sub SearchData_Click()
        Dim SQLstring As String = ""
        Dim strCondition As String = ""


        Try
            SQLstring = " SELECT     *    FROM       ms_TransportRegion where status_id != -1"
            SetSQLString() = SQLstring & strCondition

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
    ''' Loads the non-deleted row with the given TransportRegion_Id for editing; an unknown Id makes
    ''' the query return no rows.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim SQLstring As String = " SELECT     *    FROM       ms_TransportRegion "
            Dim strCondition As String = ""
            strCondition &= " WHERE  ms_TransportRegion.TransportRegion_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString() = SQLstring & strCondition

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
    ''' WhereString is appended raw after the status filter, so it must be empty or start with AND,
    ''' e.g. " and Description like 'N%'".
    ''' </summary>
    Public Sub getAllTransportRegion(ByVal WhereString As String)

        Dim SQLstring As String = ""

        Try
            SQLstring = " select  * from ms_TransportRegion "
            SQLstring += " where status_id  <> -1"

            SetSQLString() = SQLstring & WhereString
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
    ''' Stricter than getAllTransportRegion: it keeps only rows whose status_id is exactly 1 and
    ''' excludes the row whose index is '-1'. WhereString follows the same leading-AND rule.
    ''' </summary>
    Public Sub getTransportRegion(ByVal WhereString As String)

        Dim SQLstring As String = ""

        Try
            SQLstring = " select  * from ms_TransportRegion "
            SQLstring += " where TransportRegion_Index not in ('-1') and status_id  = 1"

            SetSQLString() = SQLstring & WhereString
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
    ''' Same query and same leading-AND rule for pstrWhere as getAllTransportRegion.
    ''' </summary>
    Sub GetAllAsDataTable(ByVal pstrWhere As String)
        Dim pstrSQL As String = " "

        Try
            pstrSQL = " SELECT     * "
            pstrSQL &= " FROM ms_TransportRegion "
            pstrSQL &= " WHERE    status_id <> -1 "

            SetSQLString() = pstrSQL & pstrWhere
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
    ''' Inserts _TransportRegion_Index, _TransportRegion_Id and _description as a new active row
    ''' with status_id 1. add_date comes from the server clock via getdate(), and add_by/add_branch
    ''' come from W_Module rather than from the Add_* properties. Returns True on success; any
    ''' failure is rethrown, never returned as False.
    ''' </summary>
    Private Function InsertTransportRegion_Master() As Boolean
        Dim strSQL As String

        Try
            Try
                ' A blank Id is replaced with the next system Id here, so SaveData's duplicate
                ' check has already run against the blank value, not against the generated one.
                If Trim(_TransportRegion_Id) = "" Then
                    Dim objAutoNumber As New Sy_AutoNumber
                    _TransportRegion_Id = objAutoNumber.getSys_ID("TransportRegion_Id")
                    objAutoNumber = Nothing
                End If
                strSQL = " insert into ms_TransportRegion (TransportRegion_Index,TransportRegion_Id,Description,status_id," & _
                                    "add_by,add_date,add_branch) "
                strSQL &= " values (@TransportRegion_Index,@TransportRegion_Id ,@description,@status_id,@add_by,getdate(),@add_branch)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@TransportRegion_Index", SqlDbType.VarChar, 13).Value = _TransportRegion_Index
                    .Parameters.Add("@TransportRegion_Id", SqlDbType.VarChar, 50).Value = _TransportRegion_Id
                    .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                    .Parameters.Add("@status_id", SqlDbType.Int).Value = 1
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                End With

                SetSQLString() = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                connectDB()
                EXEC_Command()

                Return True

            Catch ex As Exception
                Throw ex
            End Try

        Finally
            ' Runs whether the insert succeeded or threw, so the connection is always closed.
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overwrites Id and Description on the row matched by _TransportRegion_Index and stamps
    ''' update_by, update_date and update_branch. status_id is left as is, so a soft-deleted row
    ''' stays deleted. Values are written into the SQL text with their single quotes doubled.
    ''' Returns True once the statement runs, even when no row matched.
    ''' </summary>
    Private Function UpdateTransportRegion_Master() As Boolean
        Dim strSQL As String

        Try
            Try
                strSQL = "update ms_TransportRegion set TransportRegion_Id='" & Replace(_TransportRegion_Id, "'", "''") & "' " & _
                         ",Description='" & Replace(_description, "'", "''") & "'"
                strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
                strSQL &= ",update_date=getdate() "
                strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
                strSQL &= " WHERE TransportRegion_Index='" & Replace(_TransportRegion_Index, "'", "''") & "' "

                SetSQLString() = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                connectDB()
                EXEC_Command()

                Return True

            Catch ex As Exception
                Throw ex
            End Try

        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the row: status_id is set to -1 and the update audit columns are stamped. The
    ''' row then drops out of every query that filters on status_id, but still appears in
    ''' Searchms_TransportRegion results. The index is also stored in _TransportRegion_Index.
    ''' </summary>
    Function DeleteTransportRegion_Master(ByVal TransportRegion_Index As String) As Boolean
        _TransportRegion_Index = TransportRegion_Index
        Dim strSQL As String

        Try

            strSQL = "update ms_TransportRegion set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE TransportRegion_Index='" & Replace(_TransportRegion_Index, "'", "''") & "' "
            SetSQLString() = strSQL
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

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
    ''' Same test as isChckID, but the Id parameter is declared 20 characters wide instead of 50.
    ''' SaveData calls this one before an insert.
    ''' </summary>
    Function isExistID(ByVal _TransportRegion_Id As String) As Boolean

        Try
            Dim Str_chk As String = " select count(*) from ms_TransportRegion where TransportRegion_Id = @TransportRegion_Id And status_id  <> -1  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportRegion_Id", SqlDbType.VarChar, 20).Value = _TransportRegion_Id

            SetSQLString() = Str_chk

            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.ExecuteScalar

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
    ''' The Id and description always go into the fields first, because the insert and update
    ''' methods read the fields. The index comes from Sy_AutoNumber for ADDNEW, where the index
    ''' argument is ignored, and from the argument for UPDATE. Returns False when an ADDNEW Id
    ''' already exists among non-deleted rows, and True after a successful insert or update.
    ''' </summary>
    Public Function SaveData(ByVal _TransportRegion_Index As String, ByVal _TransportRegion_Id As String, ByVal _description As String) As Boolean

        Me._TransportRegion_Id = _TransportRegion_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objAutoNumber As New Sy_AutoNumber
                ' The new index is requested before the duplicate check, so it is requested even
                ' when the save is then refused.
                Me._TransportRegion_Index = objAutoNumber.getSys_Value("TransportRegion_Index")
                objAutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._TransportRegion_Index = _TransportRegion_Index
        End Select

        Dim rtVal As Boolean

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    ' Checks the caller's Id as passed in: an Id already used by a non-deleted row
                    ' ends the save here with False, and no insert is attempted.
                    rtVal = isExistID(_TransportRegion_Id)

                    If rtVal = True Then
                        Return False
                    End If

                    rtVal = InsertTransportRegion_Master()
                    If rtVal = True Then

                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    rtVal = UpdateTransportRegion_Master()
                    If rtVal = True Then

                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
