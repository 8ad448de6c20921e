' Reads and writes the x_TransportManifest_Driver table, which ties drivers (joined to ms_Driver
' on Driver_Index) to a transport manifest. Each link is flagged as a main or sub driver and
' ordered by Seq. Callers fill the public properties and then call Insert, Update or one of the
' delete methods. The two query methods leave their result in DataTable instead. Every method
' gives its SQL to the DBType_SQLServer base through SetSQLString, calls connectDB, executes, and
' always calls disconnectDB in a Finally block, so each call opens and closes its own connection.
Imports WMS_STD_Formula

Public Class x_TransportManifest_Driver
    Inherits DBType_SQLServer

#Region "Data"
    ''' <summary>
    ''' Holds the last query result. Every write method sets this to Nothing in its Finally block,
    ''' even when the write fails, so read DataTable after a query and before any later write on the
    ''' same object.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""
#End Region

#Region "Property"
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


    Private _TransportManifest_Index As String = ""

    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifest_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Key of one link row. Insert overwrites this with a newly generated number, so any value set
    ''' before Insert is replaced, and afterwards it holds the new row's key. Update needs it to
    ''' find the row.
    ''' </summary>
    Private _x_TransportManifest_Driver_Index As String = ""
    Public Property x_TransportManifest_Driver_Index() As String
        Get
            Return _x_TransportManifest_Driver_Index
        End Get
        Set(ByVal Value As String)
            _x_TransportManifest_Driver_Index = Value
        End Set
    End Property

    Private _Driver_Index As String = ""
    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal Value As String)
            _Driver_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as a SQL bit, where True marks a sub driver. getTransportManifest_Driver takes the same
    ''' flag as an Integer instead, 1 or 0.
    ''' </summary>
    Private _isSubDriver As Boolean = False
    Public Property isSubDriver() As Boolean
        Get
            Return _isSubDriver
        End Get
        Set(ByVal Value As Boolean)
            _isSubDriver = Value
        End Set
    End Property

    Private _Seq As Integer = 0
    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal Value As Integer)
            _Seq = Value
        End Set
    End Property

    Private _Str1 As String = ""
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Private _Str2 As String = ""
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Private _Str3 As String = ""
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Insert and Update do not read add_by, add_branch, update_by or update_branch. Those columns
    ''' are filled from WV_UserName and WV_Branch_ID.
    ''' </summary>
    Private _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Set to the time the object is created. Neither date property is sent to the database,
    ''' because Insert and Update write getdate() from the server instead.
    ''' </summary>
    Private _add_date As Date = Now()
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer = 0
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String = 0
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date = Now()
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer = 0
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property


#End Region

#Region "Enumulator"
    '##### Operation type #####
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Add is an alias for ADDNEW (0) and CheckExitsing_Value is an alias for SEARCH (3), so each
    ''' pair compares equal.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Add = ADDNEW
        CheckExitsing_Value = SEARCH
    End Enum
#End Region

