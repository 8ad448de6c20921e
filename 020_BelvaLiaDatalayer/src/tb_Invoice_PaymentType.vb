' Maps one row of tb_Invoice_PaymentType to fields and runs select, insert, update and soft-delete
' SQL through the inherited SQL Server helper. Each write method clears the shared command's
' parameters, binds fields as typed parameters, sets the SQL text, command type and execution
' mode, then connects, executes and disconnects in a Finally block. Callers set the properties
' before calling Insert, Update or Delete; Delete reads only PaymentType_Index. GetAllAsDataTable
' fills DataTable, and every write sets DataTable to Nothing, so a read must be repeated after a
' write before DataTable is used again.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_STD_Formula.DBType_SQLServer
Imports System

Public Class tb_Invoice_PaymentType
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Starts as an empty table, is replaced by the helper's table on each read, and becomes
    ''' Nothing after any write.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    '**********************Field List**************************

    Private _PaymentType_Index As Integer
    Private _Description As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' A value of -1 marks a row as deleted: Delete writes it and GetAllAsDataTable filters it out.
    ''' </summary>
    Private _status_id As Integer
 

    Public Property PaymentType_Index() As Integer
        Get
            Return _PaymentType_Index
        End Get
        Set(ByVal Value As Integer)
            _PaymentType_Index = Value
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

#Region "Operation Type Defination"
    ''' <summary>
    ''' Members count from zero, so SEARCH is 3 and NULL is 4; R_GetAll and opr_Select carry the
    ''' same value 3, so they compare equal to SEARCH.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        R_GetAll = SEARCH
        opr_Select = SEARCH
    End Enum
    Private objStatus As enuOperation_Type
#End Region

    Public Sub New()
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


#Region "Select"
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            ' Rows soft-deleted by Delete are hidden here, but the query does not filter on any
            ' other status value.
            strSQL = " SELECT     *  FROM tb_Invoice_PaymentType  WHERE    status_id <> -1 "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            ' The table is taken from the helper after the adapter has filled it, so it stays
            ' usable after the connection closes.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is released even when connecting or filling throws.
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Insert"
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            ' The caller supplies the PaymentType_Index value itself; this statement does not
            ' generate it.
            strSQL = " INSERT INTO tb_Invoice_PaymentType(PaymentType_Index,Description,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)       VALUES(@PaymentType_Index,@Description,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"
            ' SQLServerCommand is inherited and reused across calls, so clearing prevents
            ' parameters from an earlier call on this object from staying attached.
            With SQLServerCommand.Parameters : .Clear()
                .Add(New SqlParameter("@PaymentType_Index", SqlDbType.Int, 10)).Value = _PaymentType_Index
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                ' SmallDateTime holds only 1900-01-01 through 2079-06-06 and rounds to the minute.
                ' An unset DateTime field, which is year 1, is outside that range, so the command
                ' fails at execution.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            ' NonQuery runs the statement without returning rows, so DataTable is not refreshed by
            ' a write.
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Because this runs in Finally, DataTable is Nothing after a write even if the write
            ' failed.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Update"
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            ' Every column is rewritten, including add_by and add_date, so the object should hold
            ' the row's current values first or they are overwritten with whatever the fields
            ' contain. PaymentType_Index is set to the same value the WHERE clause matches, so the
            ' key never changes.
            strSQL = " UPDATE tb_Invoice_PaymentType SET PaymentType_Index=@PaymentType_Index"
            strSQL = strSQL & ",     Description=@Description"
            strSQL = strSQL & ",     add_by=@add_by"
            strSQL = strSQL & ",     add_date=@add_date"
            strSQL = strSQL & ",     add_branch=@add_branch"
            strSQL = strSQL & ",     update_by=@update_by"
            strSQL = strSQL & ",     update_date=@update_date"
            strSQL = strSQL & ",     update_branch=@update_branch"
            strSQL = strSQL & ",     status_id=@status_id "
            ' If no row has this index, the statement affects zero rows and the SQL itself raises
            ' no error.
            strSQL = strSQL & "           WHERE          PaymentType_Index = @PaymentType_Index"
            With SQLServerCommand.Parameters : .Clear()
                .Add(New SqlParameter("@PaymentType_Index", SqlDbType.Int, 10)).Value = _PaymentType_Index
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' The row is kept and only its Status_Id becomes -1; the update_by, update_date and
    ''' update_branch columns are left unchanged.
    ''' </summary>
    Public Sub [Delete]()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Invoice_PaymentType SET Status_Id=-1 WHERE PaymentType_Index=@PaymentType_Index"
            With SQLServerCommand.Parameters : .Clear()
                ' Only the key is bound because the statement uses no other field.
                .Add(New SqlParameter("@PaymentType_Index", SqlDbType.Int, 10)).Value = _PaymentType_Index
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region
End Class
