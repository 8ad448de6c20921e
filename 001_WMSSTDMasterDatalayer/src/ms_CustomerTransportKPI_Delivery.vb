' Maps rows of the ms_CustomerTransportKPI_Delivery table to one in-memory record and back, using
' connection and command helpers inherited from DBType_SQLServer. The public properties hold one
' row's column values. Insert, Update and Delete send those values as named parameters on the
' inherited SQLServerCommand. The two read methods fill _dataTable, which callers take through the
' DataTable property. Every method opens the connection itself and closes it in its Finally block,
' so the only order needed is to set the properties before a write. Rows are never removed: Delete
' sets status_id to -1 and both reads skip such rows.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula
Public Class ms_CustomerTransportKPI_Delivery
	Inherits DBType_SQLServer

	''' <summary>
	''' Starts as an empty table, so DataTable is not Nothing before any read. It is set to Nothing
	''' after a failed read and after every Insert, Update or Delete, so callers must use DataTable
	''' straight after a successful read.
	''' </summary>
	Private _dataTable As New DataTable
	Private _scalarOutput As String
	''' <summary>
	''' Key of the row. Insert overwrites it with a newly issued value, while Update and Delete use
	''' it to find the row to change, so it must be set before calling either of them.
	''' </summary>
	Private _CustomerTransportKPI_Delivery_Index As String = ""
	Private _CustomerTransportKPI_Index As String = ""
	Private _Customer_Index As String = ""
	Private _Route_Index As String = ""
	Private _SubRoute_Index As String = ""
	Private _Province_Index As String = ""
	''' <summary>
	''' These integer and double fields default to 0 and the string fields to an empty string, so
	''' any value not set before Insert or Update is written as 0 or "" rather than NULL.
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
	''' Insert does not read add_by, add_date or add_branch: it takes the user and branch from
	''' W_Module and the date from the database server, so these fields only hold what a caller
	''' assigns.
	''' </summary>
	Private _add_by As String = ""
	Private _add_date As DateTime
	Private _add_branch As Integer
	''' <summary>
	''' Update does not write update_by, update_date or update_branch either. Unlike the other
	''' string fields, _update_by starts as Nothing.
	''' </summary>
	Private _update_by As String
	Private _update_date As DateTime
	Private _update_branch As Integer
	''' <summary>
	''' Insert and Update write this value as it stands. A value of -1 hides the row from both
	''' reads, and the default of 0 leaves a new row visible.
	''' </summary>
	Private _status_id As Integer

	''' <summary>
	''' Returns the table object held in _dataTable itself, not a copy.
	''' </summary>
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

	Public Property CustomerTransportKPI_Delivery_Index() As String
		Get
			Return _CustomerTransportKPI_Delivery_Index
		End Get
		Set(ByVal Value As String)
			_CustomerTransportKPI_Delivery_Index = value
		End Set
	End Property
	Public Property CustomerTransportKPI_Index() As String
		Get
			Return _CustomerTransportKPI_Index
		End Get
		Set(ByVal Value As String)
			_CustomerTransportKPI_Index = value
		End Set
	End Property
	Public Property Customer_Index() As String
		Get
			Return _Customer_Index
		End Get
		Set(ByVal Value As String)
			_Customer_Index = value
		End Set
	End Property
	Public Property Route_Index() As String
		Get
			Return _Route_Index
		End Get
		Set(ByVal Value As String)
			_Route_Index = value
		End Set
	End Property
	Public Property SubRoute_Index() As String
		Get
			Return _SubRoute_Index
		End Get
		Set(ByVal Value As String)
			_SubRoute_Index = value
		End Set
	End Property
	Public Property Province_Index() As String
		Get
			Return _Province_Index
		End Get
		Set(ByVal Value As String)
			_Province_Index = value
		End Set
	End Property
	Public Property TimeUnit_Option() As Integer
		Get
			Return _TimeUnit_Option
		End Get
		Set(ByVal Value As Integer)
			_TimeUnit_Option = value
		End Set
	End Property
	Public Property Time_Value_Option1() As Integer
		Get
			Return _Time_Value_Option1
		End Get
		Set(ByVal Value As Integer)
			_Time_Value_Option1 = value
		End Set
	End Property
	Public Property Time_Value_Option2() As Integer
		Get
			Return _Time_Value_Option2
		End Get
		Set(ByVal Value As Integer)
			_Time_Value_Option2 = value
		End Set
	End Property
	Public Property Time_UrgentJob() As Integer
		Get
			Return _Time_UrgentJob
		End Get
		Set(ByVal Value As Integer)
			_Time_UrgentJob = value
		End Set
	End Property
	Public Property KPI_Value() As Double
		Get
			Return _KPI_Value
		End Get
		Set(ByVal Value As Double)
			_KPI_Value = value
		End Set
	End Property
	Public Property Flo1() As Double
		Get
			Return _Flo1
		End Get
		Set(ByVal Value As Double)
			_Flo1 = value
		End Set
	End Property
	Public Property Flo2() As Double
		Get
			Return _Flo2
		End Get
		Set(ByVal Value As Double)
			_Flo2 = value
		End Set
	End Property
	Public Property Flo3() As Double
		Get
			Return _Flo3
		End Get
		Set(ByVal Value As Double)
			_Flo3 = value
		End Set
	End Property
	Public Property Flo4() As Double
		Get
			Return _Flo4
		End Get
		Set(ByVal Value As Double)
			_Flo4 = value
		End Set
	End Property
	Public Property Flo5() As Double
		Get
			Return _Flo5
		End Get
		Set(ByVal Value As Double)
			_Flo5 = value
		End Set
	End Property
	Public Property Flo6() As Double
		Get
			Return _Flo6
		End Get
		Set(ByVal Value As Double)
			_Flo6 = value
		End Set
	End Property
	Public Property Flo7() As Double
		Get
			Return _Flo7
		End Get
		Set(ByVal Value As Double)
			_Flo7 = value
		End Set
	End Property
	Public Property Flo8() As Double
		Get
			Return _Flo8
		End Get
		Set(ByVal Value As Double)
			_Flo8 = value
		End Set
	End Property
	Public Property Flo9() As Double
		Get
			Return _Flo9
		End Get
		Set(ByVal Value As Double)
			_Flo9 = value
		End Set
	End Property
	Public Property Flo10() As Double
		Get
			Return _Flo10
		End Get
		Set(ByVal Value As Double)
			_Flo10 = value
		End Set
	End Property
	Public Property Str1() As String
		Get
			Return _Str1
		End Get
		Set(ByVal Value As String)
			_Str1 = value
		End Set
	End Property
	Public Property Str2() As String
		Get
			Return _Str2
		End Get
		Set(ByVal Value As String)
			_Str2 = value
		End Set
	End Property
	Public Property Str3() As String
		Get
			Return _Str3
		End Get
		Set(ByVal Value As String)
			_Str3 = value
		End Set
	End Property
	Public Property Str4() As String
		Get
			Return _Str4
		End Get
		Set(ByVal Value As String)
			_Str4 = value
		End Set
	End Property
	Public Property Str5() As String
		Get
			Return _Str5
		End Get
		Set(ByVal Value As String)
			_Str5 = value
		End Set
	End Property
	Public Property Str6() As String
		Get
			Return _Str6
		End Get
		Set(ByVal Value As String)
			_Str6 = value
		End Set
	End Property
	Public Property Str7() As String
		Get
			Return _Str7
		End Get
		Set(ByVal Value As String)
			_Str7 = value
		End Set
	End Property
	Public Property Str8() As String
		Get
			Return _Str8
		End Get
		Set(ByVal Value As String)
			_Str8 = value
		End Set
	End Property
	Public Property Str9() As String
		Get
			Return _Str9
		End Get
		Set(ByVal Value As String)
			_Str9 = value
		End Set
	End Property
	Public Property Str10() As String
		Get
			Return _Str10
		End Get
		Set(ByVal Value As String)
			_Str10 = value
		End Set
	End Property
	Public Property add_by() As String
		Get
			Return _add_by
		End Get
		Set(ByVal Value As String)
			_add_by = value
		End Set
	End Property
	Public Property add_date() As DateTime
		Get
			Return _add_date
		End Get
		Set(ByVal Value As DateTime)
			_add_date = value
		End Set
	End Property
	Public Property add_branch() As Integer
		Get
			Return _add_branch
		End Get
		Set(ByVal Value As Integer)
			_add_branch = value
		End Set
	End Property
	Public Property update_by() As String
		Get
			Return _update_by
		End Get
		Set(ByVal Value As String)
			_update_by = value
		End Set
	End Property
	Public Property update_date() As DateTime
		Get
			Return _update_date
		End Get
		Set(ByVal Value As DateTime)
			_update_date = value
		End Set
	End Property
	Public Property update_branch() As Integer
		Get
			Return _update_branch
		End Get
		Set(ByVal Value As Integer)
			_update_branch = value
		End Set
	End Property
	Public Property status_id() As Integer
		Get
			Return _status_id
		End Get
		Set(ByVal Value As Integer)
			_status_id = value
		End Set
	End Property

	''' <summary>
	''' Loads every row whose status_id is not -1, across all KPIs and customers, into _dataTable
	''' through the inherited adapter helpers.
	''' </summary>
	Public Sub GetAllAsDataTable()
		Dim SQL As String = " "
		Try

			SQL = " SELECT     *  FROM ms_CustomerTransportKPI_Delivery " _
				+ " WHERE     status_id <> -1  "


			' The SQL text is handed to the base class, which runs it with EXEC_DataAdapter once
			' ConnectDB has opened the connection.
			SetSQLString = SQL
			ConnectDB()
			EXEC_DataAdapter()
			' GetDataTable returns what EXEC_DataAdapter filled. If any step throws, the Catch
			' clears _dataTable and rethrows, and the Finally still disconnects.
			_dataTable = Me.GetDataTable

		Catch ex As Exception
			_dataTable = Nothing
			Throw ex
		Finally
			DisconnectDB()

		End Try
	End Sub
	''' <summary>
	''' Loads the active rows of one KPI, joined to their route description and province name. An
	''' empty pstrCustomerTransportKPI_Index drops the KPI filter and returns all active rows.
	''' </summary>
	Public Sub GetTransportKPI_Delivery_ByTransportKPI(pstrCustomerTransportKPI_Index As String)
		Dim SQL As String = " "
		Try
			SQL = " SELECT     ms_CustomerTransportKPI_Delivery.*,ms_Route.Description,ms_Province.Province as Province_Name "
			' The inner join to ms_Route drops any row whose Route_Index has no match there. The
			' left join to ms_Province keeps rows with no matching province and returns NULL as
			' Province_Name for them.
			SQL += " FROM ms_CustomerTransportKPI_Delivery  INNER JOIN ms_Route ON "
			SQL += "  ms_CustomerTransportKPI_Delivery.Route_Index = ms_Route.Route_Index LEFT Join ms_Province ON "
			SQL += " ms_CustomerTransportKPI_Delivery.Province_index = ms_Province.Province_index"
			SQL += " WHERE    ms_CustomerTransportKPI_Delivery. status_id <> -1  "
			If pstrCustomerTransportKPI_Index <> "" Then
				' The value goes into the SQL text rather than a parameter, with each single quote
				' doubled so it stays inside the literal; for example, an input of A'B becomes
				' 'A''B'.
				SQL += " AND CustomerTransportKPI_Index    = '" & pstrCustomerTransportKPI_Index.Replace("'", "''") & "'"
			End If

			SetSQLString = SQL
			ConnectDB()
			EXEC_DataAdapter()
			_dataTable = Me.GetDataTable
		Catch ex As Exception
			_dataTable = Nothing
			Throw ex
		Finally
			DisconnectDB()
		End Try

	End Sub
	''' <summary>
	''' Adds the current property values as a new row under a freshly issued key and leaves that key
	''' in CustomerTransportKPI_Delivery_Index for the caller to read afterwards.
	''' </summary>
	Public Sub Insert()
		Dim SQL As String = " "
		Try
			Dim aobjAutoNumber As New Sy_AutoNumber
			' Any key the caller set is replaced here by the value Sy_AutoNumber returns for the
			' name CustomerTransportKPI_Delivery_Index, before the INSERT text is built.
			_CustomerTransportKPI_Delivery_Index = aobjAutoNumber.getSys_Value("CustomerTransportKPI_Delivery_Index")

			' add_date is filled by getdate() on the server, so it follows the database clock and
			' not the client's.
			SQL = " INSERT INTO ms_CustomerTransportKPI_Delivery(" _
				+ "CustomerTransportKPI_Delivery_Index,CustomerTransportKPI_Index,Customer_Index,Route_Index,SubRoute_Index,Province_Index,TimeUnit_Option,Time_Value_Option1,Time_Value_Option2,Time_UrgentJob,KPI_Value,Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10" _
				+ ",add_by" _
				+ ",add_date" _
				+ ",add_branch" _
				+ ",status_id" _
				+ ")       VALUES(" _
				+ "@CustomerTransportKPI_Delivery_Index,@CustomerTransportKPI_Index,@Customer_Index,@Route_Index,@SubRoute_Index,@Province_Index,@TimeUnit_Option,@Time_Value_Option1,@Time_Value_Option2,@Time_UrgentJob,@KPI_Value,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10" _
				+ ",@add_by" _
				+ ",getdate()" _
				+ ",@add_branch" _
				+ ",@status_id" _
				+ ")"

			With SQLServerCommand
				' SQLServerCommand is inherited and reused on this object, so clearing it removes
				' parameters left by an earlier call before the new set is added.
				.Parameters.Clear()
				' The six index parameters are VarChar of length 13, the same length Update and
				' Delete use for the key.
				.Parameters.Add("@CustomerTransportKPI_Delivery_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Delivery_Index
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
				' Str1 to Str8 are sent as NVarChar 100, while Str9 and Str10 are sent as NVarChar
				' 2000, so only these last two can carry long text.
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
				' The creator and branch come from W_Module.WV_UserName and W_Module.WV_Branch_ID
				' at the moment of the call, not from the add_by and add_branch properties.
				.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
				.Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
				.Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id
			End With
			SetSQLString = SQL
			' Insert, Update and Delete each set the command type and execution type before
			' connecting. The reads set neither and go through EXEC_DataAdapter instead.
			SetCommandType = enuCommandType.CommandText
			SetEXEC_TYPE = EXEC.EXEC_COMMAND
			ConnectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			' This runs on both success and failure, so after any write DataTable returns Nothing
			' until the next successful read.
			_dataTable = Nothing
			DisconnectDB()
		End Try
	End Sub

	''' <summary>
	''' Overwrites every data column of the row whose key matches
	''' CustomerTransportKPI_Delivery_Index with the current property values, so properties left
	''' unset write 0 or "" over stored data. If no row matches, the UPDATE changes nothing.
	''' </summary>
	Public Sub Update()
		Dim SQL As String = " "
		Try


			' The key column is set from the same parameter the WHERE clause uses, so it keeps its
			' value. update_date comes from the server clock through getdate().
			SQL = " UPDATE ms_CustomerTransportKPI_Delivery " _
				+ " SET CustomerTransportKPI_Delivery_Index=@CustomerTransportKPI_Delivery_Index," _
				+ "     CustomerTransportKPI_Index=@CustomerTransportKPI_Index," _
				+ "     Customer_Index=@Customer_Index," _
				+ "     Route_Index=@Route_Index," _
				+ "     SubRoute_Index=@SubRoute_Index," _
				+ "     Province_Index=@Province_Index," _
				+ "     TimeUnit_Option=@TimeUnit_Option," _
				+ "     Time_Value_Option1=@Time_Value_Option1," _
				+ "     Time_Value_Option2=@Time_Value_Option2," _
				+ "     Time_UrgentJob=@Time_UrgentJob," _
				+ "     KPI_Value=@KPI_Value," _
				+ "     Flo1=@Flo1," _
				+ "     Flo2=@Flo2," _
				+ "     Flo3=@Flo3," _
				+ "     Flo4=@Flo4," _
				+ "     Flo5=@Flo5," _
				+ "     Flo6=@Flo6," _
				+ "     Flo7=@Flo7," _
				+ "     Flo8=@Flo8," _
				+ "     Flo9=@Flo9," _
				+ "     Flo10=@Flo10," _
				+ "     Str1=@Str1," _
				+ "     Str2=@Str2," _
				+ "     Str3=@Str3," _
				+ "     Str4=@Str4," _
				+ "     Str5=@Str5," _
				+ "     Str6=@Str6," _
				+ "     Str7=@Str7," _
				+ "     Str8=@Str8," _
				+ "     Str9=@Str9," _
				+ "     Str10=@Str10," _
				+ "     update_by=@update_by," _
				+ "     update_date=getdate()," _
				+ "     update_branch=@update_branch," _
				+ "     status_id=@status_id" _
				+ "           " _
				+ " WHERE          CustomerTransportKPI_Delivery_Index = @CustomerTransportKPI_Delivery_Index"

			With SQLServerCommand
				.Parameters.Clear()
				.Parameters.Add("@CustomerTransportKPI_Delivery_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Delivery_Index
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
				' As in Insert, the user and branch come from W_Module, not from the update_by and
				' update_branch properties.
				.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
				.Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
				' Because status_id is written too, an Update with any value other than -1 makes a
				' row removed by Delete visible to the reads again.
				.Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id
			End With
			SetSQLString = SQL
			SetCommandType = enuCommandType.CommandText
			SetEXEC_TYPE = EXEC.EXEC_COMMAND
			ConnectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			_dataTable = Nothing
			DisconnectDB()

		End Try
	End Sub

	''' <summary>
	''' Marks the row whose key is in CustomerTransportKPI_Delivery_Index as deleted by setting its
	''' status to -1. The row stays in the table, and its other columns, including the update audit
	''' columns, are left unchanged.
	''' </summary>
	Public Sub Delete()
		Dim SQL As String = ""
		Try


			SQL = " UPDATE ms_CustomerTransportKPI_Delivery" _
			   + " SET Status_Id=-1" _
			   + " WHERE CustomerTransportKPI_Delivery_Index=@CustomerTransportKPI_Delivery_Index"

			With SQLServerCommand
				.Parameters.Clear()
				' Only the key parameter is needed here, so the other properties may be left
				' unset.
				.Parameters.Add("@CustomerTransportKPI_Delivery_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Delivery_Index
			End With
			SetSQLString = SQL
			SetCommandType = enuCommandType.CommandText
			SetEXEC_TYPE = EXEC.EXEC_COMMAND
			ConnectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			_dataTable = Nothing
			' Closes the connection whether or not the UPDATE succeeded. Any error still reaches
			' the caller through the rethrow above.
			DisconnectDB()
		End Try
	End Sub


End Class
