' Maps the tb_Zone_SKU table, which links a zone to an SKU and carries an isAll flag, onto an
' object whose properties hold one row's columns. The usual flow is to set the properties, then
' call Insert, Update, Delete or DeleteAll, or call a GetAllAsDataTable overload and read
' DataTable. Every method uses the base class's shared SQLServerCommand, clearing and refilling
' its parameters where it has any, and disconnects in Finally. A second DeleteAll overload can
' delete from any table named by the caller. It passes the table and column names through
' QuoteName, which brackets each dot-separated part, while the values travel as parameters.
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_SM_Formula

Public Class tb_Zone_SKU
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Filled only by the GetAllAsDataTable overloads, and set to Nothing by each write method when
    ''' it finishes, so DataTable returns Nothing after a write.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _Zone_SKU_Index As String
    Private _Zone_Index As String
    Private _SKU_Index As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer

    ''' <summary>
    ''' Stored in the isAll column as a bit by Insert and Update. Since it is a Boolean, it defaults
    ''' to False and is written as 0 when never set.
    ''' </summary>
    Private _isAll As Boolean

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
    Public Property Zone_SKU_Index() As String
        Get
            Return _Zone_SKU_Index
        End Get
        Set(ByVal Value As String)
            _Zone_SKU_Index = Value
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

    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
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

    Public Property isAll() As Boolean
        Get
            Return _isAll
        End Get
        Set(ByVal Value As Boolean)
            _isAll = Value
        End Set
    End Property


    ''' <summary>
    ''' Reads every column of the link rows with status_id = 0, so rows that Delete has marked -1
    ''' are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT     *" _
            & " FROM tb_Zone_SKU " _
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
    ''' Returns the SKU index, Sku_Id and Str1 from ms_Sku for each linked SKU. StrAnd is appended
    ''' verbatim after "WHERE 1=1", so it must be empty or begin with " AND", for example " AND
    ''' ZD.Zone_Index = 'Z1'". No status_id condition is added here.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " SELECT DT.Sku_Index,DT.Sku_Id,DT.Str1"
            strSQL &= " FROM tb_Zone_SKU ZD INNER JOIN ms_Sku DT ON"
            strSQL &= " ZD.Sku_Index = DT.Sku_Index"
            strSQL &= " WHERE     1=1 "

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
            & " INSERT INTO tb_Zone_SKU(Zone_SKU_Index,Zone_Index,SKU_Index,add_by,add_date,add_branch,update_by,update_date,update_branch,isAll)" _
            & "       VALUES(@Zone_SKU_Index,@Zone_Index,@SKU_Index,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@isAll)"


            ' Insert always takes a fresh key from Sy_AutoNumber using the name "Zone_Sku_Index",
            ' so a key set beforehand is discarded. Zone_SKU_Index afterwards holds the key
            ' actually inserted.
            Dim gen_id As New Sy_AutoNumber
            _Zone_SKU_Index = gen_id.getSys_Value("Zone_Sku_Index")
            gen_id = Nothing


            ' SQLServerCommand is shared by every method, so its parameters are cleared before
            ' this statement's ten are added.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_SKU_Index", SqlDbType.VarChar, 13)).Value = _Zone_SKU_Index
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                ' SmallDateTime holds only dates from 1900 through 2079, so both date fields must
                ' be set to a value in that range. The default DateTime, year 1, is outside it.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@isAll", SqlDbType.Bit, 1)).Value = _isAll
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
    ''' Rewrites every column, including isAll and the add_* audit fields, on the row whose
    ''' Zone_SKU_Index matches. Callers must load the whole row first, because any field left at its
    ''' default is written as that default.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " UPDATE tb_Zone_SKU SET " _
            & "            Zone_SKU_Index=@Zone_SKU_Index, " _
            & "    Zone_Index=@Zone_Index, " _
            & "    SKU_Index=@SKU_Index, " _
            & "    add_by=@add_by, " _
            & "    add_date=@add_date, " _
            & "    add_branch=@add_branch, " _
            & "    update_by=@update_by, " _
            & "    update_date=@update_date, " _
            & "    update_branch=@update_branch, " _
            & "    isAll=@isAll       " _
            & " WHERE     " _
            & "     Zone_SKU_Index = @Zone_SKU_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_SKU_Index", SqlDbType.VarChar, 13)).Value = _Zone_SKU_Index
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@isAll", SqlDbType.Bit, 1)).Value = _isAll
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
    ''' Soft delete: it sets Status_Id to -1 and keeps the row, which removes it from
    ''' GetAllAsDataTable() but not from a StrAnd query unless StrAnd filters on status.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Zone_SKU SET Status_Id=-1 WHERE Zone_SKU_Index=@Zone_SKU_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' When the key is Nothing an empty string is sent instead, so the parameter is
                ' never without a value.
                .Add(New SqlParameter("@Zone_SKU_Index", SqlDbType.VarChar, 13)).Value = If(_Zone_SKU_Index, "")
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
    ''' Hard delete of every tb_Zone_SKU row for one zone, whatever its Status_Id. A Nothing zone
    ''' index is sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete tb_Zone_SKU"
            strSQL &= " WHERE Zone_Index = @Zone_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = If(ZoneIndex, "")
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

    Public Sub DeleteAll(ByVal Zone_Table As String, ByVal field_Index As String, ByVal ZoneTable_Index As String, _
                         ByVal Zone_Index As String)
        Dim strSQL As String = ""
        Try
            ' Table and column names cannot be sent as parameters, so they are bracketed by
            ' QuoteName. The values themselves still travel as parameters.
            strSQL = " Delete " & QuoteName(Zone_Table)
            strSQL &= " WHERE Zone_Index = @Zone_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 50)).Value = If(Zone_Index, "")
            End With

            ' In Visual Basic, Nothing compares equal to "", so both Nothing and an empty
            ' ZoneTable_Index skip this filter and every row of the zone is deleted. The second
            ' parameter is added after the Clear above, so both parameters stay on the command.
            If ZoneTable_Index <> "" Then
                strSQL &= " AND " & QuoteName(field_Index) & " = @ZoneTable_Index"
                SQLServerCommand.Parameters.Add(New SqlParameter("@ZoneTable_Index", SqlDbType.VarChar, 50)).Value = ZoneTable_Index
            End If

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
    ''' Brackets each dot-separated part of a name, so "dbo.tb_Zone_SKU" becomes
    ''' "[dbo].[tb_Zone_SKU]". name must not be Nothing, because Split is called on it directly.
    ''' </summary>
    Private Shared Function QuoteName(ByVal name As String) As String
        Using builder As New SqlCommandBuilder()
            Dim parts As String() = name.Split("."c)
            For i As Integer = 0 To parts.Length - 1
                ' Each part is trimmed and unquoted before being quoted, so an already bracketed
                ' "[tb_Zone_SKU]" comes out as "[tb_Zone_SKU]" rather than being wrapped twice.
                ' QuoteIdentifier also doubles any "]" inside the part.
                parts(i) = builder.QuoteIdentifier(builder.UnquoteIdentifier(parts(i).Trim()))
            Next
            Return String.Join(".", parts)
        End Using
    End Function
End Class
