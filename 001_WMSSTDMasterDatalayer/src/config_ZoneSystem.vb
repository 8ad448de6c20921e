' Reads and maintains config_ZoneSystem rows through the inherited SQL Server helper, using the
' public properties as the values for writes. Deleting is soft: Delete sets Status_Id to -1, which
' hides the row from GetAllConfigZoneSystem (Status_Id <> -1) and from GetAllAsDataTable
' (status_id = 0). Status, a bit flag, is a different column from Status_Id. Each method connects,
' runs one statement and disconnects in Finally. Reads fill DataTable and writes reset it to
' Nothing.
Option Explicit On
Option Strict On
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class config_ZoneSystem
    Inherits DBType_SQLServer
    'Class of config_ZoneSystem
    Private _dataTable As New DataTable()
    Private _scalarOutput As String

    'Property of config_ZoneSystem Table
    Dim _ZoneSystem_Index As String
    Dim _Status As Boolean
    Dim _Seq As Integer
    Dim _TableName As String
    Dim _Description As String
    Dim _ConditionType As Integer
    Dim _add_by As String
    Dim _add_date As DateTime
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As DateTime
    Dim _update_branch As Integer

    ''' <summary>
    ''' Filled only by the two Get methods; Insert, Update and Delete set it to Nothing.
    ''' </summary>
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
    Public Property ZoneSystem_Index() As String
        Get
            Return _ZoneSystem_Index
        End Get
        Set(ByVal value As String)
            _ZoneSystem_Index = value
        End Set
    End Property
    Public Property Status() As Boolean
        Get
            Return _Status
        End Get
        Set(ByVal value As Boolean)
            _Status = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal value As Integer)
            _Seq = value
        End Set
    End Property
    Public Property TableName() As String
        Get
            Return _TableName
        End Get
        Set(ByVal value As String)
            _TableName = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    Public Property ConditionType() As Integer
        Get
            Return _ConditionType
        End Get
        Set(ByVal value As Integer)
            _ConditionType = value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal value As DateTime)
            _add_date = value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal value As DateTime)
            _update_date = value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try

            ' Only rows with status_id exactly 0 appear; any other value except -1 is excluded
            ' here but still returned by GetAllConfigZoneSystem.
            strSQL = " SELECT     *  FROM config_ZoneSystem  WHERE    status_id = 0 "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            ' Rethrows the caught exception; Throw ex resets its stack trace to this method.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the list shape Status, ZoneSystem_Index, Seq, Description, ordered by Seq, with NULL
    ''' Status and Seq read back as 0 so callers can cast them without DBNull checks.
    ''' </summary>
    Public Sub GetAllConfigZoneSystem()

        Dim strSQL As String = " "

        Try
            strSQL = " SELECT "
            strSQL &= " Status = CASE  WHEN Status IS NULL THEN 0"
            strSQL &= "               ELSE Status"
            strSQL &= "           END"
            strSQL &= " ,ZoneSystem_Index"
            strSQL &= " ,Seq = CASE  WHEN Seq IS NULL THEN 0 "
            strSQL &= "               ELSE Seq"
            strSQL &= "           END"
            strSQL &= " ,Description"
            strSQL &= " FROM config_ZoneSystem"
            ' Uses <> -1 rather than = 0, so this list shows more rows than GetAllAsDataTable when
            ' other Status_Id values exist.
            strSQL &= " WHERE Status_Id <> -1"
            strSQL &= " order by Seq"
            SetSQLString = strSQL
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
    ''' Writes all twelve columns from the properties. Status_Id is not supplied, so whether the new
    ''' row is visible to GetAllAsDataTable depends on the value the table gives it.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "

        Try

            strSQL = " INSERT INTO config_ZoneSystem(ZoneSystem_Index,Status,Seq,TableName,Description,ConditionType,add_by,add_date,add_branch,update_by,update_date,update_branch)       VALUES(@ZoneSystem_Index,@Status,@Seq,@TableName,@Description,@ConditionType,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"

            With SQLServerCommand.Parameters
                ' Clearing removes parameters left on the shared command by an earlier call on
                ' this object.
                .Clear()
                ' The sizes on NVarChar parameters cap what is sent; for example, a Description
                ' longer than 100 characters is cut to 100.
                .Add("@ZoneSystem_Index", SqlDbType.NVarChar, 13).Value = _ZoneSystem_Index
                .Add("@Status", SqlDbType.Bit).Value = _Status
                .Add("@Seq", SqlDbType.Int).Value = _Seq
                .Add("@TableName", SqlDbType.NVarChar, 50).Value = _TableName
                .Add("@Description", SqlDbType.NVarChar, 100).Value = _Description
                .Add("@ConditionType", SqlDbType.Int).Value = _ConditionType
                .Add("@add_by", SqlDbType.NVarChar, 50).Value = _add_by
                ' SmallDateTime only holds dates from 1900-01-01 to 2079-06-06 and rounds to the
                ' minute, so add_date and update_date must be set; the default DateTime value of
                ' year 1 is out of range.
                .Add("@add_date", SqlDbType.SmallDateTime).Value = _add_date
                .Add("@add_branch", SqlDbType.Int).Value = _add_branch
                .Add("@update_by", SqlDbType.NVarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime).Value = _update_date
                .Add("@update_branch", SqlDbType.Int).Value = _update_branch
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' DataTable is dropped after every write, whether it succeeds or not.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' ZoneSystem_Index is both the WHERE key and written back with its own value, so the call only
    ''' changes Status, Seq, update_by and update_date. TableName, Description, ConditionType and
    ''' the add_ fields are left as they are.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try

            strSQL = " UPDATE config_ZoneSystem SET ZoneSystem_Index=@ZoneSystem_Index" & _
                ",     Status=@Status" & _
                ",     Seq=@Seq" & _
                ",     update_by=@update_by" & _
                ",     update_date=@update_date " & _
                       "          WHERE          ZoneSystem_Index = @ZoneSystem_Index"


            With SQLServerCommand.Parameters
                .Clear()
                .Add("@ZoneSystem_Index", SqlDbType.NVarChar, 13).Value = _ZoneSystem_Index
                .Add("@Status", SqlDbType.Bit).Value = _Status
                .Add("@Seq", SqlDbType.Int).Value = _Seq
                .Add("@update_by", SqlDbType.NVarChar, 50).Value = _update_by
                ' update_date needs a value in the SmallDateTime range here too.
                .Add("@update_date", SqlDbType.SmallDateTime).Value = _update_date
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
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
    ''' Marks the row with Status_Id -1 instead of removing it, so the row stays in the table.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""

        Try

            strSQL = " UPDATE config_ZoneSystem SET Status_Id=-1 WHERE ZoneSystem_Index=@ZoneSystem_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@ZoneSystem_Index", SqlDbType.NVarChar, 13).Value = _ZoneSystem_Index
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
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
