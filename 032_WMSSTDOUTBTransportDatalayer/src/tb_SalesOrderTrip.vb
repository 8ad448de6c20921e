' Maps one row of the SQL Server table tb_SalesOrderTrip onto a class of read-write properties and
' moves it to and from the database through members inherited from DBType_SQLServer. A caller
' builds the object with an operation type, fills the properties, then calls SaveData, which runs
' Insert, Update or Delete according to that type; GetAllAsDataTable instead loads rows into the
' DataTable property. Each write method follows the same order: build the SQL text, clear and
' refill the inherited command's parameters, set the command text, type and execution kind,
' connect, execute, then disconnect in a Finally block. Every write method sets DataTable to
' Nothing afterwards. Every caught exception is rethrown to the caller.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

''' <summary>
''' Holds one tb_SalesOrderTrip row in memory. It also carries the result of the last read
''' (DataTable) and the last save (ScalarOutput). Because it inherits DBType_SQLServer, all methods
''' here share one inherited command object and one connection. For that reason the write methods
''' clear the parameter collection before adding their own, and call disconnectDB in Finally.
''' </summary>
Public Class tb_SalesOrderTrip
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Selects which write SaveData performs. The value is fixed in the constructor, so one object
    ''' serves one kind of operation.
    ''' </summary>
    Public Enum enuOperation_Type

        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        ''' <summary>
        ''' SEARCH and NULL have no branch of their own in SaveData. They fall to Case Else and
        ''' touch no database.
        ''' </summary>
        SEARCH = 3
        NULL = 4
        ''' <summary>
        ''' Insert is a second name for ADDNEW with the same value 0, so either spelling reaches the
        ''' Insert branch of SaveData.
        ''' </summary>
        Insert = ADDNEW
    End Enum
    ''' <summary>
    ''' Set only by the constructor and read only by SaveData. No other member changes it, so the
    ''' operation chosen at construction holds for the life of the object.
    ''' </summary>
    Private objStatus As enuOperation_Type

