' Reads and writes report item rows in se_reportItem, each keyed by reportItem_index and carrying
' an id, several name columns and audit columns. GetAllAsDataTable loads the active rows into the
' DataTable property. Insert and Update send every property as a typed parameter on the base
' class's shared command, while Delete marks the row with status -1. Every method disconnects in
' Finally, and the write methods leave DataTable as Nothing.
Imports WMS_STD_Formula
Public Class se_reportItem
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first call; any write
    ''' method replaces it with Nothing.
    ''' </summary>
    Private _dataTable As New DataTable()
    Private _scalarOutput As String
    Private _reportItem_index As String
    Private _reportItem_id As String
    Private _reportItem_Name As String
    Private _reportItem_Th As String
    Private _reportItem_Eng As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Int32
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Int32
    Private _status_id As Int32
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
#Region "PROPERTY DECLARE"
    Public Property reportItem_index As String
        Get
            Return _reportItem_index
        End Get
        Set(ByVal value As String)
            _reportItem_index = value
        End Set
    End Property
    Public Property reportItem_id As String
        Get
            Return _reportItem_id
        End Get
        Set(ByVal value As String)
            _reportItem_id = value
        End Set
    End Property
    Public Property reportItem_Name As String
        Get
            Return _reportItem_Name
        End Get
        Set(ByVal value As String)
            _reportItem_Name = value
        End Set
    End Property
    Public Property reportItem_Th As String
        Get
            Return _reportItem_Th
        End Get
        Set(ByVal value As String)
            _reportItem_Th = value
        End Set
    End Property
    Public Property reportItem_Eng As String
        Get
            Return _reportItem_Eng
        End Get
        Set(ByVal value As String)
            _reportItem_Eng = value
        End Set
    End Property
    Public Property add_by As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property add_branch As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Int32)
            _add_branch = value
        End Set
    End Property
    Public Property update_by As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property update_branch As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Int32)
            _update_branch = value
        End Set
    End Property
    Public Property status_id As Int32
        Get
            Return _status_id
        End Get
        Set(ByVal value As Int32)
            _status_id = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Loads the rows whose status_id is 0, so rows marked -1 by Delete do not appear. The SQL is
    ''' set before connecting, and the result is read from GetDataTable after the adapter runs.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT    " & _
                      " * " & _
                      " FROM se_reportItem " & _
                      " WHERE   " & _
                      " status_id = 0 "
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
    ''' Writes all twelve columns from the properties, including reportItem_index, so the caller
    ''' supplies both the key and the status. Leaving status_id at 0 makes the new row appear in
    ''' GetAllAsDataTable.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO se_reportItem(reportItem_index,reportItem_id,reportItem_Name,reportItem_Th,reportItem_Eng,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)" & _
                      "       VALUES(@reportItem_index,@reportItem_id,@reportItem_Name,@reportItem_Th,@reportItem_Eng,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"
            With SQLServerCommand
                ' Clearing first matters because the command is shared with earlier calls on this
                ' object, and a leftover @reportItem_index would otherwise be added twice.
                .Parameters.Clear()
                .Parameters.Add("@reportItem_index", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_index
                .Parameters.Add("@reportItem_id", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_id
                .Parameters.Add("@reportItem_Name", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Name
                .Parameters.Add("@reportItem_Th", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Th
                .Parameters.Add("@reportItem_Eng", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Eng
                .Parameters.Add("@add_by", System.Data.SqlDbType.VarChar, 50).Value = _add_by
                ' Both dates are sent as SmallDateTime. An unset Date property holds
                ' Date.MinValue, which is outside that type's range, so the insert fails unless
                ' add_date and update_date are set.
                .Parameters.Add("@add_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", System.Data.SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", System.Data.SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", System.Data.SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@status_id", System.Data.SqlDbType.Int, 10).Value = _status_id
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure alike, so DataTable is Nothing after any Insert.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites every column of the row whose reportItem_index matches. The index appears in SET
    ''' and in WHERE with the same value, so it cannot be changed here, and if no row matches,
    ''' nothing changes and no error is raised.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE se_reportItem SET " & _
                      "reportItem_index=@reportItem_index," & _
                      "     reportItem_id=@reportItem_id," & _
                      "     reportItem_Name=@reportItem_Name," & _
                      "     reportItem_Th=@reportItem_Th," & _
                      "     reportItem_Eng=@reportItem_Eng," & _
                      "     add_by=@add_by," & _
                      "     add_date=@add_date," & _
                      "     add_branch=@add_branch," & _
                      "     update_by=@update_by," & _
                      "     update_date=@update_date," & _
                      "     update_branch=@update_branch," & _
                      "     status_id=@status_id " & _
                      "           WHERE  " & _
                      "        reportItem_index = @reportItem_index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@reportItem_index", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_index
                .Parameters.Add("@reportItem_id", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_id
                .Parameters.Add("@reportItem_Name", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Name
                .Parameters.Add("@reportItem_Th", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Th
                .Parameters.Add("@reportItem_Eng", System.Data.SqlDbType.VarChar, 50).Value = _reportItem_Eng
                .Parameters.Add("@add_by", System.Data.SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", System.Data.SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", System.Data.SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", System.Data.SqlDbType.Int, 10).Value = _update_branch
                ' status_id is written exactly as given, so an Update that leaves status_id at 0
                ' also restores a row that Delete had marked -1.
                .Parameters.Add("@status_id", System.Data.SqlDbType.Int, 10).Value = _status_id
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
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
    ''' Keeps the row but sets its status to -1, which drops it from GetAllAsDataTable. The index is
    ''' quoted with its single quotes doubled, so a value such as A'1 is sent as 'A''1'.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE se_reportItem SET Status_Id=-1" & _
                      " WHERE reportItem_index='" & Replace(_reportItem_index, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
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
