' Reads and writes rows of the svar_SetFreeZone table, and can also list ms_Zone rows, through the
' SQL Server helper it inherits. Callers fill the public properties first. Insert, Update and
' Delete then copy those fields into parameters of the inherited command and run it by setting the
' SQL text, command type and execution type, connecting, and executing. Query methods store their
' result in the shared _dataTable, which is read through the DataTable property, while the write
' methods set it to Nothing. Every method disconnects in its Finally block, so no connection stays
' open between calls.
Imports System.Data.SqlClient


Public Class svar_SetFreeZone
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Field Member"

    ''' <summary>
    ''' Holds the last query result. Each query method replaces it, and every Insert, Update or
    ''' Delete sets it to Nothing, so DataTable returns Nothing until another query runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    '**
    Private _freezone_index As String
    Private _Zone_Index As String
    Private _Description As String
    ''' <summary>
    ''' _str1, _str2, _Flo1 and _Flo2 start as an empty string and zero, so Insert and Update send
    ''' those values when the caller leaves them unset. The other string fields start as Nothing.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    ''' <summary>
    ''' The add_* fields are read only by Update. Insert takes the user and branch from the shared
    ''' module and the date from the server.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Insert always stores 0 in this column regardless of this field. GetAllAsDataTable lists only
    ''' rows with 0, while both searches list every row except those with -1.
    ''' </summary>
    Private _status_id As Integer

#End Region

#Region "Property"

    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property


    Public Property freezone_index() As String
        Get
            freezone_index = _freezone_index
        End Get
        Set(ByVal value As String)
            _freezone_index = value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Zone_Index = _Zone_Index
        End Get
        Set(ByVal value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Description = _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Public Property str1() As String
        Get
            str1 = _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property

    Public Property str2() As String
        Get
            str2 = _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Flo1 = _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Flo2 = _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            add_by = _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            add_date = _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            add_branch = _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            update_by = _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            update_date = _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            update_branch = _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property status_id() As Integer
        Get
            status_id = _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property


#End Region

#Region "Function"

#Region "Function Basic SQL"
    ''' <summary>
    ''' Loads the rows whose status_id is 0 into _dataTable. Any error is rethrown after the Finally
    ''' block has closed the connection.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim vShowSQL As String = " "
        Try
            vShowSQL = " SELECT     *  FROM svar_SetFreeZone  WHERE    status_id = 0 "
            Me.SetSQLString = vShowSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Only an empty ColumnName builds a query; any other value leaves the SQL text empty.
    ''' pFilterValue is appended as raw SQL after the status condition, so it must be a valid
    ''' continuation. For example, " AND Zone_Index = 'Z01'" yields "... WHERE status_id &lt;&gt; -1
    ''' AND Zone_Index = 'Z01'".
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim vShowSQL As String = ""
        Dim vFilterValue As String = ""
        Try


            If ColumnName = "" Then
                vShowSQL &= " SELECT     *   "
                vShowSQL &= " FROM       svar_SetFreeZone "
                vShowSQL &= " WHERE status_id <> -1 "
                vFilterValue = pFilterValue
            Else

            End If

            Me.SetSQLString = vShowSQL & vFilterValue
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as SearchData_Click but reads ms_Zone. It overwrites the same
    ''' _dataTable, so a zone list replaces any free-zone result the caller still holds through
    ''' DataTable.
    ''' </summary>
    Public Sub SearchZone(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim vShowSQL As String = ""
        Dim vFilterValue As String = ""
        Try


            If ColumnName = "" Then
                vShowSQL &= " SELECT     *   "
                vShowSQL &= " FROM       ms_Zone "
                vShowSQL &= " WHERE status_id <> -1 "
                vFilterValue = pFilterValue
            Else

            End If

            Me.SetSQLString = vShowSQL & vFilterValue
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Replaces the whole table with one row. The first command deletes every row of
    ''' svar_SetFreeZone, and the insert then writes the current fields, so after success the table
    ''' holds exactly this record.
    ''' </summary>
    Public Sub Insert()
        Dim vSQLCommand As String = " "

        Try
            Try

                '-------------Build Command-----------
                vSQLCommand &= "Delete From svar_SetFreeZone "
                Me.SetSQLString = vSQLCommand
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.COMMAND
                Me.connectDB()
                Me.EXEC_Command()
                ' add_date comes from the server's getdate(), not from _add_date. The update_*
                ' columns are left out of the column list.
                vSQLCommand = " INSERT INTO svar_SetFreeZone(freezone_index,Zone_Index,Description,str1,str2,Flo1,Flo2,add_by,add_date,add_branch,status_id)  " & _
                              "     VALUES(@freezone_index,@Zone_Index,@Description,@str1,@str2,@Flo1,@Flo2,@add_by,getdate(),@add_branch,@status_id)"
                With Me.SQLServerCommand.Parameters
                    ' The command object is inherited and reused across calls, so earlier
                    ' parameters are cleared before this statement's parameters are added.
                    .Clear()
                    .Add(New SqlParameter("@freezone_index", SqlDbType.VarChar, 13)).Value = _freezone_index
                    .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                    .Add(New SqlParameter("@Description", SqlDbType.VarChar, 13)).Value = _Description
                    .Add(New SqlParameter("@str1", SqlDbType.VarChar, 250)).Value = _str1
                    .Add(New SqlParameter("@str2", SqlDbType.VarChar, 250)).Value = _str2
                    .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                    .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                    ' add_by and add_branch come from WV_UserName and WV_Branch_ID of the shared
                    ' W_Module. The add_by and add_branch properties are ignored here.
                    .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

                    ' New rows always get status 0, whatever status_id holds, so they appear in
                    ' GetAllAsDataTable.
                    .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = 0

                End With
                Me.SetSQLString = vSQLCommand
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.COMMAND
                Me.connectDB()
                Me.EXEC_Command()
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' Clears the cached result even when a command fails, so callers must query again
            ' before reading DataTable.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row matching freezone_index with the current fields,
    ''' including the add_* columns. The caller must therefore fill all properties first, for
    ''' example from a loaded row; otherwise those columns receive the unset defaults.
    ''' </summary>
    Public Sub Update()
        Dim vSQLCommand As String = " "
        Try
            Try
                vSQLCommand = " UPDATE svar_SetFreeZone " & _
                    "SET freezone_index=@freezone_index, " & _
                    "    Zone_Index=@Zone_Index, " & _
                    "    Description=@Description, " & _
                    "    str1=@str1, " & _
                    "    str2=@str2, " & _
                    "    Flo1=@Flo1, " & _
                    "    Flo2=@Flo2, " & _
                    "    add_by=@add_by, " & _
                    "    add_date=@add_date, " & _
                    "    add_branch=@add_branch, " & _
                    "    update_by=@update_by, " & _
                    "    update_date=@update_date, " & _
                    "    update_branch=@update_branch, " & _
                    "    status_id=@status_id " & _
                    "           WHERE   " & _
                    "       freezone_index = @freezone_index"
                ' @freezone_index serves both the SET and the WHERE clause, so this method cannot
                ' change a row's key. A key with no matching row updates nothing.
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add(New SqlParameter("@freezone_index", SqlDbType.VarChar, 13)).Value = _freezone_index
                    .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                    .Add(New SqlParameter("@Description", SqlDbType.VarChar, 13)).Value = _Description
                    .Add(New SqlParameter("@str1", SqlDbType.VarChar, 250)).Value = _str1
                    .Add(New SqlParameter("@str2", SqlDbType.VarChar, 250)).Value = _str2
                    .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                    .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                    .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                    ' SmallDateTime keeps minute precision, so seconds in _add_date and
                    ' _update_date are rounded to the nearest minute when stored.
                    .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                    .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                    .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                    .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                    .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                    .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
                End With
                Me.SetSQLString = vSQLCommand
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.COMMAND
                Me.connectDB()
                Me.EXEC_Command()
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Removes only the rows whose freezone_index equals the field. The other properties play no
    ''' part in this delete.
    ''' </summary>
    Public Sub Delete()
        Dim vSQLCommand As String = ""
        Try

            vSQLCommand = " DELETE svar_SetFreeZone WHERE freezone_index=@freezone_index"
            ' Clearing first matters here too, since the shared command would otherwise still
            ' carry the parameters of a previous Insert or Update.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@freezone_index", SqlDbType.VarChar, 13)).Value = _freezone_index
            End With

            Me.SetSQLString = vSQLCommand
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.COMMAND
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

End Class