#Region "data property of tb_SalesOrderTrip "
    ''' <summary>
    ''' Starts as an empty DataTable. GetAllAsDataTable replaces it with the query result, and
    ''' Insert, Update and Delete set it to Nothing in their Finally blocks. A caller that reads
    ''' DataTable after any save gets Nothing until GetAllAsDataTable runs again, so it must check
    ''' before use.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Holds the last SaveData result as text. It is "" until a save runs. The write methods return
    ''' Boolean True, which becomes the string "True" when stored here, so after a successful
    ''' ADDNEW, UPDATE or DELETE it reads "True". A SEARCH or NULL object leaves it unchanged.
    ''' </summary>
    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Key of the row. Update and Delete find their target only through this value in their WHERE
    ''' clauses, so it must be set before either runs. It is sent as VarChar with a declared size of
    ''' 13.
    ''' </summary>
    Private _SalesOrderTrip_Index As String = ""
    Public Property SalesOrderTrip_Index() As String
        Get
            Return _SalesOrderTrip_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrderTrip_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Sent as VarChar(13) on Insert and Update, like the two index fields. Values longer than the
    ''' declared parameter size should not be expected to reach the column whole.
    ''' </summary>
    Private _SalesOrderTrip_No As String = ""
    Public Property SalesOrderTrip_No() As String
        Get
            Return _SalesOrderTrip_No
        End Get
        Set(ByVal Value As String)
            _SalesOrderTrip_No = Value
        End Set
    End Property
    ''' <summary>
    ''' Index of the sales order this trip belongs to. It is written on Insert and Update like any
    ''' other column and plays no part in the WHERE clauses.
    ''' </summary>
    Private _SalesOrder_Index As String = ""
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' This and every other DateTime field here starts at Now, taken when the object is created. A
    ''' time the caller never sets is therefore saved as the moment of construction, not as NULL.
    ''' Assigning Nothing gives DateTime.MinValue, year 1, which is below the lower limit of the SQL
    ''' Server datetime type (year 1753), so the save fails.
    ''' </summary>
    Private _Time_ExpectedDocPickup As DateTime = Now
    Public Property Time_ExpectedDocPickup() As DateTime
        Get
            Return _Time_ExpectedDocPickup
        End Get
        Set(ByVal Value As DateTime)
            _Time_ExpectedDocPickup = Value
        End Set
    End Property
    Private _Time_ExpectedDeliveryToDestination As DateTime = Now
    Public Property Time_ExpectedDeliveryToDestination() As DateTime
        Get
            Return _Time_ExpectedDeliveryToDestination
        End Get
        Set(ByVal Value As DateTime)
            _Time_ExpectedDeliveryToDestination = Value
        End Set
    End Property
    Private _Time_ExpectedDeliveryToDestination_Remark As String = ""
    Public Property Time_ExpectedDeliveryToDestination_Remark() As String
        Get
            Return _Time_ExpectedDeliveryToDestination_Remark
        End Get
        Set(ByVal Value As String)
            _Time_ExpectedDeliveryToDestination_Remark = Value
        End Set
    End Property
    Private _Time_ExpectedReturnPickup As DateTime = Now
    Public Property Time_ExpectedReturnPickup() As DateTime
        Get
            Return _Time_ExpectedReturnPickup
        End Get
        Set(ByVal Value As DateTime)
            _Time_ExpectedReturnPickup = Value
        End Set
    End Property
    Private _Time_ExpectedDocReturnToOwner As DateTime = Now
    Public Property Time_ExpectedDocReturnToOwner() As DateTime
        Get
            Return _Time_ExpectedDocReturnToOwner
        End Get
        Set(ByVal Value As DateTime)
            _Time_ExpectedDocReturnToOwner = Value
        End Set
    End Property
    Private _Time_DocIssued As DateTime = Now
    Public Property Time_DocIssued() As DateTime
        Get
            Return _Time_DocIssued
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocIssued = Value
        End Set
    End Property
    Private _Time_DocPickup As DateTime = Now
    Public Property Time_DocPickup() As DateTime
        Get
            Return _Time_DocPickup
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocPickup = Value
        End Set
    End Property
    Private _Time_DocTripConfirmed As DateTime = Now
    Public Property Time_DocTripConfirmed() As DateTime
        Get
            Return _Time_DocTripConfirmed
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocTripConfirmed = Value
        End Set
    End Property
    Private _Time_DeliveryToDestination As DateTime = Now
    Public Property Time_DeliveryToDestination() As DateTime
        Get
            Return _Time_DeliveryToDestination
        End Get
        Set(ByVal Value As DateTime)
            _Time_DeliveryToDestination = Value
        End Set
    End Property
    Private _Time_ReturnPickup As DateTime = Now
    Public Property Time_ReturnPickup() As DateTime
        Get
            Return _Time_ReturnPickup
        End Get
        Set(ByVal Value As DateTime)
            _Time_ReturnPickup = Value
        End Set
    End Property
    Private _Time_DeliveryToDC As DateTime = Now
    Public Property Time_DeliveryToDC() As DateTime
        Get
            Return _Time_DeliveryToDC
        End Get
        Set(ByVal Value As DateTime)
            _Time_DeliveryToDC = Value
        End Set
    End Property
    Private _Time_DocReturnedToDC As DateTime = Now
    Public Property Time_DocReturnedToDC() As DateTime
        Get
            Return _Time_DocReturnedToDC
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocReturnedToDC = Value
        End Set
    End Property
    Private _Time_DocReturnedToSource As DateTime = Now
    Public Property Time_DocReturnedToSource() As DateTime
        Get
            Return _Time_DocReturnedToSource
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocReturnedToSource = Value
        End Set
    End Property
    Private _Time_DocReturnedToOwner As DateTime = Now
    Public Property Time_DocReturnedToOwner() As DateTime
        Get
            Return _Time_DocReturnedToOwner
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocReturnedToOwner = Value
        End Set
    End Property
    Private _Time_GoodsReturnToDC As DateTime = Now
    Public Property Time_GoodsReturnToDC() As DateTime
        Get
            Return _Time_GoodsReturnToDC
        End Get
        Set(ByVal Value As DateTime)
            _Time_GoodsReturnToDC = Value
        End Set
    End Property
    Private _Time_GoodsReturnToSource As DateTime = Now
    Public Property Time_GoodsReturnToSource() As DateTime
        Get
            Return _Time_GoodsReturnToSource
        End Get
        Set(ByVal Value As DateTime)
            _Time_GoodsReturnToSource = Value
        End Set
    End Property
    Private _Time_GoodsReturnToOwner As DateTime = Now
    Public Property Time_GoodsReturnToOwner() As DateTime
        Get
            Return _Time_GoodsReturnToOwner
        End Get
        Set(ByVal Value As DateTime)
            _Time_GoodsReturnToOwner = Value
        End Set
    End Property
    Private _Time_DocConfirmedByOwner As DateTime = Now
    Public Property Time_DocConfirmedByOwner() As DateTime
        Get
            Return _Time_DocConfirmedByOwner
        End Get
        Set(ByVal Value As DateTime)
            _Time_DocConfirmedByOwner = Value
        End Set
    End Property
    Private _Time_NextDeliveryToDestination As DateTime = Now
    Public Property Time_NextDeliveryToDestination() As DateTime
        Get
            Return _Time_NextDeliveryToDestination
        End Get
        Set(ByVal Value As DateTime)
            _Time_NextDeliveryToDestination = Value
        End Set
    End Property
    Private _Time_NextReturnPickup As DateTime = Now
    Public Property Time_NextReturnPickup() As DateTime
        Get
            Return _Time_NextReturnPickup
        End Get
        Set(ByVal Value As DateTime)
            _Time_NextReturnPickup = Value
        End Set
    End Property
    ''' <summary>
    ''' Written as SQL int. The default 0 is saved when the caller does not set it.
    ''' </summary>
    Private _Mile_AtDestination As Int32 = 0
    Public Property Mile_AtDestination() As Int32
        Get
            Return _Mile_AtDestination
        End Get
        Set(ByVal Value As Int32)
            _Mile_AtDestination = Value
        End Set
    End Property
    ''' <summary>
    ''' Ref_No1 to Ref_No5 are sent as non-Unicode VarChar(50). Str1 to Str10 further down are sent
    ''' as NVarChar(100). Text that needs Unicode belongs in the Str fields.
    ''' </summary>
    Private _Ref_No1 As String = ""
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property
    Private _Ref_No2 As String = ""
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property
    Private _Ref_No3 As String = ""
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal Value As String)
            _Ref_No3 = Value
        End Set
    End Property
    Private _Ref_No4 As String = ""
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal Value As String)
            _Ref_No4 = Value
        End Set
    End Property
    Private _Ref_No5 As String = ""
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal Value As String)
            _Ref_No5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Flo1 to Flo10 are sent as SQL float and default to 0. An unset value is therefore saved as
    ''' 0, not NULL.
    ''' </summary>
    Private _Flo1 As Double = 0
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property
    Private _Flo2 As Double = 0
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property
    Private _Flo3 As Double = 0
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property
    Private _Flo4 As Double = 0
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property
    Private _Flo5 As Double = 0
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property
    Private _Flo6 As Double = 0
    Public Property Flo6() As Double
        Get
            Return _Flo6
        End Get
        Set(ByVal Value As Double)
            _Flo6 = Value
        End Set
    End Property
    Private _Flo7 As Double = 0
    Public Property Flo7() As Double
        Get
            Return _Flo7
        End Get
        Set(ByVal Value As Double)
            _Flo7 = Value
        End Set
    End Property
    Private _Flo8 As Double = 0
    Public Property Flo8() As Double
        Get
            Return _Flo8
        End Get
        Set(ByVal Value As Double)
            _Flo8 = Value
        End Set
    End Property
    Private _Flo9 As Double = 0
    Public Property Flo9() As Double
        Get
            Return _Flo9
        End Get
        Set(ByVal Value As Double)
            _Flo9 = Value
        End Set
    End Property
    Private _Flo10 As Double = 0
    Public Property Flo10() As Double
        Get
            Return _Flo10
        End Get
        Set(ByVal Value As Double)
            _Flo10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Str1 to Str10 are sent as NVarChar(100) and default to "". An unset value is saved as an
    ''' empty string, not NULL.
    ''' </summary>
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
    Private _Str4 As String = ""
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Private _Str5 As String = ""
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Private _Str6 As String = ""
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property
    Private _Str7 As String = ""
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property
    Private _Str8 As String = ""
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property
    Private _Str9 As String = ""
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property
    Private _Str10 As String = ""
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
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
    ''' The add_, update_ and cancel_ fields are audit columns. Nothing in this class fills them
    ''' automatically, so the caller must set them before SaveData.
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
    ''' Sent as SmallDateTime, which keeps no seconds and rounds to the nearest minute. For example,
    ''' 10:15:29 is stored as 10:15 and 10:15:30 as 10:16. Its range is narrower than datetime,
    ''' roughly 1900 to 2079.
    ''' </summary>
    Private _add_date As DateTime = Now
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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
    Private _update_by As String = ""
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Also sent as SmallDateTime with the same minute rounding. Because it defaults to Now at
    ''' construction, a caller that never sets it records when the object was created, not when
    ''' Update ran.
    ''' </summary>
    Private _update_date As DateTime = Now
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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
    Private _cancel_by As String = ""
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other dates, this is a String sent as VarChar(50). The caller supplies it in
    ''' whatever text form the column expects, and the default "" is saved as an empty string.
    ''' </summary>
    Private _cancel_date As String = ""
    Public Property cancel_date() As String
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As String)
            _cancel_date = Value
        End Set
    End Property
    Private _cancel_branch As Integer = 0
    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property
    ''' <summary>
    ''' Written to the column Status by Insert and Update. Delete and GetAllAsDataTable instead use
    ''' the column Status_Id, so changing this property does not by itself hide or show a row in
    ''' GetAllAsDataTable.
    ''' </summary>
    Private _Status As Integer = 0
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property
#End Region


