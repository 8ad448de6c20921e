' Reads and writes memo header records in SQL Server through the connection and command helpers
' inherited from DBType_SQLServer. The properties hold one header row. Insert, Update and Delete
' read those values into parameters of a single statement. The read methods replace the table that
' the DataTable property returns. Every method sets the SQL text, calls connectDB, executes, and
' calls disconnectDB in Finally, so no connection stays open between calls. The writes stamp the
' current user and branch from WMS_STD_Formula.W_Module. The status written or filtered is a fixed
' literal per method: 1 on Insert and Update, -1 on Delete, 0 in GetAllAsDataTable and 3 in
' Get_Memo.
Option Explicit On
Imports WMS_STD_Formula

Public Class tb_MemoHeader
    Inherits DBType_SQLServer

#Region "Constructor and Destructor"
    ''' <summary>
    ''' The constructor does no work, so every field starts at its type default: Nothing for
    ''' strings, 0 for numbers, and 1 January 0001 for dates.
    ''' </summary>
    Sub New()

    End Sub

#End Region
#Region "Property"
    ''' <summary>
    ''' Starts as an empty table. Each read method replaces it with its result, and each write
    ''' method sets it to Nothing, so after Insert, Update or Delete the DataTable property returns
    ''' Nothing until another read runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' _Memo_Index is the row key: Update and Delete find their row only by this value, and Insert
    ''' writes it as given, so the caller must supply it.
    ''' </summary>
    Private _scalarOutput, _Memo_Index As String
    ''' <summary>
    ''' DocumentType_Index and Customer_Index are only held here; none of the statements below reads
    ''' or writes them.
    ''' </summary>
    Private _DocumentType_Index As String
    Private _Memo_Id As String
    Private _Memo_Date As Date
    Private _Remark As String
    Private _Customer_Index As String
    ''' <summary>
    ''' The ten Str fields map one to one onto columns Str1 to Str10 and are passed through
    ''' unchanged. A string still Nothing becomes a parameter with a null Value, which SqlClient
    ''' reports as not supplied, so set each one, at least to an empty string, before Insert or
    ''' Update.
    ''' </summary>
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    Private _Str9 As String
    Private _Str10 As String
    ''' <summary>
    ''' The ten Flo fields map onto columns Flo1 to Flo10. Because Double defaults to 0, an unset
    ''' one is stored as 0 rather than NULL.
    ''' </summary>
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _Flo6 As Double
    Private _Flo7 As Double
    Private _Flo8 As Double
    Private _Flo9 As Double
    Private _Flo10 As Double
    ''' <summary>
    ''' Insert does not use the add_ and update_ audit fields. It takes the user and branch from
    ''' W_Module and the time from the server, so values set here are not saved.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' The writes never use status_id; they put the literal status into the SQL text instead.
    ''' </summary>
    Private _status_id As Integer

    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get

    End Property
    Property Memo_Index() As String
        Get
            Return _Memo_Index
        End Get
        Set(ByVal Value As String)
            _Memo_Index = Value
        End Set
    End Property
    Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property
    Property Memo_Id() As String
        Get
            Return _Memo_Id
        End Get
        Set(ByVal Value As String)
            _Memo_Id = Value
        End Set
    End Property
    Property Memo_Date() As Date
        Get
            Return _Memo_Date
        End Get
        Set(ByVal Value As Date)
            _Memo_Date = Value
        End Set
    End Property
    Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property
    Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property
    Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property
    Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property
    Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property
    Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

    Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property
    Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property
    Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property
    Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property
    Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property
    Property Flo6() As Double
        Get
            Return _Flo6
        End Get
        Set(ByVal Value As Double)
            _Flo6 = Value
        End Set
    End Property
    Property Flo7() As Double
        Get
            Return _Flo7
        End Get
        Set(ByVal Value As Double)
            _Flo7 = Value
        End Set
    End Property
    Property Flo8() As Double
        Get
            Return _Flo8
        End Get
        Set(ByVal Value As Double)
            _Flo8 = Value
        End Set
    End Property
    Property Flo9() As Double
        Get
            Return _Flo9
        End Get
        Set(ByVal Value As Double)
            _Flo9 = Value
        End Set
    End Property
    Property Flo10() As Double
        Get
            Return _Flo10
        End Get
        Set(ByVal Value As Double)
            _Flo10 = Value
        End Set
    End Property
    Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

