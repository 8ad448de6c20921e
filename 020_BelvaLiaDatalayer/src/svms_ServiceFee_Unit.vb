' Reads and writes rows of the svms_ServiceFee_Unit table through the inherited SQL Server helper.
' Callers fill the public properties, then call Insert, Update or Delete, which copy those fields
' into parameters on the shared SQLServerCommand. The select methods instead put their rows into
' DataTable. Each data method sets the SQL text, calls connectDB, executes, and calls disconnectDB
' in its Finally block, so a connection lasts for one call only. A status_id of -1 marks a removed
' row: Delete sets it, SelectUnitbyGroup skips it, GetAllAsDataTable returns only status 0, and
' SelectServiceFee returns every row.
Imports WMS_STD_Formula
Imports System.Text

Public Class svms_ServiceFee_Unit
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the rows from the latest select. Insert, Update and Delete set it to Nothing when they
    ''' finish, so DataTable returns Nothing after a write until another select runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    Private _ServiceFee_Unit_Index As String
    Private _ServiceFee_Unit_Id As String
    Private _ServiceGroup_Id As Integer
    Private _Description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer


    ''' <summary>
    ''' Members without an explicit value continue the count from NULL = 4, so Others is 5,
    ''' SelectItem is 6 and SelectbyGroup is 7.
    ''' </summary>
    Public Enum enuOperation_Type As Integer

        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Others
        SelectItem
        SelectbyGroup

    End Enum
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

    ''' <summary>
    ''' Key of the row: Update and Delete find their target by this value, and it is sent as
    ''' VarChar(13).
    ''' </summary>
    Public Property ServiceFee_Unit_Index() As String
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(Value As String)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property
    Public Property ServiceFee_Unit_Id() As String
        Get
            Return _ServiceFee_Unit_Id
        End Get
        Set(Value As String)
            _ServiceFee_Unit_Id = Value
        End Set
    End Property
    Public Property ServiceGroup_Id() As Integer
        Get
            Return _ServiceGroup_Id
        End Get
        Set(Value As Integer)
            _ServiceGroup_Id = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(Value As String)
            _Description = Value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(Value As Integer)
            _update_branch = Value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(Value As Integer)
            _status_id = Value
        End Set
    End Property

    'Properties in inherited DBType_SQLServer are set as below before the connection can be made:

    'SetSQLString
    'SetCommandType
    'SetEXEC_TYPE

    Public Sub New()
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads only rows whose status_id is exactly 0. It sets neither SetCommandType nor
    ''' SetEXEC_TYPE, so those keep the values they already had on the base class.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim Sql As String = " "

        Try
            Sql = " SELECT     *  FROM svms_ServiceFee_Unit " & _
                  " WHERE    status_id = 0 "

            SetSQLString = Sql
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            ' Whether the query succeeds or fails, the Finally block still calls disconnectDB
            ' before control leaves the method.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The group id arrives as text. An empty string, or Nothing (VB compares Nothing equal to ""),
    ''' adds no group filter, so every row not marked -1 is returned. For "12", the query ends with
    ''' "status_id &lt;&gt; -1   and  ServiceGroup_Id = 12".
    ''' </summary>
    Public Sub SelectUnitbyGroup(ByVal ServiceGroup_Id As String)
        Dim Sbsqlcriteria As String = ""
        Dim str_Sql As New StringBuilder
        Try
            str_Sql.Append(" select *  from svms_ServiceFee_Unit where status_id <> -1 ")
            If ServiceGroup_Id <> "" Then
                Dim groupId As Integer
                ' Text that is not a whole number, such as "abc" or "1.5", throws
                ' ArgumentException before connectDB is reached. disconnectDB still runs in
                ' Finally.
                If Not Integer.TryParse(ServiceGroup_Id, groupId) Then
                    Throw New ArgumentException("ServiceGroup_Id must be a whole number.", "ServiceGroup_Id")
                End If
                ' The parsed Integer, not the caller's text, is concatenated into the SQL, so only
                ' an optional sign and digits reach the query. For example, " 7 " parses and is
                ' written as 7.
                str_Sql.Append("  and  ServiceGroup_Id = " & groupId.ToString() & "")
            End If
            SetSQLString = str_Sql.ToString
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
    ''' Returns the whole table with no status filter, so rows that Delete marked -1 are included.
    ''' </summary>
    Public Sub SelectServiceFee()
        Dim Sbsqlcriteria As String = ""
        Dim str_Sql As New StringBuilder
        Try
            str_Sql.Append(" select *  from svms_ServiceFee_Unit ")
            SetSQLString = str_Sql.ToString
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
    ''' Writes all eleven columns from the current property values. Nothing is read back from the
    ''' database, and any error from EXEC_Command is rethrown to the caller.
    ''' </summary>
    Public Sub Insert()
        Dim Sql As String = " "

        Try
            Sql = " INSERT INTO svms_ServiceFee_Unit(ServiceFee_Unit_Index,ServiceFee_Unit_Id,ServiceGroup_Id,Description,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)       VALUES(@ServiceFee_Unit_Index,@ServiceFee_Unit_Id,@ServiceGroup_Id,@Description,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With SQLServerCommand.Parameters
                ' SQLServerCommand is shared by every method on this object, so parameters left
                ' over from an earlier Insert, Update or Delete are removed before new ones are
                ' added.
                .Clear()

                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13)).Value = _ServiceFee_Unit_Index
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Id", SqlDbType.VarChar, 15)).Value = _ServiceFee_Unit_Id
                .Add(New SqlClient.SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)).Value = _ServiceGroup_Id

                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description

                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            SetSQLString = Sql
            ' Runs as plain text through EXEC_Command, which executes the statement without
            ' filling a result table, unlike the select methods that use EXEC_DataAdapter.
            SetCommandType = enuCommandType.EXEC_TYPE_TEXT
            SetEXEC_TYPE = EXEC.EXEC_TYPE_COMMAND
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clears any earlier select result, so a stale table is not mistaken for the outcome
            ' of this write.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column, including add_by, add_date and add_branch, with the current
    ''' property values. Callers must load the existing row's values first, or those columns are
    ''' replaced by whatever the properties hold, such as Nothing for strings or 0 for integers.
    ''' </summary>
    Public Sub Update()
        Dim Sql As String = " "

        Try
            Sql = " UPDATE svms_ServiceFee_Unit" & _
                  " SET ServiceFee_Unit_Index=@ServiceFee_Unit_Index, " & _
                "    ServiceFee_Unit_Id=@ServiceFee_Unit_Id, " & _
                "    ServiceGroup_Id=@ServiceGroup_Id, " & _
                "    Description=@Description, " & _
                "    add_by=@add_by, " & _
                "    add_date=@add_date, " & _
                "    add_branch=@add_branch, " & _
                "    update_by=@update_by, " & _
                "    update_date=@update_date, " & _
                "    update_branch=@update_branch, " & _
                "    status_id=@status_id " & _
                "           WHERE  " & _
                "        ServiceFee_Unit_Index = @ServiceFee_Unit_Index"

            With SQLServerCommand.Parameters
                .Clear()

                ' The single @ServiceFee_Unit_Index parameter feeds both the SET list and the
                ' WHERE clause, so the key always matches itself and never changes through this
                ' statement.
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13)).Value = _ServiceFee_Unit_Index
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Id", SqlDbType.VarChar, 15)).Value = _ServiceFee_Unit_Id
                .Add(New SqlClient.SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)).Value = _ServiceGroup_Id

                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description

                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            SetSQLString = Sql
            SetCommandType = enuCommandType.EXEC_TYPE_TEXT
            SetEXEC_TYPE = EXEC.EXEC_TYPE_COMMAND
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row as removed by setting Status_Id to -1 instead of deleting it. Afterwards
    ''' GetAllAsDataTable and SelectUnitbyGroup leave it out, but SelectServiceFee still returns it.
    ''' </summary>
    Public Sub Delete()
        Dim Sql As String = ""

        Try
            Sql = " UPDATE svms_ServiceFee_Unit " & _
                  " SET Status_Id=-1 " & _
                  "WHERE ServiceFee_Unit_Index=@ServiceFee_Unit_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' When ServiceFee_Unit_Index is Nothing, an empty string is sent instead. The
                ' WHERE clause then matches only rows whose index is an empty string.
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13)).Value = If(CObj(_ServiceFee_Unit_Index), "")
            End With

            SetSQLString = Sql
            SetCommandType = enuCommandType.EXEC_TYPE_TEXT
            SetEXEC_TYPE = EXEC.EXEC_TYPE_COMMAND
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub


End Class
