' Reads and writes rows of the ms_CustomerTransportKPI_IOD table through the connection and
' command helpers inherited from DBType_SQLServer. Callers fill the public properties and then
' call Insert, Update or Delete, which bind those fields as parameters on the inherited
' SQLServerCommand and run the statement. The two query methods load rows into _dataTable instead,
' and the DataTable property exposes them. Every method keeps the same order: build the SQL text,
' set SetSQLString (plus parameters, command type and exec type for writes), connectDB, execute,
' and disconnectDB in Finally. Delete only sets status_id to -1, and both queries leave such rows
' out.
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer

Public Class ms_CustomerTransportKPI_IOD
Inherits DBType_SQLServer

#Region " Member Variables "

  ''' <summary>
  ''' Holds the result of the most recent query. Each query resets it to Nothing before loading, and
  ''' Insert, Update and Delete reset it in Finally, so after any write DataTable returns Nothing
  ''' until the next query.
  ''' </summary>
  Private _dataTable As New DataTable
  Private _scalarOutput As String

  ''' <summary>
  ''' Row key, bound as VarChar(13). Update and Delete find their row by this value, and Insert
  ''' overwrites it with a newly drawn number before inserting.
  ''' </summary>
  Private _CustomerTransportKPI_IOD_Index As String = ""

  Private _CustomerTransportKPI_Index As String = ""
  Private _Customer_Index As String = ""
  Private _Route_Index As String = ""
  ''' <summary>
  ''' SubRoute_Index and Province_Index start as "0" rather than "", so an Insert that never sets
  ''' them stores "0". In GetTransportKPI_IOD_ByTransportKPI the province join is a LEFT JOIN, so a
  ''' row whose Province_index matches no ms_Province row is still returned, with a null
  ''' Province_Name.
  ''' </summary>
  Private _SubRoute_Index As String = CStr(0)
  Private _Province_Index As String = CStr(0)
  
  ''' <summary>
  ''' The four time settings are bound as SqlDbType.Int on both insert and update.
  ''' </summary>
  Private _TimeUnit_Option As Integer = 0
  Private _Time_Value_Option1 As Integer = 0
  Private _Time_Value_Option2 As Integer = 0
  Private _Time_UrgentJob As Integer = 0
  ''' <summary>
  ''' KPI_Value and Flo1 to Flo10 are bound as SqlDbType.Float.
  ''' </summary>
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
  ''' Str1 to Str8 are bound as NVarChar(100) and Str9 and Str10 as NVarChar(2000). SqlClient cuts
  ''' an input value that is longer than the parameter size down to that size.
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
  ''' Insert and Update never read these audit fields. They bind W_Module.WV_UserName and
  ''' W_Module.WV_Branch_ID and let the server's getdate() supply the dates, so setting add_* or
  ''' update_* here does not change what is written.
  ''' </summary>
  Private _add_by As String
  Private _add_date As DateTime
  Private _add_branch As Integer
  Private _update_by As String
  Private _update_date As DateTime
  Private _update_branch As Integer
  ''' <summary>
  ''' Insert ignores this field and always writes 0. Update writes it back as is, so an object whose
  ''' field was never set writes 0, and one set to -1 hides the row the same way Delete does.
  ''' </summary>
  Private _status_id As Integer


#End Region

#Region " Member Properties "

  ''' <summary>
  ''' Returns Nothing after any write, or when the last query threw before GetDataTable was reached.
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


  Public Property CustomerTransportKPI_IOD_Index() As String
    Get
      Return _CustomerTransportKPI_IOD_Index
    End Get
    Set(ByVal Value As String)
      _CustomerTransportKPI_IOD_Index = Value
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

  
  Public Property TimeUnit_Option() As Integer
    Get
      Return _TimeUnit_Option
    End Get
    Set(ByVal Value As Integer)
      _TimeUnit_Option = Value
    End Set
  End Property

  Public Property Time_Value_Option1() As Integer
    Get
      Return _Time_Value_Option1
    End Get
    Set(ByVal Value As Integer)
      _Time_Value_Option1 = Value
    End Set
  End Property

  Public Property Time_Value_Option2() As Integer
    Get
      Return _Time_Value_Option2
    End Get
    Set(ByVal Value As Integer)
      _Time_Value_Option2 = Value
    End Set
  End Property

  Public Property Time_UrgentJob() As Integer
    Get
      Return _Time_UrgentJob
    End Get
    Set(ByVal Value As Integer)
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

#End Region

#Region " Member Functions "


  ''' <summary>
  ''' Loads every row whose status_id is not -1. Rows with any other nonzero status are included
  ''' here, while GetTransportKPI_IOD_ByTransportKPI keeps only status 0.
  ''' </summary>
  Public Sub GetAllAsDataTable()
    Dim strSQL As String = " "
    Try
      strSQL = " SELECT     *  FROM ms_CustomerTransportKPI_IOD " & _
               " WHERE     status_id <> -1  "


      ' Cleared first so that a failed load leaves Nothing rather than the rows of an earlier
      ' query.
      _dataTable = Nothing
      ' The SQL text must be set before connecting and executing. EXEC_DataAdapter fills the
      ' inherited table, and GetDataTable hands it over to _dataTable.
      SetSQLString = strSQL
      connectDB()
      EXEC_DataAdapter()
      _dataTable = Me.GetDataTable

    Catch ex As Exception
      ' The exception goes back to the caller, and the Finally block still closes the connection.
      Throw ex
    Finally
      disconnectDB()
    End Try
  End Sub

    ''' <summary>
    ''' Returns active rows (status 0) with the route Description and the province name attached.
    ''' Because the route join is an INNER JOIN, rows whose Route_index has no ms_Route match are
    ''' dropped. An empty argument adds no key filter, so rows for every KPI come back.
    ''' </summary>
    Public Sub GetTransportKPI_IOD_ByTransportKPI(ByVal pstrCustomerTransportKPI_Index As String)
    Dim strSQL As String = " "
    Try
      strSQL = " SELECT     ms_CustomerTransportKPI_IOD.*,ms_Route.Description,ms_Province.Province as Province_Name "
      strSQL += " FROM ms_CustomerTransportKPI_IOD  INNER JOIN ms_Route ON "
      strSQL += "  ms_CustomerTransportKPI_IOD.Route_index = ms_Route.Route_index LEFT Join ms_Province ON "
      strSQL += " ms_CustomerTransportKPI_IOD.Province_index = ms_Province.Province_index"
      strSQL += " WHERE    ms_CustomerTransportKPI_IOD.status_id = 0 "
      ' The argument is pasted into the SQL text with each single quote doubled. For example, A'B
      ' becomes 'A''B', which keeps the quote inside the string literal. The column name is
      ' unqualified, so it resolves against whichever joined table has that column.
      If pstrCustomerTransportKPI_Index <> "" Then
        strSQL += " AND CustomerTransportKPI_Index    = '" & Replace(pstrCustomerTransportKPI_Index, "'", "''") & "'"
      End If

      ' Reset before loading for the same reason as in GetAllAsDataTable.
      _dataTable = Nothing
      SetSQLString = strSQL
      connectDB()
      EXEC_DataAdapter()
      _dataTable = Me.GetDataTable

    Catch ex As Exception
      Throw ex
    Finally
      disconnectDB()
    End Try
  End Sub

  ''' <summary>
  ''' Draws a new key, stores it in _CustomerTransportKPI_IOD_Index, and inserts a row with status 0
  ''' from the current field values. Afterwards the same object can be passed to Update or Delete.
  ''' </summary>
  Public Sub Insert()
    Dim strSQL As String = " "
    Try
      Dim objNumber As Sy_AutoNumber
      Try
        objNumber = New Sy_AutoNumber
        ' The key is drawn before the statement runs. If the insert fails, the field still holds
        ' the new number.
        _CustomerTransportKPI_IOD_Index = objNumber.getSys_Value("CustomerTransportKPI_IOD_Index")
        ' add_date comes from the server's getdate() and not from the client clock. The update_*
        ' columns are not part of the column list.
        strSQL = " INSERT INTO ms_CustomerTransportKPI_IOD(CustomerTransportKPI_IOD_Index,CustomerTransportKPI_Index,Customer_Index,Route_Index," & _
                 "SubRoute_Index,Province_Index,TimeUnit_Option,Time_Value_Option1,Time_Value_Option2,Time_UrgentJob,KPI_Value," & _
                 "Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10," & _
                 "Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10," & _
                 "add_by,add_date,add_branch,status_id) " & _
                  "      VALUES(@CustomerTransportKPI_IOD_Index,@CustomerTransportKPI_Index,@Customer_Index,@Route_Index," & _
                  "@SubRoute_Index,@Province_Index,@TimeUnit_Option,@Time_Value_Option1,@Time_Value_Option2,@Time_UrgentJob,@KPI_Value," & _
                  "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10," & _
                  "@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10," & _
                  "@add_by, getdate(),@add_branch,@status_id)"

        ' SQLServerCommand is inherited and shared by every method of the object, so its
        ' parameters are cleared before binding. Otherwise names from an earlier call would be
        ' added a second time.
        With SQLServerCommand
          .Parameters.Clear()
          .Parameters.Add("@CustomerTransportKPI_IOD_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_IOD_Index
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
          ' User name and branch come from W_Module globals, so they reflect whoever is signed in
          ' when Insert runs.
          .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
          .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
          ' Written as 0, which is the status GetTransportKPI_IOD_ByTransportKPI looks for.
          .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = 0

        End With

        ' Same sequence as the queries, except the statement runs through EXEC_Command with a text
        ' command type and the SCALAR exec type. Any result is not kept here.
        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.SCALAR
        connectDB()
        EXEC_Command()

      Catch ex As Exception
        Throw ex
      End Try
    Finally
      ' Runs on success and on failure: it drops any earlier query result and closes the
      ' connection.
      _dataTable = Nothing
      disconnectDB()
    End Try
  End Sub


  ''' <summary>
  ''' Overwrites every data column of the row whose key equals _CustomerTransportKPI_IOD_Index with
  ''' the object's current fields. Any field the caller never loaded goes back to its default ("",
  ''' "0" or 0). A key that matches no row changes nothing, and no error is raised here.
  ''' </summary>
  Public Sub Update()
    Dim strSQL As String = " "
    Try
      Try
        ' The SET clause assigns the key to itself, which leaves it unchanged because the WHERE
        ' clause matches on the same parameter. update_date takes the server time.
        strSQL = " UPDATE ms_CustomerTransportKPI_IOD" & _
 " SET CustomerTransportKPI_IOD_Index=@CustomerTransportKPI_IOD_Index," & _
 "     CustomerTransportKPI_Index=@CustomerTransportKPI_Index," & _
 "     Customer_Index=@Customer_Index," & _
 "     Route_Index=@Route_Index," & _
 "     SubRoute_Index=@SubRoute_Index," & _
 "     Province_Index=@Province_Index," & _
 "     TimeUnit_Option=@TimeUnit_Option," & _
 "     Time_Value_Option1=@Time_Value_Option1," & _
 "     Time_Value_Option2=@Time_Value_Option2," & _
 "     Time_UrgentJob=@Time_UrgentJob," & _
 "     KPI_Value=@KPI_Value," & _
 "     Flo1=@Flo1," & _
 "     Flo2=@Flo2," & _
 "     Flo3=@Flo3," & _
 "     Flo4=@Flo4," & _
 "     Flo5=@Flo5," & _
 "     Flo6=@Flo6," & _
 "     Flo7=@Flo7," & _
 "     Flo8=@Flo8," & _
 "     Flo9=@Flo9," & _
 "     Flo10=@Flo10," & _
 "     Str1=@Str1," & _
 "     Str2=@Str2," & _
 "     Str3=@Str3," & _
 "     Str4=@Str4," & _
 "     Str5=@Str5," & _
 "     Str6=@Str6," & _
 "     Str7=@Str7," & _
 "     Str8=@Str8," & _
 "     Str9=@Str9," & _
 "     Str10=@Str10," & _
 "     update_by=@update_by," & _
 "     update_date=Getdate()," & _
 "     update_branch=@update_branch," & _
 "     status_id=@status_id       " & _
 "     WHERE          CustomerTransportKPI_IOD_Index = @CustomerTransportKPI_IOD_Index"


        With SQLServerCommand
          .Parameters.Clear()
          ' One parameter feeds both the SET and the WHERE use of the key.
          .Parameters.Add("@CustomerTransportKPI_IOD_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_IOD_Index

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
          ' As in Insert, the audit values come from W_Module and not from the update_by and
          ' update_branch properties.
          .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
          .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
          ' Unlike Insert, the status comes from the field, so Update can also change it.
          .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = _status_id


        End With

        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.SCALAR
        connectDB()
        EXEC_Command()

      Catch ex As Exception
        Throw ex
      End Try
    Finally
      _dataTable = Nothing
      disconnectDB()
    End Try
  End Sub

  ''' <summary>
  ''' Soft delete: the row stays in the table with Status_Id set to -1, which keeps it out of both
  ''' queries. Only _CustomerTransportKPI_IOD_Index needs to be set beforehand.
  ''' </summary>
  Public Sub Delete()
    Dim strSQL As String = ""
    Try
      ' Only the status changes. update_by, update_date and update_branch keep their previous
      ' values.
      strSQL = " UPDATE ms_CustomerTransportKPI_IOD SET Status_Id=-1 WHERE CustomerTransportKPI_IOD_Index=@CustomerTransportKPI_IOD_Index"

      With SQLServerCommand
        .Parameters.Clear()
        .Parameters.Add("@CustomerTransportKPI_IOD_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_IOD_Index
      End With

      ' Runs through the same command path as Insert and Update. A key that matches no row changes
      ' nothing.
      SetSQLString = strSQL
      SetCommandType = enuCommandType.Text
      SetEXEC_TYPE = EXEC.SCALAR
      connectDB()
      EXEC_Command()

    Catch ex As Exception
      Throw ex
    Finally
      ' As in the other writes, the earlier query result is dropped and the connection is closed
      ' whether or not the statement succeeded.
      _dataTable = Nothing
      disconnectDB()
    End Try
  End Sub
#End Region

End Class