#Region "database manipulation function from tb_SalesOrderTrip "
    ''' <summary>
    ''' Stores the operation type that SaveData will dispatch on. There is no other way to change
    ''' it, so a different operation needs a new instance or a direct call to Insert, Update or
    ''' Delete, which are public.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type

    End Sub
    ''' <summary>
    ''' Runs the write that matches the constructor's operation type and records the outcome in
    ''' ScalarOutput. For an ADDNEW object, Insert returns True, which is stored as "True" in
    ''' _scalarOutput. That string is not empty, so SaveData returns "True". When the write fails,
    ''' the exception propagates instead of a value being returned.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = Insert()
                    ' Because _scalarOutput holds the text form of a Boolean, this test passes
                    ' whenever the write returns normally. The Return "" below is reached only if
                    ' the write returns something that converts to an empty string.
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""
                Case enuOperation_Type.UPDATE
                    _scalarOutput = Update()
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""
                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete()
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""
                ' For SEARCH or NULL nothing is written and ScalarOutput keeps its previous value.
                ' The Boolean True is converted by the String return type, so the caller receives
                ' "True" here too and cannot tell this case from a successful write.
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            ' Rethrows whatever Insert, Update or Delete raised, so the caller sees the original
            ' exception type and message.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads every column of the rows whose status_id is 0 into DataTable, replacing whatever it
    ''' held. Rows that Delete marked with -1 no longer match this filter, so they are left out. The
    ''' query takes no parameters.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim SQL As String = " "
        Try
            SQL = " SELECT     * " & _
                    " FROM tb_SalesOrderTrip " & _
                    " WHERE    status_id = 0 "

            ' The SQL text must be set before connectDB and EXEC_DataAdapter run, because the
            ' inherited members execute whatever text was set last.
            SetSQLString = SQL
            connectDB()
            EXEC_DataAdapter()
            ' Reads the result from the inherited GetDataTable after the adapter has run. An
            ' exception in the steps above skips this assignment and leaves the previous DataTable
            ' in place.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened by connectDB is released
            ' even when the query throws.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one new row holding the current value of every mapped property. It returns True when
    ''' execution completes and throws on any failure, so it never returns False. Key uniqueness is
    ''' not checked here; that is left to the database.
    ''' </summary>
    Public Function Insert() As Boolean
        Dim strSQL As String = " "
        Try
            Try
                ' Each name in the column list is paired by position with a parameter name in the
                ' VALUES list. Adding or removing a column means editing both lists at the same
                ' place, plus adding or removing the matching parameter below.
                strSQL = " INSERT INTO tb_SalesOrderTrip" & _
                        "(SalesOrderTrip_Index,SalesOrderTrip_No,SalesOrder_Index,Time_ExpectedDocPickup,Time_ExpectedDeliveryToDestination,Time_ExpectedReturnPickup,Time_ExpectedDocReturnToOwner,Time_DocIssued,Time_DocPickup,Time_DocTripConfirmed,Time_DeliveryToDestination,Time_ReturnPickup,Time_DeliveryToDC,Time_DocReturnedToDC,Time_DocReturnedToSource,Time_DocReturnedToOwner,Time_GoodsReturnToDC,Time_GoodsReturnToSource,Time_GoodsReturnToOwner,Time_DocConfirmedByOwner,Time_NextDeliveryToDestination,Time_NextReturnPickup,Mile_AtDestination,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Status)       VALUES" & _
                        "(@SalesOrderTrip_Index,@SalesOrderTrip_No,@SalesOrder_Index,@Time_ExpectedDocPickup,@Time_ExpectedDeliveryToDestination,@Time_ExpectedReturnPickup,@Time_ExpectedDocReturnToOwner,@Time_DocIssued,@Time_DocPickup,@Time_DocTripConfirmed,@Time_DeliveryToDestination,@Time_ReturnPickup,@Time_DeliveryToDC,@Time_DocReturnedToDC,@Time_DocReturnedToSource,@Time_DocReturnedToOwner,@Time_GoodsReturnToDC,@Time_GoodsReturnToSource,@Time_GoodsReturnToOwner,@Time_DocConfirmedByOwner,@Time_NextDeliveryToDestination,@Time_NextReturnPickup,@Mile_AtDestination,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Status)"


                With SQLServerCommand.Parameters
                    ' The command object is inherited and shared by every method of this instance.
                    ' Clearing it first keeps parameters left from an earlier Insert, Update or
                    ' Delete on the same object from being sent again.
                    .Clear()
                    ' The declared size of each VarChar parameter limits how much text is sent.
                    ' For example, the index fields allow 13 characters, the Ref_No fields 50 and
                    ' the Str fields 100.
                    .Add(New SqlClient.SqlParameter("@SalesOrderTrip_Index", SqlDbType.VarChar, 13)).Value = _SalesOrderTrip_Index
                    .Add(New SqlClient.SqlParameter("@SalesOrderTrip_No", SqlDbType.VarChar, 13)).Value = _SalesOrderTrip_No
                    .Add(New SqlClient.SqlParameter("@SalesOrder_Index", SqlDbType.VarChar, 13)).Value = _SalesOrder_Index
                    ' For fixed-size types such as DateTime, Int and Float, the size argument is
                    ' ignored by SqlClient. The numbers 23, 10 and 15 used throughout have no
                    ' effect on what is sent.
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDocPickup", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDocPickup
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_ExpectedReturnPickup
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDocReturnToOwner", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDocReturnToOwner
                    .Add(New SqlClient.SqlParameter("@Time_DocIssued", SqlDbType.DateTime, 23)).Value = _Time_DocIssued
                    .Add(New SqlClient.SqlParameter("@Time_DocPickup", SqlDbType.DateTime, 23)).Value = _Time_DocPickup
                    .Add(New SqlClient.SqlParameter("@Time_DocTripConfirmed", SqlDbType.DateTime, 23)).Value = _Time_DocTripConfirmed
                    .Add(New SqlClient.SqlParameter("@Time_DeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_DeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_ReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_ReturnPickup
                    .Add(New SqlClient.SqlParameter("@Time_DeliveryToDC", SqlDbType.DateTime, 23)).Value = _Time_DeliveryToDC
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToDC", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToDC
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToSource", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToSource
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToOwner
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToDC", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToDC
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToSource", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToSource
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToOwner", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToOwner
                    .Add(New SqlClient.SqlParameter("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23)).Value = _Time_DocConfirmedByOwner
                    .Add(New SqlClient.SqlParameter("@Time_NextDeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_NextDeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_NextReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_NextReturnPickup
                    .Add(New SqlClient.SqlParameter("@Mile_AtDestination", SqlDbType.Int, 10)).Value = _Mile_AtDestination
                    .Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = _Ref_No1
                    .Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = _Ref_No2
                    .Add(New SqlClient.SqlParameter("@Ref_No3", SqlDbType.VarChar, 50)).Value = _Ref_No3
                    .Add(New SqlClient.SqlParameter("@Ref_No4", SqlDbType.VarChar, 50)).Value = _Ref_No4
                    .Add(New SqlClient.SqlParameter("@Ref_No5", SqlDbType.VarChar, 50)).Value = _Ref_No5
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
                    .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                    .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                    .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                    .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                    .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                    .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                    .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                    .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                    .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 100)).Value = _Str9
                    .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 100)).Value = _Str10
                    .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                    ' The two audit dates use SmallDateTime while all the Time_ fields use
                    ' DateTime. Audit times lose their seconds, but trip times keep them.
                    .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                    .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                    .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                    .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                    .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                    .Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                    ' Sent as text, matching the String type of the property.
                    .Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.VarChar, 50)).Value = _cancel_date
                    .Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
                    .Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                End With


                ' The text, command type and execution kind are all set before connecting.
                ' EXEC_Command then runs the statement without reading rows back.
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = [Exec].ExecuteNonQuery
                connectDB()
                EXEC_Command()
                ' Reached only if EXEC_Command returns without throwing. The number of affected
                ' rows is not examined.
                Return True
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' Runs whether the insert succeeded or threw. It leaves DataTable as Nothing and
            ' closes the connection.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Overwrites every mapped column of the row whose SalesOrderTrip_Index matches, including
    ''' add_by, add_date and the other audit fields. A caller must load all existing values into the
    ''' properties first. Otherwise the defaults replace them: a fresh object with only the key and
    ''' Status set would reset every Ref_No and Str field to "" and every time to the object's
    ''' creation moment.
    ''' </summary>
    Public Function Update() As Boolean
        Dim strSQL As String = " "
        Try
            Try
                ' @SalesOrderTrip_Index appears both in the SET list and in the WHERE clause, and
                ' one parameter serves both. The key column is therefore written with the value it
                ' already has, so Update cannot change a row's key.
                strSQL = " UPDATE tb_SalesOrderTrip" & _
                                " SET SalesOrderTrip_Index=@SalesOrderTrip_Index, " & _
                                    "    SalesOrderTrip_No=@SalesOrderTrip_No, " & _
                                    "    SalesOrder_Index=@SalesOrder_Index, " & _
                                    "    Time_ExpectedDocPickup=@Time_ExpectedDocPickup, " & _
                                    "    Time_ExpectedDeliveryToDestination=@Time_ExpectedDeliveryToDestination, " & _
                                    "    Time_ExpectedReturnPickup=@Time_ExpectedReturnPickup, " & _
                                    "    Time_ExpectedDocReturnToOwner=@Time_ExpectedDocReturnToOwner, " & _
                                    "    Time_DocIssued=@Time_DocIssued, " & _
                                    "    Time_DocPickup=@Time_DocPickup, " & _
                                    "    Time_DocTripConfirmed=@Time_DocTripConfirmed, " & _
                                    "    Time_DeliveryToDestination=@Time_DeliveryToDestination, " & _
                                    "    Time_ReturnPickup=@Time_ReturnPickup, " & _
                                    "    Time_DeliveryToDC=@Time_DeliveryToDC, " & _
                                    "    Time_DocReturnedToDC=@Time_DocReturnedToDC, " & _
                                    "    Time_DocReturnedToSource=@Time_DocReturnedToSource, " & _
                                    "    Time_DocReturnedToOwner=@Time_DocReturnedToOwner, " & _
                                    "    Time_GoodsReturnToDC=@Time_GoodsReturnToDC, " & _
                                    "    Time_GoodsReturnToSource=@Time_GoodsReturnToSource, " & _
                                    "    Time_GoodsReturnToOwner=@Time_GoodsReturnToOwner, " & _
                                    "    Time_DocConfirmedByOwner=@Time_DocConfirmedByOwner, " & _
                                    "    Time_NextDeliveryToDestination=@Time_NextDeliveryToDestination, " & _
                                    "    Time_NextReturnPickup=@Time_NextReturnPickup, " & _
                                    "    Mile_AtDestination=@Mile_AtDestination, " & _
                                    "    Ref_No1=@Ref_No1, " & _
                                    "    Ref_No2=@Ref_No2, " & _
                                    "    Ref_No3=@Ref_No3, " & _
                                    "    Ref_No4=@Ref_No4, " & _
                                    "    Ref_No5=@Ref_No5, " & _
                                    "    Flo1=@Flo1, " & _
                                    "    Flo2=@Flo2, " & _
                                    "    Flo3=@Flo3, " & _
                                    "    Flo4=@Flo4, " & _
                                    "    Flo5=@Flo5, " & _
                                    "    Flo6=@Flo6, " & _
                                    "    Flo7=@Flo7, " & _
                                    "    Flo8=@Flo8, " & _
                                    "    Flo9=@Flo9, " & _
                                    "    Flo10=@Flo10, " & _
                                    "    Str1=@Str1, " & _
                                    "    Str2=@Str2, " & _
                                    "    Str3=@Str3, " & _
                                    "    Str4=@Str4, " & _
                                    "    Str5=@Str5, " & _
                                    "    Str6=@Str6, " & _
                                    "    Str7=@Str7, " & _
                                    "    Str8=@Str8, " & _
                                    "    Str9=@Str9, " & _
                                    "    Str10=@Str10, " & _
                                    "    add_by=@add_by, " & _
                                    "    add_date=@add_date, " & _
                                    "    add_branch=@add_branch, " & _
                                    "    update_by=@update_by, " & _
                                    "    update_date=@update_date, " & _
                                    "    update_branch=@update_branch, " & _
                                    "    cancel_by=@cancel_by, " & _
                                    "    cancel_date=@cancel_date, " & _
                                    "    cancel_branch=@cancel_branch, " & _
                                    "    Status=@Status " & _
                              "           WHERE " & _
                                   "         SalesOrderTrip_Index = @SalesOrderTrip_Index"


                With SQLServerCommand.Parameters
                    ' Cleared for the same reason as in Insert. The parameter list must match the
                    ' names used in the SET list, or SQL Server rejects the statement.
                    .Clear()
                    .Add(New SqlClient.SqlParameter("@SalesOrderTrip_Index", SqlDbType.VarChar, 13)).Value = _SalesOrderTrip_Index
                    .Add(New SqlClient.SqlParameter("@SalesOrderTrip_No", SqlDbType.VarChar, 13)).Value = _SalesOrderTrip_No
                    .Add(New SqlClient.SqlParameter("@SalesOrder_Index", SqlDbType.VarChar, 13)).Value = _SalesOrder_Index
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDocPickup", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDocPickup
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_ExpectedReturnPickup
                    .Add(New SqlClient.SqlParameter("@Time_ExpectedDocReturnToOwner", SqlDbType.DateTime, 23)).Value = _Time_ExpectedDocReturnToOwner
                    .Add(New SqlClient.SqlParameter("@Time_DocIssued", SqlDbType.DateTime, 23)).Value = _Time_DocIssued
                    .Add(New SqlClient.SqlParameter("@Time_DocPickup", SqlDbType.DateTime, 23)).Value = _Time_DocPickup
                    .Add(New SqlClient.SqlParameter("@Time_DocTripConfirmed", SqlDbType.DateTime, 23)).Value = _Time_DocTripConfirmed
                    .Add(New SqlClient.SqlParameter("@Time_DeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_DeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_ReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_ReturnPickup
                    .Add(New SqlClient.SqlParameter("@Time_DeliveryToDC", SqlDbType.DateTime, 23)).Value = _Time_DeliveryToDC
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToDC", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToDC
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToSource", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToSource
                    .Add(New SqlClient.SqlParameter("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23)).Value = _Time_DocReturnedToOwner
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToDC", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToDC
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToSource", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToSource
                    .Add(New SqlClient.SqlParameter("@Time_GoodsReturnToOwner", SqlDbType.DateTime, 23)).Value = _Time_GoodsReturnToOwner
                    .Add(New SqlClient.SqlParameter("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23)).Value = _Time_DocConfirmedByOwner
                    .Add(New SqlClient.SqlParameter("@Time_NextDeliveryToDestination", SqlDbType.DateTime, 23)).Value = _Time_NextDeliveryToDestination
                    .Add(New SqlClient.SqlParameter("@Time_NextReturnPickup", SqlDbType.DateTime, 23)).Value = _Time_NextReturnPickup
                    .Add(New SqlClient.SqlParameter("@Mile_AtDestination", SqlDbType.Int, 10)).Value = _Mile_AtDestination
                    .Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = _Ref_No1
                    .Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = _Ref_No2
                    .Add(New SqlClient.SqlParameter("@Ref_No3", SqlDbType.VarChar, 50)).Value = _Ref_No3
                    .Add(New SqlClient.SqlParameter("@Ref_No4", SqlDbType.VarChar, 50)).Value = _Ref_No4
                    .Add(New SqlClient.SqlParameter("@Ref_No5", SqlDbType.VarChar, 50)).Value = _Ref_No5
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
                    .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                    .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                    .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                    .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                    .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                    .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                    .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                    .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                    .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 100)).Value = _Str9
                    .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 100)).Value = _Str10
                    .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                    .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                    .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                    .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                    .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                    .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                    .Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                    .Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.VarChar, 50)).Value = _cancel_date
                    .Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
                    .Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                End With


                ' Same order as Insert. The text is set, then the type and execution kind, before
                ' the connection is opened and the command run.
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = [Exec].ExecuteNonQuery
                connectDB()
                EXEC_Command()
                ' The affected row count is not checked here. If no row has this key, the
                ' statement changes nothing and the method still returns True, provided
                ' EXEC_Command does not throw.
                Return True
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' Runs on success and failure alike. It leaves DataTable as Nothing and releases the
            ' connection.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Hides a row instead of removing it. The row stays in the table, but its Status_Id becomes
    ''' -1, so GetAllAsDataTable, which keeps only status_id = 0, no longer returns it. Only the key
    ''' needs to be set before calling.
    ''' </summary>
    Public Function Delete() As Boolean
        Dim strSQL As String = ""
        Try
            ' Changes only Status_Id. Every other column, including Status and the cancel_ audit
            ' fields, keeps its stored value, so a caller that wants those recorded must save them
            ' with Update.
            strSQL = " UPDATE tb_SalesOrderTrip" & _
                          " SET Status_Id=-1 " & _
                          "WHERE SalesOrderTrip_Index=@SalesOrderTrip_Index"

            ' Only the key parameter is needed, but the collection is still cleared so that
            ' parameters from an earlier Insert or Update on this object are not sent with this
            ' statement.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@SalesOrderTrip_Index", SqlDbType.VarChar, 13)).Value = _SalesOrderTrip_Index
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = [Exec].ExecuteNonQuery
            connectDB()
            EXEC_Command()
            ' As in Update, the affected row count is not checked. An unknown key returns True
            ' with no row changed.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure. It leaves DataTable as Nothing and closes the
            ' connection, so a following GetAllAsDataTable starts from a fresh connect.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
#End Region
End Class
