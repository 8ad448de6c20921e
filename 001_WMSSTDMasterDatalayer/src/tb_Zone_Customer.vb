' Reads and writes rows of tb_Zone_Customer, a table that pairs a Zone_Index with a
' Customer_Index, through the SQL Server helper this class inherits. Callers set the public
' properties first and then call Insert or Update, which bind every field to a typed parameter;
' Insert takes a new key from Sy_AutoNumber and stores it back in Zone_Customer_Index. Every
' method runs the same steps on the inherited command: set the SQL text, connect, execute, and
' disconnect in Finally, rethrowing any error. Delete only flags a row with Status_Id -1, while
' both DeleteAll overloads remove rows outright. Read methods leave their result in DataTable, and
' every write method sets it to Nothing.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class tb_Zone_Customer : Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Property Variables"
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Holds the result of the last GetAllAsDataTable call. It starts as an empty table, so the
    ''' DataTable property returns an empty table rather than Nothing until the first write method
    ''' runs.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Key of the link row. Update and Delete find the row by this value, and Insert overwrites
    ''' whatever the caller set with a newly generated key.
    ''' </summary>
    Private _Zone_Customer_Index As String
    Private _Zone_Index As String
    Private _Customer_Index As String
    Private _add_by As String
    ''' <summary>
    ''' Sent as SmallDateTime. An unset Date holds the type's minimum value, which lies below the
    ''' SmallDateTime range, so Insert and Update fail unless this is set first.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Int32
    Private _update_by As String
    ''' <summary>
    ''' Update writes this exactly as given and does not stamp the current time itself. The same
    ''' SmallDateTime range rule as add_date applies.
    ''' </summary>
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

    Public Property Zone_Customer_Index() As String
        Get
            Return _Zone_Customer_Index
        End Get
        Set(ByVal Value As String)
            _Zone_Customer_Index = Value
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

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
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

#Region "Enumuration"
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#End Region

#Region "List of Subprocedure and Function"

#Region "Getting Data"
    ''' <summary>
    ''' Loads every column of every row. WHERE 1=1 applies no filter, so rows that Delete has
    ''' flagged with Status_Id -1 are returned as well.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT " & _
                   "    * " & _
                   " FROM tb_Zone_Customer " & _
                   " WHERE" & _
                   "    1=1"

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Finally runs on both success and error, so the connection opened above is released
            ' even when the query throws.
            Me.disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' Returns the id and name from ms_Customer for each linked customer, narrowed by the caller's
    ''' condition. StrAnd is appended word for word after "WHERE 1=1 ", so it must begin with AND.
    ''' For example, " AND ZC.Zone_Index = 'Z1'" runs ... WHERE 1=1 AND ZC.Zone_Index = 'Z1' Order
    ''' by C.Customer_Id. An empty string returns every link. Because this is an INNER JOIN, link
    ''' rows with no matching customer are dropped, and a customer linked twice appears twice.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT C.Customer_index,C.Customer_Id,C.Customer_Name"
            strSQL += " FROM tb_Zone_Customer ZC INNER JOIN ms_Customer C ON"
            strSQL += " ZC.Customer_index = C.Customer_index"
            strSQL += " WHERE     1=1 "
            ' The ORDER BY is appended after StrAnd, so StrAnd may hold only WHERE conditions, not
            ' its own ORDER BY or GROUP BY.
            Me.SetSQLString = strSQL & StrAnd & " Order by C.Customer_Id"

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
    ''' Inserts one link row from the current property values. After it returns, Zone_Customer_Index
    ''' holds the key that was actually used.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_Zone_Customer" & _
                     "(Zone_Customer_Index,Zone_Index,Customer_Index,add_by,add_date,add_branch,update_by,update_date,update_branch) " & _
                     "      VALUES(@Zone_Customer_Index,@Zone_Index,@Customer_Index,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"

            Dim objSqlLast As New WMS_STD_Formula.Sy_AutoNumber
            ' The key must be drawn before the parameters are built, because @Zone_Customer_Index
            ' is bound from this field just below.
            _Zone_Customer_Index = objSqlLast.getSys_Value("Zone_Customer_Index")
            objSqlLast = Nothing
            With Me.SQLServerCommand.Parameters
                ' The inherited command is shared by every method on this object. Clearing it
                ' drops parameters left by an earlier call, which would otherwise be sent along
                ' with these.
                .Clear()

                ' Each size caps what is sent. A string longer than 13 characters is cut to 13
                ' before it reaches the server.
                .Add("@Zone_Customer_Index", SqlDbType.VarChar, 13).Value = _Zone_Customer_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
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
            strSQL = Nothing

        Catch ex As Exception
            Throw ex
        Finally
            ' After any write, the DataTable property returns Nothing until the next read method
            ' refills it.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose Zone_Customer_Index matches, including add_by,
    ''' add_date and add_branch. The properties must therefore carry the row's full current values,
    ''' not only the fields being changed.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE tb_Zone_Customer" & _
                    " SET " & _
                    "Zone_Customer_Index=@Zone_Customer_Index, " & _
                    "    Zone_Index=@Zone_Index, " & _
                    "    Customer_Index=@Customer_Index, " & _
                    "    add_by=@add_by, " & _
                    "    add_date=@add_date, " & _
                    "    add_branch=@add_branch, " & _
                    "    update_by=@update_by, " & _
                    "    update_date=@update_date, " & _
                    "    update_branch=@update_branch " & _
                    "       " & _
                    " WHERE   " & _
                    "       Zone_Customer_Index = @Zone_Customer_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()

                .Add("@Zone_Customer_Index", SqlDbType.VarChar, 13).Value = _Zone_Customer_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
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
    ''' Marks the row as removed by setting Status_Id to -1 instead of deleting it. The row still
    ''' appears in the unfiltered GetAllAsDataTable().
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Zone_Customer SET Status_Id=-1 WHERE Zone_Customer_Index=@Zone_Customer_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                ' A Nothing key is sent as an empty string rather than as DBNull. No size is
                ' given, so the parameter takes its length from the value.
                .Add("@Zone_Customer_Index", SqlDbType.VarChar).Value = If(_Zone_Customer_Index, "")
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
    ''' Physically removes every customer link for one zone, leaving no flagged rows behind. A
    ''' Nothing zone key is sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete tb_Zone_Customer"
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
            Me.disconnectDB()
        End Try
    End Sub

    Public Sub DeleteAll(ByVal Zone_Table As String, ByVal field_Index As String, ByVal ZoneTable_Index As String, ByVal Zone_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Delete " & Zone_Table
            strSQL &= " WHERE Zone_Index = @Zone_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(Zone_Index, "")
            End With
            ' In VB, Nothing compares equal to an empty string here, so a Nothing ZoneTable_Index
            ' also skips the extra filter. field_Index is used only inside this branch.
            If Not ZoneTable_Index = "" Then
                strSQL &= " AND " & field_Index & " = @ZoneTable_Index"
                ' This parameter is added after the With block because it exists only when the
                ' filter is used. Clear has already run, so it is not removed again.
                Me.SQLServerCommand.Parameters.Add("@ZoneTable_Index", SqlDbType.VarChar).Value = ZoneTable_Index
            End If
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

#End Region


End Class
