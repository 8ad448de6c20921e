' Reads and writes the svar_TransportChargeFuel header table and its
' svar_TransportChargePerFuelPriceItem rows through the inherited DBType_SQLServer members. Every
' method follows one sequence: build the SQL text, hand it to SetSQLString (writes also set the
' command type, the exec type and the parameters), call connectDB, run EXEC_DataAdapter or
' EXEC_Command, then call disconnectDB in Finally whether or not the call failed. Queries leave
' their rows in the shared DataTable property, while Insert, Update, Delete and
' InsertTransportFuelPrice_Item set it to Nothing, so callers must read DataTable before calling
' any of them. Removal never deletes rows: it sets status_id to -1, which GetAllAsDataTable,
' GetTransportChargeFuel_2 and GetTransportChargeFuelItem filter out.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula



Public Class svar_TransportChargeFuel
    Inherits DBType_SQLServer

#Region "Class Field"
    ''' <summary>
    ''' Holds the rows of the most recent query method. Insert, Update, Delete and
    ''' InsertTransportFuelPrice_Item set it to Nothing in their Finally blocks, so the DataTable
    ''' property can return Nothing after a write.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""

    'SVar_TransportChargeFuel
    Dim _TransportChargeFuel_Index As String = ""
        Dim _Customer_Index As String = ""
    Dim _VehicleType_Index As String = ""
    Dim _TransportJobType_Index As String = ""
    Dim _Province_Index As String = ""
    Dim _Currency_Index As String = ""
    ''' <summary>
    ''' Together with _TransportChargeTrip, this flag lets Insert pick the group id. CBM is tested
    ''' first, so if both are True the row is saved as group 1.
    ''' </summary>
    Dim _TransportChargeCBM As Boolean = False
    Dim _TransportChargeTrip As Boolean = False
    ''' <summary>
    ''' Stored in the column TransportChargeGroup_Id, not in a column with this field's name. The
    ''' queries turn 1 and 2 into text labels and give NULL for any other value.
    ''' </summary>
    Dim _TransportChargeFuelGroup_Id As Integer = 0
    Dim _RateTransportPerTrip As Double = 0
    Dim _Percent_TransportChargeFuelTopUp As Double = 0
    Dim _Minimum_CBM As Double = 0
    Dim _Minimum_Drop As Double = 0
    Dim _Minimum_Rate As Double = 0

    Dim _Description As String = ""
    Dim _Str1 As String = ""
    Dim _Str2 As String = ""
    Dim _Str3 As String = ""
    Dim _Str4 As String = ""
    Dim _Str5 As String = ""
    Dim _Flo1 As Double = 0
    Dim _Flo2 As Double = 0
    Dim _Flo3 As Double = 0
    Dim _Flo4 As Double = 0
    Dim _Flo5 As Double = 0
    Dim _add_by As String = ""
    ''' <summary>
    ''' Has no initializer, so it stays DateTime.MinValue until a caller sets add_date. Update reads
    ''' that value as "not set".
    ''' </summary>
    Dim _add_date As DateTime
    Dim _add_branch As Integer = 0
    Dim _update_by As String = ""
    ''' <summary>
    ''' This is evaluated once, at construction. Update stores the time at which it runs instead
    ''' of this value.
    ''' </summary>
    Dim _update_date As DateTime = Now
    Dim _update_branch As Integer = 0
    Dim _status_id As Integer = 0

#End Region

