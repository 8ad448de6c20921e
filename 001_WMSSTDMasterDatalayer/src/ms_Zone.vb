' Reads and writes zone master records in ms_Zone, and assigns locations in ms_location to a zone,
' through the inherited SQL Server helper. Each method follows one sequence: it sets the SQL text
' with SetSQLString (for commands, also the parameters on the inherited SQLServerCommand, the
' command type and the execution kind), opens with connectDB, runs EXEC_DataAdapter or
' EXEC_Command, reads results through GetDataTable or GetScalarOutput, and closes in Finally with
' disconnectDB. Query results land in _dataTable, exposed by the DataTable property, and scalar
' results land in _scalarOutput; each call replaces what the previous call left. Zones are
' soft-deleted by setting status_id to -1, and most reads skip such rows. Insert, Update and
' Delete read the backing fields, so the properties must be set first.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ms_Zone
    Inherits DBType_SQLServer

#Region "Member Variables"
    ''' <summary>
    ''' Holds the latest query result. Insert, Update and Delete set it to Nothing in Finally, so
    ''' DataTable returns Nothing after them until the next query runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text of the latest scalar query. isExistID, isChckID and Check_isAll interpret it.
    ''' </summary>
    Private _scalarOutput As String

    Private _Zone_Index As String
    Private _Zone_Id As String
    Private _Description As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _status_id As Integer

#End Region

    ''' <summary>
    ''' ADDNEW through NULL take the implicit values 0 to 4; ByRef_Data is pinned to 100.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        [SEARCH]
        [NULL]
        ByRef_Data = 100
    End Enum

    Private objStatus As enuOperation_Type

