' Reads and writes terminal rows of the ms_Terminal table through the SQL Server helpers inherited
' from DBType_SQLServer. Callers set the properties first, then call Insert, Update or Delete,
' which bind those fields on the shared command. Each call runs in the order: clear and add
' parameters, set SQL and execution type, connect, execute, and disconnect in Finally. Searches
' fill DataTable and the two ID checks put a row count into ScalarOutput. Deleting only sets
' status_id to -1, and the write methods leave DataTable as Nothing afterwards.
Imports WMS_STD_Formula

Public Class ms_Terminal
    Inherits DBType_SQLServer

#Region "constructor"
    Dim objStatus As enuOperation_Type
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region


#Region "member variable"
    ''' <summary>
    ''' Empty until a search runs; Insert, Update and Delete set it to Nothing in Finally, so it
    ''' should be read only after a search.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable()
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

    ''' <summary>
    ''' Key for every write: Insert stores it, and Update, Delete and DeleteTerminal_Master locate
    ''' the row by it; it is always bound as nvarchar(13).
    ''' </summary>
    Private _Terminal_Index As String
    Private _Terminal_Name As String
    Private _Terminal_Id As String
    Private _Terminal_Type As String
    Private _Cur_Code As String
    Private _FT_Code As Double
    Private _CU_Code As Double
    Private _str1, _str2, _str3, _str4, _str5 As String


    Public Property Terminal_Index() As String
        Get
            Return _Terminal_Index
        End Get
        Set(ByVal value As String)
            _Terminal_Index = value
        End Set
    End Property
    Public Property Terminal_ID() As String
        Get
            Return _Terminal_Id
        End Get
        Set(ByVal value As String)
            _Terminal_Id = value
        End Set
    End Property

    Public Property Terminal_Name() As String
        Get
            Return _Terminal_Name
        End Get
        Set(ByVal value As String)
            _Terminal_Name = value
        End Set
    End Property

    Public Property Terminal_Type() As String
        Get
            Return _Terminal_Type
        End Get
        Set(ByVal value As String)
            _Terminal_Type = value
        End Set
    End Property

    Public Property Cur_Code() As String
        Get
            Return _Cur_Code
        End Get
        Set(ByVal value As String)
            _Cur_Code = value
        End Set
    End Property

    Public Property FT_Code() As Double
        Get
            Return _FT_Code
        End Get
        Set(ByVal value As Double)
            _FT_Code = value
        End Set
    End Property

    Public Property CU_Code() As Double
        Get
            Return _CU_Code
        End Get
        Set(ByVal value As Double)
            _CU_Code = value
        End Set
    End Property

    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property
    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property
    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal value As String)
            _str3 = value
        End Set
    End Property
    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal value As String)
            _str4 = value
        End Set
    End Property
    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal value As String)
            _str5 = value
        End Set
    End Property
#End Region

#Region "Function Select"
    ''' <summary>
    ''' Selects the row with the given Terminal_Index, then narrows it. An empty ColumnName appends
    ''' pFilterValue as raw SQL, so that value must be empty or begin with " and ...". A named
    ''' column adds a LIKE match instead. Soft-deleted rows are not excluded here.
    ''' </summary>
    Public Sub SearchTerminal(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Terminal_Index As String)
        Dim strTable As String = ""
        Dim strSQL As String = ""
        Try
            strTable = "SELECT     *    FROM       ms_Terminal where Terminal_Index = @Terminal_Index "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Terminal_Index", SqlDbType.NVarChar, 13).Value = Terminal_Index
            If ColumnName = "" Then
                strSQL = pFilterValue
            Else
                ' Wrapping the value in % makes a contains-match: filter "T01" becomes "%T01%" and
                ' matches "AT01B".
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", "%" & pFilterValue & "%")
                ' The column name is bracketed with each ] doubled, so a name like a]b becomes
                ' [a]]b] and stays one identifier.
                strSQL = " and [" & ColumnName.Replace("]", "]]") & "] like @FilterValue "
            End If

            SetSQLString = strTable & strSQL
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
    ''' Counts non-deleted rows with this terminal ID and returns True when the count text is
    ''' anything but "0" or blank, for example "1" gives True.
    ''' </summary>
    Public Function isExistID(ByVal _terminal_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Terminal where terminal_Id = @terminal_Id  and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@terminal_Id", SqlDbType.VarChar, 20).Value = _terminal_Id
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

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
    ''' Same query and result rule as isExistID, but the ID is bound with size 15 rather than 20.
    ''' </summary>
    Public Function isChckID(ByVal _terminal_ID As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Terminal where terminal_ID = @terminal_ID and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@terminal_ID", SqlDbType.VarChar, 15).Value = _terminal_ID
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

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
    ''' Loads every terminal whose status_id is not -1 into DataTable, with no ORDER BY.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM ms_Terminal  WHERE    status_id <> -1 "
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
    ''' Loads non-deleted terminals sorted by Terminal_Name. With no column, pFilterValue is
    ''' inserted as raw SQL before ORDER BY, so it must be empty or a clause such as " and ...".
    ''' With a column, it becomes a contains LIKE on that column.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strTable As String = ""
        Dim strSQL As String = ""
        Try
            ' The 1=1 lets every appended filter start with " and" in the same way.
            strTable = " SELECT     *    FROM       ms_Terminal where 1=1 and status_id <> -1 "
            If ColumnName = "" Then
                strSQL = pFilterValue & " Order by  Terminal_Name ASC "
            Else
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", "%" & pFilterValue & "%")
                strSQL = " and [" & ColumnName.Replace("]", "]]") & "] like @FilterValue Order by  Terminal_Name ASC "
            End If

            SetSQLString = strTable & strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Function Insert"
    ''' <summary>
    ''' Writes a new row from the Terminal_Index, Terminal_ID, Terminal_Name and Terminal_Type
    ''' fields, and no index or ID is generated here, so the caller must set them first. add_date is
    ''' the server's getdate(), while user and branch come from WV_UserName and WV_Branch_ID.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO ms_Terminal(Terminal_Index,Terminal_ID,Terminal_Name,Terminal_Type,add_by,add_date,add_branch)        VALUES(" & _
                          "@Terminal_Index" & _
                          ",@Terminal_ID" & _
                          ",@Terminal_Name" & _
                          ",@Terminal_Type" & _
                          ",@add_by" & _
                          ",getdate()" & _
                          ",@add_branch" & _
                          ")"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Terminal_Index", SqlDbType.NVarChar, 13).Value = _Terminal_Index
                .Add("@Terminal_ID", SqlDbType.VarChar, 15).Value = _Terminal_Id
                .Add("@Terminal_Name", SqlDbType.VarChar, 255).Value = _Terminal_Name
                .Add("@Terminal_Type", SqlDbType.VarChar, 50).Value = _Terminal_Type
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID

            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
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
#End Region

#Region "Function Update"
    ''' <summary>
    ''' Updates ID, name and type of the row matched by Terminal_Index and stamps the update audit
    ''' columns; the index itself cannot be changed through this method.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = "update ms_Terminal set Terminal_Id=@Terminal_Id" & _
                        " ,Terminal_Name=@Terminal_Name" & _
                        " ,Terminal_Type=@Terminal_Type" & _
                        ""

            strSQL &= ",Update_by = @update_by" & _
                        ",update_date=getdate() " & _
                        ",update_branch= @update_branch " & _
                        " WHERE Terminal_Index=@Terminal_Index "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Terminal_Id", SqlDbType.VarChar, 15).Value = _Terminal_Id
                .Add("@Terminal_Name", SqlDbType.VarChar, 255).Value = Terminal_Name
                .Add("@Terminal_Type", SqlDbType.VarChar, 50).Value = Terminal_Type
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Add("@Terminal_Index", SqlDbType.NVarChar, 13).Value = Terminal_Index
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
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
    ''' Soft-deletes by index like Delete, but also records user, time and branch in the update
    ''' audit columns. It returns True after the command runs, and errors are rethrown rather than
    ''' returned as False.
    ''' </summary>
    Public Function DeleteTerminal_Master(ByVal terminal_index As String) As Boolean
        ' Going through the property stores the index in _Terminal_Index, so a later Update or
        ' Delete on this object targets the same row.
        Me.Terminal_Index = terminal_index
        Dim strSQL As String
        Try

            strSQL = "update ms_terminal set status_id = -1"
            strSQL &= ",Update_by = @update_by" & _
                      ",update_date=getdate() " & _
                      ",update_branch= @update_branch " & _
                      " WHERE terminal_index=@terminal_index "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Add("@terminal_index", SqlDbType.NVarChar, 13).Value = Me.Terminal_Index
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

#End Region

#Region "Function Delete"
    ''' <summary>
    ''' Soft-deletes the row whose index was set beforehand through Terminal_Index, setting only
    ''' Status_Id to -1 and leaving the audit columns untouched.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""

        Try
            strSQL = " UPDATE ms_Terminal" & _
                          " SET Status_Id=-1" & _
                          " WHERE Terminal_Index=@Terminal_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Terminal_Index", SqlDbType.NVarChar, 13).Value = _Terminal_Index
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.CommandText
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
#End Region

End Class