#End Region
#Region "Member Function"
    ''' <summary>
    ''' Loads the rows of VIEW_ProcessStatus with Process_Id 201 and Show=1, sorted by Seq
    ''' ascending, into DataTable. The filter is fixed and the method takes no arguments.
    ''' </summary>
    Sub getProcessStatus()
        Dim strSQL As String = ""

        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 201  AND Show=1"


            strSQL &= " ORDER BY Seq ASC "


            ' The SQL text must be set before connectDB and EXEC_DataAdapter, because the adapter
            ' runs whatever string is current at that point.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            ' GetDataTable is read only after the adapter has run. If an exception is rethrown,
            ' _dataTable keeps its previous contents.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns rows of VIEW_Memo_View with status_id 3. Each row starts with an extra constant
    ''' column, chkSelect, holding 0, followed by all the view's columns.
    ''' </summary>
    Public Sub Get_Memo(ByVal pstrWhere As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT    0 as chkSelect ,* "
            strSQL &= "  FROM VIEW_Memo_View "
            strSQL &= "  WHERE      status_id = 3 "

            ' pstrWhere is appended directly after "status_id = 3 ", so it must be empty or begin
            ' with a connective. For example, " AND Memo_Id='M1'" yields "WHERE status_id = 3 AND
            ' Memo_Id='M1'", whereas text starting with WHERE would make invalid SQL. The text is
            ' concatenated, not parameterized, so callers must quote any values themselves.
            SetSQLString = strSQL & pstrWhere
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
    ''' Reads VIEW_MEMO_Item with no built-in filter, so the result is exactly what the caller's
    ''' condition allows.
    ''' </summary>
    Public Sub Get_MemoItemDetail(ByVal pstrWhere As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM VIEW_MEMO_Item "

            ' Unlike Get_Memo, the base text has no WHERE clause, so pstrWhere must bring its own
            ' keyword. For example, " WHERE Memo_Index='X'" works, while an empty string returns
            ' every row of the view.
            SetSQLString = strSQL & pstrWhere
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
    ''' Loads every tb_MemoHeader row whose status_id is 0. Rows written by Insert or Update carry
    ''' status 1 and Delete sets -1, so rows saved through this class do not appear here unless
    ''' something else resets them to 0.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM tb_MemoHeader"
            strSQL &= "  WHERE    status_id = 0 "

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
    ''' Adds one header row from the current property values. The 28 listed columns line up in order
    ''' with 28 values: 26 parameters, the server clock for add_date, and the literal 1 for
    ''' status_id.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_MemoHeader"
            strSQL &= "(Memo_Index,"
            strSQL &= "Memo_Id,"
            strSQL &= "Memo_Date,"
            strSQL &= "Remark,"
            strSQL &= "Str1,"
            strSQL &= "Str2,"
            strSQL &= "Str3,"
            strSQL &= "Str4,"
            strSQL &= "Str5,"
            strSQL &= "Str6,"
            strSQL &= "Str7,"
            strSQL &= "Str8,"
            strSQL &= "Str9,"
            strSQL &= "Str10,"
            strSQL &= "Flo1,"
            strSQL &= "Flo2,"
            strSQL &= "Flo3,"
            strSQL &= "Flo4,"
            strSQL &= "Flo5,"
            strSQL &= "Flo6,"
            strSQL &= "Flo7,"
            strSQL &= "Flo8,"
            strSQL &= "Flo9,"
            strSQL &= "Flo10,"
            strSQL &= "add_by,"
            strSQL &= "add_date,"
            strSQL &= "add_branch,"
            strSQL &= "status_id) "
            strSQL &= "      VALUES("
            strSQL &= "@Memo_Index,"
            strSQL &= "@Memo_Id,"
            strSQL &= "@Memo_Date,"
            strSQL &= "@Remark,"
            strSQL &= "@Str1,"
            strSQL &= "@Str2,"
            strSQL &= "@Str3,"
            strSQL &= "@Str4,"
            strSQL &= "@Str5,"
            strSQL &= "@Str6,"
            strSQL &= "@Str7,"
            strSQL &= "@Str8,"
            strSQL &= "@Str9,"
            strSQL &= "@Str10,"
            strSQL &= "@Flo1,"
            strSQL &= "@Flo2,"
            strSQL &= "@Flo3,"
            strSQL &= "@Flo4,"
            strSQL &= "@Flo5,"
            strSQL &= "@Flo6,"
            strSQL &= "@Flo7,"
            strSQL &= "@Flo8,"
            strSQL &= "@Flo9,"
            strSQL &= "@Flo10,"
            strSQL &= "@add_by,"
            ' add_date comes from the database server's clock at execution time, not from the
            ' add_date property or the client machine.
            strSQL &= "getdate(),"
            strSQL &= "@add_branch,"
            ' Every new row starts with status_id 1.
            strSQL &= "1)"

            With SQLServerCommand.Parameters
                ' Clearing first ensures the command carries only this statement's 26 parameters
                ' and none left from an earlier call on the same command object.
                .Clear()

                ' The parameter size caps the text sent, so a Memo_Index or Memo_Id longer than 13
                ' characters is cut to 13. Two keys that differ only after the 13th character
                ' would then collide.
                .Add(New SqlClient.SqlParameter("@Memo_Index", SqlDbType.VarChar, 13)).Value = _Memo_Index
                .Add(New SqlClient.SqlParameter("@Memo_Id", SqlDbType.VarChar, 13)).Value = _Memo_Id
                ' SmallDateTime keeps minute precision and accepts only years 1900 to 2079. The
                ' size of 16 has no effect on this fixed-size type. A Memo_Date left at its
                ' default of 1 January 0001 is out of range, so set it before saving.
                .Add(New SqlClient.SqlParameter("@Memo_Date", SqlDbType.SmallDateTime, 16)).Value = _Memo_Date

                ' Remark and each Str parameter carry at most 255 characters; anything longer is
                ' truncated by the parameter size.
                .Add(New SqlClient.SqlParameter("@Remark", SqlDbType.VarChar, 255)).Value = _Remark
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.VarChar, 255)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.VarChar, 255)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.VarChar, 255)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.VarChar, 255)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.VarChar, 255)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.VarChar, 255)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.VarChar, 255)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.VarChar, 255)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.VarChar, 255)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.VarChar, 255)).Value = _Str10

                ' Float maps to a .NET Double, so the size of 15 is ignored and the value is sent
                ' at full precision.
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@Flo6", SqlDbType.Float, 15)).Value = _Flo6
                .Add(New SqlClient.SqlParameter("@Flo7", SqlDbType.Float, 15)).Value = _Flo7
                .Add(New SqlClient.SqlParameter("@Flo8", SqlDbType.Float, 15)).Value = _Flo8
                .Add(New SqlClient.SqlParameter("@Flo9", SqlDbType.Float, 15)).Value = _Flo9
                .Add(New SqlClient.SqlParameter("@Flo10", SqlDbType.Float, 15)).Value = _Flo10

                ' The user name and branch come from the shared W_Module values, so they reflect
                ' whoever is signed in when Insert runs.
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
            End With
            SetSQLString = strSQL
            ' Plain text command type with a non-query execution: EXEC_Command returns no rows,
            ' and nothing here checks how many rows were inserted.
            SetCommandType = enuCommandType.vbText
            SetEXEC_TYPE = EXEC.NoneQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when the insert fails, so DataTable is Nothing after any Insert attempt.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every data and Str/Flo column of the row whose Memo_Index matches, from the
    ''' current property values. Unset Flo properties therefore overwrite stored numbers with 0. If
    ''' no row matches, nothing changes and no error is raised here.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try

            strSQL = " UPDATE tb_MemoHeader SET "
            strSQL &= "     Memo_Id=@Memo_Id,"
            strSQL &= "     Memo_Date=@Memo_Date,"
            strSQL &= "     Remark=@Remark,"
            strSQL &= "     Str1=@Str1,"
            strSQL &= "     Str2=@Str2,"
            strSQL &= "     Str3=@Str3,"
            strSQL &= "     Str4=@Str4,"
            strSQL &= "     Str5=@Str5,"
            strSQL &= "     Str6=@Str6,"
            strSQL &= "     Str7=@Str7,"
            strSQL &= "     Str8=@Str8,"
            strSQL &= "     Str9=@Str9,"
            strSQL &= "     Str10=@Str10,"
            strSQL &= "     Flo1=@Flo1,"
            strSQL &= "     Flo2=@Flo2,"
            strSQL &= "     Flo3=@Flo3,"
            strSQL &= "     Flo4=@Flo4,"
            strSQL &= "     Flo5=@Flo5,"
            strSQL &= "     Flo6=@Flo6,"
            strSQL &= "     Flo7=@Flo7,"
            strSQL &= "     Flo8=@Flo8,"
            strSQL &= "     Flo9=@Flo9,"
            strSQL &= "     Flo10=@Flo10,"
            strSQL &= "     update_by=@update_by,"
            ' update_date is taken from the server clock, as add_date is in Insert.
            strSQL &= "     update_date=getdate(),"
            strSQL &= "     update_branch=@update_branch,"
            ' status_id is forced to 1 whatever it was before. Updating a row that Delete marked
            ' -1 therefore makes it active again.
            strSQL &= "     status_id=1 "
            strSQL &= "           WHERE    "
            ' Memo_Index appears only in the WHERE clause, so Update cannot change a row's key.
            strSQL &= "      Memo_Index = @Memo_Index"

            With SQLServerCommand.Parameters
                .Clear()

                ' The @Memo_Index parameter is bound only to the WHERE filter. Because the key is
                ' cut to 13 characters, a longer property value matches the row whose key is its
                ' first 13 characters.
                .Add(New SqlClient.SqlParameter("@Memo_Index", SqlDbType.VarChar, 13)).Value = _Memo_Index
                .Add(New SqlClient.SqlParameter("@Memo_Id", SqlDbType.VarChar, 13)).Value = _Memo_Id
                .Add(New SqlClient.SqlParameter("@Memo_Date", SqlDbType.SmallDateTime, 16)).Value = _Memo_Date

                .Add(New SqlClient.SqlParameter("@Remark", SqlDbType.VarChar, 255)).Value = _Remark
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.VarChar, 255)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.VarChar, 255)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.VarChar, 255)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.VarChar, 255)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.VarChar, 255)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.VarChar, 255)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.VarChar, 255)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.VarChar, 255)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.VarChar, 255)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.VarChar, 255)).Value = _Str10

                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@Flo6", SqlDbType.Float, 15)).Value = _Flo6
                .Add(New SqlClient.SqlParameter("@Flo7", SqlDbType.Float, 15)).Value = _Flo7
                .Add(New SqlClient.SqlParameter("@Flo8", SqlDbType.Float, 15)).Value = _Flo8
                .Add(New SqlClient.SqlParameter("@Flo9", SqlDbType.Float, 15)).Value = _Flo9
                .Add(New SqlClient.SqlParameter("@Flo10", SqlDbType.Float, 15)).Value = _Flo10

                ' update_by and update_branch come from W_Module, as in Insert; the update_
                ' properties of this class are ignored.
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.vbText
            SetEXEC_TYPE = EXEC.NoneQuery
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert, DataTable is Nothing after any Update attempt.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Marks the row as deleted by setting Status_Id to -1; the row stays in tb_MemoHeader. Only
    ''' Memo_Index needs to be set before calling.
    ''' </summary>
    Sub Delete()
        Dim strSQL As String = ""

        Try
            ' This is a soft delete. GetAllAsDataTable (status 0) and Get_Memo (status 3) both
            ' exclude -1 rows, but an Update on the same Memo_Index resets the row to 1.
            strSQL = " UPDATE tb_MemoHeader SET Status_Id=-1 WHERE Memo_Index=@Memo_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Memo_Index", SqlDbType.VarChar, 13)).Value = _Memo_Index
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.vbText
            SetEXEC_TYPE = EXEC.NoneQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears DataTable, as Insert and Update do, whether or not the command succeeded.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
#End Region
End Class
