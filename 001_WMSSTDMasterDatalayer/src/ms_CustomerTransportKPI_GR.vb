' Reads and writes rows of the ms_CustomerTransportKPI_GR table on SQL Server, using the SQL
' helpers inherited from DBType_SQLServer. A caller fills the column properties and then calls
' Insert, Update or Delete, or calls a read method and takes the rows from the DataTable property.
' Each method runs the same steps: set the SQL text (and, for writes, parameters on the inherited
' SQLServerCommand), connectDB, execute, then disconnectDB in Finally, so the connection is
' released whether the call succeeds or throws. Deletion is soft: Delete sets status_id to -1, and
' both reads filter on status_id. The _dataTable field is the state shared between calls: a read
' replaces it, while a failed read and every write leave it Nothing.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula

Public Class ms_CustomerTransportKPI_GR
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table, so DataTable returns zero rows before any read has run. Later it
    ''' holds the last successful read's result, or Nothing after a failed read or after any Insert,
    ''' Update or Delete, so callers must check for Nothing before using it.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' The key and reference indexes default to the empty string, so Insert and Update send ''
    ''' rather than NULL for any index that was never set. The first one is replaced by a generated
    ''' key inside Insert.
    ''' </summary>
    Private _CustomerTransportKPI_GR_Index As String = ""
    Private _CustomerTransportKPI_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Route_Index As String = ""
    Private _SubRoute_Index As String = ""
    Private _Province_Index As String = ""
    ''' <summary>
    ''' The numeric fields default to 0 and are written as 0 unless a caller sets them.
    ''' </summary>
    Private _TimeUnit_Option As Integer = 0
    Private _Time_Value_Option1 As Integer = 0
    Private _Time_Value_Option2 As Integer = 0
    Private _Time_UrgentJob As Integer = 0
    Private _KPI_Value As Double = 0
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _Flo6 As Double = 0
    Private _Flo7 As Double = 0
    Private _Flo8 As Double = 0
    Private _Flo9 As Double = 0
    Private _Flo10 As Double = 0
    ''' <summary>
    ''' Str1 to Str8 are sent as NVarChar(100) and Str9 and Str10 as NVarChar(2000). SqlParameter
    ''' cuts longer text to that size instead of raising an error.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    ''' <summary>
    ''' The write methods take the user and branch from W_Module and the dates from the server's
    ''' getdate(), so the values held in these audit fields are not what gets stored.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Insert stores this value as given, which is 0 unless set. Update always writes 0, and Delete
    ''' writes -1 regardless of it.
    ''' </summary>
    Private _status_id As Integer

#Region " Property "

    ''' <summary>
    ''' Returns the table object held by this instance, not a copy, so a later read or write on the
    ''' same instance replaces what this property returns.
    ''' </summary>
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
    ''' <summary>
    ''' This is the key that Update and Delete match on. Insert overwrites it with a newly generated
    ''' value, so after Insert it holds the new row's key.
    ''' </summary>
    Property CustomerTransportKPI_GR_Index() As String
        Get
            Return _CustomerTransportKPI_GR_Index
        End Get
        Set(ByVal Value As String)
            _CustomerTransportKPI_GR_Index = Value
        End Set
    End Property
    Property CustomerTransportKPI_Index() As String
        Get
            Return _CustomerTransportKPI_Index
        End Get
        Set(ByVal Value As String)
            _CustomerTransportKPI_Index = Value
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
    Property Route_Index() As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal Value As String)
            _Route_Index = Value
        End Set
    End Property
    Property SubRoute_Index() As String
        Get
            Return _SubRoute_Index
        End Get
        Set(ByVal Value As String)
            _SubRoute_Index = Value
        End Set
    End Property
    Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal Value As String)
            _Province_Index = Value
        End Set
    End Property
    Property TimeUnit_Option() As Integer
        Get
            Return _TimeUnit_Option
        End Get
        Set(ByVal Value As Integer)
            _TimeUnit_Option = Value
        End Set
    End Property
    Property Time_Value_Option1() As Integer
        Get
            Return _Time_Value_Option1
        End Get
        Set(ByVal Value As Integer)
            _Time_Value_Option1 = Value
        End Set
    End Property
    Property Time_Value_Option2() As Integer
        Get
            Return _Time_Value_Option2
        End Get
        Set(ByVal Value As Integer)
            _Time_Value_Option2 = Value
        End Set
    End Property
    Property Time_UrgentJob() As Integer
        Get
            Return _Time_UrgentJob
        End Get
        Set(ByVal Value As Integer)
            _Time_UrgentJob = Value
        End Set
    End Property
    Property KPI_Value() As Double
        Get
            Return _KPI_Value
        End Get
        Set(ByVal Value As Double)
            _KPI_Value = Value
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

