' Holds one ms_CustomerTransportKPI_POD record in its properties and moves it to and from SQL
' Server through members inherited from DBType_SQLServer. The two reads fill the DataTable
' property with rows whose status_id is not -1. Insert, Update and Delete each send one
' parameterised command built from the current property values. A caller sets the properties and
' then calls a write method: Insert assigns a newly generated key to the index, while Update and
' Delete find the row by that index. Delete only sets status_id to -1, so the row stays stored but
' drops out of both reads. Each method opens the connection itself and closes it in Finally.
Imports WMS_STD_Formula

Public Class ms_CustomerTransportKPI_POD
    Inherits DBType_SQLServer
   
    ''' <summary>
    ''' Result of the last read. Both read methods replace it, and every write method sets it to
    ''' Nothing in its Finally block. So DataTable returns Nothing after any Insert, Update or
    ''' Delete until the next read.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Primary key of the record. Insert overwrites it with a generated value, so after a
    ''' successful Insert it holds the new row's key. Update and Delete use it in their WHERE clause
    ''' to find the row.
    ''' </summary>
    Private _CustomerTransportKPI_POD_Index As String = ""
    Private _CustomerTransportKPI_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Route_Index As String = ""
    ''' <summary>
    ''' Although typed String, these two start from the number 0, which Visual Basic converts to the
    ''' text "0". An unset sub-route or province is therefore sent as "0", not as the empty string
    ''' that the other index fields default to.
    ''' </summary>
    Private _SubRoute_Index As String = 0
    Private _Province_Index As String = 0
    Private _TimeUnit_Option As Int32 = 0
    Private _Time_Value_Option1 As Int32 = 0
    Private _Time_Value_Option2 As Int32 = 0
    Private _Time_UrgentJob As Int32 = 0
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
    ''' Audit fields. Insert and Update never send these property values: they take the user and
    ''' branch from W_Module and the date from the server's getdate(). The properties only hold
    ''' whatever a caller puts in them.
    ''' </summary>
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' Written as-is by Insert and Update, so a caller must set it before saving; left unset it is
    ''' 0. The value -1 marks a deleted row, which both reads leave out.
    ''' </summary>
    Private _status_id As Integer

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

    Public Property CustomerTransportKPI_POD_Index() As String
        Get
            Return _CustomerTransportKPI_POD_Index
        End Get
        Set(ByVal Value As String)
            _CustomerTransportKPI_POD_Index = Value
        End Set
    End Property

    Public Property CustomerTransportKPI_Index() As String
        Get
            Return _CustomerTransportKPI_Index
        End Get
        Set(ByVal Value As String)
            _CustomerTransportKPI_Index = Value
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

    Public Property Route_Index() As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal Value As String)
            _Route_Index = Value
        End Set
    End Property

    Public Property SubRoute_Index() As String
        Get
            Return _SubRoute_Index
        End Get
        Set(ByVal Value As String)
            _SubRoute_Index = Value
        End Set
    End Property

    Public Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal Value As String)
            _Province_Index = Value
        End Set
    End Property

    Public Property TimeUnit_Option() As Int32
        Get
            Return _TimeUnit_Option
        End Get
        Set(ByVal Value As Int32)
            _TimeUnit_Option = Value
        End Set
    End Property

    Public Property Time_Value_Option1() As Int32
        Get
            Return _Time_Value_Option1
        End Get
        Set(ByVal Value As Int32)
            _Time_Value_Option1 = Value
        End Set
    End Property

    Public Property Time_Value_Option2() As Int32
        Get
            Return _Time_Value_Option2
        End Get
        Set(ByVal Value As Int32)
            _Time_Value_Option2 = Value
        End Set
    End Property

    Public Property Time_UrgentJob() As Int32
        Get
            Return _Time_UrgentJob
        End Get
        Set(ByVal Value As Int32)
            _Time_UrgentJob = Value
        End Set
    End Property

    Public Property KPI_Value() As Double
        Get
            Return _KPI_Value
        End Get
        Set(ByVal Value As Double)
            _KPI_Value = Value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Public Property Flo6() As Double
        Get
            Return _Flo6
        End Get
        Set(ByVal Value As Double)
            _Flo6 = Value
        End Set
    End Property

    Public Property Flo7() As Double
        Get
            Return _Flo7
        End Get
        Set(ByVal Value As Double)
            _Flo7 = Value
        End Set
    End Property

    Public Property Flo8() As Double
        Get
            Return _Flo8
        End Get
        Set(ByVal Value As Double)
            _Flo8 = Value
        End Set
    End Property

    Public Property Flo9() As Double
        Get
            Return _Flo9
        End Get
        Set(ByVal Value As Double)
            _Flo9 = Value
        End Set
    End Property

    Public Property Flo10() As Double
        Get
            Return _Flo10
        End Get
        Set(ByVal Value As Double)
            _Flo10 = Value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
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


    ''' <summary>
    ''' Loads every row not marked deleted into _dataTable for the DataTable property, with no joins
    ''' and no other filter.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strsql As String = " "

        Try

            ' Only the status filter is applied, so rows whose route has no match in ms_Route are
            ' still returned here, unlike in the joined read below.
            strsql = " SELECT     *  FROM ms_CustomerTransportKPI_POD " & _
            " WHERE    status_id <> -1  "

            With Me
                .SetSQLString = strsql
                .connectDB()
                .EXEC_DataAdapter()
                ' Assigns a new table reference, so any earlier result is replaced, not merged.
                _dataTable = .GetDataTable

            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection is closed even when the query
            ' throws and the exception travels on to the caller.
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active rows for one customer transport KPI, each with its route description and
    ''' province name. Passing an empty string drops the KPI filter, so the result is every active
    ''' row that has a matching route.
    ''' </summary>
    Public Sub GetTransportKPI_POD_ByTransportKPI(ByVal pstrCustomerTransportKPI_Index As String)
        Dim strsql As String = " "

        Try

            ' Adds ms_Route.Description and the province's Province column, renamed Province_Name,
            ' to all columns of the POD row.
            strsql = " SELECT     ms_CustomerTransportKPI_POD.*,ms_Route.Description,ms_Province.Province as Province_Name "
            ' The INNER JOIN drops any POD row whose Route_Index has no row in ms_Route, even
            ' though GetAllAsDataTable returns such rows. The LEFT JOIN keeps rows without a
            ' matching province and leaves their Province_Name as DBNull.
            strsql += " FROM ms_CustomerTransportKPI_POD " & _
                    " INNER JOIN ms_Route ON "
            strsql += "  ms_CustomerTransportKPI_POD.Route_Index = ms_Route.Route_Index " & _
                    "LEFT Join ms_Province ON "
            strsql += " ms_CustomerTransportKPI_POD.Province_index = ms_Province.Province_index"

            ' status_id is qualified with the table name so the filter applies to the POD row
            ' itself, not to a joined table.
            strsql += " WHERE    ms_CustomerTransportKPI_POD.status_id <> -1  "
            If pstrCustomerTransportKPI_Index <> "" Then
                ' The value is pasted into the SQL text, so each single quote is doubled to keep
                ' it inside the literal. For example, an index of KPI'01 becomes the condition
                ' CustomerTransportKPI_Index = 'KPI''01'.
                strsql += " AND CustomerTransportKPI_Index    = '" & Replace(pstrCustomerTransportKPI_Index, "'", "''") & "'"
            End If
            With Me
                .SetSQLString = strsql
                .connectDB()
                .EXEC_DataAdapter()
                _dataTable = .GetDataTable

            End With

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the current property values as a new row. The key comes from Sy_AutoNumber, not from
    ''' the caller, so any key set beforehand is discarded.
    ''' </summary>
    Public Sub Insert()
        Dim strsql As String = " "

        Dim objNumber As Sy_AutoNumber
        Try




            objNumber = New Sy_AutoNumber
            ' Written to the field, not a local, so the caller can read the new key from
            ' CustomerTransportKPI_POD_Index after Insert returns.
            _CustomerTransportKPI_POD_Index = objNumber.getSys_Value("CustomerTransportKPI_POD_Index")

            ' add_date takes the server's getdate() instead of a parameter, so the insert time
            ' follows the database clock, not the client's. No update columns are written here.
            strsql = " INSERT INTO ms_CustomerTransportKPI_POD(" & _
            "CustomerTransportKPI_POD_Index" & _
            ",CustomerTransportKPI_Index" & _
            ",Customer_Index" & _
            ",Route_Index" & _
            ",SubRoute_Index" & _
            ",Province_Index" & _
            ",TimeUnit_Option" & _
            ",Time_Value_Option1" & _
            ",Time_Value_Option2" & _
            ",Time_UrgentJob" & _
            ",KPI_Value" & _
            ",Flo1" & _
            ",Flo2" & _
            ",Flo3" & _
            ",Flo4" & _
            ",Flo5" & _
            ",Flo6" & _
            ",Flo7" & _
            ",Flo8" & _
            ",Flo9" & _
            ",Flo10" & _
            ",Str1" & _
            ",Str2" & _
            ",Str3" & _
            ",Str4" & _
            ",Str5" & _
            ",Str6" & _
            ",Str7" & _
            ",Str8" & _
            ",Str9" & _
            ",Str10" & _
            ",add_by" & _
            ",add_date" & _
            ",add_branch" & _
            ",status_id" & _
            ")" & _
            "       VALUES(" & _
            "@CustomerTransportKPI_POD_Index" & _
            ",@CustomerTransportKPI_Index" & _
            ",@Customer_Index" & _
            ",@Route_Index" & _
            ",@SubRoute_Index" & _
            ",@Province_Index" & _
            ",@TimeUnit_Option" & _
            ",@Time_Value_Option1" & _
            ",@Time_Value_Option2" & _
            ",@Time_UrgentJob" & _
            ",@KPI_Value" & _
            ",@Flo1" & _
            ",@Flo2" & _
            ",@Flo3" & _
            ",@Flo4" & _
            ",@Flo5" & _
            ",@Flo6" & _
            ",@Flo7" & _
            ",@Flo8" & _
            ",@Flo9" & _
            ",@Flo10" & _
            ",@Str1" & _
            ",@Str2" & _
            ",@Str3" & _
            ",@Str4" & _
            ",@Str5" & _
            ",@Str6" & _
            ",@Str7" & _
            ",@Str8" & _
            ",@Str9" & _
            ",@Str10" & _
            ",@add_by" & _
            ", getdate()" & _
            ",@add_branch" & _
            ",@status_id)"


            With Me.SQLServerCommand
                ' The command object belongs to the inherited base and is used by every write
                ' method. Parameters left from an earlier call are therefore cleared before these
                ' are added.
                .Parameters.Clear()
                ' For variable-length types the size given here caps the value: SqlParameter sends
                ' only the first 13 characters of a longer key.
                .Parameters.Add("@CustomerTransportKPI_POD_Index", SqlDbType.VarChar, 13).Value = CustomerTransportKPI_POD_Index
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = CustomerTransportKPI_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = SubRoute_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = Province_Index
                .Parameters.Add("@TimeUnit_Option", SqlDbType.Int, 10).Value = TimeUnit_Option
                .Parameters.Add("@Time_Value_Option1", SqlDbType.Int, 10).Value = Time_Value_Option1
                .Parameters.Add("@Time_Value_Option2", SqlDbType.Int, 10).Value = Time_Value_Option2
                .Parameters.Add("@Time_UrgentJob", SqlDbType.Int, 10).Value = Time_UrgentJob
                .Parameters.Add("@KPI_Value", SqlDbType.Float, 15).Value = KPI_Value
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = Flo5
                .Parameters.Add("@Flo6", SqlDbType.Float, 15).Value = Flo6
                .Parameters.Add("@Flo7", SqlDbType.Float, 15).Value = Flo7
                .Parameters.Add("@Flo8", SqlDbType.Float, 15).Value = Flo8
                .Parameters.Add("@Flo9", SqlDbType.Float, 15).Value = Flo9
                .Parameters.Add("@Flo10", SqlDbType.Float, 15).Value = Flo10
                ' Str1 to Str8 accept up to 100 characters each, and Str9 and Str10 up to 2000.
                ' Longer text is cut to that length when sent.
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = Str10
                ' The creator and branch are taken from W_Module, not from the add_by and
                ' add_branch properties, so values set on those properties are ignored here.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = status_id
            End With

            ' SQL text, command type and execution mode are set before connectDB and EXEC_Command.
            ' Update and Delete end with the same sequence.
            Me.SetSQLString = strsql
            Me.SetCommandType = enuCommandType.TextType
            Me.SetEXEC_TYPE = EXEC.Command
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when the insert throws, so a failed write also clears the last read result
            ' before the connection is closed.
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every data column of the row whose key equals CustomerTransportKPI_POD_Index with
    ''' the current property values. It does not check status_id, so it can also change a deleted
    ''' row, and setting status_id to -1 here has the same effect as Delete. If no row has that key,
    ''' nothing changes and this code raises no error.
    ''' </summary>
    Public Sub Update()
        Dim strsql As String = " "

        Try

            ' The key column is also in the SET list, but it gets the same parameter the WHERE
            ' clause matches, so its value never changes. update_date comes from the server's
            ' getdate().
            strsql = " UPDATE ms_CustomerTransportKPI_POD" & _
            " SET " & _
            "CustomerTransportKPI_POD_Index=@CustomerTransportKPI_POD_Index" & _
            ",    CustomerTransportKPI_Index=@CustomerTransportKPI_Index" & _
            ",    Customer_Index=@Customer_Index" & _
            ",    Route_Index=@Route_Index" & _
            ",    SubRoute_Index=@SubRoute_Index" & _
            ",    Province_Index=@Province_Index" & _
            ",    TimeUnit_Option=@TimeUnit_Option" & _
            ",    Time_Value_Option1=@Time_Value_Option1" & _
            ",    Time_Value_Option2=@Time_Value_Option2" & _
            ",    Time_UrgentJob=@Time_UrgentJob" & _
            ",    KPI_Value=@KPI_Value" & _
            ",    Flo1=@Flo1" & _
            ",    Flo2=@Flo2" & _
            ",    Flo3=@Flo3" & _
            ",    Flo4=@Flo4" & _
            ",    Flo5=@Flo5" & _
            ",    Flo6=@Flo6" & _
            ",    Flo7=@Flo7" & _
            ",    Flo8=@Flo8" & _
            ",    Flo9=@Flo9" & _
            ",    Flo10=@Flo10" & _
            ",    Str1=@Str1" & _
            ",    Str2=@Str2" & _
            ",    Str3=@Str3" & _
            ",    Str4=@Str4" & _
            ",    Str5=@Str5" & _
            ",    Str6=@Str6" & _
            ",    Str7=@Str7" & _
            ",    Str8=@Str8" & _
            ",    Str9=@Str9" & _
            ",    Str10=@Str10" & _
            ",    update_by=@update_by" & _
            ",    update_date=getdate()" & _
            ",    update_branch=@update_branch" & _
            ",    status_id=@status_id       " & _
                    "     WHERE          CustomerTransportKPI_POD_Index = @CustomerTransportKPI_POD_Index"


            With Me.SQLServerCommand
                ' Every property is sent again, so an unset property writes its default over the
                ' stored value, for example 0 for Flo1 or "0" for SubRoute_Index. To change only
                ' some fields, load all of them into the properties first.
                .Parameters.Clear()
                .Parameters.Add("@CustomerTransportKPI_POD_Index", SqlDbType.VarChar, 13).Value = CustomerTransportKPI_POD_Index
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = CustomerTransportKPI_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = SubRoute_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = Province_Index
                .Parameters.Add("@TimeUnit_Option", SqlDbType.Int, 10).Value = TimeUnit_Option
                .Parameters.Add("@Time_Value_Option1", SqlDbType.Int, 10).Value = Time_Value_Option1
                .Parameters.Add("@Time_Value_Option2", SqlDbType.Int, 10).Value = Time_Value_Option2
                .Parameters.Add("@Time_UrgentJob", SqlDbType.Int, 10).Value = Time_UrgentJob
                .Parameters.Add("@KPI_Value", SqlDbType.Float, 15).Value = KPI_Value
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = Flo5
                .Parameters.Add("@Flo6", SqlDbType.Float, 15).Value = Flo6
                .Parameters.Add("@Flo7", SqlDbType.Float, 15).Value = Flo7
                .Parameters.Add("@Flo8", SqlDbType.Float, 15).Value = Flo8
                .Parameters.Add("@Flo9", SqlDbType.Float, 15).Value = Flo9
                .Parameters.Add("@Flo10", SqlDbType.Float, 15).Value = Flo10
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = Str10
                ' As in Insert, the editor and branch come from W_Module, and the update_by and
                ' update_branch properties are not used.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = status_id
            End With

            Me.SetSQLString = strsql
            Me.SetCommandType = enuCommandType.TextType
            Me.SetEXEC_TYPE = EXEC.Command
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
    ''' Soft-deletes the row whose key is in CustomerTransportKPI_POD_Index by setting its status_id
    ''' to -1; the key is the only property read. The row stays in the table, and calling Delete
    ''' twice leaves it unchanged.
    ''' </summary>
    Public Sub Delete()
        Dim strsql As String = ""

        Try
            strsql = " UPDATE ms_CustomerTransportKPI_POD SET Status_Id=-1 WHERE CustomerTransportKPI_POD_Index=@CustomerTransportKPI_POD_Index"
            With Me.SQLServerCommand
                .Parameters.Clear()
                ' If(x, "") sends an empty string when the field is Nothing. A missing key
                ' therefore never reaches the command as a null and matches only a row whose key
                ' is empty.
                .Parameters.Add("@CustomerTransportKPI_POD_Index", SqlDbType.VarChar, 13).Value = If(_CustomerTransportKPI_POD_Index, "")
            End With
            Me.SetSQLString = strsql
            Me.SetCommandType = enuCommandType.TextType
            Me.SetEXEC_TYPE = EXEC.Command
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert and Update, the last read result is cleared and the connection closed
            ' whether or not the command succeeded.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

End Class
