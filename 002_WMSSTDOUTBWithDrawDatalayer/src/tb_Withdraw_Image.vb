' Reads and writes rows of the tb_Withdraw_Image table, using the connection and execution helpers
' inherited from DBType_SQLServer. Callers set the properties and then call one method; each
' method sets the SQL text and, for writes, the command parameters, then opens the connection,
' executes, and closes it in Finally. The two read methods fill DataTable from the base class's
' GetDataTable. The write methods set DataTable to Nothing afterwards, so read it before issuing
' any write on the same instance.
Imports WMS_STD_Formula


Public Class tb_Withdraw_Image
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the result of the last read and is reset to Nothing by every write method.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _Withdraw_Image_Index As String
    Private _Withdraw_Index As String
    ''' <summary>
    ''' Comment and Image_Path start as empty strings, so an insert that never sets them sends ""
    ''' instead of Nothing.
    ''' </summary>
    Private _Comment As String = ""
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Image_Path As String = ""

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

    Public Property Withdraw_Image_Index() As String
        Get
            Return _Withdraw_Image_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Image_Index = value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Index = value
        End Set
    End Property

    Public Property Image_Path() As String
        Get
            Return _Image_Path
        End Get
        Set(ByVal value As String)
            _Image_Path = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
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

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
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

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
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

    ''' <summary>
    ''' Returns only rows with status_id = 0. Delete sets Status_Id to -1, so soft-deleted rows drop
    ''' out of this list.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSql As String = " "

        strSql = " SELECT     * " & _
                 " FROM tb_Withdraw_Image " & _
                 " WHERE    status_id = 0 "
        Try
            SetSQLString = strSql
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
    ''' StrWhere is appended right after the table name with no separator. It must begin with a
    ''' space and include the WHERE keyword, for example " WHERE Withdraw_Index = '...'". An empty
    ''' string returns every row, soft-deleted ones included.
    ''' </summary>
    Public Sub GetAllDataTable(ByVal StrWhere As String)
        Dim strSql As String = " "

        strSql = " SELECT     * "
        strSql = strSql & "  FROM tb_Withdraw_Image "
        Try
            SetSQLString = strSql & StrWhere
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
    ''' Inserts one row from the current property values. Withdraw_Image_Index and Withdraw_Index
    ''' are declared as NVarChar(13), Image_Path as NVarChar(255) and Comment as NVarChar(100).
    ''' </summary>
    Public Sub InsertWithdrawImage()
        Dim strSql As String = " "

        Try
            strSql = " INSERT INTO tb_Withdraw_Image(Withdraw_Image_Index,Withdraw_Index,Image_Path,Comment,add_by,add_date,add_branch)       VALUES(@Withdraw_Image_Index,@Withdraw_Index,@Image_Path,@Comment,@add_by,@add_date,@add_branch)"

            With SQLServerCommand.Parameters
                ' SQLServerCommand belongs to this instance and keeps its parameters between
                ' calls, so leftovers from an earlier call are cleared first.
                .Clear()
                .Add(New SqlClient.SqlParameter("@Withdraw_Image_Index", SqlDbType.NVarChar, 13)).Value = Withdraw_Image_Index
                .Add(New SqlClient.SqlParameter("@Withdraw_Index", SqlDbType.NVarChar, 13)).Value = Withdraw_Index
                .Add(New SqlClient.SqlParameter("@Image_Path", SqlDbType.NVarChar, 255)).Value = Image_Path
                .Add(New SqlClient.SqlParameter("@Comment", SqlDbType.NVarChar, 100)).Value = Comment
                ' The audit user and branch come from W_Module, not from the add_by or add_branch
                ' properties of this object.
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                ' Now.Date is today at midnight, so only the day is recorded, not the time.
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = Now.Date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = strSql
            ' Command type and execution mode are set before connectDB and EXEC_Command, which run
            ' according to these settings.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex

        Finally
            ' Runs even when the insert throws, so DataTable is Nothing after any write attempt.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Finds the row by Withdraw_Image_Index. It reassigns the key to the same value, so the key
    ''' never changes. Image_Path and the add_* columns are not touched, so a changed path is not
    ''' saved here.
    ''' </summary>
    Public Sub Update()
        Dim strSql As String = " "

        Try
            strSql = " UPDATE tb_Withdraw_Image" & _
                     " SET Withdraw_Image_Index=@Withdraw_Image_Index," & _
                     "     Withdraw_Index=@Withdraw_Index," & _
                     "     Comment=@Comment," & _
                     "     update_by=@update_by," & _
                     "     update_date=@update_date," & _
                     "     update_branch=@update_branch" & _
                     "            WHERE          Withdraw_Image_Index = @Withdraw_Image_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Withdraw_Image_Index", SqlDbType.NVarChar, 13)).Value = Withdraw_Image_Index
                .Add(New SqlClient.SqlParameter("@Withdraw_Index", SqlDbType.NVarChar, 13)).Value = Withdraw_Index
                .Add(New SqlClient.SqlParameter("@Comment", SqlDbType.NVarChar, 100)).Value = Comment
                ' As in the insert, the audit values come from W_Module and today's date, not from
                ' the update_* properties.
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = Now.Date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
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
    ''' Soft delete: the row stays in the table with Status_Id = -1, and only GetAllAsDataTable
    ''' filters it out.
    ''' </summary>
    Public Sub Delete()
        Dim strSql As String = ""

        Try
            strSql = " UPDATE tb_Withdraw_Image SET Status_Id=-1 WHERE Withdraw_Image_Index=@Withdraw_Image_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' If Withdraw_Image_Index was never set, an empty string is sent in place of
                ' Nothing.
                .Add(New SqlClient.SqlParameter("@Withdraw_Image_Index", SqlDbType.NVarChar, 13)).Value = If(_Withdraw_Image_Index, "")
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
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
    ''' Physically removes rows and ignores Status_Id. StrWhere is appended in the same way as in
    ''' GetAllDataTable, so an empty string deletes every row in tb_Withdraw_Image.
    ''' </summary>
    Public Sub DeleteWithdrawImage(ByVal StrWhere As String)
        Dim strSql As String = ""

        Try
            strSql = "  Delete  "
            strSql = strSql & " From tb_Withdraw_Image "
            ' No parameters are set here, so the statement runs with the concatenated text alone.
            SetSQLString = strSql & StrWhere
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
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