#Region " Methods "

    ''' <summary>
    ''' Loads every row whose status_id is anything other than -1, with no joins and no ORDER BY, so
    ''' the row order is whatever the server returns.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim sql As String = " "
        Try
            sql = " SELECT     * " & _
                          " FROM ms_CustomerTransportKPI_GR " & _
                          " WHERE     status_id <> -1 " & _
                          " "
            ' The SQL text must be set before connectDB and EXEC_DataAdapter, and the result is
            ' read from the inherited GetDataTable only after the adapter has run.
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' Clearing the table on failure means a caller who catches the exception never sees
            ' rows from an earlier read as if they were this call's result. The exception is
            ' rethrown, and Finally still disconnects.
            _dataTable = Nothing
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns only rows with status_id exactly 0, so a row with any other status except -1 appears
    ''' in GetAllAsDataTable but not here. The inner join to ms_Route drops rows whose Route_index
    ''' has no match in ms_Route. The left join to ms_Province keeps rows without a matching
    ''' province, and their Province_Name is then NULL.
    ''' </summary>
    Public Sub GetTransportKPI_GR_ByTransportKPI(ByVal pstrCustomerTransportKPI_Index As String)
        Dim sql As String = " "
        Try
            ' Adds the route Description and the province name (as Province_Name) to all columns
            ' of the KPI table, so the result has two more columns than GetAllAsDataTable.
            sql = " SELECT     ms_CustomerTransportKPI_GR.*,ms_Route.Description,ms_Province.Province as Province_Name "
            sql = sql + " FROM ms_CustomerTransportKPI_GR " & _
                          " INNER JOIN ms_Route ON " & _
                          "  ms_CustomerTransportKPI_GR.Route_index = ms_Route.Route_index" & _
                          " LEFT Join ms_Province ON " & _
                          " ms_CustomerTransportKPI_GR.Province_index = ms_Province.Province_index" & _
                          " WHERE    ms_CustomerTransportKPI_GR.status_id = 0 "
            ' An empty argument adds no filter and returns every status-0 row that has a route.
            ' Otherwise single quotes are doubled before the value is embedded, so an index of
            ' KP'1 becomes the literal 'KP''1'.
            If pstrCustomerTransportKPI_Index <> "" Then sql = sql + " AND CustomerTransportKPI_Index    = '" & Replace(pstrCustomerTransportKPI_Index, "'", "''") & "'"
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            _dataTable = Nothing
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row built from the current property values. The key is generated here rather than
    ''' taken from the caller.
    ''' </summary>
    Public Sub Insert()
        Dim sql As String = " "
        Try
            Dim _Sy_AutoNumber As New Sy_AutoNumber

            ' The key is fetched from Sy_AutoNumber before the SQL is built, and it replaces
            ' whatever the property held. If the insert then fails, the field still holds the
            ' generated key.
            _CustomerTransportKPI_GR_Index = _Sy_AutoNumber.getSys_Value("CustomerTransportKPI_GR_Index")

            ' add_date comes from the server clock through getdate() and is not a parameter, so
            ' the add_date property has no effect on the stored row.
            sql = " INSERT INTO ms_CustomerTransportKPI_GR(" & _
                          "CustomerTransportKPI_GR_Index,CustomerTransportKPI_Index,Customer_Index,Route_Index,SubRoute_Index,Province_Index,TimeUnit_Option,Time_Value_Option1,Time_Value_Option2,Time_UrgentJob,KPI_Value,Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,add_by,add_date,add_branch,status_id" & _
                          ") " & _
                          "      VALUES(" & _
                          "@CustomerTransportKPI_GR_Index,@CustomerTransportKPI_Index,@Customer_Index,@Route_Index,@SubRoute_Index,@Province_Index,@TimeUnit_Option,@Time_Value_Option1,@Time_Value_Option2,@Time_UrgentJob,@KPI_Value,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@add_by, getdate(),@add_branch,@status_id" & _
                          ")"
            With SQLServerCommand
                ' SQLServerCommand is inherited and reused across calls on this object. Without
                ' Clear, the parameters from an earlier Insert or Update would remain alongside
                ' the new ones.
                .Parameters.Clear()
                .Parameters.Add("@CustomerTransportKPI_GR_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_GR_Index
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                ' SqlParameter ignores the size argument for fixed-size types such as Int and
                ' Float. Only the VarChar and NVarChar sizes limit the data sent.
                .Parameters.Add("@TimeUnit_Option", SqlDbType.Int, 10).Value = _TimeUnit_Option
                .Parameters.Add("@Time_Value_Option1", SqlDbType.Int, 10).Value = _Time_Value_Option1
                .Parameters.Add("@Time_Value_Option2", SqlDbType.Int, 10).Value = _Time_Value_Option2
                .Parameters.Add("@Time_UrgentJob", SqlDbType.Int, 10).Value = _Time_UrgentJob
                .Parameters.Add("@KPI_Value", SqlDbType.Float, 15).Value = _KPI_Value
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Parameters.Add("@Flo6", SqlDbType.Float, 15).Value = _Flo6
                .Parameters.Add("@Flo7", SqlDbType.Float, 15).Value = _Flo7
                .Parameters.Add("@Flo8", SqlDbType.Float, 15).Value = _Flo8
                .Parameters.Add("@Flo9", SqlDbType.Float, 15).Value = _Flo9
                .Parameters.Add("@Flo10", SqlDbType.Float, 15).Value = _Flo10
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                ' The stored user and branch come from W_Module at the time of the call, not from
                ' add_by or add_branch.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id

            End With
            ' The command type is set to text and the execution type to NonQuery before
            ' connecting, because EXEC_Command runs whatever the inherited settings hold at that
            ' point.
            SetSQLString = sql
            SetCommandType = enuCommandType.TextCmd
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' This runs on success too, so after any write DataTable returns Nothing until a read
            ' method runs again.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose key equals CustomerTransportKPI_GR_Index with the
    ''' current property values. If no row has that key, the statement changes nothing, and this
    ''' method does not check the affected-row count.
    ''' </summary>
    Public Sub Update()
        Dim sql As String = " "
        Try
            ' The key column also appears in SET, but it is assigned the same parameter used in
            ' WHERE, so its value never changes. add_by and add_date are not in the list, so the
            ' insert audit values are kept.
            sql = " UPDATE ms_CustomerTransportKPI_GR SET " & _
                          "CustomerTransportKPI_GR_Index=@CustomerTransportKPI_GR_Index,     CustomerTransportKPI_Index=@CustomerTransportKPI_Index,     Customer_Index=@Customer_Index,     Route_Index=@Route_Index,     SubRoute_Index=@SubRoute_Index,     Province_Index=@Province_Index,     TimeUnit_Option=@TimeUnit_Option,     Time_Value_Option1=@Time_Value_Option1,     Time_Value_Option2=@Time_Value_Option2,     Time_UrgentJob=@Time_UrgentJob,     KPI_Value=@KPI_Value,     Flo1=@Flo1,     Flo2=@Flo2,     Flo3=@Flo3,     Flo4=@Flo4,     Flo5=@Flo5,     Flo6=@Flo6,     Flo7=@Flo7,     Flo8=@Flo8,     Flo9=@Flo9,     Flo10=@Flo10,     Str1=@Str1,     Str2=@Str2,     Str3=@Str3,     Str4=@Str4,     Str5=@Str5,     Str6=@Str6,     Str7=@Str7,     Str8=@Str8,     Str9=@Str9,     Str10=@Str10,     update_by=@update_by,     update_date=getdate(),     update_branch=@update_branch,     status_id=@status_id        " & _
                          "    WHERE          CustomerTransportKPI_GR_Index = @CustomerTransportKPI_GR_Index" & _
                          ""
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@CustomerTransportKPI_GR_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_GR_Index
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _Province_Index
                .Parameters.Add("@TimeUnit_Option", SqlDbType.Int, 10).Value = _TimeUnit_Option
                .Parameters.Add("@Time_Value_Option1", SqlDbType.Int, 10).Value = _Time_Value_Option1
                .Parameters.Add("@Time_Value_Option2", SqlDbType.Int, 10).Value = _Time_Value_Option2
                .Parameters.Add("@Time_UrgentJob", SqlDbType.Int, 10).Value = _Time_UrgentJob
                .Parameters.Add("@KPI_Value", SqlDbType.Float, 15).Value = _KPI_Value
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Parameters.Add("@Flo6", SqlDbType.Float, 15).Value = _Flo6
                .Parameters.Add("@Flo7", SqlDbType.Float, 15).Value = _Flo7
                .Parameters.Add("@Flo8", SqlDbType.Float, 15).Value = _Flo8
                .Parameters.Add("@Flo9", SqlDbType.Float, 15).Value = _Flo9
                .Parameters.Add("@Flo10", SqlDbType.Float, 15).Value = _Flo10
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                ' The update user and branch come from W_Module, and update_date from getdate(),
                ' so the matching properties are not used here.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                ' Status is forced to 0 rather than taken from status_id. A row that Delete has
                ' set to -1 becomes 0 again if Update is called with its key, and it then shows up
                ' again in both read methods.
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = 0

            End With
            SetSQLString = sql
            SetCommandType = enuCommandType.TextCmd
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

    ''' <summary>
    ''' Soft-deletes by setting status to -1 on the row matching CustomerTransportKPI_GR_Index. The
    ''' row stays in the table but is filtered out of both read methods.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""
        Try
            ' Only the key is used here, with single quotes doubled before it is embedded in the
            ' literal. update_by and update_date are not changed, and if the key is empty, only a
            ' row whose key is the empty string would be matched.
            sql = " UPDATE ms_CustomerTransportKPI_GR SET " & _
                  "Status_Id=-1 " & _
                  "WHERE CustomerTransportKPI_GR_Index='" & Replace(_CustomerTransportKPI_GR_Index, "'", "''") & "'"
            SetSQLString = sql
            SetCommandType = enuCommandType.TextCmd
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
