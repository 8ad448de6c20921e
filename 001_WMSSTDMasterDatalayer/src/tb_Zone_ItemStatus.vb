' Reads and writes rows of tb_Zone_ItemStatus, which pairs a Zone_Index with an ItemStatus_Index,
' through the inherited SQL Server helper. Properties are filled first; Insert then takes a new
' Zone_ItemStatus_Index from Sy_AutoNumber, while Update rewrites every column of the row that has
' the current key. All methods use one inherited command: set the SQL, connect, execute, and
' disconnect in Finally, rethrowing any error. Read results stay in DataTable until a write sets
' it to Nothing. Delete only flags a row with Status_Id -1, and DeleteAll removes all of a zone's
' rows.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class tb_Zone_ItemStatus : Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Property Variables"
    ''' <summary>
    ''' Starts as an empty table and is replaced by each read. Every write method sets it to
    ''' Nothing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Key used by Update and Delete. Insert overwrites any value set here with a freshly generated
    ''' one.
    ''' </summary>
    Private _Zone_ItemStatus_Index As String
    Private _Zone_Index As String
    Private _ItemStatus_Index As String
    Private _add_by As String
    ''' <summary>
    ''' Bound as SmallDateTime. An unset Date is below that type's range, so Insert or Update would
    ''' fail with it.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Int32
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Int32
#End Region

#Region "List of Property"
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

    Public Property Zone_ItemStatus_Index() As String
        Get
            Return _Zone_ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _Zone_ItemStatus_Index = Value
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

    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _ItemStatus_Index = Value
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


    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property


    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Int32)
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


    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property


    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Int32)
            _update_branch = Value
        End Set
    End Property
#End Region

#Region "List of Subprocedure and Function"

#Region "Getting Data"
    ''' <summary>
    ''' Returns all columns of rows whose status_id is 0, so rows that Delete marked -1 are left
    ''' out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT " & _
                   "    * " & _
                   " FROM tb_Zone_ItemStatus " & _
                   " WHERE" & _
                   "    status_id = 0 "

            Me.SetSQLString = strSQL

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
    ''' Returns the id and description from ms_ItemStatus for each linked item status. StrAnd is
    ''' typed Object and joined with +, so the concatenation is resolved at run time. A string such
    ''' as " AND ZI.Zone_Index = 'Z1'" yields ... WHERE 1=1 AND ZI.Zone_Index = 'Z1'. No ORDER BY is
    ''' added, and flagged rows are not filtered out.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As Object)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT I.ItemStatus_Index,I.ItemStatus_Id,I.Description"
            strSQL += " FROM tb_Zone_ItemStatus ZI INNER JOIN ms_ItemStatus I ON"
            strSQL += " ZI.ItemStatus_Index = I.ItemStatus_Index"
            strSQL += " WHERE     1=1 "
            Me.SetSQLString = strSQL + StrAnd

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

#Region "Modifing Data"

    ''' <summary>
    ''' Inserts one link row. Zone_ItemStatus_Index holds the generated key once this returns.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_Zone_ItemStatus" & _
                     "(Zone_ItemStatus_Index,Zone_Index,ItemStatus_Index,add_by,add_date,add_branch,update_by,update_date,update_branch) " & _
                     "      VALUES(@Zone_ItemStatus_Index,@Zone_Index,@ItemStatus_Index,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"

            Dim objSqlLast As New WMS_STD_Formula.Sy_AutoNumber
            ' Must run before the parameter block, because @Zone_ItemStatus_Index reads this
            ' field.
            _Zone_ItemStatus_Index = objSqlLast.getSys_Value("Zone_ItemStatus_Index")
            objSqlLast = Nothing
            With Me.SQLServerCommand.Parameters
                ' Removes parameters left by a previous call on the same inherited command, so
                ' exactly the nine below are sent.
                .Clear()

                ' The size of 13 caps the value: longer strings are truncated before they are
                ' sent.
                .Add("@Zone_ItemStatus_Index", SqlDbType.VarChar, 13).Value = _Zone_ItemStatus_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Exec_Command
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' After any write, DataTable returns Nothing until the next read.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all nine columns of the row matching Zone_ItemStatus_Index, the audit add_*
    ''' fields included. The properties must hold the full row, not only the fields being changed.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE tb_Zone_ItemStatus" & _
                    " SET " & _
                    "Zone_ItemStatus_Index=@Zone_ItemStatus_Index, " & _
                    "    Zone_Index=@Zone_Index, " & _
                    "    ItemStatus_Index=@ItemStatus_Index, " & _
                    "    add_by=@add_by, " & _
                    "    add_date=@add_date, " & _
                    "    add_branch=@add_branch, " & _
                    "    update_by=@update_by, " & _
                    "    update_date=@update_date, " & _
                    "    update_branch=@update_branch " & _
                    "       " & _
                    " WHERE   " & _
                    "       Zone_ItemStatus_Index = @Zone_ItemStatus_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()

                .Add("@Zone_ItemStatus_Index", SqlDbType.VarChar, 13).Value = _Zone_ItemStatus_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Exec_Command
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

#Region "Deleting Data"
    ''' <summary>
    ''' Soft delete: sets Status_Id to -1, which hides the row from GetAllAsDataTable() but not from
    ''' the StrAnd overload.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Zone_ItemStatus SET Status_Id=-1 WHERE Zone_ItemStatus_Index=@Zone_ItemStatus_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                ' A Nothing key is sent as an empty string rather than DBNull.
                .Add("@Zone_ItemStatus_Index", SqlDbType.VarChar).Value = If(_Zone_ItemStatus_Index, "")
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Exec_Command
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Hard delete of every item-status link in one zone, flagged or not. A Nothing argument is
    ''' sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete tb_Zone_ItemStatus"
            strSQL += " WHERE Zone_Index = @Zone_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(ZoneIndex, "")
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Exec_Command
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            ' Always reached, whether the delete succeeded or threw, so the connection never stays
            ' open after this call.
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#End Region


End Class