#Region "Constructors, Destructor"
    ''' <summary>
    ''' Stores the requested operation in objStatus. The parameterless constructor leaves it at the
    ''' enum default of 0, which is ADDNEW.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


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

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get

        Set(ByVal Value As String)
            _Zone_Index = Value
        End Set
    End Property

    Public Property Zone_Id() As String
        Get
            Return _Zone_Id
        End Get

        Set(ByVal Value As String)
            _Zone_Id = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get

        Set(ByVal Value As String)
            _Description = Value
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

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get

        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property


    Public Sub New()

    End Sub

#End Region

    ''' <summary>
    ''' Counts live locations (status_id not -1) assigned to the zone. Single quotes are doubled so
    ''' the value stays one literal: O'X becomes 'O''X'. COUNT(*) always yields one row, so Rows(0)
    ''' exists and an unused zone returns 0. The count table also replaces _dataTable.
    ''' </summary>
    Public Function SelectCountZone(ByVal pStrZoneIndex As String) As Integer

        Dim strSql As String = Space(1)
        Try
            strSql = " SELECT COUNT(*) " _
                & " FROM ms_location " _
                & " WHERE   " _
                & "  status_id <> -1 " _
                & " AND zone_index = '" & Replace(pStrZoneIndex, "'", "''") & "'"
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return CInt(_dataTable.Rows(0).Item(0).ToString)

        Catch ex As Exception
            Throw New Exception(ex.ToString()) 'Hide for log 
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Loads every zone whose status_id is not -1 into _dataTable. Callers read it through the
    ''' DataTable property.
    ''' </summary>
    Public Sub GetAllAsDataTable()

        Dim strSql As String = Space(1)

        Try
            strSql = " SELECT     * " _
                & " FROM ms_Zone " _
                & " WHERE   " _
                & "  status_id <> -1 "

            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw New Exception(ex.ToString()) 'Hide for log 
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Exact match on Description, excluding soft-deleted zones. The returned table is the same
    ''' object held in _dataTable, and it has no rows when nothing matches.
    ''' </summary>
    Public Function GetDataByDesc(ByVal pstrDesc As String) As DataTable

        Dim strSql As String = Space(1)

        Try
            strSql = " SELECT     * " _
                & " FROM ms_Zone " _
                & " WHERE   " _
                & "  Description = '" & Replace(pstrDesc, "'", "''") & "' " _
                & " and status_id  not in (-1)"

            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable

        Catch ex As Exception
            Throw New Exception(ex.ToString()) 'Hide for log 
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Same lookup as GetDataByDesc, but it matches on Zone_Id.
    ''' </summary>
    Public Function GetDataByID(ByVal pstrID As String) As DataTable

        Dim strSql As String = Space(1)

        Try
            strSql = " SELECT     *  FROM ms_Zone " _
                & " WHERE   " _
                & "  Zone_Id = '" & Replace(pstrID, "'", "''") & "' " _
                & " and status_id  not in (-1)"

            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable

        Catch ex As Exception
            Throw New Exception(ex.ToString()) 'Hide for log 
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' With an empty ColumnName, loads every non-deleted zone, ordered by Zone_Id, into _dataTable.
    ''' The ORDER BY text goes last so that it follows the WHERE clause.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim strSql As String

        Dim filter As String = ""
        Dim filter_status As String = ""
        strSql = " Order by Zone_Id"

        Try
            If ColumnName = "" Then
                filter = " SELECT     * " _
                       & "   FROM       Ms_Zone " _
                       & " where status_id <> -1 "

                filter_status = ""
            Else

            End If

            SetSQLString = filter & filter_status & strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' With an empty ColumnName, selects the zone with the given Zone_Index, including soft-deleted
    ''' rows. pFilterValue is appended verbatim after the WHERE, so it must be a complete SQL
    ''' fragment that starts with a space and a keyword, for example " and status_id &lt;&gt; -1".
    ''' </summary>
    Public Sub SearchZone(ByVal ColumnName As String, _
ByVal pFilterValue As String, _
ByVal Zone_Index As String)
        Dim filter As String = ""
        Dim filter_status As String = ""
        Try
            If ColumnName = "" Then
                filter = "SELECT     * " & _
                       "   FROM       ms_Zone" & _
                         " where Zone_Index ='" & Replace(Zone_Index, "'", "''") & "'"
                filter_status = pFilterValue
            Else

            End If
            SetSQLString = filter & filter_status
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes only Zone_Index, Zone_Id and Description from the backing fields. The audit and
    ''' status properties are not part of this statement.
    ''' </summary>
    Public Sub Insert()

        Dim strSql As String = Space(1)

        Try
            strSql = " INSERT INTO ms_Zone" & _
                    "(Zone_Index,Zone_Id,Description)" & _
                    "       VALUES(@Zone_Index,@Zone_Id,@Description)"

            ' The command object is inherited and reused by every method. Clearing it first keeps
            ' parameters left by an earlier call from being sent again.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@Zone_Id", SqlDbType.VarChar, 13)).Value = _Zone_Id
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 100)).Value = _Description
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' The parameter shadows the _Zone_Id field, so the argument is checked, not the property.
    ''' Blank or "0" gives False, and any other count gives True, so "2" returns True. Trim
    ''' tolerates padding in the scalar text.
    ''' </summary>
    Public Function isExistID(ByVal _Zone_Id As String) As Boolean

        Try
            Dim strSql As String = " select count(*) " _
                   & "from ms_Zone where Zone_Id = @Zone_Id " _
                   & " and status_id <> -1 "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Id", SqlDbType.VarChar, 20).Value = _Zone_Id
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecScalar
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
    ''' Uses the same count-based test as isExistID, with the parameter declared at 15 characters
    ''' instead of 20.
    ''' </summary>
    Public Function isChckID(ByVal _Zone_ID As String) As Boolean

        Try
            Dim strSql As String = " select count(*) " _
                   & "from ms_Zone where Zone_ID = @Zone_ID and status_id <> -1 "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_ID", SqlDbType.VarChar, 15).Value = _Zone_ID
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecScalar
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
    ''' In one transaction, sets Zone_index to an empty string on every location in dtRemove_Zone,
    ''' then sets it to pstrZone_Index on every location in dtadd_Zone. Both tables need a
    ''' Location_index column. Removals run first, so a location listed in both ends up assigned to
    ''' the zone.
    ''' </summary>
    Public Sub Add_And_Remoe_Location(ByVal dtadd_Zone As DataTable, ByVal dtRemove_Zone As DataTable, ByVal pstrZone_Index As String)


        Dim strSQL As String = ""

        Dim sqlTrans As SqlTransaction
        ' The connection is opened and the transaction begun before the Try, so the Catch always
        ' has a transaction to roll back.
        connectDB()
        sqlTrans = Connection.BeginTransaction
        ' Attaching the transaction to the shared command makes every EXEC_Command in both loops
        ' run inside it.
        SQLServerCommand.Transaction = sqlTrans

        Try
            strSQL = " update ms_location set "
            strSQL += "  Zone_index='' "

            Dim strSqlExec As String = ""
            Dim StrSqlConcat As String = ""
            Dim drRowDelete As DataRow
            ' Builds a comma-separated list of quoted indexes. Once the list passes 3000
            ' characters, it flushes that batch as one UPDATE ... IN (...) and starts a new list,
            ' which keeps each statement bounded. If each index were 13 characters long, the first
            ' entry takes 15 characters and each later one 16, giving 16n-1. That first exceeds
            ' 3000 at n = 188, so every 188 rows make one statement.
            For Each drRowDelete In dtRemove_Zone.Rows
                If StrSqlConcat <> "" Then
                    StrSqlConcat = StrSqlConcat & ",'" & Replace(drRowDelete.Item("Location_index").ToString, "'", "''") & "'"
                Else
                    StrSqlConcat = StrSqlConcat & "'" & Replace(drRowDelete.Item("Location_index").ToString, "'", "''") & "'"
                End If
                'Check Length String sql
                If StrSqlConcat.Length > 3000 Then
                    strSqlExec = strSQL
                    strSqlExec = strSqlExec & "Where Location_index in (" & StrSqlConcat & ") "

                    SetSQLString = strSqlExec
                    SetCommandType = enuCommandType.StoreProcedure
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                    EXEC_Command()
                    StrSqlConcat = ""
                End If

            Next
            'Check Length String sql 
            If StrSqlConcat.Length > 0 Then


                ' Flushes the entries left below the threshold. An empty dtRemove_Zone sends no
                ' removal statement at all.
                strSqlExec = strSQL
                strSqlExec = strSqlExec & "Where Location_index in (" & StrSqlConcat & ") "

                SetSQLString = strSqlExec
                SetCommandType = enuCommandType.StoreProcedure
                SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                EXEC_Command()

            End If
            'Update Add

            Dim StrSqlConcat_ADD As String = ""
            Dim dr_row As DataRow

            ' The second phase rebuilds the SET clause with the target zone index, doubling single
            ' quotes.
            strSQL = " update ms_location set "
            strSQL += "  Zone_index='" & Replace(pstrZone_Index, "'", "''") & "' "

            ' Uses the same batching as the removal loop, with its own accumulator.
            For Each dr_row In dtadd_Zone.Rows
                If StrSqlConcat_ADD <> "" Then
                    StrSqlConcat_ADD = StrSqlConcat_ADD & ",'" & Replace(dr_row.Item("Location_index").ToString, "'", "''") & "'"
                Else
                    StrSqlConcat_ADD = StrSqlConcat_ADD & "'" & Replace(dr_row.Item("Location_index").ToString, "'", "''") & "'"
                End If
                'Check Length String sql
                If StrSqlConcat_ADD.Length > 3000 Then
                    strSqlExec = strSQL
                    strSqlExec = strSqlExec & "Where Location_index in (" & StrSqlConcat_ADD & ") "

                    SetSQLString = strSqlExec
                    SetCommandType = enuCommandType.StoreProcedure
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                    EXEC_Command()
                    StrSqlConcat_ADD = ""
                End If

            Next
            'Check Length String sql 
            If StrSqlConcat_ADD.Length > 0 Then


                ' Flushes the remaining additions. An empty dtadd_Zone sends nothing here.
                strSqlExec = strSQL
                strSqlExec = strSqlExec & "Where Location_index in (" & StrSqlConcat_ADD & ") "

                SetSQLString = strSqlExec
                SetCommandType = enuCommandType.StoreProcedure
                SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
                EXEC_Command()

            End If

            ' Commits only after both phases succeed, so other sessions see either every
            ' reassignment or none.
            sqlTrans.Commit()
        Catch ex As Exception
            ' Undoes every batch already sent in both phases, then rethrows to the caller.
            sqlTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Matches on Zone_Index, so this call cannot change Zone_Index itself; assigning it its own
    ''' parameter leaves it unchanged. Zone_Id and Description are overwritten from the properties.
    ''' If no row has that index, the statement affects nothing.
    ''' </summary>
    Public Sub Update()

        Dim strSql As String = Space(1)

        Try
            strSql = " UPDATE ms_Zone" & _
                    " SET Zone_Index=@Zone_Index," & _
                    "     Zone_Id=@Zone_Id," & _
                    "     Description=@Description" & _
                    "     WHERE  Zone_Index = @Zone_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@Zone_Id", SqlDbType.VarChar, 13)).Value = _Zone_Id
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 100)).Value = _Description
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: marks the zone with Status_Id -1, and the filtered reads above then skip it.
    ''' Locations in ms_location that still carry this Zone_Index are not touched.
    ''' </summary>
    Public Sub Delete()

        Dim strSql As String = ""

        Try
            strSql = " UPDATE ms_Zone SET Status_Id=-1 WHERE Zone_Index='" & Replace(_Zone_Index, "'", "''") & "'"
            SetSQLString = strSql
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Counts rows in Table_Name whose field_Index column equals '-1' for the given zone, and
    ''' returns True when at least one exists. The table and column names are inserted as given, so
    ''' the caller must pass valid identifiers; only Zone_Index is quoted. A count of "3" becomes
    ''' 3.0 and returns True, while "0" returns False.
    ''' </summary>
    Public Function Check_isAll(ByVal Table_Name As String, ByVal field_Index As String, ByVal Zone_Index As String) As Boolean


        Dim strSql As New System.Text.StringBuilder
        Try
            Dim dblOutput As Double
            strSql.Append(" select     count(*)  ")
            strSql.Append(" from       " & Table_Name)
            strSql.Append(" where       " & field_Index & " = '-1'")
            strSql.Append(" and Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            SetSQLString = strSql.ToString
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            dblOutput = CDbl(_scalarOutput)
            If dblOutput <= 0 Then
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

End Class
