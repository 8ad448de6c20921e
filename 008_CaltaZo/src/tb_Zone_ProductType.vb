' Maps the tb_Zone_ProductType table, which ties a zone to a product type, onto an object whose
' properties carry one row's columns. Callers fill the properties before Insert or Update, set the
' key before Delete, pass a zone to DeleteAll, or call a GetAllAsDataTable overload and read the
' result from DataTable. Each method loads SQL text and, for writes, parameters into the base
' class's shared command, then connects, executes, and disconnects in Finally whether or not the
' statement succeeds. Failures are rethrown to the caller after the connection is closed.
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_SM_Formula

Public Class tb_Zone_ProductType
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Only the GetAllAsDataTable overloads fill this table. Every write method resets it to
    ''' Nothing, so a DataTable read taken after a write returns Nothing rather than stale rows.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _Zone_ProductType_Index As String
    Private _Zone_Index As String
    Private _ProductType_Index As String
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
    Public Property Zone_ProductType_Index() As String
        Get
            Return _Zone_ProductType_Index
        End Get
        Set(ByVal Value As String)
            _Zone_ProductType_Index = Value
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

    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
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
    ''' Lists link rows whose status_id is 0, which leaves out rows soft-deleted by Delete
    ''' (Status_Id = -1).
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT     *" _
            & " FROM tb_Zone_ProductType " _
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
    ''' Joins the link table to ms_ProductType and returns the product type's index, id and
    ''' description for each matching link. The base query ends in "WHERE 1=1" so that the caller's
    ''' extra conditions can always be added as AND clauses.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT PT.ProductType_Index,PT.ProductType_Id,PT.Description"
            strSQL &= " FROM tb_Zone_ProductType  ZP INNER JOIN ms_ProductType PT ON"
            strSQL &= " ZP.ProductType_Index = PT.ProductType_Index"
            strSQL &= " WHERE     1=1 "

            ' The text is added exactly as given, so StrAnd must be empty or start with " AND
            ' ...". Without the leading space and AND, the result is not valid SQL. No status_id
            ' filter is applied unless StrAnd adds one.
            strSQL &= StrAnd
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
            & " INSERT INTO tb_Zone_ProductType(Zone_ProductType_Index,Zone_Index,ProductType_Index,add_by,add_date,add_branch,update_by,update_date,update_branch)" _
            & "       VALUES(@Zone_ProductType_Index,@Zone_Index,@ProductType_Index,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"


            ' The key is generated here on every Insert from the "Zone_ProductType_Index" counter
            ' in Sy_AutoNumber, overwriting whatever the caller put in Zone_ProductType_Index. The
            ' property then holds the new row's key.
            Dim gen_id As New Sy_AutoNumber
            _Zone_ProductType_Index = gen_id.getSys_Value("Zone_ProductType_Index")
            gen_id = Nothing


            ' Cleared first because SQLServerCommand is shared across this object's calls, and
            ' parameters from an earlier statement would otherwise still be attached.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar, 13).Value = _Zone_ProductType_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' add_date and update_date go out as SmallDateTime, which accepts only dates
                ' between 1900 and 2079. A DateTime field that was never set still holds year 1
                ' and falls outside that range.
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
    ''' Overwrites all columns of the row whose Zone_ProductType_Index equals the current key, the
    ''' key column included, with the same value. Fields the caller has not loaded, such as add_by
    ''' or add_date, are written back with whatever the object holds, so load the full row before
    ''' changing it.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " UPDATE tb_Zone_ProductType SET " _
            & "            Zone_ProductType_Index=@Zone_ProductType_Index, " _
            & "    Zone_Index=@Zone_Index, " _
            & "    ProductType_Index=@ProductType_Index, " _
            & "    add_by=@add_by, " _
            & "    add_date=@add_date, " _
            & "    add_branch=@add_branch, " _
            & "    update_by=@update_by, " _
            & "    update_date=@update_date, " _
            & "    update_branch=@update_branch       " _
            & " WHERE     " _
            & "     Zone_ProductType_Index = @Zone_ProductType_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar, 13).Value = _Zone_ProductType_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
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
    ''' Marks the row as deleted by setting Status_Id to -1 rather than removing it, so it remains
    ''' in the table but no longer appears in GetAllAsDataTable().
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Zone_ProductType SET Status_Id=-1 WHERE Zone_ProductType_Index=@Zone_ProductType_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' A Nothing key is replaced by an empty string, so the parameter always carries a
                ' value and the UPDATE targets only a row with an empty key.
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar, 13).Value = If(_Zone_ProductType_Index, "")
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
    ''' Unlike Delete, this issues a real DELETE for all of the zone's product-type links at once,
    ''' including rows already marked -1. A Nothing zone index is sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete tb_Zone_ProductType"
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