#Region "Constructor "
    Sub New()
    End Sub
    ''' <summary>
    ''' Records the operation type in objStatus. The parameterless constructor leaves it at its
    ''' default, ADDNEW (0).
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#End Region

#Region "Data Access Method"

    ''' <summary>
    ''' Loads every column of every row whose status_id is not -1, across all manifests, in no set
    ''' order. The result goes into DataTable.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  " _
                             & " FROM x_TransportManifest_Driver  " _
                             & " WHERE    status_id <> -1 "

            SetSQLString = strSQL
            Me.connectDB()
            EXEC_DataAdapter()


            ' The base class builds its table from the adapter call, and that table is stored here
            ' so the DataTable property returns it.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns TransportManifest_Index, Driver_Index and Driver_name for one manifest's drivers of
    ''' one kind. Rows whose Driver_Index has no match in ms_Driver drop out because of the inner
    ''' join.
    ''' </summary>
    Public Sub getTransportManifest_Driver(ByVal TransportManifest_Index As String, ByVal isSubDriver As Integer)
        Dim strSQL As String = " "
        Try


            strSQL = " SELECT    x_TransportManifest_Driver.TransportManifest_Index, ms_Driver.Driver_Index, ms_Driver.Driver_name"
            strSQL &= " FROM        x_TransportManifest_Driver INNER JOIN"
            strSQL &= "          ms_Driver ON x_TransportManifest_Driver.Driver_Index = ms_Driver.Driver_Index"
            ' Doubling each single quote keeps the value inside the SQL string literal. For
            ' example, the value A'B is sent as 'A''B'.
            strSQL &= "  WHERE    x_TransportManifest_Driver.TransportManifest_Index = '" & Replace(TransportManifest_Index, "'", "''") & "' "
            ' The integer is quoted and compared with the bit column, so isSubDriver = 1 selects
            ' sub drivers and 0 selects main drivers.
            strSQL &= "  AND    x_TransportManifest_Driver.isSubDriver = '" & isSubDriver & "' "
            strSQL &= "  AND    x_TransportManifest_Driver.Status_Id <> -1"
            ' Rows come back in Seq order, so Seq sets the driver order within a manifest;
            ' rows with Status_Id -1 are left out.
            strSQL &= " ORDER By x_TransportManifest_Driver.seq "

            SetSQLString = strSQL
            Me.connectDB()
            EXEC_DataAdapter()


            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Public Sub Insert()
        Dim strSQL As String = " "
        Try

            ' Both add_date and update_date take getdate(), so a new row starts with equal add and
            ' update times.
            strSQL = " INSERT INTO x_TransportManifest_Driver(x_TransportManifest_Driver_Index,TransportManifest_Index,Driver_Index,isSubDriver,Seq,Str1,Str2,Str3,add_by,add_date,add_branch,update_by,update_date,update_branch)       " _
            & "VALUES(@x_TransportManifest_Driver_Index,@TransportManifest_Index,@Driver_Index,@isSubDriver,@Seq,@Str1,@Str2,@Str3,@add_by,getdate(),@add_branch,@update_by,getdate(),@update_branch)"

            With SQLServerCommand.Parameters
                ' Clearing first removes parameters left on the shared command by an earlier call
                ' on this object, so only this statement's parameters are sent.
                .Clear()

                Dim r As New Sy_AutoNumber
                ' Sy_AutoNumber supplies the value for the x_TransportManifest_Driver_Index key.
                ' It is stored in the field before the parameters are built, so the caller can
                ' read the new key after Insert returns.
                _x_TransportManifest_Driver_Index = r.getSys_Value("x_TransportManifest_Driver_Index")
                r = Nothing

                ' Key values go as VarChar of length 13, so index values must fit that size.
                .Add("@x_TransportManifest_Driver_Index", SqlDbType.VarChar, 13).Value = _x_TransportManifest_Driver_Index
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
                .Add("@isSubDriver", SqlDbType.Bit, 1).Value = _isSubDriver
                .Add("@Seq", SqlDbType.Int, 10).Value = _Seq
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
            End With


            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' The cleared table tells later readers that no query result belongs to this write.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the editable columns of one link row and stamps update_date with the server time.
    ''' The add columns and Status_Id are left unchanged.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try

            ' The WHERE clause matches on both the manifest and the row key, and SET writes the
            ' same manifest value back. So Update cannot move a row to another manifest. If the
            ' row key is not in that manifest, no row changes and no error is raised.
            strSQL = " UPDATE x_TransportManifest_Driver SET TransportManifest_Index=@TransportManifest_Index," _
            & "     Driver_Index=@Driver_Index," _
            & "     isSubDriver=@isSubDriver," _
            & "     Seq=@Seq," _
            & "     Str1=@Str1," _
            & "     Str2=@Str2," _
            & "     Str3=@Str3," _
            & "     update_by=@update_by," _
            & "     update_date=getdate()," _
            & "     update_branch=@update_branch  " _
            & "     " _
            & "    WHERE  " _
            & "        TransportManifest_Index = @TransportManifest_Index and " _
            & "        x_TransportManifest_Driver_Index = @x_TransportManifest_Driver_Index "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@x_TransportManifest_Driver_Index", SqlDbType.VarChar, 13).Value = _x_TransportManifest_Driver_Index
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
                .Add("@isSubDriver", SqlDbType.Bit, 1).Value = _isSubDriver
                .Add("@Seq", SqlDbType.Int, 10).Value = _Seq
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
            End With


            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Soft delete: marks every driver row of the manifest with Status_Id -1, main and sub alike,
    ''' so both queries above stop returning them. The rows stay in the table.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE x_TransportManifest_Driver SET Status_Id=-1 WHERE TransportManifest_Index=@TransportManifest_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Physically removes the rows that link this Driver_Index to this manifest, whatever their
    ''' Status_Id. If the same driver is linked twice, both rows go.
    ''' </summary>
    Public Sub DeleteDriver()
        Dim strSQL As String = ""
        Try
            strSQL = " DELETE x_TransportManifest_Driver   "
            strSQL &= " WHERE TransportManifest_Index=@TransportManifest_Index"
            strSQL &= "     AND Driver_Index=@Driver_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Physically removes every driver row of the manifest, including rows already soft-deleted by
    ''' Delete. This clears the manifest, for example before its driver list is inserted again.
    ''' </summary>
    Public Sub DeleteDriver_Manifest()
        Dim strSQL As String = ""
        Try
            strSQL = " DELETE x_TransportManifest_Driver   "
            strSQL &= " WHERE TransportManifest_Index=@TransportManifest_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

End Class