#Region "Public Property"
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

    ' TransportChargeFuel Header
    Public Property TransportChargeFuel_Index() As String
        Get
            Return _TransportChargeFuel_Index
        End Get
        Set(ByVal Value As String)
            _TransportChargeFuel_Index = Value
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
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property
    Public Property TransportJobType_Index() As String
        Get
            Return _TransportJobType_Index
        End Get
        Set(ByVal Value As String)
            _TransportJobType_Index = Value
        End Set
    End Property
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal Value As String)
            _Currency_Index = Value
        End Set
    End Property
    Public Property TransportChargeCBM() As Boolean
        Get
            Return _TransportChargeCBM
        End Get
        Set(ByVal Value As Boolean)
            _TransportChargeCBM = Value
        End Set
    End Property
    Public Property TransportChargeTrip() As Boolean
        Get
            Return _TransportChargeTrip
        End Get
        Set(ByVal Value As Boolean)
            _TransportChargeTrip = Value
        End Set
    End Property
    Public Property TransportChargeFuelGroup_Id() As Integer
        Get
            Return _TransportChargeFuelGroup_Id
        End Get
        Set(ByVal Value As Integer)
            _TransportChargeFuelGroup_Id = Value
        End Set
    End Property
    Public Property RateTransportPerTrip() As Double
        Get
            Return _RateTransportPerTrip
        End Get
        Set(ByVal Value As Double)
            _RateTransportPerTrip = Value
        End Set
    End Property
    Public Property Percent_TransportChargeFuelTopUp() As Double
        Get
            Return _Percent_TransportChargeFuelTopUp
        End Get
        Set(ByVal Value As Double)
            _Percent_TransportChargeFuelTopUp = Value
        End Set
    End Property
    Public Property Minimum_Drop() As Double
        Get
            Return _Minimum_Drop
        End Get
        Set(ByVal Value As Double)
            _Minimum_Drop = Value
        End Set
    End Property
    Public Property Minimum_Rate() As Double
        Get
            Return _Minimum_Rate
        End Get
        Set(ByVal Value As Double)
            _Minimum_Rate = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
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

