' Maps the tb_Zone_Package table, which links a zone to a package, onto an object whose properties
' hold one row's columns. Callers set the properties and then call Insert, Update, Delete or
' DeleteAll, or call a GetAllAsDataTable overload and read the rows back through DataTable. Every
' method drives the base class's shared SQLServerCommand in the same order: set the SQL text,
' connect, execute, and disconnect in a Finally block, so the connection is released even when the
' statement fails and the exception goes on to the caller. Delete only marks a row with Status_Id
' = -1, while DeleteAll removes rows outright.
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_SM_Formula

Public Class tb_Zone_Package
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Holds the last query result. The write methods set it to Nothing in their Finally blocks, so
    ''' DataTable reads Nothing after any Insert, Update, Delete or DeleteAll until a
    ''' GetAllAsDataTable call fills it again.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _Zone_Package_Index As String
    Private _Zone_Index As String
    Private _Package_Index As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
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
    Public Property Zone_Package_Index() As String
        Get
            Return _Zone_Package_Index
        End Get
        Set(ByVal Value As String)
            _Zone_Package_Index = Value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(ByVal Value As String)
            _Zone_Index = Value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns only rows with status_id = 0, so rows that Delete has marked -1 drop out of this
    ''' list even though they are still in the table.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT     *" _
            & " FROM tb_Zone_Package " _
            & " WHERE    status_id = 0 "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' StrAnd is appended straight after "WHERE 1=1" with nothing added between them, so it must be
    ''' empty or begin with a space and AND, for example " AND ZP.Zone_Index = 'Z1'". Unlike the
    ''' overload above, this one adds no status_id condition of its own, and it returns package
    ''' columns from ms_Package rather than the link rows.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd)
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT P.Package_Index,P.Package_Id,P.Description "
            strSQL &= " FROM tb_Zone_Package ZP INNER JOIN ms_Package P ON"
            strSQL &= " ZP.Package_Index = P.Package_Index"
            strSQL &= " WHERE     1=1 "

            strSQL += StrAnd
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " INSERT INTO tb_Zone_Package(Zone_Package_Index,Zone_Index,Package_Index,add_by,add_date,add_branch,update_by,update_date,update_branch)" _
            & "       VALUES(@Zone_Package_Index,@Zone_Index,@Package_Index,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"


            ' The new key always comes from Sy_AutoNumber under the name "Zone_Package_Index". Any
            ' value set on Zone_Package_Index beforehand is replaced, and after the call the
            ' property holds the key that was written.
            Dim gen_id As New Sy_AutoNumber
            _Zone_Package_Index = gen_id.getSys_Value("Zone_Package_Index")
            gen_id = Nothing


            ' The parameter list belongs to the base class's command object, which is reused from
            ' call to call, so it is cleared first to drop parameters left over from the previous
            ' statement.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Package_Index", SqlDbType.VarChar, 13).Value = _Zone_Package_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime only stores dates from 1900 through 2079, to the minute, so
                ' add_date and update_date must be set to a date in that range. An unset DateTime
                ' field, which is year 1, does not fit.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Writes every column from the current fields and matches the row by Zone_Package_Index. The
    ''' caller must therefore load all fields, including the add_* audit values, before calling,
    ''' because each one is written back exactly as it stands. A key that matches no row leaves the
    ''' table unchanged.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " UPDATE tb_Zone_Package SET " _
            & "            Zone_Package_Index=@Zone_Package_Index, " _
            & "    Zone_Index=@Zone_Index, " _
            & "    Package_Index=@Package_Index, " _
            & "    add_by=@add_by, " _
            & "    add_date=@add_date, " _
            & "    add_branch=@add_branch, " _
            & "    update_by=@update_by, " _
            & "    update_date=@update_date, " _
            & "    update_branch=@update_branch       " _
            & " WHERE     " _
            & "     Zone_Package_Index = @Zone_Package_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Package_Index", SqlDbType.VarChar, 13).Value = _Zone_Package_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Soft delete: the row stays in the table with Status_Id set to -1, and that value is what
    ''' hides it from the status_id = 0 query in GetAllAsDataTable().
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Zone_Package SET Status_Id=-1 WHERE Zone_Package_Index=@Zone_Package_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' If(..., "") sends an empty string when no key has been set, so the statement
                ' still runs but can only match a row whose key is empty.
                .Add("@Zone_Package_Index", SqlDbType.VarChar, 13).Value = If(_Zone_Package_Index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Physically removes every link row for the given zone whatever its Status_Id, unlike Delete,
    ''' which only marks a single row. A Nothing zone is sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete tb_Zone_Package"
            strSQL &= " WHERE Zone_Index = @Zone_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = If(ZoneIndex, "")
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
End Class