#Region "Sub Method"
    ''' <summary>
    ''' Returns the header rows whose status_id is not -1. An empty index adds no key filter, so all
    ''' rows that are not deleted come back; otherwise at most the rows with that key. Single quotes
    ''' in the key are doubled so the literal stays closed, e.g. a'b becomes 'a''b'.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportChargeFuel_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *"
            strSQL += "  FROM svar_TransportChargeFuel "
            strSQL += "   WHERE    status_id <> -1 "

            If pstrTransportChargeFuel_Index <> "" Then
                strSQL += "   AND    TransportChargeFuel_Index ='" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"
            End If
            ' The read methods set only the SQL text before connecting. The command type and exec
            ' type are left as the base class already holds them.
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As System.Exception
            ' The Finally block still calls disconnectDB before the exception reaches the caller.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the stored procedure dbo.spTransportChargeFuel with the customer key and the job type
    ''' key as two quoted string arguments, in that order. Its result set replaces _dataTable. The
    ''' procedure body is not part of this class, so the columns depend on it.
    ''' </summary>
    Public Sub GetTransportChargeFuel(ByVal pstrCustomer_Index As String, ByVal pstrTransportJobType_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = " exec dbo.spTransportChargeFuel '" & Replace(pstrCustomer_Index, "'", "''") & "' , '" & Replace(pstrTransportJobType_Index, "'", "''") & "'"

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists one customer's headers that are not deleted, with vehicle type, customer and job type
    ''' descriptions. The result holds status_id three times: as Trans_Header_Status_Id, as
    ''' status_id and as the text label Tran_status_id. Status 0 and 1 get labels; any other value
    ''' gets NULL.
    ''' </summary>
    Public Sub GetTransportChargeFuel_2(ByVal pstrCustomer_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = "SELECT     TRANFUEL.TransportChargeFuel_Index, TRANFUEL.Customer_Index,"
            strSQL += "          TRANFUEL.VehicleType_Index, TRANFUEL.TransportJobType_Index,TRANFUEL.Minimum_Drop,TRANFUEL.status_id As Trans_Header_Status_Id,"
            strSQL += "          VETYPE.Description AS VehicleType_Desc, CUS.Customer_Id, CUS.Customer_Name,"
            strSQL += "          TRANJOBTYPE.Description AS TransportJobType_Desc,TRANFUEL.status_id,    CASE TRANFUEL.status_id WHEN 0 THEN 'ยังไม่ได้ตั้งค่า' WHEN 1 THEN 'ตั้งค่าเรียบร้อย' END AS  Tran_status_id, "
            ' The alias reuses the column name TransportChargeGroup_Id, so the result column of
            ' that name holds the text label, not the number 1 or 2.
            strSQL += "          CASE TRANFUEL.TransportChargeGroup_Id WHEN 1 THEN 'คิดตามปริมาตร' WHEN 2 THEN 'คิดเหมาเที่ยว' END AS TransportChargeGroup_Id  "
            ' The LEFT JOIN to vehicle type keeps group 1 rows, which Insert saves with a blank
            ' VehicleType_Index. The INNER JOINs drop any header whose customer or job type key
            ' has no match in its master table.
            strSQL += "FROM      dbo.svar_TransportChargeFuel TRANFUEL LEFT JOIN   "
            strSQL += "          dbo.ms_VehicleType VETYPE ON TRANFUEL.VehicleType_Index = VETYPE.VehicleType_Index INNER JOIN"
            strSQL += "          dbo.ms_Customer CUS ON TRANFUEL.Customer_Index = CUS.Customer_Index INNER JOIN"
            strSQL += "          dbo.ms_TransportJobType TRANJOBTYPE ON TRANFUEL.TransportJobType_Index = TRANJOBTYPE.TransportJobType_Index "
            strSQL += "WHERE  TRANFUEL.Customer_Index = '" & Replace(pstrCustomer_Index, "'", "''") & "' and TRANFUEL.status_id not in (-1) "
          
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Has no WHERE clause, so it returns every header and item, including those with status_id -1.
    ''' For those rows status_Desc is NULL because the CASE covers only 0 and 1. A header gets one
    ''' row per item, or one row with NULL item columns if it has none.
    ''' </summary>
    Public Sub GetTransportChargeFuel_3()
        Dim strSQL As String = ""
        Try
            ' TranHeaer_Status, later in this select list, is the alias callers must use as it is
            ' spelled here.
            strSQL = "SELECT     Trans.TransportChargeFuel_Index, Trans.Customer_Index, Trans.VehicleType_Index, Trans.TransportJobType_Index, Trans.Currency_Index,CASE Trans.TransportChargeGroup_Id WHEN 1 THEN 'คิดตามปริมาตรสินค้า' WHEN 2 THEN 'คิดเหมาต่อเที่ยว' END AS TransportChargeGroup, "
            strSQL += "          TransItem.TransportChargePerFuelPriceItem_Index, Trans.status_id AS TranHeaer_Status, TransItem.TransportFuelPriceGap_Index, "
            strSQL += "          TransItem.Province_Index, TransItem.status_id AS TransItem_Status, TransItem.RatePerUnit, Province.Province_Id, Province.Province as Province_Desc, "
            strSQL += "          VehicleType.VehicleType_ID, VehicleType.Description AS Vehicle_Desc, Cus.Customer_Id, Cus.Customer_Name, "
            strSQL += "          TransportJobType.Description AS TransportJobType_Desc, Cur.Description AS Currency_Desc,  "
            strSQL += "          CASE Trans.status_id WHEN 0 THEN 'ยังไม่ได้ตั้งค่า' WHEN 1 THEN 'ตั้งค่าเรียบร้อย' END AS  status_Desc "
            ' The RIGHT OUTER JOIN on vehicle type keeps headers whose VehicleType_Index matches no
            ' vehicle type. This includes group 1 rows, which Insert saves with a blank vehicle
            ' type.
            strSQL += "FROM      dbo.ms_VehicleType AS VehicleType RIGHT OUTER JOIN"
            strSQL += "          dbo.svar_TransportChargeFuel AS Trans ON VehicleType.VehicleType_Index = Trans.VehicleType_Index INNER JOIN  "
            strSQL += "          dbo.ms_Customer AS Cus ON Trans.Customer_Index = Cus.Customer_Index INNER JOIN  "
            strSQL += "          dbo.ms_TransportJobType AS TransportJobType ON Trans.TransportJobType_Index = TransportJobType.TransportJobType_Index LEFT OUTER JOIN  "
            strSQL += "          dbo.svms_Currency Cur ON Trans.Currency_Index = Cur.Currency_Index LEFT OUTER JOIN"
            ' Province and item are inner-joined first, and the nested ON then left-joins that
            ' pair to the header. An item whose Province_Index has no province row is dropped,
            ' while its header still appears.
            strSQL += "          dbo.ms_Province AS Province INNER JOIN"
            strSQL += "          dbo.svar_TransportChargePerFuelPriceItem AS TransItem ON Province.Province_Index = TransItem.Province_Index ON"
            strSQL += "          Trans.TransportChargeFuel_Index = TransItem.TransportChargeFuel_Index"
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one header row built from the properties. The caller supplies
    ''' TransportChargeFuel_Index, since this method does not generate it. add_by, add_branch,
    ''' update_by and update_branch come from W_Module, not from the properties. add_date and
    ''' update_date are not in the column list, so their values come from the table definition.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            ' Picks the group from the two flags and also changes the fields it saves. With CBM
            ' set, the group is 1 and the vehicle type is cleared. With only Trip set, the group
            ' is 2 and Minimum_Drop becomes 0. With neither set, the group keeps whatever
            ' TransportChargeFuelGroup_Id already holds, 0 by default. Example: CBM=True,
            ' VehicleType_Index="V1", Minimum_Drop=5 saves group 1, vehicle "" and drop 5.
            If _TransportChargeCBM Then
                _TransportChargeFuelGroup_Id = 1
                _VehicleType_Index = ""
            ElseIf _TransportChargeTrip Then
                _TransportChargeFuelGroup_Id = 2
                _Minimum_Drop = 0
            End If

            ' Two parameter names differ from their columns: @TransportChargeFuelGroup_Id fills
            ' TransportChargeGroup_Id, and @Percent_TransportChargeFuelTopUp fills
            ' Percent_TransportChargeTopUp. Keep that pairing when editing the list.
            strSQL = " INSERT INTO svar_TransportChargeFuel(TransportChargeFuel_Index" & _
                     ",Customer_Index" & _
                     ",VehicleType_Index" & _
                     ",TransportJobType_Index" & _
                     ",Currency_Index" & _
                     ",TransportChargeGroup_Id" & _
                     ",RateTransportPerTrip" & _
                     ",Percent_TransportChargeTopUp" & _
                     ",Minimum_Drop" & _
                     ",Minimum_Rate" & _
                     ",Description" & _
                     ",Str1" & _
                     ",Str2" & _
                     ",Str3" & _
                     ",Str4" & _
                     ",Str5" & _
                     ",Flo1" & _
                     ",Flo2" & _
                     ",Flo3" & _
                     ",Flo4" & _
                     ",Flo5" & _
                     ",add_by" & _
                     ",add_branch" & _
                     ",update_by" & _
                     ",update_branch" & _
                     ",status_id)" & _
                     "       VALUES(@TransportChargeFuel_Index" & _
                     ",@Customer_Index" & _
                     ",@VehicleType_Index" & _
                     ",@TransportJobType_Index" & _
                     ",@Currency_Index" & _
                     ",@TransportChargeFuelGroup_Id" & _
                     ",@RateTransportPerTrip" & _
                     ",@Percent_TransportChargeFuelTopUp" & _
                     ",@Minimum_Drop" & _
                     ",@Minimum_Rate" & _
                     ",@Description" & _
                     ",@Str1" & _
                     ",@Str2" & _
                     ",@Str3" & _
                     ",@Str4" & _
                     ",@Str5" & _
                     ",@Flo1" & _
                     ",@Flo2" & _
                     ",@Flo3" & _
                     ",@Flo4" & _
                     ",@Flo5" & _
                     ",@add_by" & _
                     ",@add_branch" & _
                     ",@update_by" & _
                     ",@update_branch" & _
                     ",@status_id)"

            With Me.SQLServerCommand.Parameters
                ' The command object is shared across calls, so parameters left from an earlier
                ' write must be removed before this statement's set is added.
                .Clear()
                .Add("@TransportChargeFuel_Index", SqlDbType.VarChar, 13).Value = _TransportChargeFuel_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _VehicleType_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Add("@TransportChargeFuelGroup_Id", SqlDbType.Int, 10).Value = _TransportChargeFuelGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _RateTransportPerTrip
                .Add("@Percent_TransportChargeFuelTopUp", SqlDbType.Float, 15).Value = _Percent_TransportChargeFuelTopUp
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _Minimum_Rate
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

            Me.connectDB()
            Me.EXEC_Command()
 
        Catch ex As System.Exception
            Throw ex
        Finally
            ' Runs even when the insert succeeds, so DataTable returns Nothing afterwards until a
            ' read method runs again.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites every column of the row whose key matches TransportChargeFuel_Index, using the
    ''' current property values. The key column is set to the same parameter it is matched on, so
    ''' the key itself does not change. Unlike Insert, this method does not apply the CBM or Trip
    ''' flags, so group id, vehicle type and Minimum_Drop are saved as the caller set them.
    ''' update_by and update_branch also come from the properties, not from W_Module.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE svar_TransportChargeFuel SET TransportChargeFuel_Index=@TransportChargeFuel_Index," & _
                     "     Customer_Index=@Customer_Index," & _
                     "     VehicleType_Index=@VehicleType_Index," & _
                     "     TransportJobType_Index=@TransportJobType_Index," & _
                     "     Currency_Index=@Currency_Index," & _
                     "     TransportChargeGroup_Id=@TransportChargeFuelGroup_Id," & _
                     "     RateTransportPerTrip=@RateTransportPerTrip," & _
                     "     Percent_TransportChargeTopUp=@Percent_TransportChargeFuelTopUp,Minimum_Drop=@Minimum_Drop,Minimum_Rate=@Minimum_Rate," & _
                     "     Description=@Description," & _
                     "     Str1=@Str1," & _
                     "     Str2=@Str2," & _
                     "     Str3=@Str3," & _
                     "     Str4=@Str4," & _
                     "     Str5=@Str5," & _
                     "     Flo1=@Flo1," & _
                     "     Flo2=@Flo2," & _
                     "     Flo3=@Flo3," & _
                     "     Flo4=@Flo4," & _
                     "     Flo5=@Flo5," & _
                     "     add_by=@add_by," & _
                     "     add_date=ISNULL(@add_date, add_date)," & _
                     "     add_branch=@add_branch," & _
                     "     update_by=@update_by," & _
                     "     update_date=@update_date," & _
                     "     update_branch=@update_branch," & _
                     "     status_id=@status_id       " & _
                     "     WHERE          TransportChargeFuel_Index = @TransportChargeFuel_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' This one parameter serves both the SET list and the WHERE clause.
                .Add("@TransportChargeFuel_Index", SqlDbType.VarChar, 13).Value = _TransportChargeFuel_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _VehicleType_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Add("@TransportChargeFuelGroup_Id", SqlDbType.Int, 10).Value = _TransportChargeFuelGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _RateTransportPerTrip
                .Add("@Percent_TransportChargeFuelTopUp", SqlDbType.Float, 15).Value = _Percent_TransportChargeFuelTopUp
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _Minimum_Rate
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' The add_* values come from the properties, not from the session. A caller must
                ' first load add_by and add_branch from the existing row, or the row's creation
                ' data is overwritten. add_date has no initializer, so it starts at
                ' DateTime.MinValue, below the range SmallDateTime can hold; unset, it goes as
                ' NULL and the row keeps its stored add_date.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = IIf(_add_date = DateTime.MinValue, DBNull.Value, _add_date)
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                ' update_date records the time at which Update runs. SmallDateTime keeps the time
                ' only to the minute.
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Now
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As System.Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes one header by setting Status_Id to -1 for the current
    ''' TransportChargeFuel_Index. Its items and its update_by and update_branch columns stay as
    ''' they are; UpdateStatusTransportChargeFuelItem_Cancle and
    ''' UpdateStatusTransportChargeFuel_Cancle cover those.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE svar_TransportChargeFuel SET Status_Id=-1 WHERE TransportChargeFuel_Index='" & Replace(_TransportChargeFuel_Index, "'", "''") & "'"

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As System.Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Reads VIEW_TransportFuelPrice, always skipping items whose TranItemstatus_id is -1. An empty
    ''' string or a 0 leaves that filter out. Example: ("", "C1", 2) gives WHERE TranItemstatus_id
    ''' not in (-1) AND Customer_Index = 'C1' AND TransportChargeGroup_Id = '2'.
    ''' </summary>
    Public Sub GetTransportChargeFuelItem(ByVal pstrTransportChargeFuel_Index As String, ByVal pstrCustomer_Index As String, ByVal pTransportChargeGroup_Id As Integer)
        Try
            Dim strSQL As String = ""

            strSQL = "   SELECT  *  FROM VIEW_TransportFuelPrice  "
            strSQL += "  WHERE TranItemstatus_id not in (-1) "
            If pstrTransportChargeFuel_Index <> "" Then
                strSQL += "  AND TransportChargeFuel_Index = '" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"
            End If
            If pstrCustomer_Index <> "" Then
                strSQL += "  AND Customer_Index = '" & Replace(pstrCustomer_Index, "'", "''") & "'"
            End If

            If pTransportChargeGroup_Id <> 0 Then
                ' The group id is written as a quoted literal, so the query compares the view
                ' column with the string '2' rather than the number 2.
                strSQL += "  AND TransportChargeGroup_Id = '" & pTransportChargeGroup_Id & "'"
            End If

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns every item row with no status filter, so cancelled items come back too. The same
    ''' table is also kept in the DataTable property.
    ''' </summary>
    Public Function LoadingItem() As DataTable
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT * FROM svar_TransportChargePerFuelPriceItem "
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            Return _dataTable

        Catch ex As System.Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Adds one active item (status_id 1) under a header. The FuelPrice argument is stored in
    ''' RatePerUnit. The item key comes from Sy_AutoNumber.getSys_Value on each call, so calling
    ''' this twice adds two rows. It returns True on success; on failure the exception propagates,
    ''' so the method never returns False.
    ''' </summary>
    Public Function InsertTransportFuelPrice_Item(ByVal pstrProvince_Index As String, ByVal FuelPrice As Double, ByVal pstrTransportFuelPriceGap_Index As String, ByVal pstrTransportChargeFuel_Index As String) As Boolean

        Try
            Dim ac As New Sy_AutoNumber()
            Dim strSQL As String
            Dim getIndex_svar_TransportChargePerFuelPriceItem As String = ""

            ' The key is fetched before the command is built, through a separate Sy_AutoNumber
            ' object.
            getIndex_svar_TransportChargePerFuelPriceItem = ac.getSys_Value("TransportChargePerFuelPriceItem_Index")

            strSQL = ""

            strSQL = "   INSERT INTO svar_TransportChargePerFuelPriceItem(TransportChargePerFuelPriceItem_Index,TransportChargeFuel_Index,TransportFuelPriceGap_Index,Province_Index,RatePerUnit,add_by,add_branch,status_id)  "
            strSQL += "  VALUES (@TransportChargePerFuelPriceItem_Index,@TransportChargeFuel_Index,@TransportFuelPriceGap_Index,@Province_Index,@RatePerUnit,@add_by,@add_branch,@status_id)  "

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportChargePerFuelPriceItem_Index", SqlDbType.VarChar, 13).Value = getIndex_svar_TransportChargePerFuelPriceItem
                .Add("@TransportChargeFuel_Index", SqlDbType.VarChar, 13).Value = pstrTransportChargeFuel_Index
                .Add("@TransportFuelPriceGap_Index", SqlDbType.VarChar, 13).Value = pstrTransportFuelPriceGap_Index
                .Add("@Province_Index", SqlDbType.VarChar, 13).Value = pstrProvince_Index
                .Add("@RatePerUnit", SqlDbType.Float).Value = FuelPrice
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                .Add("@status_id", SqlDbType.Int).Value = 1
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

            Me.connectDB()
            Me.EXEC_Command()

            Return True

        Catch ex As System.Exception
            Throw ex
        Finally
            _dataTable = Nothing

            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Marks every item of the given header as status_id -1 and records the session user and
    ''' branch. It runs the same statement as UpdateStatusTransportChargeFuelItem_Cancle. It returns
    ''' True or throws.
    ''' </summary>
    Public Function DeleteTransportFuelPrice_Item(ByVal pstrTransportChargeFuel_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "  UPDATE svar_TransportChargePerFuelPriceItem "
            strSQL += " SET status_id = -1 "
            strSQL += "     ,update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            ' The branch id is embedded as a quoted literal, so the statement passes it to SQL
            ' Server as text.
            strSQL += "     ,update_branch = '" & W_Module.WV_Branch_ID & "'"
            strSQL += " WHERE TransportChargeFuel_Index = '" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Marks a header as configured by setting status_id to 1, which the queries label as the
    ''' second status text, and stores the chosen currency along with the session user and branch.
    ''' The header's items are not touched.
    ''' </summary>
    Public Function UpdateStatusTransportChargeFuel(ByVal pstrTransportChargeFuel_Index As String, ByVal pstrCurrency_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "     UPDATE svar_TransportChargeFuel "
            strSQL += "    SET    status_id = 1,"
            strSQL += "           Currency_Index = '" & Replace(pstrCurrency_Index, "'", "''") & "',"
            strSQL += "           update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "',"
            strSQL += "           update_branch = '" & W_Module.WV_Branch_ID & "'"
            strSQL += "    WHERE  TransportChargeFuel_Index = '" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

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
    ''' <summary>
    ''' Cancels a header with status_id -1, which has the same filtering effect as Delete, and also
    ''' records the session user and branch. It leaves the items unchanged.
    ''' </summary>
    Public Function UpdateStatusTransportChargeFuel_Cancle(ByVal pstrTransportChargeFuel_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "     UPDATE svar_TransportChargeFuel "
            strSQL += "    SET    status_id = -1,"

            strSQL += "           update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "',"
            strSQL += "           update_branch = '" & W_Module.WV_Branch_ID & "'"
            strSQL += "    WHERE  TransportChargeFuel_Index = '" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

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
    ''' <summary>
    ''' Cancels every item of the given header by setting status_id -1 and recording the session
    ''' user and branch. Calling it with UpdateStatusTransportChargeFuel_Cancle hides both the
    ''' header and its items from the filtered reads.
    ''' </summary>
    Public Function UpdateStatusTransportChargeFuelItem_Cancle(ByVal pstrTransportChargeFuel_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "     UPDATE svar_TransportChargePerFuelPriceItem "
            strSQL += "    SET    status_id = -1,"

            strSQL += "           update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "',"
            strSQL += "           update_branch = '" & W_Module.WV_Branch_ID & "'"
            strSQL += "    WHERE  TransportChargeFuel_Index = '" & Replace(pstrTransportChargeFuel_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXECUTE_COMMAND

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

End Class
